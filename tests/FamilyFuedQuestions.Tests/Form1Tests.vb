<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test starts Form1 in an empty working folder, as the program does, and works it through its
' controls. Modal dialogs and message boxes are answered from a timer while ShowDialog runs.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Three questions: A has two answers worth 30 and 20 points, and B and C have one each.
    ''' Question rows 0, 1 and 2 in the tests below are therefore A, B and C.
    ''' </summary>
    Private Const Sample = "<questions><question text=""A""><answer text=""a1"" points=""30"" /><answer text=""a2"" points=""20"" /></question>" &
        "<question text=""B""><answer text=""b1"" points=""40"" /></question><question text=""C""><answer text=""c1"" points=""50"" /></question></questions>"
    ''' <summary>
    ''' Read before the constructor changes the working folder, so Dispose can put it back.
    ''' </summary>
    Private ReadOnly _startFolder As String = Environment.CurrentDirectory
    ''' <summary>
    ''' A random name under the temp folder gives each test a fresh, empty folder of its own.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private _form As Form1

    Public Sub New()
        Directory.CreateDirectory(_folder)
        ' ViewQuestions loads the stylesheet by a relative name, so a copy must sit in the working
        ' folder.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CreateCheatSheet.xslt"), Path.Combine(_folder, "CreateCheatSheet.xslt"))
        ' From here on, relative names such as "questions.xml" resolve inside the temp folder,
        ' both for the form and for the helpers below.
        Environment.CurrentDirectory = _folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a snapshot first, because disposing a form removes it from
        ' Application.OpenForms while the loop runs. This also closes any cheat sheet window that
        ' ShowButton opened.
        For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Dispose()
        Next
        ' Restored before the delete, so the folder being removed is no longer the working folder.
        Environment.CurrentDirectory = _startFolder
        Directory.Delete(_folder, True)
    End Sub

    Private Sub Start(Optional ByVal xml As String = Nothing)
        ' With no xml the folder's current file is kept: none on a fresh start, or whatever an
        ' earlier Save wrote when the program is started again.
        If xml IsNot Nothing Then
            File.WriteAllText("questions.xml", xml)
        End If
        ' A second Start replaces the running form, which lets a test reload the file as a new
        ' start of the program.
        If _form IsNot Nothing Then
            _form.Dispose()
        End If
        _form = New Form1
        _form.Show()
    End Sub

    Private Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        ' Searches all nested controls and takes the first match. An unknown name fails with
        ' IndexOutOfRangeException, because the array is empty.
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    Private Function Texts(ByVal gridName As String) As String()
        ' Reads the "text" cell of each row in grid order. A cell holding Nothing throws here
        ' instead of returning an entry.
        Return Find(Of DataGridView)(_form, gridName).Rows.Cast(Of DataGridViewRow)().Select(Function(row) row.Cells("text").Value.ToString()).ToArray()
    End Function

    ' As a click on the row header does: the old selection goes, the row is selected.
    Private Sub SelectRow(ByVal gridName As String, ByVal index As Integer)
        Dim grid = Find(Of DataGridView)(_form, gridName)
        grid.ClearSelection()
        ' An index past the last row throws, so the tests only select rows that exist.
        grid.Rows(index).Selected = True
    End Sub

    ' Presses the button; the dialog that it opens is handed to answer. An unexpected one fails the test.
    Private Sub Press(ByVal buttonName As String, Optional ByVal answer As Action(Of Form) = Nothing)
        ' The WinForms timer ticks through the message loop that ShowDialog runs, so the handler
        ' sees the dialog while PerformClick is still blocked inside it.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' Only a window shown with ShowDialog is modal, so the main form, opened with
                    ' Show, is never matched.
                    Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(form) form.Modal)
                    If dialog IsNot Nothing Then
                        ' Stopped before answering, so a later tick cannot hand the same dialog to
                        ' answer again while it is closing.
                        timer.Stop()
                        If answer Is Nothing Then
                            ' With no answer given, any modal window counts as a failure. A bare
                            ' Press therefore also checks that the button opens nothing.
                            Throw New InvalidOperationException("Unexpected dialog " & dialog.Name)
                        End If
                        answer(dialog)
                    End If
                End Sub
            timer.Start()
            ' When no dialog opens, PerformClick returns at once and Using disposes the timer,
            ' whether or not it ever ticked.
            Find(Of Button)(_form, buttonName).PerformClick()
        End Using
    End Sub

    ' Presses the button and returns the text of the message box that it shows, or Nothing.
    Private Function PressForMessage(ByVal buttonName As String) As String
        ' Stays Nothing when no dialog opens or when the dialog has no such field.
        Dim message As String = Nothing
        Press(buttonName,
            Sub(box)
                ' Mono's message box draws its text itself and keeps it in this field; other dialogs have none.
                message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(box))
                ' Closing the box ends its modal loop, so PerformClick in Press can return.
                box.Close()
            End Sub)
        Return message
    End Function

    Private Sub AddQuestion(ByVal text As String)
        Press("AddQuestionButton",
            Sub(dialog)
                Find(Of TextBox)(dialog, "QuestionTextBox").Text = text
                ' Clicking AcceptButton stands for OK. The cancel case further down uses
                ' CancelButton instead.
                dialog.AcceptButton.PerformClick()
            End Sub)
    End Sub

    Private Sub AddAnswer(ByVal text As String, ByVal points As Integer)
        Press("AddAnswerButton",
            Sub(dialog)
                Find(Of TextBox)(dialog, "AnswerTextBox").Text = text
                ' NumericUpDown throws if the value is outside its Minimum and Maximum. The tests
                ' only use values from 5 to 30.
                Find(Of NumericUpDown)(dialog, "PointsNumericUpDown").Value = points
                dialog.AcceptButton.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstStartWritesAnEmptyFileAndShowsEmptyGrids()
        Start()

        ' A first start with no file writes one whose root element has no children.
        Assert.Empty(XDocument.Load("questions.xml").Root.Elements())
        Assert.Empty(Texts("QuestionsDataGrid"))
        Assert.Empty(Texts("AnswersDataGrid"))
    End Sub

    <Fact>
    Public Sub LaterStartReplacesTheBackupLoadsAndSelectsTheFirstQuestionAndAnswer()
        File.WriteAllText("questions.xml.bakup", "old")
        Start(Sample)

        ' The backup file now holds what the data file held at startup, and "old" is overwritten.
        Assert.Equal(Sample, File.ReadAllText("questions.xml.bakup"))
        Assert.Equal({"A", "B", "C"}, Texts("QuestionsDataGrid"))
        Assert.Equal({"a1", "a2"}, Texts("AnswersDataGrid"))
        Assert.True(Find(Of DataGridView)(_form, "QuestionsDataGrid").Rows(0).Selected)
        Assert.True(Find(Of DataGridView)(_form, "AnswersDataGrid").Rows(0).Selected)
    End Sub

    <Fact>
    Public Sub SelectingAQuestionListsItsAnswers()
        Start(Sample)
        SelectRow("QuestionsDataGrid", 1)

        Assert.Equal({"b1"}, Texts("AnswersDataGrid"))
        ' The grid holds points as a Byte. Assert.Equal compares the boxed values, and a boxed
        ' Integer 40 would not equal a boxed Byte 40, so CByte is needed.
        Assert.Equal(CByte(40), Find(Of DataGridView)(_form, "AnswersDataGrid").Rows(0).Cells("points").Value)
    End Sub

    <Fact>
    Public Sub AddQuestionAddsOnOkAndNothingOnCancel()
        Start()
        AddQuestion("Name a fruit")
        Press("AddQuestionButton",
            Sub(dialog)
                Find(Of TextBox)(dialog, "QuestionTextBox").Text = "Dropped"
                ' "Dropped" is typed but cancelled, so only the first question stays.
                dialog.CancelButton.PerformClick()
            End Sub)

        Assert.Equal({"Name a fruit"}, Texts("QuestionsDataGrid"))
    End Sub

    <Fact>
    Public Sub RemoveQuestionRemovesTheSelectedQuestionWithItsAnswers()
        Start(Sample)
        SelectRow("QuestionsDataGrid", 1)
        Press("RemoveQuestionButton")
        ' Save writes the removal to disk. The check below then shows that B's answer b1 left the
        ' file along with B.
        Press("SaveButton")

        Assert.Equal({"A", "C"}, Texts("QuestionsDataGrid"))
        Assert.Empty(XDocument.Load("questions.xml").Descendants("answer").Where(Function(answer) answer.@text = "b1"))
    End Sub

    <Fact>
    Public Sub AddAnswerAddsToTheSelectedQuestion()
        Start(Sample)
        SelectRow("QuestionsDataGrid", 2)
        ' The answer goes to C. Switching back to A shows that A's answers were left alone.
        AddAnswer("c2", 25)

        Assert.Equal({"c1", "c2"}, Texts("AnswersDataGrid"))
        SelectRow("QuestionsDataGrid", 0)
        Assert.Equal({"a1", "a2"}, Texts("AnswersDataGrid"))
    End Sub

    <Fact>
    Public Sub RemoveAnswerRemovesTheSelectedAnswer()
        Start(Sample)
        SelectRow("AnswersDataGrid", 1)
        Press("RemoveAnswerButton")

        Assert.Equal({"a1"}, Texts("AnswersDataGrid"))
    End Sub

    <Fact>
    Public Sub AfterARemovalTheSelectedQuestionIsFoundByItsId()
        Start(Sample)
        ' The test selects nothing, so this removes A, which was selected at load. B moves to row
        ' 0 and C to row 1.
        Press("RemoveQuestionButton")
        SelectRow("QuestionsDataGrid", 0)
        AddAnswer("x", 10)

        ' The answer went to B even though row indexes shifted after the removal.
        Assert.Equal({"b1", "x"}, Texts("AnswersDataGrid"))
        SelectRow("QuestionsDataGrid", 1)
        ' Removes C from its new row 1, leaving only B.
        Press("RemoveQuestionButton")
        Assert.Equal({"B"}, Texts("QuestionsDataGrid"))
    End Sub

    <Fact>
    Public Sub AfterRemoveQuestionNoQuestionIsSelected()
        Start(Sample)
        Press("RemoveQuestionButton")

        ' After a removal no question stays selected, so Add Answer warns instead of adding.
        Assert.Equal("Please make sure a question is selected before attempting to add an answer.", PressForMessage("AddAnswerButton"))
        Press("SaveButton")
        ' Nothing was added. A's two answers are gone, leaving b1 and c1.
        Assert.Equal(2, XDocument.Load("questions.xml").Descendants("answer").Count())
    End Sub

    <Fact>
    Public Sub AfterRemoveAnswerOrAnotherQuestionNoAnswerIsSelected()
        Start(Sample)
        ' Removes a1, which was selected at load, and then no answer is selected.
        Press("RemoveAnswerButton")
        Assert.Equal("Please select the answer to remove.", PressForMessage("RemoveAnswerButton"))

        SelectRow("AnswersDataGrid", 0)
        ' Selecting another question drops the earlier answer selection.
        SelectRow("QuestionsDataGrid", 1)
        Assert.Equal("Please select the answer to remove.", PressForMessage("RemoveAnswerButton"))
        Assert.Equal({"b1"}, Texts("AnswersDataGrid"))
    End Sub

    <Fact>
    Public Sub WithNothingSelectedTheButtonsWarnAndChangeNothing()
        Start()
        Assert.Equal("Please select the question to remove.", PressForMessage("RemoveQuestionButton"))
        Assert.Equal("Please make sure a question is selected before attempting to add an answer.", PressForMessage("AddAnswerButton"))
        ' With no question selected, Remove Answer names the missing question first.
        Assert.Equal("Please select question that the answer belongs to.", PressForMessage("RemoveAnswerButton"))

        AddQuestion("No answers yet")
        SelectRow("QuestionsDataGrid", 0)
        Assert.Equal("Please select the answer to remove.", PressForMessage("RemoveAnswerButton"))
        Assert.Equal({"No answers yet"}, Texts("QuestionsDataGrid"))
    End Sub

    <Fact>
    Public Sub SaveWritesTheStylesheetInstructionAndNestedAnswersThatTheNextStartLoads()
        Start()
        AddQuestion("Name a fruit")
        SelectRow("QuestionsDataGrid", 0)
        AddAnswer("Apple", 30)
        Press("SaveButton")

        Dim lines = File.ReadAllLines("questions.xml")
        Assert.StartsWith("<?xml ", lines(0))
        ' The stylesheet instruction points at the same file that ViewQuestions transforms with.
        Assert.Equal("<?xml-stylesheet href=""CreateCheatSheet.xslt"" type=""text/xsl""?>", lines(1))
        Dim answer = XDocument.Load("questions.xml").Root.Element("question").Element("answer")
        Assert.Equal("Apple", answer.@text)
        ' Points are stored as an attribute, so the text "30" is compared.
        Assert.Equal("30", answer.@points)
        Assert.Equal("Name a fruit", answer.Parent.@text)

        Start()
        Assert.Equal({"Name a fruit"}, Texts("QuestionsDataGrid"))
        Assert.Equal({"Apple"}, Texts("AnswersDataGrid"))
    End Sub

    <Fact>
    Public Sub CancelReturnsToTheSavedStateAndBothGridsShowIt()
        ' What was loaded at the start stays.
        Start(Sample)
        ' Right after loading, Cancel keeps all three questions.
        Press("CancelButton")
        Assert.Equal({"A", "B", "C"}, Texts("QuestionsDataGrid"))

        ' Removed questions and answers come back after a Save.
        Press("SaveButton")
        SelectRow("QuestionsDataGrid", 0)
        ' A is removed from row 0. Row 0 is then B, and b1 is removed below.
        Press("RemoveQuestionButton")
        SelectRow("QuestionsDataGrid", 0)
        SelectRow("AnswersDataGrid", 0)
        Press("RemoveAnswerButton")
        Press("CancelButton")
        SelectRow("QuestionsDataGrid", 0)
        Assert.Equal({"a1", "a2"}, Texts("AnswersDataGrid"))
        SelectRow("QuestionsDataGrid", 1)
        Assert.Equal({"b1"}, Texts("AnswersDataGrid"))

        ' Added rows go, and the grids hold none of them.
        AddQuestion("Dropped")
        ' Row 3 is the question "Dropped" added just before, and d1 goes to it.
        SelectRow("QuestionsDataGrid", 3)
        AddAnswer("d1", 5)
        Press("CancelButton")
        Assert.Equal({"A", "B", "C"}, Texts("QuestionsDataGrid"))
        ' After this Cancel no question is selected, so the answers grid is empty.
        Assert.Empty(Texts("AnswersDataGrid"))
        SelectRow("QuestionsDataGrid", 2)
        ' Row 2 is C again, which shows the grid rows match the restored data.
        Press("RemoveQuestionButton")
        Assert.Equal({"A", "B"}, Texts("QuestionsDataGrid"))
    End Sub

    <Fact>
    Public Sub CheatSheetShowsTheSavedQuestionsOnly()
        Start(Sample)
        Press("SaveButton")
        AddQuestion("Unsaved")
        Press("ShowButton")

        ' Application.OpenForms is indexed by the window's Name.
        Dim sheet = Find(Of TextBox)(Application.OpenForms("ViewQuestions"), "CheatSheetTextBox").Text
        ' Splitting on both CRLF and LF with RemoveEmptyEntries ignores line endings and blank
        ' lines. "Unsaved" is missing because it was added after the Save.
        Assert.Equal({"A", "    a1 - 30", "    a2 - 20", "B", "    b1 - 40", "C", "    c1 - 50"}, sheet.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
    End Sub
End Class
