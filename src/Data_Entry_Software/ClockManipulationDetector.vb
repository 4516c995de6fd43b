' Builds a timestamp for the last second of today, then reports whether any entry in an event log
' (named by a string-table value) has a TimeWritten later than that, as a clock set backwards
' would produce.
Namespace Data_Entry_Software
Public Class ClockManipulationDetector
    Public Shared Function DetectClockManipulation() As Boolean
        ' Scans the event log and returns True when any entry was written
        ' after the end of the current day.
        Dim year As String
        Dim day As String
        Dim month As String
        day = Now.Day.ToString
        month = Now.Month.ToString
        year = Right(Now.Year.ToString, 2)
        ' day is a String compared with the Integer 10, so VB converts it to a number; for
        ' single-digit days a string-table value is put in front.
        If day < 10 Then
            day = AppShell.StringTable.ReadString(4033) & day
        End If
        If month < 10 Then
            month = AppShell.StringTable.ReadString(4033) & month
        End If
        Dim endTime As DateTime = New DateTime(CInt(AppShell.StringTable.ReadString(5423) & year), CInt(month), CInt(day), 23, 59, 59)
        Dim EventLog1 As New EventLog(AppShell.StringTable.ReadString(5428))
        ' Returns at the first entry past endTime; an empty log gives False.
        For Each Entry As EventLogEntry In EventLog1.Entries
            If Entry.TimeWritten > endTime Then
                Return True
            End If
        Next Entry
        Return False
    End Function
End Class

End Namespace
