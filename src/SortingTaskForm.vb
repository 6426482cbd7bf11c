''' <summary>
''' Generates a one-pass exchange puzzle and checks the answer. On load it fills twenty random
''' values, shows them with a pseudocode fragment, and runs that same fragment on a copy to count
''' its swaps. The fragment's comparison is picked from the first two values, so the code shown and
''' the pass counted use the same test. The click handler compares the typed answer with that count,
''' stores the result in MainForm.Task2Solved, and moves on to MatrixForm.
''' </summary>
Public Class SortingTaskForm
    ''' <summary>
    ''' Both arrays hold indices 0 to 20, but only 1 to 20 are filled, so positions match the
    ''' 1-based A[1..20] in the task text.
    ''' </summary>
    Public Values(20) As Integer
    Public SortedValues(20) As Integer
    Dim _random As New Random

    Public SwapCount, Length, FirstIndex, SecondIndex, ThirdIndex, _swapTemp, YValue, ZValue As Integer
    Public Report, ValuesText, SortedValuesText, NotesText, _separatorLine, ExtraText As String

    Private Sub SortingTaskForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TaskLabel.Text = ""
        Report = "Задан целочисленный массив с нумерацией элементов A[1,20]:" + vbCrLf
        ' Builds a 76-character rule of "=" used above and below the printed values.
        For i As Integer = 1 To 76 Step 1
            _separatorLine += "="
        Next
        Report += _separatorLine + vbCrLf
        For i As Integer = 1 To 20 Step 1
            ' Random.Next excludes its upper bound, so each value is 15 to 44; only SortedValues
            ' is changed by the pass, and Values keeps the order the user sees.
            Values(i) = _random.Next(15, 45)
            SortedValues(i) = Values(i)
            ValuesText += Values(i).ToString + "| "
        Next
        Report += ValuesText + vbCrLf
        Report += _separatorLine + vbCrLf
        TaskLabel.Text += Report
        SwapCount = 0
        ' If A[1] > A[2], the pass swaps on "<", otherwise on ">". So for 5, 3, 4 the "<" pass
        ' skips i=2 and swaps at i=3, giving 5, 4, 3 with one swap. For 2, 7, 4 the ">" pass swaps
        ' only at i=3, giving 2, 4, 7.
        If SortedValues(1) > SortedValues(2) Then
            ValuesText = "if A[i-1] < A[i] then begin"
            For i As Integer = 2 To 20 Step 1
                If SortedValues(i - 1) < SortedValues(i) Then
                    SwapCount += 1
                    ' A swap moves the larger (or smaller) value forward, so it can be swapped
                    ' again at the next i; the count depends on this carrying.
                    _swapTemp = SortedValues(i)
                    SortedValues(i) = SortedValues(i - 1)
                    SortedValues(i - 1) = _swapTemp
                End If
            Next
        Else
            ValuesText = "if A[i-1] > A[i] then begin"
            For i As Integer = 2 To 20 Step 1
                If SortedValues(i - 1) > SortedValues(i) Then
                    SwapCount += 1
                    _swapTemp = SortedValues(i)
                    SortedValues(i) = SortedValues(i - 1)
                    SortedValues(i - 1) = _swapTemp
                End If
            Next
        End If
        TaskLabel.Text += "Определите значение переменной C после выполнения " + vbCrLf + "следующего фрагмента программы:" + vbCrLf
        TaskLabel.Text += "c := 0;" + vbCrLf
        TaskLabel.Text += "for i := 2 to 20 do" + vbCrLf
        TaskLabel.Text += ValuesText + vbCrLf
        TaskLabel.Text += "c := c + 1;" + vbCrLf
        TaskLabel.Text += "t := A[i];" + vbCrLf
        TaskLabel.Text += "A[i] := A[i-1];" + vbCrLf
        TaskLabel.Text += "A[i-1] := t" + vbCrLf
        TaskLabel.Text += "end;" + vbCrLf
        For i As Integer = 1 To 20 Step 1
            SortedValuesText += SortedValues(i).ToString + "| "
        Next
        Width = TaskLabel.Width + 50
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If AnswerBox.Text <> "" Then
            ' The "-" key passes the filter, so text such as "-" is possible; AndAlso stops before
            ' the string-to-number comparison runs on non-numeric text.
            If IsNumeric(AnswerBox.Text) AndAlso AnswerBox.Text = SwapCount Then
                MainForm.Task2Solved = 1
            Else
                MainForm.Task2Solved = 0
            End If
            MatrixForm.Show()
            Hide()
        End If
    End Sub

    Private Sub AnswerBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerBox.KeyPress
        ' Key 8 is backspace and 45 is the minus sign.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 And Asc(e.KeyChar) <> 45 Then
            e.Handled = True
        End If
    End Sub

    Private Sub SortingTaskForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' MainForm is only hidden, so closing this window by hand ends the program.
        If e.CloseReason = CloseReason.UserClosing Then Application.Exit()
    End Sub
End Class
