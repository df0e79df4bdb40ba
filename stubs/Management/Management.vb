' STAND-IN for WMI (System.Management): Mono's ManagementObjectSearcher.Get throws, and this machine
' has no Plug and Play device list, so every query answers with no devices.
Namespace System.Management

    Public Class ManagementObject
        Private ReadOnly properties As New Collections.Generic.Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectSearcher
        Public Sub New(scope As String, queryString As String)
        End Sub

        Public Function [Get]() As Collections.Generic.List(Of ManagementObject)
            Return New Collections.Generic.List(Of ManagementObject)
        End Function
    End Class
End Namespace
