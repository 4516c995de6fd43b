' Stand-in for WMI (System.Management), a Windows host service: Mono's System.Management throws
' NotImplementedException. Only what SecurityManager calls is here. Each class has one instance,
' and each property of it reads this machine's name.
Namespace System.Management
    Public Class ManagementClass
        Private ReadOnly _path As String

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Return New ManagementObjectCollection(New ManagementObject(_path))
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly _items As ManagementObject()

        Friend Sub New(ByVal ParamArray items As ManagementObject())
            _items = items
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Public Sub New(ByVal path As String)
        End Sub

        Public ReadOnly Property Properties(ByVal name As String) As PropertyData
            Get
                Return New PropertyData(Environment.MachineName)
            End Get
        End Property
    End Class

    Public Class PropertyData
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class
End Namespace
