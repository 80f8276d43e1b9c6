' Stand-in for WMI's System.Management (a Windows service that Mono does not implement).
' It holds only the members the program calls, and answers the two WMI classes the program asks
' for from this machine's own data: Win32_bios from the DMI table, Win32_OperatingSystem from the
' machine id. A class whose data this machine lacks yields no object.
Imports System.Collections.Generic
Imports System.IO

Namespace System.Management

    Public Class SelectQuery
        Public ReadOnly ClassName As String

        Public Sub New(className As String)
            Me.ClassName = className
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly Query As SelectQuery

        Public Sub New(query As SelectQuery)
            Me.Query = query
        End Sub

        Public Function [Get]() As ManagementObject()
            Dim files As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Select Case Query.ClassName.ToLowerInvariant()
                Case "win32_bios"
                    files("serialnumber") = "/sys/class/dmi/id/product_serial"
                    files("manufacturer") = "/sys/class/dmi/id/bios_vendor"
                Case "win32_operatingsystem"
                    files("serialnumber") = "/etc/machine-id"
                Case Else
                    Return New ManagementObject() {}
            End Select

            Dim found As New ManagementObject()
            For Each pair In files
                Dim value As String = ""
                Try
                    value = File.ReadAllText(pair.Value).Trim()
                Catch ex As Exception
                End Try
                If value = "" Then Return New ManagementObject() {}
                found.Properties(pair.Key) = value
            Next
            Return New ManagementObject() {found}
        End Function
    End Class

    Public Class ManagementObject
        Friend ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property
    End Class

End Namespace
