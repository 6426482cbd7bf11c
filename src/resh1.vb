''' <summary>
''' Shows a worked explanation of MainForm's task using MainForm's data: array B from ScaledNumbers,
''' the formula, three indexed elements and the answer. The header is copied first, the result text
''' is built line by line beneath it, and the form is sized to fit last.
''' </summary>
Public Class resh1
    Dim s As String
    Private Sub resh1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HeaderLabel.Text = MainForm.TaskLabel.Text
        ' The offset depends on HeaderLabel.Height, so the header text must be set first; a
        ' 30-pixel header puts this label at y = 50.
        ResultLabel.Location = New Point(12, HeaderLabel.Height + 20)
        ResultLabel.Text = "Для решения данной задачи необходимо сформировать массив B по заданной формуле:" & vbNewLine
        ResultLabel.Text &= "(mod 10) означает, что забираем последнюю цифру числа." & vbNewLine
        ResultLabel.Text &= "Поэтому элементы массива B принимают значения:" & vbNewLine
        ' ScaledNumbers is read at indices 1 through 20, and each value gets two trailing spaces.
        For i As Integer = 1 To 20
            s &= MainForm.ScaledNumbers(i) & "  "
        Next
        ResultLabel.Text &= s & vbNewLine
        ResultLabel.Text &= "Наше выражение: " & MainForm.Formula & vbNewLine
        ResultLabel.Text &= "b[" & MainForm.FirstIndex & "] = " & MainForm.ScaledNumbers(MainForm.FirstIndex)
        ResultLabel.Text &= "  b[" & MainForm.SecondIndex & "] = " & MainForm.ScaledNumbers(MainForm.SecondIndex)
        ResultLabel.Text &= "  b[" & MainForm.ThirdIndex & "] = " & MainForm.ScaledNumbers(MainForm.ThirdIndex) & vbNewLine
        ResultLabel.Text &= "Ответ: X = " & MainForm.Answer
        Me.Width = ResultLabel.Width + 40
        Me.Height = HeaderLabel.Height + ResultLabel.Height + 70
    End Sub
End Class
