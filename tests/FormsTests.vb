''' <summary>
''' Drives the program's own default form instances (My.Forms), as the forms reach each other.
''' </summary>
Public Class FormsTests
    Private ReadOnly Forms As Global.Massivy.My.MyProject.MyForms = Global.Massivy.My.MyProject.Forms

    Public Sub New()
        ' Each test starts from fresh forms on its own thread.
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

    <Fact>
    Public Sub Task1RightAnswerSetsFlagAndShowsTask2()
        Forms.MainForm.Show()
        Forms.MainForm.AnswerBox.Text = CStr(Forms.MainForm.Answer)
        Forms.MainForm.Button1.PerformClick()
        Assert.Equal(1, Forms.MainForm.Task1Solved)
        Assert.True(Forms.SortingTaskForm.Visible)
        Assert.False(Forms.MainForm.Visible)
    End Sub
End Class
