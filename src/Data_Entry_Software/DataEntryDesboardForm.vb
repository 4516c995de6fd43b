Imports AppShell

Namespace Data_Entry_Software
Public Class DataEntryDesboardForm

    Private Sub DataEntryDesboardForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objSecurityManager As New SecurityManager
        If objSecurityManager.IsRegisteredApplication() Then
            ' OnSaveClick compares ReservedTextFive with this same entry and exits the whole
            ' application when they differ.
            AppConfig.ReservedTextFive = StringTable.ReadString(3533)
        ElseIf objSecurityManager.IsApplicationExpired() OrElse ClockManipulationDetector.DetectClockManipulation() Then
            MsgBox("Trial Period Expired !!", MsgBoxStyle.Critical, "Error")
            ' Closed once Load has returned: Mono disposes a form closed inside its Load, then fails to show it.
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
            ' Returning here skips reading the settings and showing the menu; the form still
            ' closes through the queued BeginInvoke call.
            Return
        End If

        ' Settings are read before the menu appears, so the report placeholders that SaveReport
        ' fills from AppConfig have values.
        Dim objConfigFileReader As New ConfigFileReader
        objConfigFileReader.ReadSettingFromFile()

        ' The menu becomes an MDI child of this form. Its Left and Top are set after Show and are
        ' measured inside this form's MDI client area.
        My.Forms.MainMenuForm.MdiParent = Me
        My.Forms.MainMenuForm.Show()
        My.Forms.MainMenuForm.Left = 0
        My.Forms.MainMenuForm.Top = 50
    End Sub

End Class
End Namespace
