Imports AppShell
Imports Data_Entry_Software

''' <summary>
''' SecondWindow.dll beside the program holds the key, and every test that touches it registers it
''' through Beside so that Dispose deletes it.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartWithoutKeyShowsMessageAndEnds()
        Dim keyFile As String = Beside("SecondWindow.dll")
        File.Delete(keyFile)
        Dim main As New DataEntryDesboardForm

        main.Show()
        Application.DoEvents()

        Assert.Equal({"MessageBoxForm:Error"}, Dialogs)
        Assert.True(main.IsDisposed)
        ' FileInfo.Length throws if the file is missing, so this also proves the failed start
        ' created an empty key file.
        Assert.Equal(0, New FileInfo(keyFile).Length)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is MainMenuForm)
    End Sub

    <Fact>
    Public Sub WrongOrMissingKeyIsNotRegistered()
        Dim keyFile As String = Beside("SecondWindow.dll")
        Dim security As New SecurityManager
        File.WriteAllText(keyFile, "")
        Assert.False(security.IsRegisteredApplication())
        File.WriteAllText(keyFile, "ABCD-EFGH-IJKL-MNOP-QRST-UVWX")
        ' An empty file and a dashed key of the right shape that does not match are both refused.
        Assert.False(security.IsRegisteredApplication())
        ' A key shorter than the dashed form is compared as it stands.
        Assert.False(security.IsKeyValid("ABCDEFGH"))
    End Sub

    <Fact>
    Public Sub TrialWithoutDateOrWithPastDateIsExpired()
        Dim keyFile As String = Beside("SecondWindow.dll")
        Dim security As New SecurityManager
        File.WriteAllText(keyFile, "not a trial line")
        ' A line with no readable date at the expected positions counts as expired, just like a
        ' past date.
        Assert.True(security.IsApplicationExpired())
        ' Expiry 21 March 2015: the day's digits stand at 29 and 14, the month's at 24 and 9,
        ' the year's at 19 and 4.
        File.WriteAllText(keyFile, "xxxx5xxxx3xxxx1xxxx1xxxx0xxxx2")
        Assert.True(security.IsApplicationExpired())
    End Sub

    <Fact>
    Public Sub ClockIsNotSetBackOnThisMachine()
        ' WriteTable gives the detector this test's texts for the three ids it reads.
        WriteTable("4033", "", "5423", "", "5428", "made-up log")
        Assert.False(ClockManipulationDetector.DetectClockManipulation())
    End Sub

    <Fact>
    Public Sub Simple3DesDecryptsWhatItEncrypts()
        Dim des As New Simple3Des("made-up key")
        Dim secret As String = des.EncryptData("12345678P42")
        Assert.NotEqual("12345678P42", secret)
        Assert.Equal("12345678P42", des.DecryptData(secret))
        ' A different key must give a different ciphertext for the same text.
        Assert.NotEqual(secret, New Simple3Des("another key").EncryptData("12345678P42"))
    End Sub

    <Fact>
    Public Sub SettingsAreReadFromConfigFile()
        File.WriteAllLines(Beside("Config.DAT"), {"one", "Two", "three", "four", "five", "six", "seven", "eight", "nine", "ten", "11", "12", "13", "14"})
        Dim settings As New ConfigFileReader
        settings.ReadSettingFromFile()
        Assert.Equal({"ONE", "TWO", "THREE", "FOUR", "FIVE", "SIX", "SEVEN", "EIGHT", "NINE", "TEN"},
                     {AppConfig.ConfigTextOne, AppConfig.ConfigTextTwo, AppConfig.ConfigTextThree, AppConfig.ConfigTextFour, AppConfig.ConfigTextFive,
                      AppConfig.ConfigTextSix, AppConfig.ConfigTextSeven, AppConfig.ConfigTextEight, AppConfig.ConfigTextNine, AppConfig.ConfigTextTen})
        Assert.Equal({11, 12, 13, 14}, {AppConfig.IntSettingOne, AppConfig.IntSettingTwo, AppConfig.ResultView, AppConfig.IntSettingFour})
        Assert.Empty(Dialogs)

        File.Delete(Beside("Config.DAT"))
        settings.ReadSettingFromFile()
        Assert.Equal({"MessageBoxForm:Error"}, Dialogs)
        ' A failed read shows an error box and leaves the values from the earlier read in place.
        Assert.Equal("ONE", AppConfig.ConfigTextOne)
    End Sub

    <Fact>
    Public Sub MenuOpensEachDataEntryForm()
        ' Dispose sets these default instances to Nothing, so each test starts with new forms.
        Dim menu As MainMenuForm = My.MyProject.Forms.MainMenuForm
        menu.Show()

        menu.AlphaDataEntryButton.PerformClick()
        ' The alpha form appears in Dialogs, and Dialogs notes only modal forms.
        Assert.Equal({"AlphaDataEntryForm:Alpha Data Entry Program"}, Dialogs)

        menu.NumericDataEntryButton.PerformClick()
        Assert.True(menu.IsDisposed)
        Assert.Contains(My.MyProject.Forms.NumericDataEntryForm, My.MyProject.Forms.DataEntryDesboardForm.MdiChildren)
    End Sub

    <Fact>
    Public Sub ExitClosesNumericFormAndBringsMenuBack()
        Dim numeric As NumericDataEntryForm = My.MyProject.Forms.NumericDataEntryForm
        numeric.Show()

        numeric.ExitButton.PerformClick()

        Assert.True(numeric.IsDisposed)
        Dim menu As MainMenuForm = My.MyProject.Forms.MainMenuForm
        Assert.Same(My.MyProject.Forms.DataEntryDesboardForm, menu.MdiParent)
        Assert.Contains(menu, My.MyProject.Forms.DataEntryDesboardForm.MdiChildren)
        ' The default MainMenuForm is created again because the first one was disposed, and it
        ' returns as an MDI child of the dashboard at (0, 50).
        Assert.Equal(New Point(0, 50), menu.Location)
    End Sub
End Class
