' Declares a portion of a data-entry form's controls and handles two of its buttons. The Fill
' button hands off to FocusFirstEmptyField, and the Reset button empties the text boxes before
' putting the cursor back in AnswerBox1. FillEntryBoxes puts one generated code on each of the
' twenty-five exercise labels, one label per loop pass.
Namespace Data_Entry_Software
Partial Public Class NumericDataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents AnswerBox12 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox13 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox14 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox15 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox16 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox17 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox18 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox19 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox20 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox21 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox22 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox23 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox24 As System.Windows.Forms.TextBox
    Friend WithEvents AnswerBox25 As System.Windows.Forms.TextBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents FillButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents LayoutSizer As C1.Win.C1Sizer.C1SizerLight

    ''' <summary>
    ''' Does no work of its own; all of its behaviour comes from FocusFirstEmptyField, so any change
    ''' to what Fill does belongs there.
    ''' </summary>
    Private Sub OnFillClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillButton.Click

        FocusFirstEmptyField()

    End Sub

    ''' <summary>
    ''' Clears first and focuses second, so the user starts typing in the first answer box on an
    ''' already empty form.
    ''' </summary>
    Private Sub OnResetClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton.Click

        ClearAllTextBoxes()
        AnswerBox1.Focus()

    End Sub

    ''' <summary>
    ''' Gives each of ExerciseLabel1 to ExerciseLabel25 a fresh code from one shared Random
    ''' instance. Running it again replaces every label's text.
    ''' </summary>
    Private Sub FillEntryBoxes()

        Dim i As Integer
        Dim r As New Random
        Dim tmp1 As Integer
        Dim tmp As String

        'Fills out random integers

        For i = 1 To 25
            ' The upper bound of Random.Next is exclusive, so the value runs from 10000000 to
            ' 99999998 and always has exactly eight digits.
            tmp1 = r.Next(10000000, 99999999)
            tmp = tmp1.ToString
            ' The suffix is likewise 10 to 98, so every code is eight digits, "P" and two digits;
            ' for example, 12345678 and 42 give "12345678P42".
            tmp = tmp & "P" & r.Next(10, 99).ToString
            ' Maps the loop counter to the label with the matching number, so i must stay within 1
            ' to 25 to hit a label.
            If i = 1 Then
                ExerciseLabel1.Text = tmp
            ElseIf i = 2 Then
                ExerciseLabel2.Text = tmp
            ElseIf i = 3 Then
                ExerciseLabel3.Text = tmp
            ElseIf i = 4 Then
                ExerciseLabel4.Text = tmp
            ElseIf i = 5 Then
                ExerciseLabel5.Text = tmp
            ElseIf i = 6 Then
                ExerciseLabel6.Text = tmp
            ElseIf i = 7 Then
                ExerciseLabel7.Text = tmp
            ElseIf i = 8 Then
                ExerciseLabel8.Text = tmp
            ElseIf i = 9 Then
                ExerciseLabel9.Text = tmp
            ElseIf i = 10 Then
                ExerciseLabel10.Text = tmp
            ElseIf i = 11 Then
                ExerciseLabel11.Text = tmp
            ElseIf i = 12 Then
                ExerciseLabel12.Text = tmp
            ElseIf i = 13 Then
                ExerciseLabel13.Text = tmp
            ElseIf i = 14 Then
                ExerciseLabel14.Text = tmp
            ElseIf i = 15 Then
                ExerciseLabel15.Text = tmp
            ElseIf i = 16 Then
                ExerciseLabel16.Text = tmp
            ElseIf i = 17 Then
                ExerciseLabel17.Text = tmp
            ElseIf i = 18 Then
                ExerciseLabel18.Text = tmp
            ElseIf i = 19 Then
                ExerciseLabel19.Text = tmp
            ElseIf i = 20 Then
                ExerciseLabel20.Text = tmp
            ElseIf i = 21 Then
                ExerciseLabel21.Text = tmp
            ElseIf i = 22 Then
                ExerciseLabel22.Text = tmp
            ElseIf i = 23 Then
                ExerciseLabel23.Text = tmp
            ElseIf i = 24 Then
                ExerciseLabel24.Text = tmp
            ElseIf i = 25 Then
                ExerciseLabel25.Text = tmp
            End If
        Next

    End Sub

End Class
End Namespace
