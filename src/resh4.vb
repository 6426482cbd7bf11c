Public Class resh4

    ''' <summary>
    ''' Reads the title and numbers from z4, so z4 must already hold its current task before this
    ''' form loads.
    ''' </summary>
    Private Sub resh4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TitleLabel.Text = z4.aa.Text
        SolutionLabel.Text = ""
        Width = TitleLabel.Width + 50

        ' The title label sizes itself to its text, so its height is known only after the text
        ' above is set.
        SolutionLabel.Location = New Point(12, TitleLabel.Height + 20)
        SolutionLabel.Text = "Решение:" + vbCrLf
        ' Exactly one of the four blocks runs: parity splits z4.d, and 15 is odd, so an even z4.d
        ' is never equal to it.
        If z4.d Mod 2 <> 0 And z4.d <= 15 Then
            SolutionLabel.Text &= "Всего элементов = " & z4.d * z4.d & vbCrLf
            SolutionLabel.Text &= "Элементы главной диагонали = " & z4.c & " Их всего = " & z4.d & vbCrLf
            SolutionLabel.Text &= "Остальные элементы = " & -z4.c & " Их всего = " & z4.d * z4.d - z4.d & vbCrLf
            ' For z4.d = 3 and z4.c = 2: (9 - 3) * (-2) + 3 * 2 = -6.
            Dim s = (z4.d * z4.d - z4.d) * (-z4.c) + z4.d * z4.c
            SolutionLabel.Text &= z4.d * z4.d - z4.d & "*" & -z4.c & " + " & z4.d & "*" & z4.c & " = " & s & vbCrLf
        End If
        If z4.d Mod 2 <> 0 And z4.d > 15 Then
            SolutionLabel.Text &= "Всего элементов = " & z4.d * z4.d & vbCrLf
            SolutionLabel.Text &= "Элементы главной диагонали = " & -z4.c & " Их всего = " & z4.d & vbCrLf
            SolutionLabel.Text &= "Остальные элементы = " & z4.c & " Их всего = " & z4.d * z4.d - z4.d & vbCrLf
            ' Signs are swapped from the block above, so for the same numbers this gives the
            ' opposite result.
            Dim s = (z4.d * z4.d - z4.d) * z4.c + z4.d * (-z4.c)
            SolutionLabel.Text &= z4.d * z4.d - z4.d & "*" & z4.c & " + " & z4.d & "*" & -z4.c & " = " & s & vbCrLf
        End If
        If z4.d Mod 2 = 0 And z4.d < 15 Then
            SolutionLabel.Text &= "Всего элементов = " & z4.d * z4.d & vbCrLf
            SolutionLabel.Text &= "Элементы главной диагонали = " & z4.c & " Их всего = " & z4.d & vbCrLf
            SolutionLabel.Text += "Элементы ниже главной = " + z4.c.ToString + vbCrLf
            SolutionLabel.Text += "Элементы выше главной = " + (-z4.c).ToString + vbCrLf
            SolutionLabel.Text += "Сумма элементов выше и ниже главной = 0" + vbCrLf
            SolutionLabel.Text += "Поэтому сумма элементов главной диагонали = " + z4.sum.ToString + vbCrLf
        End If
        If z4.d Mod 2 = 0 And z4.d > 15 Then
            SolutionLabel.Text &= "Всего элементов = " & z4.d * z4.d & vbCrLf
            SolutionLabel.Text &= "Элементы главной диагонали = " & z4.c & " Их всего = " & z4.d & vbCrLf
            SolutionLabel.Text += "Элементы ниже главной = " + (-z4.c).ToString + vbCrLf
            SolutionLabel.Text += "Элементы выше главной = " + z4.c.ToString + vbCrLf
            SolutionLabel.Text += "Сумма элементов выше и ниже главной = 0" + vbCrLf
            SolutionLabel.Text += "Поэтому сумма элементов главной диагонали = " + z4.sum.ToString + vbCrLf
        End If

        SolutionLabel.Text += "Сумма элементов матрицы = " + z4.sum.ToString

        ' Sized last, because the self-sizing solution label reaches its final height only after
        ' all its text is added.
        Width = TitleLabel.Width + 50
        Height = TitleLabel.Height + SolutionLabel.Height + 70
    End Sub
End Class
