Imports System.IO
Imports System.Threading

''' <summary>
''' Each transport exchanges real frames with the device stand-in (stubs/DeviceStandIn, built beside the tests)
''' through the program's ReadWriteData: a register written with function 6 reads back with function 3.
''' </summary>
Public Class DeviceTests
    Implements IDisposable

    Private Const TcpPort As Integer = 15530, UsbPort As Integer = 15531
    Private ReadOnly Started As New List(Of Process)

    ''' <summary>Starts the stand-in for HAT660S on test ports (and on a serial device when named).</summary>
    Private Sub StartStandIn(Optional ByVal serial As String = "")
        ' DeviceStandIn.exe must sit beside the test assembly; its CodeBase is a URI, so it is
        ' turned into a local path.
        Dim dir = Path.GetDirectoryName(New Uri(GetType(DeviceTests).Assembly.CodeBase).LocalPath)
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(dir, "DeviceStandIn.exe") & """ --model HAT660S" &
                                         If(serial = "", "", " --serial " & serial)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("MODBUS_TCP_PORT") = CStr(TcpPort)
        info.EnvironmentVariables("USB_LINK_PORT") = CStr(UsbPort)
        Dim p = Process.Start(info)
        Started.Add(p)
        Dim line As String
        Do
            line = p.StandardOutput.ReadLine()
        Loop Until line Is Nothing OrElse line.EndsWith("ready")
        Assert.NotNull(line)
        ' Com_Err and TestConnect are shared state in Common, so they are reset before each test.
        NorleNix.Common.Com_Err = False : NorleNix.Common.TestConnect = False
    End Sub

    Private Sub WriteThenReadBack()
        ' Writes 4660 (&H1234) to register 3000 with function 6, then reads one register back with
        ' function 3; the value read lands in InData(0).
        Assert.True(HAT600P.Common.ReadWriteData(1, 6, 3000, 4660))
        Assert.True(HAT600P.Common.ReadWriteData(1, 3, 3000, 1))
        Assert.Equal(4660, CInt(HAT600P.Define.InData(0)))
    End Sub

    <Fact>
    Public Sub ReadWriteData_over_USB_reaches_the_device()
        Environment.SetEnvironmentVariable("USB_LINK_PORT", CStr(UsbPort))
        StartStandIn()
        NorleNix.Common.USB_Com = True : NorleNix.Common.TCP_IP = False
        WriteThenReadBack()
    End Sub

    <Fact>
    Public Sub ReadWriteData_over_TCP_reaches_the_device()
        StartStandIn()
        NorleNix.Common.USB_Com = False : NorleNix.Common.TCP_IP = True
        NorleNix.Common.TCPClient = New ModbusTCP("127.0.0.1", TcpPort)
        NorleNix.Common.TCPClient.Connect()
        ' Connect returns before the connection is made; this loop waits up to 50 × 100 ms = 5 s
        ' for ConnectDone to set Connected.
        For i = 1 To 50
            If NorleNix.Common.TCPClient.Connected Then Exit For
            Thread.Sleep(100)
        Next
        WriteThenReadBack()
    End Sub

    <Fact>
    Public Sub ReadWriteData_over_a_serial_port_reaches_the_device()
        Dim pair = Path.Combine(Path.GetTempPath(), "DeviceTests" & Process.GetCurrentProcess().Id)
        Dim socat = Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link={pair}a pty,raw,echo=0,link={pair}b") With {.UseShellExecute = False})
        Started.Add(socat)
        For i = 1 To 50
            If File.Exists(pair & "b") Then Exit For
            Thread.Sleep(100)
        Next
        StartStandIn(pair & "a")
        NorleNix.Common.USB_Com = False : NorleNix.Common.TCP_IP = False
        NorleNix.Common.COM.PortName = pair & "b"
        NorleNix.Common.COM.Open()
        WriteThenReadBack()
    End Sub

    ''' <summary>
    ''' Runs after each test, so every test closes the serial port and the TCP client, clears the
    ''' transport flags and kills every process it started.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If NorleNix.Common.COM.IsOpen Then NorleNix.Common.COM.Close()
        If NorleNix.Common.TCPClient IsNot Nothing Then NorleNix.Common.TCPClient.DisConnect()
        NorleNix.Common.TCPClient = Nothing : NorleNix.Common.USB_Com = False : NorleNix.Common.TCP_IP = False
        For Each p In Started
            If Not p.HasExited Then p.Kill() : p.WaitForExit()
        Next
    End Sub
End Class
