Imports AppShell
Imports Data_Entry_Software

Public Class ResultFormTests
    Inherits ProgramTest

    ''' <summary>
    ''' ResultView chooses which result is shown; with 4, the second button is hidden and disabled
    ''' and the first reads "Candidate Info".
    ''' </summary>
    <Theory>
    <InlineData(1, True, False, True, "Hindi Test Result")>
    <InlineData(2, False, True, True, "Hindi Test Result")>
    <InlineData(3, True, True, True, "Hindi Test Result")>
    <InlineData(4, True, False, False, "Candidate Info")>
    Public Sub ButtonsFollowTheResultShown(ByVal shown As Integer, ByVal firstEnabled As Boolean, ByVal secondEnabled As Boolean, ByVal secondVisible As Boolean, ByVal firstText As String)
        AppConfig.ResultView = shown
        Dim result As New ResultForm
        result.Show()

        Assert.Equal({firstEnabled, secondEnabled, secondVisible}, {result.HindiTestResultButton.Enabled, result.EnglishTestResultButton.Enabled, result.EnglishTestResultButton.Visible})
        Assert.Equal(firstText, result.HindiTestResultButton.Text)
        result.CloseButton.PerformClick()
        ' The form was shown modelessly, so disposal proves that CloseButton closed it rather than
        ' hiding it.
        Assert.True(result.IsDisposed)
    End Sub
End Class
