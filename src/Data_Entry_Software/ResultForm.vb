Imports AppShell

Namespace Data_Entry_Software
Public Class ResultForm

    ''' <summary>
    ''' AppConfig.ResultView picks which HTML report the browser shows and which buttons stay
    ''' usable. A value other than 1 to 4 leaves the browser and both buttons as the designer set
    ''' them.
    ''' </summary>
    Private Sub ResultForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AppConfig.ResultView = 1 Then
            ' Mode 1 shows only the Hindi result, so the English button is disabled.
            WebBrowser1.DocumentText = AppConfig.HindiTestResult
            EnglishTestResultButton.Enabled = False
        ElseIf AppConfig.ResultView = 2 Then
            ' Mode 2 is the reverse of mode 1: the English result is shown and the Hindi button is
            ' disabled.
            WebBrowser1.DocumentText = AppConfig.EnglishTestResult
            HindiTestResultButton.Enabled = False
        ElseIf AppConfig.ResultView = 3 Then
            ' Mode 3 enables both buttons so the user can switch between the results, starting on
            ' the Hindi one.
            HindiTestResultButton.Enabled = True
            EnglishTestResultButton.Enabled = True
            WebBrowser1.DocumentText = AppConfig.HindiTestResult
        ElseIf AppConfig.ResultView = 4 Then
            ' Mode 4 turns the Hindi button into a "Candidate Info" button and hides the English
            ' one, so the form shows the data entry report instead of a test result.
            HindiTestResultButton.Enabled = True
            HindiTestResultButton.Visible = True
            EnglishTestResultButton.Enabled = False
            EnglishTestResultButton.Visible = False
            HindiTestResultButton.Text = "Candidate Info"
            WebBrowser1.DocumentText = AppConfig.DataEntryReport
        End If
    End Sub

    Private Sub HindiTestResultButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HindiTestResultButton.Click
        ' In mode 4 this button carries the relabelled text, so it reloads the data entry report;
        ' in every other mode it shows the Hindi result.
        If AppConfig.ResultView = 4 Then
            WebBrowser1.DocumentText = AppConfig.DataEntryReport

        Else
            WebBrowser1.DocumentText = AppConfig.HindiTestResult

        End If

    End Sub

    Private Sub EnglishTestResultButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishTestResultButton.Click
        ' The load handler disables this button in modes 1 and 4.
        WebBrowser1.DocumentText = AppConfig.EnglishTestResult
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
End Namespace
