Public Class ViewQuestions
    Private Const FileName = "questions.xml"
    Private Const StyleSheetFileName = "CreateCheatSheet.xslt"

    Private Sub ViewQuestions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The sheet is made from the file on disk, so only saved data is shown.
        Dim transform As New Xml.Xsl.XslCompiledTransform
        transform.Load(StyleSheetFileName)
        Using writer As New IO.StringWriter
            transform.Transform(FileName, Nothing, writer)
            CheatSheetTextBox.Text = writer.ToString()
        End Using
    End Sub
End Class
