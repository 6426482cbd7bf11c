''' <summary>
''' Shows a worked explanation for SortingTaskForm's swap task, reusing its header text and sorted
''' array text, and giving its SwapCount as the answer. The only choice made here is the comparison
''' word, picked from Values(1) and Values(2). The form is sized around the labels after the text is
''' complete.
''' </summary>
Public Class resh2
    ''' <summary>
    ''' s and s1 hold the same comparison in two word forms, one for each sentence that uses it.
    ''' </summary>
    Dim s, s1 As String
    Private Sub resh2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HeaderLabel.Text = SortingTaskForm.TaskLabel.Text
        Me.ResultLabel.Location = New Point(12, HeaderLabel.Height + 20)
        ' The wording follows the condition that SortingTaskForm_Load prints: Values(1) <= Values(2),
        ' equal values included, gives "больше", otherwise "меньше".
        If SortingTaskForm.Values(1) <= SortingTaskForm.Values(2) Then
            s = " больше "
            s1 = " больший "
        Else
            s = " меньше "
            s1 = " меньший "
        End If
        ResultLabel.Text = "В предложенном фрагменте программы два элемента массива меняются местами." & vbNewLine
        ResultLabel.Text &= "Переменная C считает, сколько предыдущих элементов" & s & "следующего." & vbNewLine
        ResultLabel.Text &= "Меняются местами, пока не найдётся следующий" & s1 & "элемент." & vbNewLine
        ResultLabel.Text &= "Массив А после выполнения фрагмента принимает вид:" & vbNewLine
        ' The sorted array and the swap count come ready-made from SortingTaskForm and are not
        ' computed here.
        ResultLabel.Text &= SortingTaskForm.SortedValuesText & vbNewLine
        ResultLabel.Text &= "Ответ: С=" & SortingTaskForm.SwapCount
        Me.Height = HeaderLabel.Height + ResultLabel.Height + 70
        Me.Width = ResultLabel.Width + 50
    End Sub
End Class
