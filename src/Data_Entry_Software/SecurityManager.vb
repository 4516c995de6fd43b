Imports System.IO
Namespace Data_Entry_Software
Public Class SecurityManager


    ''' <summary>
    ''' Returns the processorID of the first Win32_Processor instance; later instances are skipped
    ''' once strCPU holds a value, and an empty string comes back when WMI lists none.
    ''' </summary>
    Public Function GetCPUID() As String
        Dim strCPU As String = String.Empty 'returnvariable
        Dim mc As New Management.ManagementClass("win32_processor")
        Dim moc As Management.ManagementObjectCollection = mc.GetInstances()

        For Each moItem As Management.ManagementObject In moc

            If strCPU = String.Empty Then
                strCPU = moItem.Properties("processorID").Value.ToString
            End If

        Next
        GetCPUID = strCPU
    End Function

    Public Function GetHDSerial() As String
        ' The drive letter is fixed, so the serial always comes from volume C:.
        Dim mo As Management.ManagementObject = New Management.ManagementObject("Win32_logicaldisk.deviceid=""C:""")
        Dim prop As Management.PropertyData = mo.Properties("VolumeSerialNumber")
        GetHDSerial = prop.Value.ToString
    End Function

    Public Function GetMotherBoard() As String
        Dim Moc As Management.ManagementObjectCollection
        Dim mc As New Management.ManagementClass("Win32_BaseBoard")
        Dim strSerialMB As String = String.Empty 'variable to hold value
        Moc = mc.GetInstances()
        ' Exit For keeps only the first baseboard's SerialNumber; the result is an empty string
        ' when no instance exists.
        For Each mo As Management.ManagementObject In Moc
            strSerialMB = mo.Properties("SerialNumber").Value.ToString
            Exit For
        Next
        GetMotherBoard = strSerialMB
    End Function

    Public Function IsKeyValid(ByVal ActivationKey As String) As Boolean
        Dim CPUSerial As String = String.Empty
        Dim key As String = String.Empty
        Dim CPUKey As String = ""
        Dim HDkey As String = ""
        Dim MotherBrdKey As String = ""

        Dim objSimple3Des As New Simple3Des("ENCRYPTION_KEY_PLACEHOLDER")

        'Generating keys
        CPUKey = objSimple3Des.EncryptData(GetCPUID.ToUpper.Trim).ToUpper
        HDkey = objSimple3Des.EncryptData(GetHDSerial.ToUpper.Trim).ToUpper
        MotherBrdKey = objSimple3Des.EncryptData("ENCRYPTION_KEY_PLACEHOLDER" & GetMotherBoard.ToUpper.Trim).ToUpper

        ' Each upper-cased encrypted value keeps only its last 8 characters, so the three hardware
        ' values join into the 24-character expected key.
        CPUKey = Right$(CPUKey, 8)
        HDkey = Right$(HDkey, 8)
        MotherBrdKey = Right$(MotherBrdKey, 8)


        key = CPUKey & HDkey & MotherBrdKey

        'Validate key
        If Not (ActivationKey = Nothing) AndAlso ActivationKey.Length >= 29 Then
            ' Drops the separators from a grouped key: "AAAA-BBBB-CCCC-DDDD-EEEE-FFFF" becomes
            ' "AAAABBBBCCCCDDDDEEEEFFFF". Shorter input is compared as typed.
            ActivationKey = ActivationKey.Substring(0, 4) & ActivationKey.Substring(5, 4) & ActivationKey.Substring(10, 4) & ActivationKey.Substring(15, 4) & ActivationKey.Substring(20, 4) & ActivationKey.Substring(25, 4)
        End If


        ' The stripped input must equal the generated key exactly, and that key is upper case.
        If ActivationKey = key Then
            Return True
        Else
            Return (False)
        End If

    End Function

    Public Function IsRegisteredApplication() As Boolean

        Dim strKey As String
        ' The activation key is the first line of this file in the startup folder.
        ' IsApplicationExpired reads the same path.
        Dim RegFilePath As String = System.Windows.Forms.Application.StartupPath & "\SecondWindow.dll"
        Dim streamWriter As StreamWriter

        'Create registration file
        If Not (File.Exists(RegFilePath)) Then

            ' Creating an empty file lets the reader below open it on a first run, where ReadLine
            ' then returns Nothing.
            streamWriter = File.AppendText(RegFilePath)
            streamWriter.Close()


        End If


        'Read key from file
        Using streamReader As StreamReader = New StreamReader(RegFilePath)
            strKey = streamReader.ReadLine()
            streamReader.Close()

        End Using


        'Validate user key
        Dim objSecurityManagere As New SecurityManager
        ' IsKeyValid keeps no instance state, so a new SecurityManager gives the same answer as Me
        ' would.
        If objSecurityManagere.IsKeyValid(strKey) Then

            Return (True)

        Else
            Return (False)

        End If

    End Function

    Public Function IsApplicationExpired() As Boolean
        Dim decDate As String = Now.Day.ToString
        Dim decMonth As String = Now.Month.ToString
        Dim decYear As String = Microsoft.VisualBasic.Right$(Now.Year.ToString, 2)
        Dim encrStr As String
        Dim dtToday As DateTime
        Dim dtExpire As DateTime
        Dim RegFilePath As String = System.Windows.Forms.Application.StartupPath & "\SecondWindow.dll"

        ' decDate is a string, so VB converts it to a number for this comparison; "7" becomes
        ' "07".
        If decDate < 10 Then decDate = "0" & decDate
        If decMonth < 10 Then decMonth = "0" & decMonth

        ' Today is taken at 23:59:59, which matches the time used for the expiry date.
        dtToday = New DateTime("20" & decYear, decMonth, decDate, 23, 59, 59)

        'Get expiry date from file
        Using streamReader As StreamReader = New StreamReader(RegFilePath)
            encrStr = streamReader.ReadLine()
            streamReader.Close()
        End Using


        'decryption
        Dim day2 As Integer = 0
        ' These defaults form a fallback expiry. They are used when the line is not exactly 30
        ' characters long.
        Dim day0 As Integer = 1
        Dim month1 As Integer = 0
        Dim month2 As Integer = 2
        Dim year0 As Integer = 1
        Dim year1 As Integer = 4

        If encrStr IsNot Nothing AndAlso encrStr.ToString.Length = 30 Then
            ' Single digits at indexes 29 and 14 form the day, 24 and 9 the month, and 19 and 4
            ' the year. For example, '2' at 29 and '8' at 14 give day "28".
            day2 = encrStr.Substring(29, 1)
            day0 = encrStr.Substring(14, 1)
            month1 = encrStr.Substring(24, 1)
            month2 = encrStr.Substring(9, 1)
            year0 = encrStr.Substring(19, 1)
            year1 = encrStr.Substring(4, 1)

            decDate = day2.ToString & day0.ToString
            decMonth = month1.ToString & month2.ToString
            decYear = "20" & year0.ToString & year1.ToString
        End If

        dtExpire = New DateTime(decYear, decMonth, decDate, 23, 59, 59)

        ' The expiry day itself still counts as valid, because the result is True only when today
        ' is strictly after it.
        If dtToday > dtExpire Then
            Return (True)
        Else
            Return (False)
        End If

    End Function

End Class
End Namespace
