' Stand-in for the System.Management (WMI) members that jiqima calls, compiled in on non-Windows
' builds: Mono's System.Management is not implemented. It answers Win32_Processor's ProcessorId
' from this machine, with the first 16 characters of /etc/machine-id in upper case.
Namespace Global.System.Management

    Public Class ManagementObjectSearcher

        Private ReadOnly _query As String

        Public Sub New(ByVal queryString As String)
            _query = queryString
        End Sub

        ' One object, this machine's processor, for a "SELECT ... FROM Win32_Processor" query; other classes
        ' give none.
        Public Function [Get]() As ManagementObjectCollection
            Dim result As New ManagementObjectCollection
            If _query.TrimEnd().EndsWith("FROM Win32_Processor", StringComparison.OrdinalIgnoreCase) Then
                Dim machineId As String = IO.File.ReadAllText("/etc/machine-id").Trim().ToUpperInvariant()
                Dim processor As New ManagementObject
                processor.Properties("ProcessorId") = Left(machineId, 16)
                result.Add(processor)
            End If
            Return result
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits Collections.Generic.List(Of ManagementObject)
    End Class

    Public Class ManagementObject

        Friend ReadOnly Properties As New Collections.Generic.Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property
    End Class

End Namespace
