<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewQuestions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheatSheetTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'CheatSheetTextBox
        '
        Me.CheatSheetTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheatSheetTextBox.Location = New System.Drawing.Point(0, 0)
        Me.CheatSheetTextBox.Multiline = True
        Me.CheatSheetTextBox.Name = "CheatSheetTextBox"
        Me.CheatSheetTextBox.ReadOnly = True
        Me.CheatSheetTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CheatSheetTextBox.Size = New System.Drawing.Size(484, 561)
        Me.CheatSheetTextBox.TabIndex = 0
        '
        'ViewQuestions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 561)
        Me.Controls.Add(Me.CheatSheetTextBox)
        Me.Name = "ViewQuestions"
        Me.Text = "Cheat Sheet"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheatSheetTextBox As System.Windows.Forms.TextBox

End Class
