Namespace AppShell
''' <summary>
''' Module members are implicitly Shared, so each field has one copy that any code in the
''' application can read or overwrite.
''' </summary>
Module AppConfig

    ''' <summary>
    ''' Unassigned Integer fields start at 0.
    ''' </summary>
    Public IntSettingOne As Integer
    Public IntSettingTwo As Integer
    Public ResultView As Integer
    Public IntSettingFour As Integer

    Public ReservedTextOne As String
    Public HindiTestResult As String
    Public EnglishTestResult As String
    Public DataEntryReport As String
    ''' <summary>
    ''' These start non-Nothing, unlike the four above.
    ''' </summary>
    Public ReservedTextFive As String = ""
    Public ConfigTextOne As String = ""
    Public ReservedTextSix As String = ""
    Public ConfigTextTwo As String = ""
    Public ConfigTextThree As String = ""
    Public ConfigTextFour As String = ""
    Public ConfigTextFive As String = ""
    Public ConfigTextSix As String = ""
    Public ConfigTextSeven As String = ""
    Public ConfigTextEight As String = ""
    Public ConfigTextNine As String = ""
    Public ConfigTextTen As String = ""
End Module
End Namespace
