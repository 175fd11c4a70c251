' Stand-in for the genset/ATS controller (HAT600P family, HAT600PT, HAT660, HAT820, HAT880) the program talks to.
' It holds 65536 registers, 65536 coils and the flash pages in memory (all 0 but the identity block at 9900, the
' descriptions and the built-in character table) and answers the Modbus function codes
' 1, 3, 4, 5, 6, 16 and the flash codes 9, 10, 12 from what it holds, on:
'   Modbus TCP at 127.0.0.1:502, or port MODBUS_TCP_PORT (MBAP; PDU = the RTU frame without address byte and CRC),
'   the serial device given by --serial (RTU frames, e.g. one end of a socat pty pair),
'   127.0.0.1:USB_LINK_PORT (default 5021), the end of the USB link stand-in (stubs/UsbLink): RTU frames.
' Start: mono DeviceStandIn.exe --model HAT660S [--serial /dev/pts/N]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module DeviceStandIn
    ' Model code at 9916 = 200 + index, as the program's getContrType reads it.
    ReadOnly Models() As String = {"HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS", "HAT600PT", "HAT660B", "HAT660BI", "HAT660S", "HAT820", "HAT880"}
    ReadOnly Regs(65535) As UShort
    ReadOnly Coils(65535) As Boolean
    ReadOnly Flash(&H3FFFF) As Byte ' flash at &H8000000..&H803FFFF
    ReadOnly Flashed As New List(Of Byte) ' the bytes written to flash since the last unlock

    Sub Main(args() As String)
        Dim i = Array.IndexOf(args, "--model")
        Dim model = If(i >= 0 AndAlso i + 1 < args.Length, args(i + 1), "")
        If Array.IndexOf(Models, model) < 0 Then
            Console.Error.WriteLine("usage: DeviceStandIn.exe --model " & String.Join("|", Models) & " [--serial /dev/pts/N]")
            Environment.Exit(2)
        End If
        ' Identity block read at 9900 (19 words): software version (tenths) 9905, its date 9907-9909 (yy mm dd),
        ' hardware version 9910, its date 9912-9914, model code 9916.
        Regs(9905) = 10 : Regs(9907) = 24 : Regs(9908) = 1 : Regs(9909) = 1
        Regs(9910) = 10 : Regs(9912) = 24 : Regs(9913) = 1 : Regs(9914) = 1
        Regs(9916) = 200 + Array.IndexOf(Models, model)
        ' The controller's built-in character set, printable ASCII, as its flash holds it from the factory: the
        ' work loops read this table at every connection and cannot go on while it is empty.
        For c = 32 To 126
            Flash(&H3C000 + 2 * (c - 32)) = c
        Next
        Regs(20000) = 95 : Regs(20001) = 95
        ' The descriptions (3415-3444; HAT820 and HAT880 have two, 3415-3434) hold spaces, as the program's defaults
        ' fill them.
        For a = 3415 To If(model.StartsWith("HAT8"), 3434, 3444) : Regs(a) = &H2020 : Next
        i = Array.IndexOf(args, "--serial")
        If i >= 0 AndAlso i + 1 < args.Length Then
            Dim line As New FileStream(args(i + 1), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Start(Sub() ServeRtu(line))
        End If
        Listen(Port("MODBUS_TCP_PORT", 502), True)
        Listen(Port("USB_LINK_PORT", 5021), False)
        Console.WriteLine(model & " stand-in ready")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Function Port(name As String, standard As Integer) As Integer
        Dim v = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(v), standard, CInt(v))
    End Function

    Sub Start(work As ThreadStart)
        Dim t As New Thread(work) With {.IsBackground = True}
        t.Start()
    End Sub

    Sub Listen(port As Integer, mbap As Boolean)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port)
        Start(Sub()
                  Do
                      Dim client = listener.AcceptTcpClient()
                      If mbap Then Start(Sub() ServeMbap(client.GetStream())) Else Start(Sub() ServeRtu(client.GetStream()))
                  Loop
              End Sub)
    End Sub

    ' Modbus TCP: 7-byte MBAP header (transaction, protocol, length, unit), then the PDU; the reply keeps
    ' transaction and unit.
    Sub ServeMbap(s As Stream)
        Try
            Do
                Dim head = ReadFull(s, 7)
                Dim pdu = ReadFull(s, head(4) * 256 + head(5) - 1)
                Dim reply = Answer(pdu)
                Dim frame(6 + reply.Length) As Byte
                Array.Copy(head, frame, 4)
                frame(4) = (reply.Length + 1) >> 8 : frame(5) = (reply.Length + 1) And &HFF : frame(6) = head(6)
                reply.CopyTo(frame, 7)
                s.Write(frame, 0, frame.Length)
            Loop
        Catch ex As IOException
        End Try
    End Sub

    Function ReadFull(s As Stream, n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim k = s.Read(b, got, n - got)
            If k <= 0 Then Throw New IOException("closed")
            got += k
        End While
        Return b
    End Function

    ' RTU: address, PDU, CRC low byte then high. The frame length follows from the function code; a frame
    ' whose CRC does not fit is dropped with what came after it. The reply repeats the address byte.
    Sub ServeRtu(s As Stream)
        Dim buf As New List(Of Byte), chunk(511) As Byte
        Try
            Do
                Dim k = s.Read(chunk, 0, chunk.Length)
                If k <= 0 Then Exit Do
                buf.AddRange(chunk.Take(k))
                Do While buf.Count >= 8
                    Dim n = If(buf(1) = 9, 10, If(buf(1) = 10 Or buf(1) = 16, 9 + buf(6), 8))
                    If buf.Count < n Then Exit Do
                    Dim frame = buf.Take(n).ToArray()
                    buf.RemoveRange(0, n)
                    Dim c = Crc(frame, n - 2)
                    If frame(n - 2) <> (c And &HFF) Or frame(n - 1) <> (c >> 8) Then buf.Clear() : Exit Do
                    Dim reply = {frame(0)}.Concat(Answer(frame.Skip(1).Take(n - 3).ToArray())).ToList()
                    c = Crc(reply.ToArray(), reply.Count)
                    reply.Add(c And &HFF) : reply.Add(c >> 8)
                    s.Write(reply.ToArray(), 0, reply.Count) : s.Flush()
                Loop
            Loop
        Catch ex As IOException
        End Try
    End Sub

    ' Modbus CRC-16 (reflected polynomial &HA001, start &HFFFF).
    Function Crc(b() As Byte, n As Integer) As Integer
        Dim c = &HFFFF
        For i = 0 To n - 1
            c = c Xor b(i)
            For j = 1 To 8
                c = If((c And 1) = 1, (c >> 1) Xor &HA001, c >> 1)
            Next
        Next
        Return c
    End Function

    ' The character table the program writes to flash at &H803C000 (two bytes a character, low byte first)
    ' reads back as the registers from 20004 on, after the counts at 20000 and 20001.
    Function Reg(a As Integer) As UShort
        If a < 20004 OrElse a >= 20004 + 1024 Then Return Regs(a)
        Dim f = &H3C000 + 2 * (a - 20004)
        Return Flash(f) Or (CUShort(Flash(f + 1)) << 8)
    End Function

    ' Answers one PDU (function code first) from what the device holds; returns the reply PDU.
    Function Answer(p() As Byte) As Byte()
        Dim r As New List(Of Byte) From {p(0)}
        Dim a = p(1) * 256 + p(2), n = p(3) * 256 + p(4)
        SyncLock Regs
            Select Case p(0)
                Case 1 ' read n coils: byte count, then 8 coils a byte, lowest first
                    r.Add((n + 7) \ 8)
                    For i = 0 To (n + 7) \ 8 - 1
                        Dim b = 0
                        For j = 0 To 7
                            If i * 8 + j < n AndAlso Coils((a + i * 8 + j) And &HFFFF) Then b = b Or (1 << j)
                        Next
                        r.Add(b)
                    Next
                Case 3, 4, 12 ' read n registers, high byte first; 12 gives them without the byte count
                    If p(0) <> 12 Then r.Add((2 * n) And &HFF)
                    For i = 0 To n - 1
                        Dim v = Reg((a + i) And &HFFFF)
                        r.Add(v >> 8) : r.Add(v And &HFF)
                    Next
                Case 5 ' write one coil: &HFF00 sets it, anything else clears it; echo
                    Coils(a) = (n = &HFF00) : r.AddRange(p.Skip(1).Take(4))
                Case 6 ' write one register; echo
                    Regs(a) = n : r.AddRange(p.Skip(1).Take(4))
                Case 16 ' write n registers from the data after the byte count; reply start and count
                    For i = 0 To n - 1
                        Regs((a + i) And &HFFFF) = p(6 + 2 * i) * 256 + p(7 + 2 * i)
                    Next
                    r.AddRange(p.Skip(1).Take(4))
                Case 9 ' flash: 32-bit address, 16-bit command (0 unlock, 1 erase the 2048-byte page, 2 lock); echo
                    Dim fa = ((CInt(p(2)) << 16) Or (CInt(p(3)) << 8) Or p(4)) And &H3F800
                    If p(5) * 256 + p(6) = 0 Then Flashed.Clear()
                    If p(5) * 256 + p(6) = 1 Then
                        For i = fa To fa + 2047 : Flash(i) = &HFF : Next
                    End If
                    ' The lock tells on standard output what was written since the unlock.
                    If p(5) * 256 + p(6) = 2 Then Console.WriteLine("flash: " & Flashed.Count & " bytes written " & BitConverter.ToString(Flashed.ToArray()))
                    r.AddRange(p.Skip(1).Take(6))
                Case 10 ' flash: 32-bit address, 1-byte length, the bytes; reply address and length
                    Dim fa = ((CInt(p(2)) << 16) Or (CInt(p(3)) << 8) Or p(4)) And &H3FFFF
                    Array.Copy(p, 6, Flash, fa, Math.Min(p(5), Flash.Length - fa))
                    Flashed.AddRange(p.Skip(6).Take(p(5)))
                    r.AddRange(p.Skip(1).Take(5))
                Case Else ' illegal function
                    r(0) = p(0) Or &H80 : r.Add(1)
            End Select
        End SyncLock
        Return r.ToArray()
    End Function
End Module
