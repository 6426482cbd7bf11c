Public Class resh1
    Dim s As String
    Private Sub resh1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HeaderLabel.Text = main.aa.Text
        ' The result block sits 20 px below the auto-sized header, whose height follows the task
        ' text.
        ResultLabel.Location = New Point(12, HeaderLabel.Height + 20)
        ResultLabel.Text = "Для решения данной задачи необходимо сформировать массив B по заданной формуле:" & vbNewLine
        ResultLabel.Text &= "(mod 10) означает, что забираем последнюю цифру числа." & vbNewLine
        ResultLabel.Text &= "Поэтому элементы массива B принимают значения:" & vbNewLine
        ' Only elements 1 to 20 are listed.
        For i As Integer = 1 To 20
            s &= main.b(i) & "  "
        Next
        ResultLabel.Text &= s & vbNewLine
        ResultLabel.Text &= "Наше выражение: " & main.ss & vbNewLine
        ResultLabel.Text &= "b[" & main.d & "] = " & main.b(main.d)
        ResultLabel.Text &= "  b[" & main.f & "] = " & main.b(main.f)
        ResultLabel.Text &= "  b[" & main.g & "] = " & main.b(main.g) & vbNewLine
        ResultLabel.Text &= "Ответ: X = " & main.x
        ' Sized last, once the label holds all text.
        Me.Width = ResultLabel.Width + 40
        Me.Height = HeaderLabel.Height + ResultLabel.Height + 70
    End Sub
End Class
