Imports System.Management

''' <summary>
''' This machine's processor ID and first disk's serial number, read through WMI. Where WMI gives
''' nothing, each is an empty string.
''' </summary>
Public Class clsComputerInfo
    Public Shared Function GetProcessorId() As String
        Return wmi_value("select ProcessorId from Win32_Processor", "ProcessorId")
    End Function

    Public Shared Function GetHDSerial() As String
        Return wmi_value("select SerialNumber from Win32_PhysicalMedia", "SerialNumber")
    End Function

    Private Shared Function wmi_value(ByVal query As String, ByVal name As String) As String
        Try
            For Each item As ManagementObject In New ManagementObjectSearcher(query).Get()
                Return item(name).ToString.Trim
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function
End Class
