''' <summary>
''' Summarises the four tasks when it loads. Every Solved flag is read from MainForm; for a wrong
''' task the typed answer and the correct value come from that task's form, and its Solution button
''' is made visible. Clicking the picture or closing the window ends the program.
''' </summary>
Public Class ResultForm

    Private Sub ResultForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only 1 counts as right, so a flag left at its default 0 reports the task as wrong.
        If MainForm.Task1Solved = 1 Then
            SummaryLabel.Text = "ЗАДАЧА №1 - ПРАВИЛЬНО!!!" & vbCrLf
        Else
            ' MainForm was hidden rather than closed, so its answer box still holds the typed
            ' text.
            SummaryLabel.Text = "ЗАДАЧА №1 - НЕПРАВИЛЬНО!!! Ваш ответ: " & MainForm.AnswerBox.Text & " ПРАВИЛЬНО: " & MainForm.Answer & vbCrLf
            Solution1Button.Visible = True
        End If
        If MainForm.Task2Solved = 1 Then
            SummaryLabel.Text = SummaryLabel.Text & "ЗАДАЧА №2 - ПРАВИЛЬНО!!!" & vbCrLf
        Else
            SummaryLabel.Text = SummaryLabel.Text & "ЗАДАЧА №2 - НЕПРАВИЛЬНО!!! Ваш ответ: " & SortingTaskForm.AnswerBox.Text & " ПРАВИЛЬНО: " & SortingTaskForm.SwapCount & vbCrLf
            Solution2Button.Visible = True
        End If
        If MainForm.Task3Solved = 1 Then
            SummaryLabel.Text = SummaryLabel.Text & "ЗАДАЧА №3 - ПРАВИЛЬНО!!!" & vbCrLf
        Else
            ' The correct value for task 3 is MatrixForm._matchCount, and for task 4 it is
            ' ArrayTaskForm.sum.
            SummaryLabel.Text = SummaryLabel.Text & "ЗАДАЧА №3 - НЕПРАВИЛЬНО!!! Ваш ответ: " & MatrixForm.AnswerBox.Text & " ПРАВИЛЬНО: " & MatrixForm._matchCount & vbCrLf
            Solution3Button.Visible = True
        End If
        If MainForm.Task4Solved = 1 Then
            SummaryLabel.Text = SummaryLabel.Text & "ЗАДАЧА №4 - ПРАВИЛЬНО!!!" & vbCrLf
        Else
            SummaryLabel.Text = SummaryLabel.Text & "ЗАДАЧА №4 - НЕПРАВИЛЬНО!!! Ваш ответ: " & ArrayTaskForm.AnswerBox.Text & " ПРАВИЛЬНО: " & ArrayTaskForm.sum & vbCrLf
            Solution4Button.Visible = True
        End If
        ' SummaryLabel auto-sizes to its text, so the form is sized to fit it, or the exit picture
        ' where that reaches further (as when every answer is right), plus a margin.
        Me.Width = Math.Max(SummaryLabel.Width, PictureBox1.Right) + 50
    End Sub

    Private Sub Solution1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Solution1Button.Click
        ' Each Solution button shows the matching form, resh1 to resh4.
        resh1.Show()
    End Sub

    Private Sub Solution2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Solution2Button.Click
        resh2.Show()
    End Sub

    Private Sub Solution3Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Solution3Button.Click
        resh3.Show()
    End Sub

    Private Sub Solution4Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Solution4Button.Click
        resh4.Show()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Exit closes every open form, the hidden MainForm included.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' An Exit call closes this form with reason ApplicationExitCall, so the check keeps Exit from
    ''' being called a second time.
    ''' </summary>
    Private Sub ResultForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' MainForm is only hidden, so closing this window by hand ends the program as the picture does.
        If e.CloseReason = CloseReason.UserClosing Then Application.Exit()
    End Sub
End Class
