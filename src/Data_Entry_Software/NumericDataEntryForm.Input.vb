' Styles the form's twenty-five exercise labels and drives keyboard entry across its twenty-five
' answer boxes, which share the handlers below. Each typed character passes through
' FilterKeyPress, which drops anything outside a small set read from the string table. Pressing
' Enter in a box that holds non-blank text moves focus forward in tab order. Enter in the last box
' goes to FocusFirstEmptyField instead, which either sends the user back to a blank box, or, once
' every box is filled, saves or starts the next record. The record counter RecordNo is shared with
' the rest of the class and decides between those last two outcomes.
Imports AppShell

Namespace Data_Entry_Software
Partial Public Class NumericDataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets all twenty-five labels to one look: a 12-point regular font whose family name comes
    ''' from string-table entry 2173, and black text. Each label gets its own Font object and its
    ''' own lookup of that entry. A label added to the form keeps its designer font until a matching
    ''' pair of lines is added here.
    ''' </summary>
    Private Sub ApplyControlFontsAndColors()
        ' The last Font argument is the GDI character set, passed as a Byte.
        ExerciseLabel1.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel1.ForeColor = Color.Black
        ExerciseLabel2.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel2.ForeColor = Color.Black
        ExerciseLabel3.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel3.ForeColor = Color.Black
        ExerciseLabel4.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel4.ForeColor = Color.Black
        ExerciseLabel5.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel5.ForeColor = Color.Black
        ExerciseLabel6.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel6.ForeColor = Color.Black
        ExerciseLabel7.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel7.ForeColor = Color.Black
        ExerciseLabel8.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel8.ForeColor = Color.Black
        ExerciseLabel9.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel9.ForeColor = Color.Black
        ExerciseLabel10.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel10.ForeColor = Color.Black
        ExerciseLabel11.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel11.ForeColor = Color.Black
        ExerciseLabel12.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel12.ForeColor = Color.Black
        ExerciseLabel13.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel13.ForeColor = Color.Black
        ExerciseLabel14.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel14.ForeColor = Color.Black
        ExerciseLabel15.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel15.ForeColor = Color.Black
        ExerciseLabel16.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel16.ForeColor = Color.Black
        ExerciseLabel17.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel17.ForeColor = Color.Black
        ExerciseLabel18.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel18.ForeColor = Color.Black
        ExerciseLabel19.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel19.ForeColor = Color.Black
        ExerciseLabel20.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel20.ForeColor = Color.Black
        ExerciseLabel21.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel21.ForeColor = Color.Black
        ExerciseLabel22.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel22.ForeColor = Color.Black
        ExerciseLabel23.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel23.ForeColor = Color.Black
        ExerciseLabel24.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel24.ForeColor = Color.Black
        ExerciseLabel25.Font = New Font(StringTable.ReadString(2173), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ExerciseLabel25.ForeColor = Color.Black
    End Sub


    '*****************************************************************

    Private Sub ClearAllTextBoxes()
        ' Empties each answer box. FocusFirstEmptyField calls this after CollectEntries, so the
        ' boxes are blank again when FillEntryBoxes runs.
        AnswerBox1.Text = ""
        AnswerBox2.Text = ""
        AnswerBox3.Text = ""
        AnswerBox4.Text = ""
        AnswerBox5.Text = ""
        AnswerBox6.Text = ""
        AnswerBox7.Text = ""
        AnswerBox8.Text = ""
        AnswerBox9.Text = ""
        AnswerBox10.Text = ""
        AnswerBox11.Text = ""
        AnswerBox12.Text = ""
        AnswerBox13.Text = ""
        AnswerBox14.Text = ""
        AnswerBox15.Text = ""
        AnswerBox16.Text = ""
        AnswerBox17.Text = ""
        AnswerBox18.Text = ""
        AnswerBox19.Text = ""
        AnswerBox20.Text = ""
        AnswerBox21.Text = ""
        AnswerBox22.Text = ""
        AnswerBox23.Text = ""
        AnswerBox24.Text = ""
        AnswerBox25.Text = ""
    End Sub


    '*****************************************************************

    Private Sub HandleEnterKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AnswerBox1.KeyDown, AnswerBox2.KeyDown, AnswerBox3.KeyDown, AnswerBox4.KeyDown, AnswerBox5.KeyDown, AnswerBox6.KeyDown, AnswerBox7.KeyDown, AnswerBox8.KeyDown, AnswerBox9.KeyDown, AnswerBox10.KeyDown, AnswerBox11.KeyDown, AnswerBox12.KeyDown, AnswerBox13.KeyDown, AnswerBox14.KeyDown, AnswerBox15.KeyDown, AnswerBox16.KeyDown, AnswerBox17.KeyDown, AnswerBox18.KeyDown, AnswerBox19.KeyDown, AnswerBox20.KeyDown, AnswerBox21.KeyDown, AnswerBox22.KeyDown, AnswerBox23.KeyDown, AnswerBox24.KeyDown, AnswerBox25.KeyDown

        ' Only Enter is acted on. Every other key falls through untouched, and FilterKeyPress
        ' still sees its character. The branches test which box has focus rather than using
        ' sender. The box raising KeyDown is normally the focused one.
        If e.KeyCode = Keys.Enter Then
            ' Trim makes whitespace-only text count as empty, so Enter in a box holding "   " does
            ' nothing and focus stays put. And is not short-circuiting, so both sides are always
            ' evaluated. ProcessTabKey(True) moves focus to the next control in tab order, so the
            ' visual order of boxes depends on the designer's TabIndex values.
            If AnswerBox1.Focused And AnswerBox1.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox2.Focused And AnswerBox2.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox3.Focused And AnswerBox3.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox4.Focused And AnswerBox4.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox5.Focused And AnswerBox5.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox6.Focused And AnswerBox6.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox7.Focused And AnswerBox7.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox8.Focused And AnswerBox8.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox9.Focused And AnswerBox9.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox10.Focused And AnswerBox10.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox11.Focused And AnswerBox11.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox12.Focused And AnswerBox12.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox13.Focused And AnswerBox13.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox14.Focused And AnswerBox14.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox15.Focused And AnswerBox15.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox16.Focused And AnswerBox16.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox17.Focused And AnswerBox17.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox18.Focused And AnswerBox18.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox19.Focused And AnswerBox19.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox20.Focused And AnswerBox20.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox21.Focused And AnswerBox21.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox22.Focused And AnswerBox22.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox23.Focused And AnswerBox23.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox24.Focused And AnswerBox24.Text.Trim.Length > 0 Then
                Me.ProcessTabKey(True)
            ElseIf AnswerBox25.Focused And AnswerBox25.Text.Trim.Length > 0 Then
                ' The last box does not tab onward. It hands off to FocusFirstEmptyField, so a
                ' user who skipped a box is brought back to it. For example, if every box but 7
                ' holds text, Enter in box 25 focuses box 7.
                FocusFirstEmptyField()
            End If
        End If
    End Sub

    Private Sub FocusFirstEmptyField()

        ' Boxes are checked strictly from 1 to 25, and the first blank one (after trimming) wins.
        ' Later branches are reached only when every earlier box holds text.
        If AnswerBox1.Text.Trim.Length = 0 Then
            AnswerBox1.Focus()
        ElseIf AnswerBox2.Text.Trim.Length = 0 Then
            AnswerBox2.Focus()
        ElseIf AnswerBox3.Text.Trim.Length = 0 Then
            AnswerBox3.Focus()
        ElseIf AnswerBox4.Text.Trim.Length = 0 Then
            AnswerBox4.Focus()
        ElseIf AnswerBox5.Text.Trim.Length = 0 Then
            AnswerBox5.Focus()
        ElseIf AnswerBox6.Text.Trim.Length = 0 Then
            AnswerBox6.Focus()
        ElseIf AnswerBox7.Text.Trim.Length = 0 Then
            AnswerBox7.Focus()
        ElseIf AnswerBox8.Text.Trim.Length = 0 Then
            AnswerBox8.Focus()
        ElseIf AnswerBox9.Text.Trim.Length = 0 Then
            AnswerBox9.Focus()
        ElseIf AnswerBox10.Text.Trim.Length = 0 Then
            AnswerBox10.Focus()
        ElseIf AnswerBox11.Text.Trim.Length = 0 Then
            AnswerBox11.Focus()
        ElseIf AnswerBox12.Text.Trim.Length = 0 Then
            AnswerBox12.Focus()
        ElseIf AnswerBox13.Text.Trim.Length = 0 Then
            AnswerBox13.Focus()
        ElseIf AnswerBox14.Text.Trim.Length = 0 Then
            AnswerBox14.Focus()
        ElseIf AnswerBox15.Text.Trim.Length = 0 Then
            AnswerBox15.Focus()
        ElseIf AnswerBox16.Text.Trim.Length = 0 Then
            AnswerBox16.Focus()
        ElseIf AnswerBox17.Text.Trim.Length = 0 Then
            AnswerBox17.Focus()
        ElseIf AnswerBox18.Text.Trim.Length = 0 Then
            AnswerBox18.Focus()
        ElseIf AnswerBox19.Text.Trim.Length = 0 Then
            AnswerBox19.Focus()
        ElseIf AnswerBox20.Text.Trim.Length = 0 Then
            AnswerBox20.Focus()
        ElseIf AnswerBox21.Text.Trim.Length = 0 Then
            AnswerBox21.Focus()
        ElseIf AnswerBox22.Text.Trim.Length = 0 Then
            AnswerBox22.Focus()
        ElseIf AnswerBox23.Text.Trim.Length = 0 Then
            AnswerBox23.Focus()
        ElseIf AnswerBox24.Text.Trim.Length = 0 Then
            AnswerBox24.Focus()
        ElseIf AnswerBox25.Text.Trim.Length = 0 Then
            AnswerBox25.Focus()
        ElseIf Not AppConfig.ReservedTextFive = StringTable.ReadString(3533) And RecordNo >= 2 Then
            ' MsgBox blocks until OK is pressed, so the save click happens only after the user
            ' dismisses the message. The title is ReservedTextSix joined to entry 4000.
            MsgBox(StringTable.ReadString(3554), MsgBoxStyle.OkOnly, AppConfig.ReservedTextSix & StringTable.ReadString(4000))
            ' RecordNo is not advanced on this path, and the boxes keep their text. Whatever the
            ' save button's handler does happens before this method returns.
            SaveButton.PerformClick()
        Else
            ' Advances the counter before anything else. For example, with RecordNo = 1,
            ' CollectEntries and FillEntryBoxes both run with RecordNo = 2, and the next full pass
            ' will reach the save branch if the configuration test holds.
            RecordNo = RecordNo + 1
            ' Runs while the boxes still hold the user's text. Moving it below ClearAllTextBoxes
            ' would leave it only empty strings to find.
            CollectEntries()
            ' Focus goes back to the first box, so typing for the new record starts at the top.
            AnswerBox1.Focus()
            ' The boxes are cleared only after the counter has been advanced and CollectEntries
            ' has run.
            ClearAllTextBoxes()
            FillEntryBoxes()
        End If

    End Sub
    '*****************************************************************
    Private Sub FilterKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnswerBox1.KeyPress, AnswerBox2.KeyPress, AnswerBox3.KeyPress, AnswerBox4.KeyPress, AnswerBox5.KeyPress, AnswerBox6.KeyPress, AnswerBox7.KeyPress, AnswerBox8.KeyPress, AnswerBox9.KeyPress, AnswerBox10.KeyPress, AnswerBox11.KeyPress, AnswerBox12.KeyPress, AnswerBox13.KeyPress, AnswerBox14.KeyPress, AnswerBox15.KeyPress, AnswerBox16.KeyPress, AnswerBox17.KeyPress, AnswerBox18.KeyPress, AnswerBox19.KeyPress, AnswerBox20.KeyPress, AnswerBox21.KeyPress, AnswerBox22.KeyPress, AnswerBox23.KeyPress, AnswerBox24.KeyPress, AnswerBox25.KeyPress

        ' Compares the typed character as text against string-table entries. And binds tighter
        ' than Or, so a key passes if it lies in the inclusive range from entry 4033 to entry
        ' 4036, or equals entry 4039, or equals entry 4045. Every other character is rejected,
        ' including control characters such as Backspace unless one of those entries matches them.
        ' Enter is unaffected in practice because HandleEnterKeyDown acts on KeyDown, which fires
        ' before KeyPress.
        If e.KeyChar >= StringTable.ReadString(4033) And e.KeyChar <= StringTable.ReadString(4036) Or e.KeyChar = StringTable.ReadString(4039) Or e.KeyChar = StringTable.ReadString(4045) Then
            ' Handled = False lets the TextBox insert the character as usual.
            e.Handled = False
        Else
            ' Handled = True makes the TextBox discard the character, so rejected keys never reach
            ' the box's text.
            e.Handled = True
        End If
    End Sub

End Class
End Namespace
