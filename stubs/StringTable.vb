' Stand-in for the program's hidden string table, which this source does not hold. It holds no
' text of its own: ReadString reads StringTable.txt beside the program on each call, one entry a
' line as the id, a tab, then the text. Where the file or the id is missing it returns the id's
' own digits, so no two missing entries read alike.
Imports System.IO

Namespace AppShell
    Public Module StringTable
        Public Function ReadString(ByVal id As Integer) As String
            Dim tablePath As String = Application.StartupPath & "\StringTable.txt"
            If File.Exists(tablePath) Then
                For Each line As String In File.ReadAllLines(tablePath)
                    Dim tab As Integer = line.IndexOf(ControlChars.Tab)
                    If tab > 0 AndAlso line.Substring(0, tab) = id.ToString() Then Return line.Substring(tab + 1)
                Next
            End If
            Return id.ToString()
        End Function
    End Module
End Namespace
