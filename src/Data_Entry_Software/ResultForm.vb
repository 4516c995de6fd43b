Imports AppShell

Namespace Data_Entry_Software
Public Class ResultForm

    Private Sub ResultForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AppConfig.IntSettingThree = 1 Then
            WebBrowser1.DocumentText = AppConfig.ReservedTextTwo
            EnglishTestResultButton.Enabled = False
        ElseIf AppConfig.IntSettingThree = 2 Then
            WebBrowser1.DocumentText = AppConfig.ReservedTextThree
            HindiTestResultButton.Enabled = False
        ElseIf AppConfig.IntSettingThree = 3 Then
            HindiTestResultButton.Enabled = True
            EnglishTestResultButton.Enabled = True
            WebBrowser1.DocumentText = AppConfig.ReservedTextTwo
        ElseIf AppConfig.IntSettingThree = 4 Then
            HindiTestResultButton.Enabled = True
            HindiTestResultButton.Visible = True
            EnglishTestResultButton.Enabled = False
            EnglishTestResultButton.Visible = False
            HindiTestResultButton.Text = "Candidate Info"
            WebBrowser1.DocumentText = AppConfig.ReservedTextFour
        End If
    End Sub

    Private Sub HindiTestResultButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HindiTestResultButton.Click
        If AppConfig.IntSettingThree = 4 Then
            WebBrowser1.DocumentText = AppConfig.ReservedTextFour

        Else
            WebBrowser1.DocumentText = AppConfig.ReservedTextTwo

        End If

    End Sub

    Private Sub EnglishTestResultButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishTestResultButton.Click
        WebBrowser1.DocumentText = AppConfig.ReservedTextThree
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
End Namespace
