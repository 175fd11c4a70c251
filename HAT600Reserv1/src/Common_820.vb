' Sends Modbus-style requests to the device over USB HID, TCP/IP or a serial port, checks each
' reply's CRC and stores the data words in the shared InData array. ReadWriteData builds 8-byte
' requests with 16-bit addresses and splits long function-3 reads into chunks. ReadWritePic uses
' 32-bit addresses for functions 9 and &HA, and WritePicture calls it in a fixed sequence to send
' a picture. Both transfer routines keep Com_Hold set while they run and set ComData_Err from the
' outcome, sharing the CRCH/CRCL accumulators and the USB_Com/TCP_IP link flags. The remaining
' routines pick text by Language, format durations, draw LED and switch images from bits of
' RealTimeByteData, show password prompts by OperatePower and trim text boxes to a byte limit.
Imports System.Threading
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module Common_820

    ''' <summary>
    ''' Sends one request, or a series of chunks, and unpacks the reply into InData starting at
    ''' index 0. ByteNum 0 means the reply length is derived from FunNum. The progress bar moves
    ''' from BarValueStart to BarValueEnd while chunks advance.
    ''' </summary>
    Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal DataLeng As UShort, Optional ByVal ByteNum As UShort = 0, Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        debugPrint("#############880 波特率" & Common.COM.BaudRate, False)
        Dim Value As Integer
        Dim i As UShort, tmplen As UShort
        Dim ByteStart As UShort, TotalDL As UShort
        Dim TmpDA As UShort
        Dim ReCnt As Byte
        Dim ReTryNum As Short
        Dim Data() As Byte
        Dim Result As Boolean
        Dim LongStart As Long
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng, False)
        Dim tmplen1 As UShort
        ByteStart = 0
        TmpDA = 0
        ReCnt = 3
        TotalDL = DataLeng
        ' Any runtime error, such as a port timeout exception, jumps to ErrProcess, which still
        ' clears Com_Hold and sets ComData_Err from Result.
        On Error GoTo ErrProcess
        Com_Hold = True
        ' ReTryNum is set once for the whole call, not per chunk, so failures on different chunks
        ' all count against the same one or three attempts.
        If TestConnect = True Then
            ReTryNum = 1
        Else
            ReTryNum = 3
        End If
        Do While True
            If USB_Com = True Then
                tmplen1 = 93
                ' Over USB the address byte is replaced by YzCode, which cycles 1 to 255: after
                ' 255 it goes to 0 and is then incremented to 1.
                If YzCode = 255 Then
                    YzCode = 0
                End If
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                tmplen1 = 100
            End If
            ' Function 3 reads longer than 93 registers (USB) or 100 (other links) go in chunks.
            ' For example, DataLeng 250 on serial reads 100, 100 and 50 registers at offsets 0,
            ' 100 and 200.
            If DataLeng > tmplen1 And FunNum = 3 Then
                tmplen = tmplen1
            Else
                tmplen = DataLeng
            End If
            ' For event-log reads, progress ignores the size and steps by 7 per chunk from 0: 7,
            ' 14 … 91, then stays at 96.
            If ComCmd.ReadEventLog = True Then
                If Value < 90 Then
                    Value = Value + 7
                Else
                    Value = 96
                End If
                WorkMain_820.SetProgressBarValue(Value)
            Else
                If BarValueStart >= 0 And BarValueEnd <= 100 Then
                    ' Scales the registers already read onto the bar range. For example, start 20,
                    ' end 80, ByteStart 100 and TotalDL 250 gives 60*100/250+20 = 44.
                    Value = (((BarValueEnd - BarValueStart) * ByteStart) / TotalDL) + BarValueStart
                    WorkMain_820.SetProgressBarValue(Value)
                End If
            End If
' Retries jump back here, so they resend the same chunk without recomputing progress or the chunk
' size.
UsbReTry:
            If ReTryNum < 3 Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "@@@@@@@@@@@@@@@@@@@@@@@@@@@ReadWriteData的ReTryNum值是" & ReTryNum, False)
            End If
            Thread.Sleep(100)
            Result = False
            If Com_Err Then GoTo ErrProcess
            If FunNum = 6 Then ByteNum = 0
            ' ByteNum is the full reply length (header, data, 2 CRC bytes), TmpDA the number of
            ' data bytes and ReCnt the index of the first data byte. For function 1, 8 coils go in
            ' each byte, so 20 coils give 2+1+5 = 8 bytes and TmpDA 3. For functions 3 and 4, 10
            ' registers give 25 bytes and TmpDA 20.
            If ByteNum = 0 Then
                If FunNum = 1 Then
                    If tmplen <= 8 Then
                        ByteNum = 6
                    ElseIf tmplen > 8 And tmplen <= 16 Then
                        ByteNum = 7
                    Else
                        ByteNum = (tmplen \ 8) + IIf(tmplen Mod 8 <> 0, 1, 0) + 5
                    End If
                    TmpDA = ByteNum - 5
                    ReCnt = 3
                ElseIf FunNum = 3 Or FunNum = 4 Then
                    ByteNum = tmplen * 2 + 5
                    TmpDA = ByteNum - 5
                    ReCnt = 3
                ElseIf FunNum = 5 Then
                    ByteNum = 8
                    TmpDA = ByteNum - 6
                    ReCnt = 4
                ElseIf FunNum = 6 Then
                    ByteNum = 8
                    TmpDA = ByteNum - 6
                    ReCnt = 4
                End If
            Else
                ' When the caller supplies ByteNum, function 12 replies have data from index 2
                ' with 4 bytes of overhead, and other functions have a 3-byte header.
                If FunNum = 12 Then
                    TmpDA = ByteNum - 4
                    ReCnt = 2
                Else
                    TmpDA = ByteNum - 5
                    ReCnt = 3
                End If
            End If
            ' The request frame is address, function, start register high/low, then count
            ' high/low. For functions 5 and 6, tmplen equals DataLeng, so DataLeng travels in the
            ' value field.
            ReDim Data(0 To 7)
            Data(0) = Addr
            Data(1) = FunNum
            Data(2) = (StartAddr + ByteStart) >> 8
            Data(3) = (StartAddr + ByteStart) And 255
            Data(4) = tmplen >> 8
            Data(5) = tmplen And 255
            ' CRCH and CRCL are shared accumulators seeded with FFFF and fed one byte at a time by
            ' Calc_CRC. The low byte goes first, as Modbus RTU frames it.
            CRCH = 255
            CRCL = 255
            Calc_CRC(Data(0))
            Calc_CRC(Data(1))
            Calc_CRC(Data(2))
            Calc_CRC(Data(3))
            Calc_CRC(Data(4))
            Calc_CRC(Data(5))
            Data(6) = CRCL
            Data(7) = CRCH
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & IIf(USB_Com = True, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(Data), False)

            If USB_Com = True Then
                If USB_HID_820.WriteReport(Data) = 0 Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteDataUSB发送数据失败", False)
                    GoTo ErrProcess
                End If
            ElseIf TCP_IP = True Then
                ' Over TCP/IP the request goes as Modbus TCP (as HAT600P's ReadWriteData sends it).
                If TCPClient Is Nothing OrElse TCPClient.Connected = False Then GoTo ErrProcess
                ' Only the register address, count and function code go to the TCP client; the
                ' frame built above is used just for the log line.
                TCPClient.WriteAsyncData(StartAddr + ByteStart, tmplen, FunNum, Nothing)
            Else
                debugPrint("发送波特率" & Common.COM.BaudRate, False)
                Common.COM.WriteTimeout = 1000
                Common.COM.ReadTimeout = 2000
                Common.COM.DiscardOutBuffer()
                Common.COM.DiscardInBuffer()
                Common.COM.Write(Data, 0, 8)
            End If
            ' This is reached only when FunNum is none of 1, 3, 4, 5 or 6 and no ByteNum was
            ' given. The request is sent without waiting, and the call returns False.
            If ByteNum = 0 Then
                Return Result
            End If
            ReDim Data(0 To ByteNum - 1)
            ' Ticks are 100 ns units. USB polling starts after 110 ms (11*100000) and stops after
            ' 1 s (10*1000000). On timeout the buffer still fails the CRC check below and the
            ' chunk is retried.
            LongStart = Now.Ticks
            If USB_Com = True Then

                Do While True
                    If (Now.Ticks - LongStart > 11 * 100000) Then
                        If USB_HID_820.ReadReport(Data) Then
                            Exit Do
                        End If
                    End If
                    If Now.Ticks - LongStart > 10 * 1000000 Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Usb超时接收", False)
                        Exit Do
                    End If
                Loop
            ElseIf TCP_IP = True Then
                ' The TCP reply holds the data bytes alone; they take the place of the serial reply's data,
                ' with its CRC, so the check below reads both the same way.
                Do Until TCPClient.ReadSuccess OrElse TCPClient.Connected = False OrElse Now.Ticks - LongStart > 5 * 10000000
                    ' Waits up to 5 s (5*10000000 ticks), pumping UI messages so the form stays
                    ' responsive during the wait.
                    System.Windows.Forms.Application.DoEvents()
                Loop
                If TCPClient.ReadSuccess AndAlso TCPClient.ReadData.Length = TmpDA Then
                    Array.Copy(TCPClient.ReadData, 0, Data, ReCnt, TmpDA)
                    CRCH = 255
                    CRCL = 255
                    For i = 0 To ByteNum - 3
                        Calc_CRC(Data(i))
                    Next
                    Data(ByteNum - 2) = CRCL
                    Data(ByteNum - 1) = CRCH
                Else
                    ReTryNum -= 1
                    If ReTryNum <= 0 Then
                        GoTo ErrProcess
                    End If
                    GoTo UsbReTry
                End If
            Else
                ' Waits until exactly ByteNum bytes are buffered, for at most 2 s. If more bytes
                ' than expected arrive, the equality never holds and the wait ends as a failure.
                Do While True
                    If COM.BytesToRead = ByteNum Then
                        Exit Do
                    End If
                    If (Now.Ticks - LongStart > 20 * 1000000) Then
                        Exit Do
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Loop
                If COM.BytesToRead = ByteNum Then
                    Common.COM.Read(Data, 0, ByteNum)
                Else
                    ReTryNum -= 1
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据", False)
                    If ReTryNum <= 0 Then
                        GoTo ErrProcess
                    End If
                    GoTo UsbReTry
                End If
            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData收到数据" & vbTab & ByteArray2HexString(Data), False)
            If ReTryNum < 3 Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData的ReTryNum值是" & ReTryNum, False)
            End If
            CRCH = 255
            CRCL = 255
            For i = 0 To ByteNum - 3
                Calc_CRC(Data(i))
            Next
            ' Pairs data bytes big-endian into words at InData(ByteStart + i/2). ReDim Preserve
            ' grows InData to keep earlier chunks, so a second chunk with ByteStart 100 and TmpDA
            ' 20 resizes it to 0..109.
            If TmpDA > 1 Then
                ReDim Preserve InData(0 To (TmpDA / 2) - 1 + ByteStart)
                If (Data(ByteNum - 2) = CRCL) And (Data(ByteNum - 1) = CRCH) Then
                    For i = 0 To TmpDA - 1 Step 2
                        InData((i / 2) + ByteStart) = Data(i + ReCnt)
                        InData((i / 2) + ByteStart) = ((InData((i / 2) + ByteStart) << 8) + Data((i + ReCnt + 1)))
                    Next
                    Result = True
                End If
            ElseIf TmpDA = 1 Then
                ReDim Preserve InData(0 To 0)
                If (Data(ByteNum - 2) = CRCL) And (Data(ByteNum - 1) = CRCH) Then
                    InData(0) = Data(ReCnt)
                    Result = True
                End If
            End If
            If Result = True Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验成功", False)
            Else
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验失败#######################################################################################################################", False)
            End If

            ' A CRC mismatch uses up one attempt and resends the same chunk; when none remain the
            ' call ends False.
            If Result = False Then
                ReTryNum -= 1
                If ReTryNum <= 0 Then
                    GoTo ErrProcess
                End If
                GoTo UsbReTry
            End If
            ' ByteStart counts registers: it is added to StartAddr for the next request and used
            ' as the InData offset. Setting ByteNum to 0 makes the next reply length come from the
            ' new chunk size.
            If DataLeng > tmplen1 And FunNum = 3 Then
                ByteStart += tmplen1
                DataLeng -= tmplen1
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
' The normal exit and every failure path both arrive here, so ComData_Err always mirrors Result.
ErrProcess:
        If Result = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return Result
    End Function
    ''' <summary>
    ''' Only Str_C's length is checked against Index, so the other two arrays must be at least as
    ''' long. An index past the end gives "******".
    ''' </summary>
    Function GetDisplayStr(Str_C As String(), Str_TW As String(), Str_E As String(), Index As Integer)
        If Index > Str_C.Length - 1 Then
            Return "******"
        Else
            If Language = _Language.Chinese Then
                Return Str_C(Index)
            ElseIf Language = _Language.Chinese_FANTI Then
                Return Str_TW(Index)
            Else
                Return Str_E(Index)
            End If
        End If
    End Function
    ''' <summary>
    ''' Transfers in byte chunks with a 32-bit address: 240 bytes per frame on serial, 52 over USB.
    ''' ByteStr holds the &amp;HA payload as two hex digits per byte.
    ''' </summary>
    Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal ByteLen As Integer, Optional ByVal ByteStr As String = "0", Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        Dim Value As UShort
        Dim d As Integer
        Dim i As UShort, j As UShort, k As UShort, tmplen As UShort
        Dim TotalDL As UShort
        Dim Data() As Byte
        Dim Result As Boolean
        Dim ReTryNum, ReCnt As Byte
        Dim CRCStart, cntStart As UShort
        Dim TotalLen As Integer
        Dim LongStart As Long
        debugPrint("#######开机界面操作", False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & ByteLen & "内容" & ByteStr, False)
        ReDim Data(0 To 0)
        CRCStart = 0
        ReTryNum = 3
        ReCnt = 3
        cntStart = 0
        tmplen = &H34
        k = 0
        TotalLen = ByteLen
        d = 0
        TotalDL = ByteLen
        On Error GoTo ErrProcess
        Com_Hold = True
        Do

            tmplen = 240
            If USB_Com = True Then
                tmplen = 52
                Addr = 0
                YzCode = 0
            End If

            ' For example, 1056 bytes go as four 240-byte frames and one of 96 on serial, or
            ' twenty 52-byte frames and one of 16 over USB.
            If ByteLen > tmplen Then
                i = tmplen
            Else
                i = ByteLen
            End If
            If BarValueStart >= 0 And BarValueEnd <= 100 Then
                Value = (((BarValueEnd - BarValueStart) * k) / TotalDL) + BarValueStart
                WorkMain_820.SetProgressBarValue(Value)
            End If
UsbReTry:
            Result = False
            ComCmd.WritePicture = False
            If Com_Err Then GoTo ErrProcess
            ' Function 9 frames always use StartAddr without the k offset, and the count field
            ' carries ByteLen itself; WritePicture passes 0, 1 or 2 here.
            If FunNum = &H9 Then
                ReDim Data(0 To 9)
                Data(0) = Addr
                Data(1) = FunNum
                Data(2) = StartAddr >> 24
                Data(3) = (StartAddr >> 16) And 255
                Data(4) = (StartAddr >> 8) And 255
                Data(5) = StartAddr And 255
                Data(6) = i >> 8
                Data(7) = i And 255
                CRCH = 255
                CRCL = 255
                For j = 0 To 7
                    Calc_CRC(Data(j))
                Next
                Data(8) = CRCL
                Data(9) = CRCH
            ElseIf FunNum = &HA Then
                ReDim Data(0 To (8 + i))
                Data(0) = Addr
                Data(1) = FunNum
                Data(2) = (StartAddr + k) >> 24
                Data(3) = ((StartAddr + k) >> 16) And 255
                Data(4) = ((StartAddr + k) >> 8) And 255
                Data(5) = (StartAddr + k) And 255
                Data(6) = CByte(i)
                If i = 0 Then
                    Data(7) = "&h" & ByteStr.Substring(2 * k, 2)
                ElseIf i >= 1 Then
                    For j = 0 To i - 1
                        Data(7 + j) = "&h" & ByteStr.Substring(2 * j + k * 2, 2)
                    Next
                End If
                CRCH = 255
                CRCL = 255
                For j = 0 To 6 + i
                    Calc_CRC(Data(j))
                Next
                Data((7 + i)) = CRCL
                Data((8 + i)) = CRCH

            End If
            ' Skipped on the first chunk, where ByteLen still equals TotalLen. For example, 816 of
            ' 1056 bytes left gives 100-77.27, stored as 23.
            If TotalLen <> 0 And TotalLen <> ByteLen Then
                d = 100 - (ByteLen * 100 / TotalLen)
                WorkMain_820.SetProgressBarValue(d)
                debugPrint("ByteLen数值" & ByteLen, False)
                debugPrint("TotalDL数值" & TotalLen, False)

            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic发送数据" & vbTab & ByteArray2HexString(Data), False)
            If USB_Com = True Then
                If USB_HID_820.WriteReport(Data) = 0 Then
                    GoTo ErrProcess
                End If
            Else
                Common.COM.WriteTimeout = 1000
                Common.COM.ReadTimeout = 2000
                Common.COM.DiscardOutBuffer()
                Common.COM.DiscardInBuffer()
                Common.COM.Write(Data, 0, Data.Length)
            End If

            ' Expected reply sizes are 10 bytes for function 9 and 9 bytes for &HA.
            If FunNum = &H9 Then
                ReDim Data(0 To 9)
            ElseIf FunNum = &HA Then
                ReDim Data(0 To 8)
            End If
            LongStart = Now.Ticks
            If USB_Com = True Then
                Do While True
                    If USB_HID_820.ReadReport(Data) Then
                        ' A reply whose bytes 1 to 6 are all zero is read once more after 200 ms.
                        ' The second read is used whatever it holds.
                        If (Data(1) = 0 And Data(2) = 0 And Data(3) = 0 And Data(4) = 0 And Data(5) = 0 And Data(6) = 0) Then
                            Threading.Thread.Sleep(200)
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic 收到全0数据, 则等待200ms再接收一次", False)
                            USB_HID_820.ReadReport(Data)
                        End If
                        Exit Do
                    End If
                    ' ReTryNum is set once before the chunk loop, so the three attempts are shared
                    ' by every chunk of the transfer.
                    If (Now.Ticks - LongStart > 20 * 1000000) Then
                        debugPrint("接收超时", False)
                        ReTryNum -= 1
                        If (ReTryNum > 0) Then
                            GoTo UsbReTry
                        End If
                        GoTo ErrProcess
                    End If
                Loop
            Else
                ' Unlike ReadWriteData, this wait does not pump UI messages, so the calling thread
                ' is busy for up to 2 s.
                Do While True
                    If COM.BytesToRead = Data.Length Then Exit Do
                    If (Now.Ticks - LongStart > 20 * 1000000) Then
                        debugPrint("接收超时", False)
                        Exit Do
                    End If
                Loop

                If COM.BytesToRead = Data.Length Then
                    Common.COM.Read(Data, 0, Data.Length)
                Else

                    ReTryNum -= 1
                    If (ReTryNum > 0) Then
                        GoTo UsbReTry
                    End If
                    GoTo ErrProcess
                End If
            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic收到数据" & vbTab & ByteArray2HexString(Data), False)
            CRCH = 255
            CRCL = 255
            For j = 0 To Data.Length - 3
                Calc_CRC(Data(j))
            Next
            ' A function-9 reply must match its CRC. An &HA reply is accepted once the expected
            ' number of bytes has been read.
            If FunNum = &HA Or (Data(Data.Length - 2) = CRCL And Data(Data.Length - 1) = CRCH) Then
                Result = True
            Else
                ReTryNum -= 1
                If (ReTryNum > 0) Then
                    GoTo UsbReTry
                End If
                GoTo ErrProcess
            End If
            ' k counts bytes already sent; it offsets both the device address and the position in
            ' ByteStr.
            If ByteLen > tmplen Then
                k += tmplen
                ByteLen -= tmplen
            Else
                Exit Do
            End If
        Loop
ErrProcess:
        If Result = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return Result
    End Function
    ''' <summary>
    ''' Tmr_Rxd acts as a one-shot: on Elapsed, which System.Timers.Timer raises on a pool thread
    ''' unless a synchronizing object is set, it raises Tmr_Rxd_Flag and disables itself.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    ''' <summary>
    ''' Uses the info_Text value as the index into whichever of the three text arrays matches
    ''' Language.
    ''' </summary>
    Function Info(inftxt As ParaSet_820.info_Text) As String
        If Language = _Language.Chinese Then
            Return ParaSet_820.info_Text_C(inftxt)
        ElseIf Language = _Language.Chinese_FANTI Then
            Return ParaSet_820.info_Text_TW(inftxt)
        Else
            Return ParaSet_820.info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' The list is cleared first, so calling it again after a language change does not duplicate
    ''' entries.
    ''' </summary>
    Sub AddComboItem(ByRef Combo As ComboBox, Str_C As String(), Str_TW As String(), Str_E As String())
        Combo.Items.Clear()
        If Language = _Language.Chinese Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.Chinese_FANTI Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
    ''' <summary>
    ''' Formats multiple*Sec as s, min, h and d parts. 90 gives "1min 30s", 3725 gives "1h 2min 5s",
    ''' 7200 gives "2h " and 90061 gives "1d 1h 1min 1s". A fractional multiple can give "22.5s" for
    ''' Sec 45 with 0.5.
    ''' </summary>
    Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        Dim t As Decimal = multiple * Sec
        If t < 60 Then
            Return CType(t, String) & "s"
        ElseIf t < 3600 Then
            If t Mod 60 = 0 Then
                Return CType(Int(t), Long) \ 60 & "min "

            Else
                Return CType(Int(t), Long) \ 60 & "min " & (t Mod 60) & "s"
            End If
        ElseIf t < 86400 Then
            ' Within the hour range, a whole number of hours with leftover seconds skips the
            ' minutes, so 3605 gives "1h 5s".
            If Int(t Mod 3600) \ 60 = 0 Then
                If t Mod 3600 Mod 60 = 0 Then
                    Return CType(Int(t), Long) \ 3600 & "h "
                Else
                    Return CType(Int(t), Long) \ 3600 & "h " & (t Mod 3600 Mod 60) & "s"
                End If

            Else
                If t Mod 3600 Mod 60 = 0 Then
                    Return CType(Int(t), Long) \ 3600 & "h " & CType(Int(t Mod 3600), Long) \ 60 & "min "
                Else
                    Return CType(Int(t), Long) \ 3600 & "h " & CType(Int(t Mod 3600), Long) \ 60 & "min " & (t Mod 3600 Mod 60) & "s"
                End If

            End If
        Else
            Return CType(Int(t), Long) \ 86400 & "d " & CType(Int(t Mod 86400), Long) \ 3600 & "h " & CType(Int(t Mod 86400 Mod 3600), Long) \ 60 & "min " & (t Mod 86400 Mod 3600 Mod 60) & "s"
        End If

    End Function
    ''' <summary>
    ''' Maps a start value when an option is selected or cleared: selecting turns 0 into 2, 3 into 5
    ''' and 6 into 4, and clearing turns 1 or 2 into 0, 4 into 6 and 5 into 3. Other values pass
    ''' through. The function has no As clause, so it returns Object.
    ''' </summary>
    Function SetStartValue(num As UShort, selected As Boolean)
        If selected Then
            Select Case num
                Case 0
                    Return 2
                Case 3
                    Return 5
                Case 6
                    Return 4
                Case Else
                    Return num
            End Select
        Else
            Select Case num
                Case 1
                    Return 0
                Case 2
                    Return 0
                Case 4
                    Return 6
                Case 5
                    Return 3
                Case Else
                    Return num
            End Select
        End If
    End Function
    ''' <summary>
    ''' Builds the picture as a hex string, row by row from PicDefine.PicData, with two digits per
    ''' byte. The calls must run in this order: function 9 with 0 and then 1 at &amp;H803F000, the
    ''' data, then function 9 with 2 at &amp;H803F800. The first failure stops the sequence and
    ''' returns False.
    ''' </summary>
    Function WritePicture() As Boolean
        WorkMain_820.SetProgressBarValue(0)
        Dim i, j As Integer
        Dim TmpStr As String = ""
        For i = 0 To PicDefine.PicData.GetLength(0) - 1
            For j = 0 To PicDefine.PicData.GetLength(1) - 1
                TmpStr = TmpStr & Right("0" & Hex(PicDefine.PicData(i, j)), 2)
            Next
        Next
        If Not ReadWritePic(0, &H9, &H803F000, 0) Then
            Return False
        End If
        ' A 100 ms pause separates each step of the sequence.
        Thread.Sleep(100)
        If Not ReadWritePic(0, &H9, &H803F000, 1) Then
            Return False
        End If
        Thread.Sleep(100)
        ' The whole picture, 1056 bytes, goes to &H803F000 as the HAT600P family writes it.
        If Not ReadWritePic(0, &HA, &H803F000, Len(TmpStr) / 2, TmpStr) Then
            Return False
        End If
        Thread.Sleep(100)
        If Not ReadWritePic(0, &H9, &H803F800, 2) Then
            Return False
        End If
        WorkMain_820.SetProgressBarValue(-1)
        Return True
    End Function
    ''' <summary>
    ''' Tests bit N1 of the word RealTimeByteData(N). If the bit is set, the LED shows lit. If it is
    ''' clear, the LED shows gray when IsShow is True; otherwise the box is hidden.
    ''' </summary>
    Sub SetLed(ByVal N As UShort, ByVal N1 As UShort, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        'N1表示第几位
        If (BitState(RealTimeByteData(N), N1)) Then
            Pic.Visible = True
            Pic.Image = My.Resources.LED亮
        ElseIf (IsShow = True) Then
            Pic.Image = My.Resources.LED_Gray
        Else
            Pic.Visible = False
        End If
    End Sub
    Sub SetInput(ByVal N As UShort, ByVal N1 As UShort, ByRef Pic As PictureBox)
        ' A set bit shows the closed-switch image and a clear bit the open one; the box's
        ' visibility is never changed.
        If (BitState(RealTimeByteData(N), N1)) Then
            Pic.Image = My.Resources.开关_合
        Else
            Pic.Image = My.Resources.开关_断
        End If
    End Sub
    Function BitState(ByVal Data As UShort, ByVal D As UShort) As Boolean
        ' The bit index wraps modulo 16, so D 17 tests bit 1. For example, Data &H0004 with D 2
        ' gives True.
        BitState = IIf(((Data >> (D Mod 16)) And 1) = 1, True, False)
    End Function


    ''' <summary>
    ''' For OutPutType 1 with option value 32, 47 or 48, the bit sense is inverted and the LED
    ''' lights when the bit is clear. All other outputs behave like SetLed.
    ''' </summary>
    Sub SetLedOutPut(ByVal OptionValue As UShort, ByVal OutPutType As UShort, ByVal N As UShort, ByVal N1 As UShort, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        'N1表示第几位
        If OutPutType = 1 And (OptionValue = 32 Or OptionValue = 47 Or OptionValue = 48) Then
            If (Not BitState(RealTimeByteData(N), N1)) Then
                Pic.Visible = True
                Pic.Image = My.Resources.LED亮
            ElseIf (IsShow = True) Then
                Pic.Image = My.Resources.LED_Gray
            Else
                Pic.Visible = False
            End If
        Else
            If (BitState(RealTimeByteData(N), N1)) Then
                Pic.Visible = True
                Pic.Image = My.Resources.LED亮
            ElseIf (IsShow = True) Then
                Pic.Image = My.Resources.LED_Gray
            Else
                Pic.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The modal prompt opens over Frm_MDI only for OperatePower 0 or 2; other levels return at
    ''' once without it. The dialog's result is not read here.
    ''' </summary>
    Sub ShowPassWordInPutAdjust()
        If OperatePower = 0 Or OperatePower = 2 Then
            inPw.TopMost = True
            inPw.ShowDialog(Frm_MDI)
        End If
    End Sub
    ''' <summary>
    ''' Only OperatePower 0 gets the prompt before clearing history.
    ''' </summary>
    Sub ShowPassWordInPutClearHistory()
        If OperatePower = 0 Then
            inPw.TopMost = True
            inPw.ShowDialog(Frm_MDI)
        End If
    End Sub
    ''' <summary>
    ''' OperatePower 0 or 3 gets the prompt before writing the configuration.
    ''' </summary>
    Sub ShowPassWordInPutWConfig()
        If OperatePower = 0 Or OperatePower = 3 Then
            inPw.TopMost = True
            inPw.ShowDialog(Frm_MDI)
        End If
    End Sub
    ''' <summary>
    ''' Byte length is measured with Encoding.Default, the system code page, so a double-byte
    ''' character counts as two. The search starts at MaxByte/2 characters and keeps the longest
    ''' prefix not over MaxByte. With MaxByte 20 and twelve double-byte characters, i 10 reaches
    ''' exactly 20, so ten are kept. If a prefix jumps from 19 to 21 bytes, the shorter one is kept.
    ''' The caret is then moved to the end.
    ''' </summary>
    Sub ChkTxtMaxByte(sender As Object, Optional MaxByte As Integer = 20)
        '如果输入中文，则按组判断是否长度超过了规定位数。
        Dim i, str As Integer
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            For i = Int(MaxByte / 2) To MaxByte
                str = System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If str = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    Exit For
                ElseIf str > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    Exit For
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub

End Module
