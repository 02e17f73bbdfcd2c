''' <summary>
''' Edits a typed set of quiz questions and their answers, loaded from an XML file beside the
''' program and copied to a backup before loading. Two grids show the data: picking a question
''' records its id and rebinds the answer grid to that question's answers, while picking an answer
''' records its row position. Add and remove actions change the data set, then rebind the affected
''' grid. Save commits all changes, writes the XML and inserts a stylesheet line; Cancel rolls back
''' to the last load or save.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Both paths are relative, so they resolve against the working directory.
    ''' </summary>
    Private Const FileName = "questions.xml"
    Private Const BackupFileName = "questions.xml.bakup"
    Private _questions As FamilyFuedQuestions.questions
    ''' <summary>
    ''' -1 means no question is selected; the value is put into the filter strings used to pick
    ''' answers.
    ''' </summary>
    Private _selectedQuestionId As Integer
    ''' <summary>
    ''' The selected answer's position among the grid's rows, not a row id; -1 means none.
    ''' </summary>
    Private _selectedAnswerId As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _selectedQuestionId = -1
        _selectedAnswerId = -1
        _questions = New FamilyFuedQuestions.questions

        If (Not IO.File.Exists(FileName)) Then
            ' A missing file gets an empty data set written out, so later loads and saves have a
            ' file to work with.
            _questions.WriteXml(FileName)
        Else

            ' The old backup is deleted first because File.Copy without overwrite fails when the
            ' target exists; any failure here is swallowed and loading goes on.
            Try
                If IO.File.Exists(BackupFileName) Then
                    IO.File.Delete(BackupFileName)
                End If
                IO.File.Copy(FileName, BackupFileName)
            Catch ex As Exception
                ' ignore
            End Try

            _questions.ReadXml(FileName)
            ' ReadXml adds the rows; accepted, they are what Cancel returns to.
            _questions.AcceptChanges()
        End If

        SetQuestionDataSource()

        ' Selecting the first question raises SelectionChanged, which binds the answer grid; that
        ' is why the answer check follows.
        If QuestionsDataGrid.Rows.Count > 0 Then
            QuestionsDataGrid.Rows(0).Selected = True
        End If

        If AnswersDataGrid.Rows.Count > 0 Then
            AnswersDataGrid.Rows(0).Selected = True
        End If

    End Sub
    Private Sub SetQuestionDataSource()
        With QuestionsDataGrid
            ' Select returns a fixed array of current rows, so deleted rows are left out and new
            ' rows only appear after this is called again. Bound to row objects, the grid also
            ' shows their properties, hence the hidden columns.
            .DataSource = _questions.question.Select("")
            .Columns("text").Visible = True
            .Columns("question_Id").Visible = False
            .Columns("RowError").Visible = False
            .Columns("RowState").Visible = False
            .Columns("Table").Visible = False
            .Columns("HasErrors").Visible = False
        End With
    End Sub

    Private Sub ClearQuestionsDataSource()
        QuestionsDataGrid.DataSource = Nothing
    End Sub

    Private Sub SetAnswerDataSource()
        With AnswersDataGrid
            ' With no question selected the filter is "question_Id = -1", which matches no
            ' answers.
            .DataSource = _questions.answer.Select(String.Format("question_Id = {0}", _selectedQuestionId))
            .Columns("text").Visible = True
            .Columns("points").Visible = True
            .Columns("question_Id").Visible = False
            .Columns("questionRow").Visible = False
            .Columns("RowError").Visible = False
            .Columns("RowState").Visible = False
            .Columns("Table").Visible = False
            .Columns("HasErrors").Visible = False
        End With
    End Sub

    Private Sub ClearAnswerDataSource()
        AnswersDataGrid.DataSource = Nothing
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' The grids are unbound so they do not hold rows that RejectChanges drops, then rebound.
        ClearQuestionsDataSource()
        ClearAnswerDataSource()
        _questions.RejectChanges()
        SetQuestionDataSource()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' After AcceptChanges, deleted rows are gone for good and Cancel can only return to this
        ' state.
        _questions.AcceptChanges()
        _questions.WriteXml(FileName)

        ' add XSLT to XML for stylizing cheat sheet
        Dim lines() As String = IO.File.ReadAllLines(FileName)
        ' The copy has room for every original line plus the stylesheet line.
        Dim newLines(lines.Length + 1) As String
        For index = 0 To lines.Length - 1
            If index = 0 Then
                newLines(0) = lines(0)
                newLines(1) = "<?xml-stylesheet href=""CreateCheatSheet.xslt"" type=""text/xsl""?>"
            Else
                newLines(index + 1) = lines(index)
            End If
        Next
        IO.File.WriteAllLines(FileName, newLines)

    End Sub

    Private Sub QuestionsDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuestionsDataGrid.SelectionChanged
        If (QuestionsDataGrid.SelectedRows.Count <> 0) Then
            ' The id comes from the hidden question_Id column of the first selected row.
            _selectedQuestionId = CInt(QuestionsDataGrid.SelectedRows.Item(0).Cells("question_Id").Value)
            SetAnswerDataSource()
        Else
            _selectedQuestionId = -1
            AnswersDataGrid.DataSource = Nothing
        End If
    End Sub

    Private Sub RemoveQuestionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveQuestionToolStripMenuItem.Click
        DeleteQuestion()
    End Sub

    Private Sub RemoveAnswerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAnswerToolStripMenuItem.Click
        DeleteAnswer()
    End Sub

    Private Sub AddQuestionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddQuestionToolStripMenuItem.Click
        AddQuestion()
    End Sub

    Private Sub AddAnswerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAnswerToolStripMenuItem.Click
        AddAnswer()
    End Sub

    Public Sub ShowMessage(ByVal message As String, ByVal icon As MessageBoxIcon)
        MessageBox.Show(message, "Family Fued Question Manager", MessageBoxButtons.OK, icon)
    End Sub

    Private Sub AnswersDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnswersDataGrid.SelectionChanged
        ' Only a single selected row counts; its position is found by scanning the grid's rows.
        If (AnswersDataGrid.SelectedRows.Count() = 1) Then
            For index = 0 To AnswersDataGrid.RowCount - 1
                If (AnswersDataGrid.Rows(index).Equals(AnswersDataGrid.SelectedRows(0))) Then
                    _selectedAnswerId = index
                    Exit For
                End If
            Next
        Else
            _selectedAnswerId = -1
        End If

    End Sub

    Private Sub ShowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowButton.Click
        ' The viewer is opened without blocking and owned by this form.
        Dim viewQuestionsForm As New ViewQuestions
        viewQuestionsForm.Show(Me)
    End Sub

    Private Sub RemoveQuestionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveQuestionButton.Click
        DeleteQuestion()
    End Sub

    Private Sub AddQuestionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddQuestionButton.Click
        AddQuestion()
    End Sub

    Private Sub RemoveAnswerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAnswerButton.Click
        DeleteAnswer()
    End Sub

    Private Sub AddAnswerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAnswerButton.Click
        AddAnswer()
    End Sub

    Private Sub AddAnswer()
        If _selectedQuestionId <> -1 Then
            Dim addAnswerForm As New AddAnswer
            If addAnswerForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The parent is the first question row with the selected id. Convert.ToByte throws
                ' if the points value is outside 0 to 255.
                _questions.answer.AddanswerRow(addAnswerForm.AnswerTextBox.Text, Convert.ToByte(addAnswerForm.PointsNumericUpDown.Value), _questions.question.Select(String.Format("question_Id = {0}", _selectedQuestionId))(0))
            End If
            ' The grid is rebound even if the dialog was cancelled.
            SetAnswerDataSource()
        Else
            ShowMessage("Please make sure a question is selected before attempting to add an answer.", MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub AddQuestion()
        Dim addQuestionForm As New AddQuestion
        If addQuestionForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            _questions.question.AddquestionRow(addQuestionForm.QuestionTextBox.Text)
        End If
        ' Rebinding makes the new question show, since the grid holds a fixed array.
        SetQuestionDataSource()
    End Sub

    Private Sub DeleteAnswer()
        If _selectedQuestionId = -1 Then
            ShowMessage("Please select question that the answer belongs to.", MessageBoxIcon.Warning)
        ElseIf _selectedAnswerId = -1 Then
            ShowMessage("Please select the answer to remove.", MessageBoxIcon.Warning)
        Else
            ' Unbinding clears the selection, so the row is taken first.
            Dim answerRows = _questions.answer.Select(String.Format("question_Id = {0}", _selectedQuestionId))
            ' Because SetAnswerDataSource uses the same filter, the grid position indexes this
            ' array; with answers 0, 1 and 2 shown and the second one selected, index 1 picks the
            ' same row.
            Dim answerRow = answerRows(_selectedAnswerId)
            ClearAnswerDataSource()

            ' Delete marks the row, so RejectChanges can bring it back.
            answerRow.Delete()
            ' The rebuilt array leaves the deleted row out, so it disappears from the grid.
            SetAnswerDataSource()

        End If
    End Sub

    Private Sub DeleteQuestion()
        If _selectedQuestionId <> -1 Then
            ' The first row with the selected id is taken; the id came from a row shown in the
            ' grid.
            Dim questionRow = _questions.question.Select(String.Format("question_Id = {0}", _selectedQuestionId))(0)
            ClearQuestionsDataSource()
            questionRow.Delete()
            SetQuestionDataSource()
        Else
            ShowMessage("Please select the question to remove.", MessageBoxIcon.Warning)
        End If
    End Sub
End Class
