<?xml version="1.0" encoding="utf-8"?>
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="text"/>
  <xsl:template match="/questions">
    <xsl:for-each select="question">
      <xsl:value-of select="@text"/>
      <xsl:text>&#13;&#10;</xsl:text>
      <xsl:for-each select="answer">
        <xsl:text>    </xsl:text>
        <xsl:value-of select="@text"/>
        <xsl:text> - </xsl:text>
        <xsl:value-of select="@points"/>
        <xsl:text>&#13;&#10;</xsl:text>
      </xsl:for-each>
    </xsl:for-each>
  </xsl:template>
</xsl:stylesheet>
