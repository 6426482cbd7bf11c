Public Class resh4

    ''' <summary>
    ''' Reads the title and numbers from ArrayTaskForm, so that form must already hold its current
    ''' task before this form loads.
    ''' </summary>
    Private Sub resh4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TitleLabel.Text = ArrayTaskForm.TaskLabel.Text
        SolutionLabel.Text = ""
        Width = TitleLabel.Width + 50

        SolutionLabel.Location = New Point(12, TitleLabel.Height + 20)
        SolutionLabel.Text = "Решение:" + vbCrLf
        ' Exactly one of the four blocks runs: parity splits the size, and 15 is odd, so an even size
        ' is never equal to it.
        If ArrayTaskForm._dimension Mod 2 <> 0 And ArrayTaskForm._dimension <= 15 Then
            SolutionLabel.Text &= "Всего элементов = " & ArrayTaskForm._dimension * ArrayTaskForm._dimension & vbCrLf
            SolutionLabel.Text &= "Элементы главной диагонали = " & ArrayTaskForm._cellValue & " Их всего = " & ArrayTaskForm._dimension & vbCrLf
            SolutionLabel.Text &= "Остальные элементы = " & -ArrayTaskForm._cellValue & " Их всего = " & ArrayTaskForm._dimension * ArrayTaskForm._dimension - ArrayTaskForm._dimension & vbCrLf
            ' For a size of 3 and a cell value of 2: (9 - 3) * (-2) + 3 * 2 = -6.
            Dim s = (ArrayTaskForm._dimension * ArrayTaskForm._dimension - ArrayTaskForm._dimension) * (-ArrayTaskForm._cellValue) + ArrayTaskForm._dimension * ArrayTaskForm._cellValue
            SolutionLabel.Text &= ArrayTaskForm._dimension * ArrayTaskForm._dimension - ArrayTaskForm._dimension & "*" & -ArrayTaskForm._cellValue & " + " & ArrayTaskForm._dimension & "*" & ArrayTaskForm._cellValue & " = " & s & vbCrLf
        End If
        ' Odd sizes above 15 flip the signs: the diagonal holds -_cellValue and the rest hold
        ' _cellValue. For size 17 and value 2: (289 - 17) * 2 + 17 * (-2) = 544 - 34 = 510.
        If ArrayTaskForm._dimension Mod 2 <> 0 And ArrayTaskForm._dimension > 15 Then
            SolutionLabel.Text &= "Всего элементов = " & ArrayTaskForm._dimension * ArrayTaskForm._dimension & vbCrLf
            SolutionLabel.Text &= "Элементы главной диагонали = " & -ArrayTaskForm._cellValue & " Их всего = " & ArrayTaskForm._dimension & vbCrLf
            SolutionLabel.Text &= "Остальные элементы = " & ArrayTaskForm._cellValue & " Их всего = " & ArrayTaskForm._dimension * ArrayTaskForm._dimension - ArrayTaskForm._dimension & vbCrLf
            Dim s = (ArrayTaskForm._dimension * ArrayTaskForm._dimension - ArrayTaskForm._dimension) * ArrayTaskForm._cellValue + ArrayTaskForm._dimension * (-ArrayTaskForm._cellValue)
            SolutionLabel.Text &= ArrayTaskForm._dimension * ArrayTaskForm._dimension - ArrayTaskForm._dimension & "*" & ArrayTaskForm._cellValue & " + " & ArrayTaskForm._dimension & "*" & -ArrayTaskForm._cellValue & " = " & s & vbCrLf
        End If
        ' For an even size, the text puts _cellValue below the diagonal and its negative above.
        ' Each triangle has n(n-1)/2 cells, so the two cancel, and the text reports only
        ' ArrayTaskForm.sum for the diagonal.
        If ArrayTaskForm._dimension Mod 2 = 0 And ArrayTaskForm._dimension < 15 Then
            SolutionLabel.Text &= "Всего элементов = " & ArrayTaskForm._dimension * ArrayTaskForm._dimension & vbCrLf
            SolutionLabel.Text &= "Элементы главной диагонали = " & ArrayTaskForm._cellValue & " Их всего = " & ArrayTaskForm._dimension & vbCrLf
            SolutionLabel.Text += "Элементы ниже главной = " + ArrayTaskForm._cellValue.ToString + vbCrLf
            SolutionLabel.Text += "Элементы выше главной = " + (-ArrayTaskForm._cellValue).ToString + vbCrLf
            SolutionLabel.Text += "Сумма элементов выше и ниже главной = 0" + vbCrLf
            SolutionLabel.Text += "Поэтому сумма элементов главной диагонали = " + ArrayTaskForm.sum.ToString + vbCrLf
        End If
        ' Sizes above 15 swap which triangle carries the negative value. Both triangles are still
        ' the same size, so the cancelling argument is unchanged.
        If ArrayTaskForm._dimension Mod 2 = 0 And ArrayTaskForm._dimension > 15 Then
            SolutionLabel.Text &= "Всего элементов = " & ArrayTaskForm._dimension * ArrayTaskForm._dimension & vbCrLf
            SolutionLabel.Text &= "Элементы главной диагонали = " & ArrayTaskForm._cellValue & " Их всего = " & ArrayTaskForm._dimension & vbCrLf
            SolutionLabel.Text += "Элементы ниже главной = " + (-ArrayTaskForm._cellValue).ToString + vbCrLf
            SolutionLabel.Text += "Элементы выше главной = " + ArrayTaskForm._cellValue.ToString + vbCrLf
            SolutionLabel.Text += "Сумма элементов выше и ниже главной = 0" + vbCrLf
            SolutionLabel.Text += "Поэтому сумма элементов главной диагонали = " + ArrayTaskForm.sum.ToString + vbCrLf
        End If

        ' The closing total always comes from ArrayTaskForm.sum, while the odd branches print
        ' their own s computed on this form.
        SolutionLabel.Text += "Сумма элементов матрицы = " + ArrayTaskForm.sum.ToString

        ' Width is set again after the text is built, sized from the title label plus 50 pixels.
        Width = TitleLabel.Width + 50
        ' Height covers both labels plus a 70-pixel margin for the gap and borders.
        Height = TitleLabel.Height + SolutionLabel.Height + 70
    End Sub
End Class
