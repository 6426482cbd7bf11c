''' <summary>
''' Builds a random square-matrix exercise, shows it as Pascal-style code and checks the user's
''' answer for the sum of its elements. On load it picks a size from 10 to 20 and a cell value from
''' 3 to 7, then fills the matrix by one of four patterns chosen by the size's parity and range. It
''' writes the matching code text into TaskLabel and stores the expected total in sum. The button
''' handler compares the typed answer with sum, records the outcome in MainForm.Task4Solved and
''' opens ResultForm. The key filter limits what can be typed into AnswerBox.
''' </summary>
Public Class ArrayTaskForm
    Dim _random As New Random()
    Public _cellValue, _scratchF, _scratchG, _scratchH, _scratchX, _scratchY, _scratchZ, sum As Integer
    Public _labelText, _solutionText, _auxText, _auxText2, _auxText3 As String
    ''' <summary>
    ''' _dimension has no As clause, so it is typed Object. The array bounds run 0.._dimension, but
    ''' only indices 1.._dimension are filled and summed, so row and column 0 stay zero.
    ''' </summary>
    Public _dimension = _random.Next(10, 21), _matrix(_dimension, _dimension) As Integer

    Private Sub ArrayTaskForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sum = 0
        TaskLabel.Text = ""
        _labelText = ""
        _solutionText = ""
        ' The upper bound of Random.Next is exclusive, so the value is 3 to 7.
        _cellValue = _random.Next(3, 8)
        _labelText = "Значения элементов двухмерного массива A[1.." & _dimension & ",1.." & _dimension & "]" & vbCrLf & "задаются с помощью следующего фрагмента программы: " & vbCrLf
        ' Each size from 10 to 20 matches exactly one of the four blocks: odd 11–15, odd 17–19,
        ' even 10–14, even 16–20. For n=11 and c=5 there are 11 diagonal cells of 5 and 110 cells
        ' of -5, so the sum is 55-550=-495.
        If _dimension Mod 2 <> 0 And _dimension <= 15 Then
            For i = 1 To _dimension
                For k = 1 To _dimension
                    If i = k Then
                        _matrix(i, k) = _cellValue
                    Else
                        _matrix(i, k) = -_cellValue
                    End If
                Next
            Next
            _solutionText = _solutionText & "for i:=1 to " & _dimension & " do" & vbCrLf
            _solutionText = _solutionText & "for k:=1 to " & _dimension & " do " & vbCrLf
            _solutionText = _solutionText & "If i = k Then" + vbCrLf
            _solutionText = _solutionText & "A[i,k] := " & _cellValue & vbCrLf
            _solutionText = _solutionText & "else A[i,k] := " & -_cellValue & ";" + vbCrLf
        End If
        If _dimension Mod 2 <> 0 And _dimension > 15 Then
            For i = 1 To _dimension
                For k = 1 To _dimension
                    If i = k Then
                        _matrix(i, k) = -_cellValue
                    Else
                        _matrix(i, k) = _cellValue
                    End If
                Next
            Next
            _solutionText = _solutionText & "for i:=1 to " & _dimension & " do" & vbCrLf
            _solutionText = _solutionText & "for k:=1 to " & _dimension & " do " & vbCrLf
            _solutionText = _solutionText & "If i = k Then" + vbCrLf
            _solutionText = _solutionText & "A[i,k] := " & -_cellValue & vbCrLf
            _solutionText = _solutionText & "else A[i,k] := " & _cellValue & ";" + vbCrLf
        End If
        ' Cells on or below the diagonal get the positive value. For n=10 and c=3 there are 55
        ' cells of 3 and 45 cells of -3, so the sum is 165-135=30.
        If _dimension Mod 2 = 0 And _dimension < 15 Then
            For i = 1 To _dimension
                For k = 1 To _dimension
                    If i >= k Then
                        _matrix(i, k) = _cellValue
                    Else
                        _matrix(i, k) = -_cellValue
                    End If
                Next
            Next
            _solutionText = _solutionText & "for i:=1 to " & _dimension & " do" & vbCrLf
            _solutionText = _solutionText & "for k:=1 to " & _dimension & " do " & vbCrLf
            _solutionText = _solutionText & "If i >= k Then" + vbCrLf
            _solutionText = _solutionText & "A[i,k] := " & _cellValue & vbCrLf
            _solutionText = _solutionText & "else A[i,k] := " & -_cellValue & ";" + vbCrLf
        End If
        If _dimension Mod 2 = 0 And _dimension > 15 Then
            For i = 1 To _dimension
                For k = 1 To _dimension
                    If i <= k Then
                        _matrix(i, k) = _cellValue
                    Else
                        _matrix(i, k) = -_cellValue
                    End If
                Next
            Next
            _solutionText = _solutionText & "for i:=1 to " & _dimension & " do" & vbCrLf
            _solutionText = _solutionText & "for k:=1 to " & _dimension & " do " & vbCrLf
            _solutionText = _solutionText & "If i <= k Then" + vbCrLf
            _solutionText = _solutionText & "A[i,k] := " & _cellValue & vbCrLf
            _solutionText = _solutionText & "else A[i,k] := " & -_cellValue & ";" + vbCrLf
        End If
        TaskLabel.Text = _labelText
        TaskLabel.Text += _solutionText
        TaskLabel.Text += "Чему равна сумма элементов массива?"
        ' The form is widened so the label, which sizes itself to the generated code text, fits
        ' inside it.
        Me.Width = TaskLabel.Width + 50
        ' The expected answer is computed from the filled matrix rather than by formula, so it
        ' always agrees with the pattern that was shown.
        For i = 1 To _dimension
            For k = 1 To _dimension
                sum = sum + _matrix(i, k)
            Next
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty box does nothing, so the form stays open.
        If AnswerBox.Text <> "" Then
            ' AndAlso skips the string-to-Integer comparison for non-numeric text such as "5-".
            ' The key filter still lets such text through.
            If IsNumeric(AnswerBox.Text) AndAlso AnswerBox.Text = sum Then
                MainForm.Task4Solved = 1
            Else
                MainForm.Task4Solved = 0
            End If
            ResultForm.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub AnswerBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerBox.KeyPress
        ' Digits, backspace (8) and minus (45) are let through. Minus is needed because several
        ' patterns give a negative sum.
        If Not (IsNumeric(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 45) Then
            e.Handled = True
        End If
    End Sub

    Private Sub ArrayTaskForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' MainForm is only hidden, so closing this window by hand ends the program.
        If e.CloseReason = CloseReason.UserClosing Then Application.Exit()
    End Sub
End Class
