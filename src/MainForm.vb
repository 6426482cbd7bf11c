''' <summary>
''' Builds a random arithmetic exercise on load and checks the typed answer. Load fills the 1-based
''' array Numbers, derives ScaledNumbers by the printed rule, picks one of three formulas by index
''' parity and keeps the result in Answer. The button stores 0 or 1 in Task1Solved, hides this form,
''' whose fields ResultForm reads later, and shows SortingTaskForm.
''' </summary>
Public Class MainForm
    ''' <summary>
    ''' Upper bound 20 gives slots 0 to 20; slot 0 stays unused so every loop matches the A[1,20]
    ''' numbering.
    ''' </summary>
    Public Numbers(20) As Int32
    Public ScaledNumbers(20) As Int32
    Dim Rand As New Random
    Public Multiplier, FirstIndex, SecondIndex, ThirdIndex, ExtraIndex, Answer, Task3Answer, Spare, Task1Solved, Task2Solved, Task3Solved, Task4Solved As Int32
    Public Description, NumbersList, Notes, MoreNotes, Separator, Formula As String

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TaskLabel.Text = ""
        Description = "Задан целочисленный массив с нумерацией элементов A[1,20]:" & vbCrLf
        For i As Int32 = 1 To 76
            Separator = Separator & "="
        Next
        Description = Description & Separator & vbCrLf
        ' Random.Next excludes its upper bound, so Multiplier is 6 to 9 and the indices fall in
        ' 3–9, 11–14 and 16–20, always distinct and inside 1..20.
        Multiplier = Rand.Next(6, 10)
        FirstIndex = Rand.Next(3, 10)
        SecondIndex = Rand.Next(11, 15)
        ThirdIndex = Rand.Next(16, 21)
        For i As Int32 = 1 To 20
            Numbers(i) = Rand.Next(15, 45)
            ' Values 20, 30 and 40 gain 3 to 7, so no element ends in zero.
            If Numbers(i) Mod 10 = 0 Then
                Numbers(i) = Numbers(i) + Rand.Next(3, 8)
            End If
            NumbersList = NumbersList & Numbers(i) & "| "
        Next
        Description = Description & NumbersList & vbCrLf
        Description = Description & Separator & vbCrLf
        TaskLabel.Text = TaskLabel.Text & Description
        For i As Int32 = 1 To 20
            ' * binds tighter than Mod, matching the printed rule: Multiplier 7 and A[i] 23 give
            ' 161 Mod 10 = 1.
            ScaledNumbers(i) = Multiplier * Numbers(i) Mod 10
        Next
        TaskLabel.Text = TaskLabel.Text & "Массив B задаётся по следующему правилу:" & vbCrLf
        TaskLabel.Text = TaskLabel.Text & "For i := 1 To 20 do" & vbCrLf
        TaskLabel.Text = TaskLabel.Text & "B[i] := (" & Multiplier & " * A[i]) Mod 10;" & vbCrLf & vbCrLf
        TaskLabel.Text = TaskLabel.Text & "Чему будет равно значение переменной X в результате выполнения действия???" & vbCrLf
        ' Indices 4 and 12, both even, take the first formula; 5 with a third index of 17, both
        ' odd, take the second; 4 with 11 falls to the third.
        If FirstIndex Mod 2 = 0 And SecondIndex Mod 2 = 0 Then
            Answer = ScaledNumbers(FirstIndex) * ScaledNumbers(SecondIndex) - ScaledNumbers(ThirdIndex)
            Formula = "X := B[" & FirstIndex & "] * B[" & SecondIndex & "] - B[" & ThirdIndex & "];"
        ElseIf FirstIndex Mod 2 <> 0 And ThirdIndex Mod 2 <> 0 Then
            Answer = ScaledNumbers(FirstIndex) - ScaledNumbers(SecondIndex) + ScaledNumbers(ThirdIndex)
            Formula = "X := B[" & FirstIndex & "] - B[" & SecondIndex & "] + B[" & ThirdIndex & "];"
        Else
            Answer = ScaledNumbers(FirstIndex) * ScaledNumbers(SecondIndex) - ScaledNumbers(FirstIndex) * ScaledNumbers(ThirdIndex)
            Formula = "X := B[" & FirstIndex & "] * B[" & SecondIndex & "] - B[" & FirstIndex & "] * B[" & ThirdIndex & "];"
        End If
        TaskLabel.Text = TaskLabel.Text & Formula & vbCrLf
        Me.Width = TaskLabel.Width + 50
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty box is ignored, and AndAlso compares the text to Answer only when it is
        ' numeric.
        If AnswerBox.Text <> "" Then
            If IsNumeric(AnswerBox.Text) AndAlso AnswerBox.Text = Answer Then
                Task1Solved = 1
            Else
                Task1Solved = 0
            End If
            SortingTaskForm.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub AnswerBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerBox.KeyPress
        ' Lets through digits, backspace (8) and minus (45), since Answer can be negative.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 And Asc(e.KeyChar) <> 45 Then e.Handled = True

    End Sub

End Class
