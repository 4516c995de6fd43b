Imports System.IO
Imports AppShell
Namespace Data_Entry_Software
Public Class ConfigFileReader

    ''' <summary>
    ''' Declared without As or Return, so it returns Nothing as Object; callers use only the
    ''' AppConfig fields it sets.
    ''' </summary>
    Public Function ReadSettingFromFile()

        Dim l_sfilepath As String = Application.StartupPath & "\Config.DAT"

        If File.Exists(l_sfilepath) Then
            ' Each field is filled by line position alone: ten text lines, then four numbers. A
            ' file with fewer lines makes ReadLine return Nothing, and the ToUpper call on it then
            ' throws.
            Using sr As StreamReader = File.OpenText(l_sfilepath)
            'reading config file by connecting it to the streamreader named sr
            AppConfig.ConfigTextOne = sr.ReadLine.ToUpper
            AppConfig.ConfigTextTwo = sr.ReadLine.ToUpper
            AppConfig.ConfigTextThree = sr.ReadLine.ToUpper
            AppConfig.ConfigTextFour = sr.ReadLine.ToUpper()
            AppConfig.ConfigTextFive = sr.ReadLine.ToUpper
            AppConfig.ConfigTextSix = sr.ReadLine.ToUpper
            AppConfig.ConfigTextSeven = sr.ReadLine.ToUpper
            AppConfig.ConfigTextEight = sr.ReadLine.ToUpper
            AppConfig.ConfigTextNine = sr.ReadLine.ToUpper
            AppConfig.ConfigTextTen = sr.ReadLine.ToUpper()
            ' CInt throws InvalidCastException when the line is not a number.
            AppConfig.IntSettingOne = CInt(sr.ReadLine.ToUpper)
            AppConfig.IntSettingTwo = CInt(sr.ReadLine.ToUpper)
            ' OnSaveClick later sets ResultView to 4, replacing the value read here.
            AppConfig.ResultView = CInt(sr.ReadLine.ToUpper)
            AppConfig.IntSettingFour = CInt(sr.ReadLine.ToUpper)
            sr.Close()
            End Using
        Else
            ' A missing file leaves AppConfig unchanged and does not stop the caller, so the
            ' dashboard still goes on to show the menu.
            MsgBox("Configuration File Not Found !!", MsgBoxStyle.Critical, "Error")
        End If
    End Function
End Class
End Namespace
