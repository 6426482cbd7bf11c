Public Class MatrixForm
    Public Matrix(10, 10), WorkingMatrix(10, 10) As Integer 'Matrix(10, 10) - первоначальный массив, WorkingMatrix(10, 10) - массив после изменения элементов 
    Dim _random As New Random() 'генератор случайных значений переменных
    '_fillValue - значение всех элементов массива, _limit - номер строки и столбца, до которых производится изменение элементов, _increment - то, на что увеличиваются элементы,
    'Reserved, ReservedIndex - не используются
    '_targetValue - само число, которое может получиться в матрице в результате изменения, _matchCount - количество таких чисел.
    Public _fillValue, _limit, _increment, Reserved, ReservedIndex, _targetValue, _matchCount As Integer
    'Переменные для текстового пояснения
    Public _taskText, NoteText, OutputText, ResultText, PendingText As String
    'Загрузка формы
    Private Sub MatrixForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _matchCount = 0
        TaskLabel.Text = ""
        _fillValue = _random.Next(12, 29)
        For i = 1 To 10
            For j = 1 To 10
                Matrix(i, j) = _fillValue
                TaskLabel.Text = TaskLabel.Text & Matrix(i, j) & "  "
                WorkingMatrix(i, j) = Matrix(i, j)
            Next
            TaskLabel.Text = TaskLabel.Text & vbNewLine
        Next
        ' Upper bounds are exclusive: _limit is 4 to 7, _increment 5 to 14.
        _limit = _random.Next(4, 8)
        _increment = _random.Next(5, 15)
        _targetValue = _fillValue + _increment
        _taskText = "Все элементы матрицы A размером 10х10 " & vbNewLine & " первоначально были равны " & _fillValue & "." & vbNewLine & "Затем значения элементов меняются в представленном фрагменте программы:" & vbNewLine
        For k = 1 To _limit
            For l = k To _limit
                ' When k = l both statements hit the same diagonal cell, so it rises by twice
                ' _increment and never equals _targetValue. Only the off-diagonal cells of the
                ' corner square do, _limit*_limit - _limit of them: for _limit = 5 that is 25 - 5
                ' = 20.
                WorkingMatrix(k, l) = WorkingMatrix(k, l) + _increment
                WorkingMatrix(l, k) = WorkingMatrix(l, k) + _increment
            Next
        Next
        ' Row and column 0 exist but stay 0 and are skipped, so only the 10x10 part is counted.
        For m = 1 To 10
            For n = 1 To 10
                If WorkingMatrix(m, n) = _targetValue Then _matchCount = _matchCount + 1
            Next
        Next
        _taskText = _taskText & "for n:=1 to " & _limit & " do" & vbNewLine
        _taskText = _taskText & "for k:=n to " & _limit & " do begin" & vbNewLine
        _taskText = _taskText & "A[n,k] := A[n,k] + " & _increment & ";" & vbNewLine
        _taskText = _taskText & "A[k,n] := A[k,n] + " & _increment & ";" & vbNewLine
        _taskText = _taskText & "end; " & vbNewLine
        _taskText = _taskText & "Сколько элементов массива в результате будут равны " & _targetValue & "?"
        TaskLabel.Text = _taskText & vbNewLine
        Me.Width = TaskLabel.Width + 50

    End Sub
    'Проверяем, что ответ введён, и переходим к следующей задаче
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If AnswerBox.Text <> "" Then
            ' IsNumeric is checked first so that comparing the text with the integer count cannot
            ' fail on conversion.
            If IsNumeric(AnswerBox.Text) AndAlso AnswerBox.Text = _matchCount Then MainForm.Task3Solved = 1 Else MainForm.Task3Solved = 0
            ArrayTaskForm.Show()
            Me.Hide()
        End If
    End Sub
    'Данные можно вводить только в числовом значении
    Private Sub AnswerBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerBox.KeyPress
        ' Digits, backspace (8) and minus (45) pass; other keys are dropped.
        If Not IsNumeric(e.KeyChar) AndAlso Asc(e.KeyChar) <> 8 AndAlso _
            Asc(e.KeyChar) <> 45 Then e.Handled = True
    End Sub
    'Закрытие окна вручную завершает программу: MainForm лишь скрыта
    Private Sub MatrixForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If e.CloseReason = CloseReason.UserClosing Then Application.Exit()
    End Sub

End Class
