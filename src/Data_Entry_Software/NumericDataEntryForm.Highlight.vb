Namespace Data_Entry_Software
Partial Public Class NumericDataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load runs before the form is first shown, so the codes are in place and both lists have
    ''' their item before any answer box can gain focus and fire its Enter handler.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillEntryBoxes()
        ' The same string table entry is appended to both lists. One Load therefore adds exactly
        ' one item to each, and their counts stay in step if they were equal before.
        ExerciseData.Add(AppShell.StringTable.ReadString(5392))
        ' If both lists are empty before Load, this item sits at index 0 in each. CollectEntries
        ' then puts the 25 label and box values at indexes 1 to 25, which is where SaveReport
        ' starts reading. After one Save each Count is 26, giving (26 - 1) / 5 = 5 groups; after a
        ' second Save it is 51, giving 10 groups that read indexes 1 to 50.
        TypedData.Add(AppShell.StringTable.ReadString(5392))
    End Sub

    ''' <summary>
    ''' Enter fires whenever this box becomes the active control, whether by Tab, mouse or code, so
    ''' the highlight follows focus rather than clicks. Only the Handles clause links this box to
    ''' ExerciseLabel1. The twenty-five handlers below repeat this pairing, one box to the label of
    ''' the same number.
    ''' </summary>
    Private Sub OnAnswerBox1Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox1.Enter
        ' This call must come before the highlight lines. Any font or colour it sets on this label
        ' is then replaced by the navy bold style. These handlers only ever set one label each and
        ' never touch the label highlighted before.
        ApplyControlFontsAndColors()
        ' OnResetClick calls AnswerBox1.Focus. When focus was in another box, that call fires this
        ' handler, so a reset also moves the highlight and the caption to label 1.
        ExerciseLabel1.ForeColor = System.Drawing.Color.Navy
        ' The font family name comes from string table entry 2173. Size 12 is in points because of
        ' GraphicsUnit.Point. The last argument is the GDI character set, where 0 is ANSI_CHARSET.
        ' A new Font object is built on every Enter.
        ExerciseLabel1.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Only the label's text is copied to the caption, not its styling.
        CurrentCodeLabel.Text = ExerciseLabel1.Text
    End Sub

    ''' <summary>
    ''' AnswerBox2 highlights ExerciseLabel2, and both are position 2 in CollectEntries. That is
    ''' slot A of group 1 in the first report saved after Load. On a second Save the same pair lands
    ''' 25 positions later, at 27, which is slot A of group 6.
    ''' </summary>
    Private Sub OnAnswerBox2Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox2.Enter
        ' Enter fires only when focus moves into this box. Clicking again inside a box that
        ' already has focus does not run the handler again.
        ApplyControlFontsAndColors()
        ExerciseLabel2.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel2.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The caption is a copy taken on Enter. It changes only when a box gains focus, not when a
        ' label's text changes.
        CurrentCodeLabel.Text = ExerciseLabel2.Text
    End Sub

    ''' <summary>
    ''' Box 3 and label 3 are position 3, slot B of group 1.
    ''' </summary>
    Private Sub OnAnswerBox3Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox3.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel3.ForeColor = System.Drawing.Color.Navy
        ' The same font arguments are repeated in all twenty-five handlers, so changing the
        ' highlight style means editing every copy.
        ExerciseLabel3.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel3.Text
    End Sub

    ''' <summary>
    ''' Box 4 and label 4 are position 4, slot C of group 1.
    ''' </summary>
    Private Sub OnAnswerBox4Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox4.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel4.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel4.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel4.Text
    End Sub

    ''' <summary>
    ''' Box 5 ends group 1 as its D slot: (1 - 1) * 5 + 5 = 5.
    ''' </summary>
    Private Sub OnAnswerBox5Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox5.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel5.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel5.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel5.Text
    End Sub

    ''' <summary>
    ''' Box 6 opens group 2 as its LastName slot: (2 - 1) * 5 + 1 = 6.
    ''' </summary>
    Private Sub OnAnswerBox6Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox6.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel6.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel6.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel6.Text
    End Sub

    ''' <summary>
    ''' Box 7 and label 7 are position 7, slot A of group 2.
    ''' </summary>
    Private Sub OnAnswerBox7Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox7.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel7.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel7.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel7.Text
    End Sub

    ''' <summary>
    ''' Position 8 is slot B of group 2. The highlighted label and the saved entry refer to the same
    ''' item only while these numbers match.
    ''' </summary>
    Private Sub OnAnswerBox8Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox8.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel8.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel8.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel8.Text
    End Sub

    ''' <summary>
    ''' Box 9 and label 9 are position 9, slot C of group 2.
    ''' </summary>
    Private Sub OnAnswerBox9Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox9.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel9.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel9.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel9.Text
    End Sub

    ''' <summary>
    ''' Box 10 closes group 2 as its D slot: (2 - 1) * 5 + 5 = 10.
    ''' </summary>
    Private Sub OnAnswerBox10Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox10.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel10.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel10.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel10.Text
    End Sub

    ''' <summary>
    ''' Box 11 opens group 3 as its LastName slot: (3 - 1) * 5 + 1 = 11.
    ''' </summary>
    Private Sub OnAnswerBox11Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox11.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel11.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel11.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel11.Text
    End Sub

    ''' <summary>
    ''' Box 12 and label 12 are position 12, slot A of group 3.
    ''' </summary>
    Private Sub OnAnswerBox12Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox12.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel12.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel12.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel12.Text
    End Sub

    ''' <summary>
    ''' Box 13 and label 13 are position 13, slot B of group 3.
    ''' </summary>
    Private Sub OnAnswerBox13Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox13.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel13.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel13.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel13.Text
    End Sub

    ''' <summary>
    ''' Box 14 and label 14 are position 14, slot C of group 3.
    ''' </summary>
    Private Sub OnAnswerBox14Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox14.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel14.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel14.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel14.Text
    End Sub

    ''' <summary>
    ''' Position 15 is slot D, the last value of group 3.
    ''' </summary>
    Private Sub OnAnswerBox15Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox15.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel15.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel15.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel15.Text
    End Sub

    ''' <summary>
    ''' Box 16 opens group 4 as its LastName slot: (4 - 1) * 5 + 1 = 16.
    ''' </summary>
    Private Sub OnAnswerBox16Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox16.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel16.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel16.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel16.Text
    End Sub

    ''' <summary>
    ''' Box 17 and label 17 are position 17, slot A of group 4.
    ''' </summary>
    Private Sub OnAnswerBox17Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox17.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel17.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel17.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel17.Text
    End Sub

    ''' <summary>
    ''' Box 18 and label 18 are position 18, slot B of group 4.
    ''' </summary>
    Private Sub OnAnswerBox18Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox18.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel18.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel18.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel18.Text
    End Sub

    ''' <summary>
    ''' Box 19 and label 19 are position 19, slot C of group 4.
    ''' </summary>
    Private Sub OnAnswerBox19Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox19.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel19.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel19.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel19.Text
    End Sub

    ''' <summary>
    ''' Box 20 closes group 4 as its D slot: (4 - 1) * 5 + 5 = 20.
    ''' </summary>
    Private Sub OnAnswerBox20Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox20.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel20.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel20.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel20.Text
    End Sub

    ''' <summary>
    ''' Box 21 opens group 5 as its LastName slot: (5 - 1) * 5 + 1 = 21.
    ''' </summary>
    Private Sub OnAnswerBox21Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox21.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel21.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel21.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel21.Text
    End Sub

    ''' <summary>
    ''' Box 22 and label 22 are position 22, slot A of group 5.
    ''' </summary>
    Private Sub OnAnswerBox22Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox22.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel22.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel22.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel22.Text
    End Sub

    ''' <summary>
    ''' Box 23 and label 23 are position 23, slot B of group 5.
    ''' </summary>
    Private Sub OnAnswerBox23Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox23.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel23.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel23.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel23.Text
    End Sub

    ''' <summary>
    ''' Box 24 and label 24 are position 24, slot C of group 5.
    ''' </summary>
    Private Sub OnAnswerBox24Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox24.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel24.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel24.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel24.Text
    End Sub

    ''' <summary>
    ''' This is the last pair. A further entry box would need its own handler and its own exercise
    ''' label.
    ''' </summary>
    Private Sub OnAnswerBox25Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox25.Enter
        ' Box 25 is position 25, slot D of group 5. It is the last value read for the first Save,
        ' since (5 - 1) * 5 + 5 = 25.
        ApplyControlFontsAndColors()
        ExerciseLabel25.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel25.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CurrentCodeLabel.Text = ExerciseLabel25.Text
    End Sub

End Class
End Namespace
