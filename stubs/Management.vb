' Stand-in for System.Management (Mono's throws NotImplementedException): answers the program's
' two WMI queries from this machine, the processor's UniqueId from /etc/machine-id and the
' board's SerialNumber from /sys/class/dmi/id/board_serial, empty where the system has none.
Namespace Global.System.Management
    Public Class ManagementObjectSearcher
        Private ReadOnly _query As String

        Public Sub New(ByVal queryString As String)
            _query = queryString.ToLower()
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim result As New ManagementObjectCollection
            ' Queries naming neither class get an empty collection here; System.Management runs
            ' them through WMI.
            If _query.Contains("win32_processor") Then
                result.Add(New ManagementObject("UniqueId", ReadSystemFile("/etc/machine-id")))
            ElseIf _query.Contains("win32_baseboard") Then
                result.Add(New ManagementObject("SerialNumber", ReadSystemFile("/sys/class/dmi/id/board_serial")))
            End If
            Return result
        End Function

        Private Shared Function ReadSystemFile(ByVal path As String) As String
            Try
                Return IO.File.ReadAllText(path).Trim()
            Catch ex As Exception
                Return ""
            End Try
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits Collections.Generic.List(Of ManagementObject)
    End Class

    Public Class ManagementObject
        Private ReadOnly _name As String
        Private ReadOnly _value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            _name = name
            _value = value
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                ' An unknown property name gives Nothing in this stub; System.Management throws a
                ' ManagementException.
                If String.Equals(propertyName, _name, StringComparison.OrdinalIgnoreCase) Then Return _value
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
