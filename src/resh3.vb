''' <summary>
''' Lists MatrixForm's 10-by-10 WorkingMatrix row by row and counts the cells equal to _targetValue,
''' reporting that count as the answer. The count grows during the same pass that prints the matrix,
''' and the form is sized after the text is built.
''' </summary>
Public Class resh3
    ''' <summary>
    ''' Starts at 0 and is only incremented in the loop, so three matching cells give the answer 3.
    ''' </summary>
    Dim matchCount As Integer = 0

    Private Sub resh3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OutputLabel.Text = ""
        HeaderLabel.Text = MatrixForm.TaskLabel.Text
        OutputLabel.Text = "Новая матрица получает вид:" & vbNewLine
        ' Rows ii and columns i both run 1 to 10, and each cell equal to MatrixForm._targetValue is counted.
        For ii As Integer = 1 To 10
            For i As Integer = 1 To 10
                OutputLabel.Text &= MatrixForm.WorkingMatrix(ii, i) & " "
                If MatrixForm.WorkingMatrix(ii, i) = MatrixForm._targetValue Then
                    matchCount += 1
                End If
            Next
            OutputLabel.Text &= vbNewLine
        Next
        OutputLabel.Text &= "В данном интервале эелементов, равных " & MatrixForm._targetValue & " всего " & matchCount & vbNewLine
        OutputLabel.Text &= "Поэтому ответ: " & matchCount
        Me.Width = HeaderLabel.Width + 40
        OutputLabel.Location = New Point(12, HeaderLabel.Height + 20)
        Me.Height = HeaderLabel.Height + OutputLabel.Height + 70
    End Sub
End Class
