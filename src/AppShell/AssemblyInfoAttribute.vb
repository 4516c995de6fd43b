Imports System

Namespace AppShell

''' <summary>
''' Attribute visible only within this assembly, applied with one string argument that nothing
''' stores or reads back.
''' </summary>
Friend Class AssemblyInfoAttribute
    Inherits Attribute

    Public Sub New(ByVal str As String)

    End Sub
End Class

End Namespace
