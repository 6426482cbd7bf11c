''' <summary>
''' Drives the program's own default form instances (My.Forms), as the forms reach each other:
''' answers are typed into AnswerBox and the buttons clicked. The data are random, so each test
''' reads what the form generated and checks the rule.
''' </summary>
Public Class FormsTests
    ''' <summary>
    ''' Holds the program's own My.Forms collection, so the tests read and reset the same default
    ''' instances the forms use to reach each other.
    ''' </summary>
    Private ReadOnly Forms As Global.Massivy.My.MyProject.MyForms = Global.Massivy.My.MyProject.Forms

    ''' <summary>
    ''' xUnit builds a new FormsTests for each test, so this runs before every test; assigning
    ''' Nothing to a My.Forms property disposes that default instance, and the next read creates a
    ''' fresh one with newly generated data.
    ''' </summary>
    Public Sub New()
        ' Each test starts from fresh forms.
        Forms.MainForm = Nothing
        Forms.SortingTaskForm = Nothing
        Forms.MatrixForm = Nothing
        Forms.ArrayTaskForm = Nothing
        Forms.ResultForm = Nothing
        Forms.resh1 = Nothing
        Forms.resh2 = Nothing
        Forms.resh3 = Nothing
        Forms.resh4 = Nothing
    End Sub

    ''' <summary>
    ''' Finds AnswerBox and Button1 by name among the form's top-level controls, where a missing
    ''' name gives Nothing and the line throws; PerformClick raises Click only when the button can
    ''' be selected, so the form must be shown first.
    ''' </summary>
    Private Shared Sub Submit(form As Form, answer As String)
        form.Controls("AnswerBox").Text = answer
        CType(form.Controls("Button1"), Button).PerformClick()
    End Sub

    ''' <summary>Answers the four tasks in turn, the right answer where right(i), else one more.</summary>
    Private Function WalkToResults(ParamArray right() As Boolean) As Global.Massivy.ResultForm
        ' Showing MainForm runs its load, which generates task 1; each click below then moves to
        ' the next form, and that form is read only after the click.
        Forms.MainForm.Show()
        ' A wrong answer is the generated one plus one, so it never matches: an Answer of 12 with
        ' right(0) False types "13".
        Submit(Forms.MainForm, CStr(Forms.MainForm.Answer + If(right(0), 0, 1)))
        Submit(Forms.SortingTaskForm, CStr(Forms.SortingTaskForm.SwapCount + If(right(1), 0, 1)))
        Submit(Forms.MatrixForm, CStr(Forms.MatrixForm._matchCount + If(right(2), 0, 1)))
        Submit(Forms.ArrayTaskForm, CStr(Forms.ArrayTaskForm.sum + If(right(3), 0, 1)))
        Return Forms.ResultForm
    End Function

    ''' <summary>Answers every task wrongly and clicks one of the result form's solution buttons.</summary>
    Private Sub OpenSolution(button As Func(Of Global.Massivy.ResultForm, Button))
        ' With every task wrong, all four solution buttons are visible, so PerformClick works
        ' whichever one the caller picks.
        button(WalkToResults(False, False, False, False)).PerformClick()
    End Sub

    ''' <summary>Shows a task, types its right answer and checks the flag and the next form.</summary>
    Private Shared Sub AssertRightAnswerMovesOn(task As Form, answer As Func(Of Integer), flag As Func(Of Integer), nextForm As Func(Of Form))
        ' The answer, flag and next form are passed as lambdas so they are read only after Show
        ' has generated the task's data.
        task.Show()
        Submit(task, CStr(answer()))
        Assert.Equal(1, flag())
        Assert.True(nextForm().Visible)
        Assert.False(task.Visible)
    End Sub

    <Fact>
    Public Sub Task1RightAnswerSetsFlagAndShowsTask2()
        ' All four solved flags live on MainForm, whatever form asks the question.
        AssertRightAnswerMovesOn(Forms.MainForm, Function() Forms.MainForm.Answer, Function() Forms.MainForm.Task1Solved, Function() Forms.SortingTaskForm)
    End Sub

    <Fact>
    Public Sub Task2RightAnswerSetsFlagAndShowsTask3()
        ' Task 2 is shown on its own; reading the flag creates a MainForm default instance if none
        ' exists.
        AssertRightAnswerMovesOn(Forms.SortingTaskForm, Function() Forms.SortingTaskForm.SwapCount, Function() Forms.MainForm.Task2Solved, Function() Forms.MatrixForm)
    End Sub

    <Fact>
    Public Sub Task3RightAnswerSetsFlagAndShowsTask4()
        AssertRightAnswerMovesOn(Forms.MatrixForm, Function() Forms.MatrixForm._matchCount, Function() Forms.MainForm.Task3Solved, Function() Forms.ArrayTaskForm)
    End Sub

    <Fact>
    Public Sub Task4RightAnswerSetsFlagAndShowsResults()
        AssertRightAnswerMovesOn(Forms.ArrayTaskForm, Function() Forms.ArrayTaskForm.sum, Function() Forms.MainForm.Task4Solved, Function() Forms.ResultForm)
    End Sub

    <Theory>
    <InlineData(True, False, True, False)>
    <InlineData(False, True, False, True)>
    <InlineData(True, True, True, True)>
    Public Sub ResultsListEachTaskAndOfferSolutionsForWrongOnes(r1 As Boolean, r2 As Boolean, r3 As Boolean, r4 As Boolean)
        Dim right = {r1, r2, r3, r4}
        ' Passing the Boolean array fills the ParamArray directly, one entry per task.
        Dim result = WalkToResults(right)
        Dim main = Forms.MainForm
        Dim flags = {main.Task1Solved, main.Task2Solved, main.Task3Solved, main.Task4Solved}
        Dim typed = {main.AnswerBox.Text, Forms.SortingTaskForm.AnswerBox.Text, Forms.MatrixForm.AnswerBox.Text, Forms.ArrayTaskForm.AnswerBox.Text}
        Dim answers = {main.Answer, Forms.SortingTaskForm.SwapCount, Forms.MatrixForm._matchCount, Forms.ArrayTaskForm.sum}
        Dim buttons = {result.Solution1Button, result.Solution2Button, result.Solution3Button, result.Solution4Button}
        For i = 0 To 3
            ' The summary names each task by number, e.g. "ЗАДАЧА №3" when i is 2.
            Dim task = "ЗАДАЧА №" & (i + 1)
            If right(i) Then
                Assert.Equal(1, flags(i))
                Assert.Contains(task & " - ПРАВИЛЬНО!!!", result.SummaryLabel.Text)
            Else
                Assert.Equal(0, flags(i))
                ' For a wrong task the typed text is the answer plus one, so an answer of 4 must
                ' appear as "Ваш ответ: 5 ПРАВИЛЬНО: 4".
                Assert.Contains(task & " - НЕПРАВИЛЬНО!!! Ваш ответ: " & typed(i) & " ПРАВИЛЬНО: " & answers(i), result.SummaryLabel.Text)
            End If
            ' A solution button is visible exactly when its task was answered wrongly.
            Assert.Equal(Not right(i), buttons(i).Visible)
        Next
        ' The exit picture stays inside the window, however short the lines are.
        Assert.InRange(result.PictureBox1.Right, 0, result.ClientSize.Width)
    End Sub

    <Fact>
    Public Sub Solution1ListsArrayBAndEndsWithAnswer()
        OpenSolution(Function(r) r.Solution1Button)
        ' Builds B as shown: elements 1 to 20, with index 0 skipped, each followed by two spaces,
        ' so B values 3, 0, 7 give "3  0  7  ".
        Dim b = String.Join("  ", Forms.MainForm.ScaledNumbers.Skip(1)) & "  "
        Assert.Contains(b, Forms.resh1.ResultLabel.Text)
        Assert.Contains(Forms.MainForm.Formula, Forms.resh1.ResultLabel.Text)
        Assert.EndsWith("Ответ: X = " & Forms.MainForm.Answer, Forms.resh1.ResultLabel.Text)
    End Sub

    <Fact>
    Public Sub Solution2ShowsSortedArrayAndSwapCount()
        OpenSolution(Function(r) r.Solution2Button)
        Assert.Contains(Forms.SortingTaskForm.SortedValuesText, Forms.resh2.ResultLabel.Text)
        Assert.EndsWith("Ответ: С=" & Forms.SortingTaskForm.SwapCount, Forms.resh2.ResultLabel.Text)
    End Sub

    <Fact>
    Public Sub Solution3CountsCellsEqualToTarget()
        OpenSolution(Function(r) r.Solution3Button)
        ' The solution text must end with the target value and the match count, then a line break
        ' and the count again as the answer.
        Assert.EndsWith("равных " & Forms.MatrixForm._targetValue & " всего " & Forms.MatrixForm._matchCount & vbNewLine & "Поэтому ответ: " & Forms.MatrixForm._matchCount, Forms.resh3.OutputLabel.Text)
    End Sub

    <Fact>
    Public Sub Solution4EndsWithSum()
        OpenSolution(Function(r) r.Solution4Button)
        Assert.EndsWith("Сумма элементов матрицы = " & Forms.ArrayTaskForm.sum, Forms.resh4.SolutionLabel.Text)
    End Sub

    <Fact>
    Public Sub PictureClickEndsProgram()
        ' Only task 1 is wrong, so Solution1Button is the visible one, and its window is open when
        ' the exit picture is clicked.
        Dim result = WalkToResults(False, True, True, True)
        result.Solution1Button.PerformClick()
        Dim main = Forms.MainForm
        ' A PictureBox has no PerformClick; OnClick raises its Click event as a mouse click does.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(result.PictureBox1, {EventArgs.Empty})
        ' The program counts as ended when no form is open and both the result form and MainForm
        ' are disposed.
        Assert.Equal(0, Application.OpenForms.Count)
        Assert.True(result.IsDisposed)
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClosingTaskOrResultWindowEndsProgram()
        ' Each pass walks to a different window and closes it, checking that closing any task or
        ' result window shuts everything.
        For Each closed In {"SortingTaskForm", "MatrixForm", "ArrayTaskForm", "ResultForm"}
            ' MainForm was disposed by the previous pass, so reading it here creates a fresh
            ' instance.
            Dim main = Forms.MainForm
            main.Show()
            Dim form As Form = main
            While form.Name <> closed
                ' Any non-empty answer moves on, right or wrong; Single then throws unless exactly
                ' one open form is visible, so each step must leave a single window showing.
                Submit(form, "1")
                form = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Visible)
            End While
            ' Close() is a user's close, as the window's close box is; MainForm is only hidden.
            form.Close()
            Assert.Equal(0, Application.OpenForms.Count)
            Assert.True(main.IsDisposed)
        Next
    End Sub

    <Fact>
    Public Sub EmptyAnswerIsIgnored()
        Dim main = Forms.MainForm
        ' Seven lies outside the 0 and 1 that the flags take elsewhere in these tests, so an
        ' unchanged 7 shows an empty answer wrote no flag.
        main.Task1Solved = 7
        main.Task2Solved = 7
        main.Task3Solved = 7
        main.Task4Solved = 7
        For Each form As Form In {main, Forms.SortingTaskForm, Forms.MatrixForm, Forms.ArrayTaskForm}
            form.Show()
            Submit(form, "")
            Assert.True(form.Visible)
        Next
        Assert.Equal({7, 7, 7, 7}, {main.Task1Solved, main.Task2Solved, main.Task3Solved, main.Task4Solved})
        ' Reading ResultForm creates it if needed; it must not have been shown.
        Assert.False(Forms.ResultForm.Visible)
    End Sub

    <Fact>
    Public Sub AnswerBoxesTakeOnlyDigitsBackspaceAndMinus()
        ' OnKeyPress is protected, so reflection is used to raise KeyPress on each AnswerBox as
        ' typing would.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each form As Form In {Forms.MainForm, Forms.SortingTaskForm, Forms.MatrixForm, Forms.ArrayTaskForm}
            For Each key In {"a"c, "5"c, ChrW(8), "-"c}
                Dim e As New KeyPressEventArgs(key)
                onKeyPress.Invoke(form.Controls("AnswerBox"), {e})
                ' Only the letter is rejected, while digits, backspace (character 8) and minus
                ' pass through.
                Assert.Equal(key = "a"c, e.Handled)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Task1BuildsArrayBAndTakesTheFormulaOfItsIndices()
        Dim seen As New HashSet(Of Integer)
        ' The indices are random, so MainForm is rebuilt until all three formula branches have
        ' been seen.
        While seen.Count < 3
            Forms.MainForm = Nothing
            Dim f = Forms.MainForm
            f.Show()
            Dim b = f.ScaledNumbers
            For i = 1 To 20
                ' Each B element is the last digit of Multiplier times the matching number: 7
                ' times 8 is 56, giving 6.
                Assert.Equal((f.Multiplier * f.Numbers(i)) Mod 10, b(i))
            Next
            Dim i1 = f.FirstIndex, i2 = f.SecondIndex, i3 = f.ThirdIndex
            ' Branches are checked in order: i1 4 and i2 6 take the product form whatever i3 is;
            ' i1 3 and i3 5 take the sum form; i1 3 and i3 4 fall to the last.
            If i1 Mod 2 = 0 AndAlso i2 Mod 2 = 0 Then
                Assert.Equal("X := B[" & i1 & "] * B[" & i2 & "] - B[" & i3 & "];", f.Formula)
                Assert.Equal(b(i1) * b(i2) - b(i3), f.Answer)
                seen.Add(1)
            ElseIf i1 Mod 2 <> 0 AndAlso i3 Mod 2 <> 0 Then
                Assert.Equal("X := B[" & i1 & "] - B[" & i2 & "] + B[" & i3 & "];", f.Formula)
                Assert.Equal(b(i1) - b(i2) + b(i3), f.Answer)
                seen.Add(2)
            Else
                Assert.Equal("X := B[" & i1 & "] * B[" & i2 & "] - B[" & i1 & "] * B[" & i3 & "];", f.Formula)
                Assert.Equal(b(i1) * b(i2) - b(i1) * b(i3), f.Answer)
                seen.Add(3)
            End If
            Assert.Contains(f.Formula, f.TaskLabel.Text)
        End While
    End Sub

    <Fact>
    Public Sub Task2CountsWithPrintedConditionAndSolution2WordsIt()
        Dim seen As New HashSet(Of Boolean)
        ' The direction is random, so forms are rebuilt until both the ascending and the
        ' descending condition have been checked.
        While seen.Count < 2
            Forms.SortingTaskForm = Nothing
            Forms.resh2 = Nothing
            Dim f = Forms.SortingTaskForm
            f.Show()
            ' The first pair sets the direction: a larger A[1] means the swap test is "A[i-1] <
            ' A[i]".
            Dim ascending = f.Values(1) > f.Values(2)
            Dim a = CType(f.Values.Clone(), Integer())
            Dim count = 0
            ' One bubble pass from index 2 to 20, counting swaps; 5, 3, 4 with the "<" test swaps
            ' only at i 3, giving 5, 4, 3 and a count of 1.
            For i = 2 To 20
                If If(ascending, a(i - 1) < a(i), a(i - 1) > a(i)) Then
                    count += 1
                    Dim t = a(i) : a(i) = a(i - 1) : a(i - 1) = t
                End If
            Next
            Assert.Contains(If(ascending, "if A[i-1] < A[i] then begin", "if A[i-1] > A[i] then begin"), f.TaskLabel.Text)
            Assert.Equal(count, f.SwapCount)
            ' The sorted text is elements 1 to 20, each followed by "| ".
            Assert.Equal(String.Join("| ", a.Skip(1)) & "| ", f.SortedValuesText)
            Forms.resh2.Show()
            Assert.Contains(If(ascending, "элементов меньше следующего", "элементов больше следующего"), Forms.resh2.ResultLabel.Text)
            Assert.Contains(If(ascending, "следующий меньший", "следующий больший"), Forms.resh2.ResultLabel.Text)
            seen.Add(ascending)
        End While
        ' An equal first pair takes the "A[i-1] > A[i]" branch, so the solution says "больше".
        Forms.resh2 = Nothing
        ' Making the first pair equal forces the ">" branch; the fresh resh2 shown next reads the
        ' changed values.
        Forms.SortingTaskForm.Values(2) = Forms.SortingTaskForm.Values(1)
        Forms.resh2.Show()
        Assert.Contains("элементов больше следующего", Forms.resh2.ResultLabel.Text)
        Assert.Contains("следующий больший", Forms.resh2.ResultLabel.Text)
    End Sub

    <Fact>
    Public Sub Task3CountsOffDiagonalCellsOfTheCorner()
        Forms.MatrixForm.Show()
        Dim limit = Forms.MatrixForm._limit
        ' The count is the off-diagonal cells of the limit by limit corner: a limit of 4 gives 16
        ' - 4 = 12.
        Assert.Equal(limit * limit - limit, Forms.MatrixForm._matchCount)
    End Sub

    <Fact>
    Public Sub Task4SumsEachBranch()
        Dim seen As New HashSet(Of String)
        ' Forms are rebuilt until every mix of odd or even dimension and size below or above 15
        ' has been seen.
        While seen.Count < 4
            Forms.ArrayTaskForm = Nothing
            Dim f = Forms.ArrayTaskForm
            f.Show()
            Dim n = CInt(f._dimension), c = f._cellValue
            ' Both even branches give n*c: n(n+1)/2 cells hold c and n(n-1)/2 hold -c.
            If n Mod 2 = 0 Then
                ' With n 4 and c 3, 10 cells of 3 and 6 of -3 give 30 - 18 = 12, which is 4 times
                ' 3.
                Assert.Equal(n * c, f.sum)
            ElseIf n <= 15 Then
                ' With n 5 and c 2 the sum is 10 - 20 times 2, which is -30.
                Assert.Equal(n * c - (n * n - n) * c, f.sum)
            Else
                ' The sign is reversed from the middle branch, so n 17 and c 1 give 272 - 17 =
                ' 255.
                Assert.Equal((n * n - n) * c - n * c, f.sum)
            End If
            seen.Add(CStr(n Mod 2) & (n < 15))
        End While
    End Sub
End Class
