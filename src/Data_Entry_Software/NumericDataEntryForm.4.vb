Namespace Data_Entry_Software
Partial Public Class NumericDataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Despite its name, this runs on the form's Load event, before the form is first shown.
    ''' </summary>
    Private Sub OnSubmitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillEntryBoxes()
        ' The same string table entry is appended to both lists. One Load therefore adds exactly
        ' one item to each, and their counts stay in step if they were equal before.
        ExerciseData.Add(AppShell.StringTable.ReadString(5392))
        TypedData.Add(AppShell.StringTable.ReadString(5392))
    End Sub

    ''' <summary>
    ''' Enter fires whenever this box becomes the active control, whether by Tab, mouse or code, so
    ''' the highlight follows focus rather than clicks. Only the Handles clause links this box to
    ''' ExerciseLabel1. The twenty-five handlers below repeat this pairing, one box to the label of
    ''' the same number.
    ''' </summary>
    Private Sub OnNumberLabel01Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ced769377e89125e6d1f2a13d9a4c479d.Enter
        ' This call must come before the highlight lines. Any font or colour it sets on this label
        ' is then replaced by the navy bold style. These handlers only ever set one label each and
        ' never touch the label highlighted before.
        ApplyControlFontsAndColors()
        ExerciseLabel1.ForeColor = System.Drawing.Color.Navy
        ' The font family name comes from string table entry 2173. Size 12 is in points because of
        ' GraphicsUnit.Point. The last argument is the GDI character set, where 0 is ANSI_CHARSET.
        ' A new Font object is built on every Enter.
        ExerciseLabel1.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Only the label's text is copied to the caption, not its styling.
        FieldLabel26.Text = ExerciseLabel1.Text
    End Sub

    Private Sub OnNumberLabel02Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c2ed33c31077e3089f17d6870759bf5da.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel2.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel2.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel2.Text
    End Sub

    Private Sub OnNumberLabel03Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cdecdfe2a9912e6f8ba9654afe0fc39cb.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel3.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel3.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel3.Text
    End Sub

    Private Sub OnNumberLabel04Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c82c83696116ee69fb5234612db3fd70b.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel4.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel4.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel4.Text
    End Sub

    Private Sub OnNumberLabel05Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbcc4666a5a4b0f6245ce7eae2af961bd.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel5.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel5.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel5.Text
    End Sub

    Private Sub OnNumberLabel06Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1e451d799fd410e14c4d8f425cf605c1.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel6.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel6.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel6.Text
    End Sub

    Private Sub OnNumberLabel07Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb3dd87a47161296a44d2715520d2ffc2.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel7.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel7.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel7.Text
    End Sub

    Private Sub OnNumberLabel08Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c39824ae6a9e30065061b76f677726679.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel8.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel8.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel8.Text
    End Sub

    Private Sub OnNumberLabel09Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb052611252195c621eec90793b1e3a9d.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel9.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel9.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel9.Text
    End Sub

    Private Sub OnNumberLabel10Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbe29f32fa5adb4d3dfcd901f263ebe55.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel10.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel10.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel10.Text
    End Sub

    Private Sub OnNumberLabel11Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c84409beeb46ba2328fea405a1ee55fe7.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel11.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel11.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel11.Text
    End Sub

    Private Sub OnNumberLabel12Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cafb8a2d0d3834c54c7ce0df6f6f82f9e.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel12.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel12.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel12.Text
    End Sub

    Private Sub OnNumberLabel13Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c8da0243ed9825811ac5c3483ae294403.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel13.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel13.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel13.Text
    End Sub

    Private Sub OnNumberLabel14Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c9acea6a57921d7731eb4e164bc1b3b81.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel14.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel14.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel14.Text
    End Sub

    Private Sub OnNumberLabel15Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c3a99114fdf00a7e3b9314b3a2799727a.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel15.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel15.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel15.Text
    End Sub

    Private Sub OnNumberLabel16Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c796eb98b1c2221e94399a3c3b927cc5f.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel16.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel16.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel16.Text
    End Sub

    Private Sub OnNumberLabel17Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c620f60be95f5ed1cb590a98b8dfa7b85.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel17.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel17.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel17.Text
    End Sub

    Private Sub OnNumberLabel18Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1a49e5cac267bdcba937201a2205390d.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel18.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel18.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel18.Text
    End Sub

    Private Sub OnNumberLabel19Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c28611480600a96d7d4649d4205120eae.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel19.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel19.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel19.Text
    End Sub

    Private Sub OnNumberLabel20Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c832193b3d5a8ebcf98bf16f48dfce88e.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel20.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel20.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel20.Text
    End Sub

    Private Sub OnNumberLabel21Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c5847f51a41edc87b2fb8340dcd039070.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel21.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel21.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel21.Text
    End Sub

    Private Sub OnNumberLabel22Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cdf5e7468f34df19a04ddd5e8dd73f65e.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel22.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel22.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel22.Text
    End Sub

    Private Sub OnNumberLabel23Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cdf4f17c2b2862468345e076c7a46c2e9.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel23.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel23.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel23.Text
    End Sub

    Private Sub OnNumberLabel24Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c20d88852c6e260fcced681030d5657a9.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel24.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel24.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel24.Text
    End Sub

    ''' <summary>
    ''' This is the last pair. A further entry box would need its own handler and its own exercise
    ''' label. FieldLabel26 is the caption, not a twenty-sixth exercise line.
    ''' </summary>
    Private Sub OnNumberLabel25Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ca465521366d0b28383fa447aa33e8262.Enter
        ApplyControlFontsAndColors()
        ExerciseLabel25.ForeColor = System.Drawing.Color.Navy
        ExerciseLabel25.Font = New System.Drawing.Font(AppShell.StringTable.ReadString(2173), 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FieldLabel26.Text = ExerciseLabel25.Text
    End Sub

End Class
End Namespace
