Imports System.Reflection
Imports AppShell

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The program reads its files beside itself, in Application.StartupPath (the test host's folder):
' what a test puts there is removed after it, with every form the test left open. Each dialog that
' opens while a test runs is closed at once and noted as "type:caption" in Dialogs.
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly Dialogs As New List(Of String)
    Private ReadOnly _closer As New Timer With {.Interval = 100}
    Private ReadOnly _beside As New List(Of String)
    Private ReadOnly _culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Protected Sub New()
        AddHandler _closer.Tick, AddressOf CloseDialogs
        _closer.Start()
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
            Dialogs.Add(dialog.GetType().Name & ":" & dialog.Text)
            dialog.Close()
        Next
    End Sub

    ' The path of a file beside the program, removed after the test.
    Protected Function Beside(ByVal name As String) As String
        Dim filePath As String = Path.Combine(Application.StartupPath, name)
        _beside.Add(filePath)
        Return filePath
    End Function

    ' The test's own made-up texts for the hidden strings, as id, text, id, text, ...
    Protected Sub WriteTable(ByVal ParamArray entries() As String)
        Dim lines As New List(Of String)
        For i As Integer = 0 To entries.Length - 1 Step 2
            lines.Add(entries(i) & vbTab & entries(i + 1))
        Next
        File.WriteAllLines(Beside("StringTable.txt"), lines)
    End Sub

    ' Raises a control's event as Windows Forms does, through its protected On... method.
    Protected Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Takes in what the test left queued, such as the quit that Application.Exit posts.
        Application.DoEvents()
        _closer.Dispose()
        For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            openForm.Dispose()
        Next
        My.MyProject.Forms.DataEntryDesboardForm = Nothing
        My.MyProject.Forms.MainMenuForm = Nothing
        My.MyProject.Forms.NumericDataEntryForm = Nothing
        My.MyProject.Forms.ResultForm = Nothing
        For Each filePath As String In _beside.Concat(Directory.GetFiles(Application.StartupPath, "saved-*"))
            File.Delete(filePath)
        Next
        AppConfig.ReservedTextFive = ""
        Threading.Thread.CurrentThread.CurrentCulture = _culture
    End Sub
End Class
