' Stand-in for the USB HID link to the controller: open the device, write a report, read a report.
' The reports travel over TCP to the device stand-in (stubs/DeviceStandIn) on 127.0.0.1, port USB_LINK_PORT
' (default 5021).
Imports System.Net.Sockets

Public Class HidDevice
    Private Shared Link As TcpClient

    ''' <summary>Opens the device unless it is open; False when it is not there.</summary>
    Public Shared Function Open() As Boolean
        If Link IsNot Nothing AndAlso Link.Client.Poll(0, SelectMode.SelectRead) AndAlso Link.Available = 0 Then Close()
        If Link IsNot Nothing Then Return True
        Try
            Dim port = Environment.GetEnvironmentVariable("USB_LINK_PORT")
            Link = New TcpClient("127.0.0.1", If(String.IsNullOrEmpty(port), 5021, CInt(port)))
            Return True
        Catch ex As SocketException
            Return False
        End Try
    End Function

    Public Shared Sub Close()
        If Link IsNot Nothing Then Link.Close()
        Link = Nothing
    End Sub

    ''' <summary>Writes one report; returns the bytes written, 0 on failure.</summary>
    Public Shared Function WriteReport(ByVal report() As Byte) As Integer
        Try
            Link.GetStream().Write(report, 0, report.Length)
            Return report.Length
        Catch ex As Exception
            Close()
            Return 0
        End Try
    End Function

    ''' <summary>Reads what the device has sent since the last read; empty when nothing came.</summary>
    Public Shared Function ReadReport() As Byte()
        Dim data(If(Link Is Nothing, 0, Link.Available) - 1) As Byte
        If data.Length > 0 Then Link.GetStream().Read(data, 0, data.Length)
        Return data
    End Function
End Class
