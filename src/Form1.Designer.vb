<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Me.QuestionsDataGrid = New System.Windows.Forms.DataGridView
        Me.QuestionsContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddQuestionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveQuestionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnswersDataGrid = New System.Windows.Forms.DataGridView
        Me.AnswersContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddAnswerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAnswerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CancelButton = New System.Windows.Forms.Button
        Me.SaveButton = New System.Windows.Forms.Button
        Me.ShowButton = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RemoveQuestionButton = New System.Windows.Forms.Button
        Me.AddQuestionButton = New System.Windows.Forms.Button
        Me.RemoveAnswerButton = New System.Windows.Forms.Button
        Me.AddAnswerButton = New System.Windows.Forms.Button
        CType(Me.QuestionsDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.QuestionsContextMenuStrip.SuspendLayout()
        CType(Me.AnswersDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AnswersContextMenuStrip.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'QuestionsDataGrid
        '
        Me.QuestionsDataGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QuestionsDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.QuestionsDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.QuestionsDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.QuestionsDataGrid.ContextMenuStrip = Me.QuestionsContextMenuStrip
        Me.QuestionsDataGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.QuestionsDataGrid.Location = New System.Drawing.Point(6, 19)
        Me.QuestionsDataGrid.MultiSelect = False
        Me.QuestionsDataGrid.Name = "QuestionsDataGrid"
        Me.QuestionsDataGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QuestionsDataGrid.Size = New System.Drawing.Size(499, 415)
        Me.QuestionsDataGrid.TabIndex = 0
        '
        'QuestionsContextMenuStrip
        '
        Me.QuestionsContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddQuestionToolStripMenuItem, Me.RemoveQuestionToolStripMenuItem})
        Me.QuestionsContextMenuStrip.Name = "QuestionsContextMenuStrip"
        Me.QuestionsContextMenuStrip.Size = New System.Drawing.Size(215, 48)
        '
        'AddQuestionToolStripMenuItem
        '
        Me.AddQuestionToolStripMenuItem.Name = "AddQuestionToolStripMenuItem"
        Me.AddQuestionToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.AddQuestionToolStripMenuItem.Text = "Add New Question"
        '
        'RemoveQuestionToolStripMenuItem
        '
        Me.RemoveQuestionToolStripMenuItem.Name = "RemoveQuestionToolStripMenuItem"
        Me.RemoveQuestionToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.RemoveQuestionToolStripMenuItem.Text = "Remove Selected Question"
        '
        'AnswersDataGrid
        '
        Me.AnswersDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnswersDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.AnswersDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.AnswersDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AnswersDataGrid.ContextMenuStrip = Me.AnswersContextMenuStrip
        Me.AnswersDataGrid.Location = New System.Drawing.Point(6, 19)
        Me.AnswersDataGrid.MultiSelect = False
        Me.AnswersDataGrid.Name = "AnswersDataGrid"
        Me.AnswersDataGrid.Size = New System.Drawing.Size(476, 415)
        Me.AnswersDataGrid.TabIndex = 1
        '
        'AnswersContextMenuStrip
        '
        Me.AnswersContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddAnswerToolStripMenuItem, Me.RemoveAnswerToolStripMenuItem})
        Me.AnswersContextMenuStrip.Name = "AnswersContextMenuStrip"
        Me.AnswersContextMenuStrip.Size = New System.Drawing.Size(208, 48)
        '
        'AddAnswerToolStripMenuItem
        '
        Me.AddAnswerToolStripMenuItem.Name = "AddAnswerToolStripMenuItem"
        Me.AddAnswerToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.AddAnswerToolStripMenuItem.Text = "Add New Answer"
        '
        'RemoveAnswerToolStripMenuItem
        '
        Me.RemoveAnswerToolStripMenuItem.Name = "RemoveAnswerToolStripMenuItem"
        Me.RemoveAnswerToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.RemoveAnswerToolStripMenuItem.Text = "Remove Selected Answer"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Location = New System.Drawing.Point(861, 540)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Location = New System.Drawing.Point(942, 540)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(75, 23)
        Me.SaveButton.TabIndex = 6
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'ShowButton
        '
        Me.ShowButton.Location = New System.Drawing.Point(12, 540)
        Me.ShowButton.Name = "ShowButton"
        Me.ShowButton.Size = New System.Drawing.Size(120, 23)
        Me.ShowButton.TabIndex = 4
        Me.ShowButton.Text = "Show Cheat Sheet"
        Me.ShowButton.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(138, 545)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "* only saved data is displayed on cheat sheet"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RemoveQuestionButton)
        Me.GroupBox1.Controls.Add(Me.AddQuestionButton)
        Me.GroupBox1.Controls.Add(Me.QuestionsDataGrid)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(511, 487)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Questions"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RemoveAnswerButton)
        Me.GroupBox2.Controls.Add(Me.AddAnswerButton)
        Me.GroupBox2.Controls.Add(Me.AnswersDataGrid)
        Me.GroupBox2.Location = New System.Drawing.Point(529, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(488, 487)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Answers"
        '
        'RemoveQuestionButton
        '
        Me.RemoveQuestionButton.Location = New System.Drawing.Point(43, 440)
        Me.RemoveQuestionButton.Name = "RemoveQuestionButton"
        Me.RemoveQuestionButton.Size = New System.Drawing.Size(119, 41)
        Me.RemoveQuestionButton.TabIndex = 1
        Me.RemoveQuestionButton.Text = "Remove Selected Question"
        Me.RemoveQuestionButton.UseVisualStyleBackColor = True
        '
        'AddQuestionButton
        '
        Me.AddQuestionButton.Location = New System.Drawing.Point(344, 440)
        Me.AddQuestionButton.Name = "AddQuestionButton"
        Me.AddQuestionButton.Size = New System.Drawing.Size(119, 41)
        Me.AddQuestionButton.TabIndex = 2
        Me.AddQuestionButton.Text = "Add Question"
        Me.AddQuestionButton.UseVisualStyleBackColor = True
        '
        'RemoveAnswerButton
        '
        Me.RemoveAnswerButton.Location = New System.Drawing.Point(68, 440)
        Me.RemoveAnswerButton.Name = "RemoveAnswerButton"
        Me.RemoveAnswerButton.Size = New System.Drawing.Size(119, 41)
        Me.RemoveAnswerButton.TabIndex = 2
        Me.RemoveAnswerButton.Text = "Remove Selected Answer"
        Me.RemoveAnswerButton.UseVisualStyleBackColor = True
        '
        'AddAnswerButton
        '
        Me.AddAnswerButton.Location = New System.Drawing.Point(332, 440)
        Me.AddAnswerButton.Name = "AddAnswerButton"
        Me.AddAnswerButton.Size = New System.Drawing.Size(119, 41)
        Me.AddAnswerButton.TabIndex = 3
        Me.AddAnswerButton.Text = "Add Answer"
        Me.AddAnswerButton.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1029, 575)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ShowButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CancelButton)
        Me.Name = "Form1"
        Me.Text = "Family Fued Question Manager"
        CType(Me.QuestionsDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.QuestionsContextMenuStrip.ResumeLayout(False)
        CType(Me.AnswersDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AnswersContextMenuStrip.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QuestionsDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AnswersDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents QuestionsContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AnswersContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveQuestionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAnswerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddQuestionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddAnswerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowButton As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AddQuestionButton As System.Windows.Forms.Button
    Friend WithEvents RemoveQuestionButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents AddAnswerButton As System.Windows.Forms.Button
    Friend WithEvents RemoveAnswerButton As System.Windows.Forms.Button

End Class
