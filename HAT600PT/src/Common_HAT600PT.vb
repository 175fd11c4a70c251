' Talks to a HAT600PT controller over USB HID, a serial port or a TCP client. ReadWriteData sends
' register requests in chunks and fills Define_HAT600PT.InData, while ReadWritePic sends the
' byte-addressed function 9 and 10 frames that WritePicture uses for the start-up picture. The
' password, remote-control and config helpers call ReadWriteData and then read InData(0), so each
' must read InData before another request overwrites it. Both transfer routines hold
' NorleNix.Common.Com_Hold for the length of the exchange and leave ComData_Err as the opposite of
' their result. They share the CRCH/CRCL accumulator of Calc_CRC, and Tmr_Rxd is the timeout for
' TCP replies.
Imports System.Threading
''' <summary>
''' HAT600PT's own communication routines (the counterpart of Common_660 and of HAT600P's Common):
''' they fill Define_HAT600PT.InData and speak HAT600PT's info_Text.
''' </summary>
Module Common_HAT600PT
    ''' <summary>
    ''' Sends one request over USB, serial or TCP and stores the returned registers in
    ''' Define_HAT600PT.InData. It returns True only when every chunk passed its check.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0,
            Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        ' Start time in ticks (100 ns each) of the reply wait; the USB and serial timeouts below
        ' compare against it.
        Dim Lw_Time As Long
        NorleNix.Common.debugPrint("波特率" & NorleNix.Common.COM.BaudRate)
        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)
        Dim ReTryNum As Int16
        Dim CurRedDatLen, QZDatLen, FinalIndex As UInt16
        Dim ComData() As Byte
        Dim DataCount, i As UInt16
        Dim EndByte2, UnitLen, BytePerDatAdd As UInt16
        Dim ComChkRight As Boolean
        Dim TotalLen As UInt16
        Dim FristIndex As Byte
        Dim Current_Value As Int32
        ' DataCount counts the registers already stored from earlier chunks, so it is both the
        ' start offset of the next request and the offset into InData.
        QZDatLen = 0 : DataCount = 0 : FristIndex = 3
        TotalLen = DataLeng
        ' Any exception jumps to L1, which returns ComChkRight, so a thrown error ends the call as
        ' a failure with Com_Hold released.
        On Error GoTo L1
        NorleNix.Common.Com_Hold = True
        ' One try in connection test mode, three otherwise; the count is not reset per chunk, so
        ' the tries are shared by every chunk of one call.
        If NorleNix.Common.TestConnect Then ReTryNum = 1 Else ReTryNum = 3

' Start of each chunk of a long function 3 read.
L10:

        ' Over USB a chunk holds at most 93 registers and the address byte is replaced by a
        ' rolling code: 255 wraps to 0 before the increment, so the byte sent runs from 1 to 255.
        If NorleNix.Common.USB_Com Then
            UnitLen = 93
            If NorleNix.Common.YzCode = &HFF Then NorleNix.Common.YzCode = 0
            NorleNix.Common.YzCode += 1
            Addr = NorleNix.Common.YzCode
        Else
            UnitLen = 100
        End If

        ' Only function 3 is split. Example over serial: DataLeng 250 gives chunks of 100, 100 and
        ' 50 registers; any other function sends DataLeng as one request.
        If DataLeng > UnitLen And FunNum = &H3 Then
            CurRedDatLen = UnitLen
        Else
            CurRedDatLen = DataLeng
        End If

        ' While the event log is read, the bar steps by 7 per chunk and is held at 96 once it has
        ' reached 90: 7, 14 … 84, 91, 96, 96.
        If NorleNix.Common.ComCmd.ReadEventLog Then
            If Current_Value < &H5A Then
                Current_Value += 7
            Else
                Current_Value = &H60
            End If
            Call WorkMain_HAT600PT.SetProgressBarValue(Current_Value)
        Else
            ' Otherwise, when a start is given, the bar is placed by the share already read: start
            ' 0, end 100, TotalLen 250 and DataCount 100 give 40; the default start of -1 leaves
            ' the bar alone.
            If BarValueStart >= 0 And BarValueEnd <= 100 Then
                Current_Value = ((BarValueEnd - BarValueStart) * DataCount) / TotalLen + BarValueStart
                Call WorkMain_HAT600PT.SetProgressBarValue(Current_Value)
            End If
        End If
' Retry point: a failed chunk is resent from here with the same start and length.
L11:
        If ReTryNum < 3 Then NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "@@@@@@@@@@@@@@@@@@@@@@@@@@@ReadWriteData的ReTryNum值是" & ReTryNum)
        System.Threading.Thread.Sleep(100)

        ComChkRight = False
        ' A port error or a dropped TCP connection ends the call at once without using up the
        ' tries.
        If NorleNix.Common.Com_Err Then GoTo L1
        If NorleNix.Common.USB_Com = False And NorleNix.Common.TCP_IP Then
            If NorleNix.Common.TCPClient IsNot Nothing Then
                If NorleNix.Common.TCPClient.Connected = False Then GoTo L1
            End If
        End If
        ' For function 6 the reply length is always derived here, whatever the caller passed.
        If FunNum = &H6 Then ByteNum = 0
        ' ByteNum is the expected reply size in bytes, QZDatLen its data bytes and FristIndex
        ' where they start. Function 1 packs 8 coils per byte after a three-byte header and before
        ' two CRC bytes: 20 coils give 3 data bytes and ByteNum 8.
        If ByteNum = 0 Then
            If FunNum = &H1 Then
                If CurRedDatLen <= 8 Then
                    ByteNum = 6
                ElseIf CurRedDatLen > 8 And CurRedDatLen <= 16 Then
                    ByteNum = 7
                Else
                    ByteNum = (CurRedDatLen \ 8) + IIf(CurRedDatLen Mod 8 <> 0, 1, 0) + 5
                End If
                QZDatLen = ByteNum - 5
                FristIndex = 3
            ElseIf FunNum = &H3 Or FunNum = &H4 Then
                ' Registers come back as two bytes each: 10 registers give 20 data bytes from
                ' index 3 and ByteNum 25.
                ByteNum = CurRedDatLen * 2 + 5
                QZDatLen = ByteNum - 5
                FristIndex = 3
            ElseIf FunNum = &H5 Then
                ByteNum = 8
                QZDatLen = ByteNum - 6
                FristIndex = 4
            ElseIf FunNum = &H6 Then
                ByteNum = 8
                QZDatLen = ByteNum - 6
                FristIndex = 4
            End If
        Else
            ' With a caller-given size, function &HC has a two-byte header and the others three,
            ' each followed by the two CRC bytes.
            If FunNum = &HC Then
                QZDatLen = ByteNum - 4
                FristIndex = 2
            Else
                QZDatLen = ByteNum - 5
                FristIndex = 3
            End If
        End If
        ' The request is always eight bytes: address, function, start register and count
        ' big-endian, then the CRC low byte first. For functions 5 and 6 the count bytes are the
        ' value field of the frame, so DataLeng is the value written.
        ReDim ComData(7)
        ComData(0) = Addr
        ComData(1) = FunNum
        ' Later chunks start DataCount registers past StartAddr.
        ComData(2) = ((StartAddr + DataCount) >> 8)
        ComData(3) = ((StartAddr + DataCount) And &HFF)
        ComData(4) = (CurRedDatLen >> 8)
        ComData(5) = (CurRedDatLen And &HFF)
        ' Calc_CRC accumulates in the shared CRCH and CRCL, so they are seeded before each frame.
        NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
        NorleNix.Common.Calc_CRC(ComData(0))
        NorleNix.Common.Calc_CRC(ComData(1))
        NorleNix.Common.Calc_CRC(ComData(2))
        NorleNix.Common.Calc_CRC(ComData(3))
        NorleNix.Common.Calc_CRC(ComData(4))
        NorleNix.Common.Calc_CRC(ComData(5))
        ComData(6) = NorleNix.Common.CRCL
        ComData(7) = NorleNix.Common.CRCH

        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & IIf(NorleNix.Common.USB_Com, "USB", "COM") & "发送数据" & vbTab & NorleNix.SharedFun.ByteArray2HexString(ComData))
        If NorleNix.Common.USB_Com Then
            ' A zero return from WriteReport counts as a failed send and ends the call without a
            ' retry.
            If NorleNix.USB_HID.WriteReport(ComData) = 0 Then
                NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteDataUSB发送数据失败")
                GoTo L1
            End If
        Else
            If NorleNix.Common.TCP_IP = False Then
                NorleNix.Common.debugPrint("发送波特率" & NorleNix.Common.COM.BaudRate)
                ' Both buffers are emptied so that the byte count awaited below can only come from
                ' this reply.
                NorleNix.Common.COM.WriteTimeout = 1000 : NorleNix.Common.COM.ReadTimeout = 2000
                NorleNix.Common.COM.DiscardOutBuffer() : NorleNix.Common.COM.DiscardInBuffer()
                NorleNix.Common.COM.Write(ComData, 0, 8)
            Else
                If NorleNix.Common.TCPClient IsNot Nothing Then
                    NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & vbTab & "TCP_IP发送数据" & vbTab & "起始地址：" & (StartAddr + DataCount) & "功能码：" & FunNum & "数据长度：" & CurRedDatLen)
                    ' The TCP client builds its own request from start, count and function; the
                    ' loop waits for its ReadSuccess or for Tmr_Rxd to flag 5 s, pumping window
                    ' messages meanwhile.
                    NorleNix.Common.TCPClient.WriteAsyncData((StartAddr + DataCount), CurRedDatLen, FunNum, Nothing)
                    Define_HAT600PT.Tmr_Rxd_Flag = False : Tmr_Rxd.Interval = 5000 : Tmr_Rxd.Enabled = True
                    Do Until Define_HAT600PT.Tmr_Rxd_Flag
                        If NorleNix.Common.TCPClient IsNot Nothing Then
                            If NorleNix.Common.TCPClient.ReadSuccess Then
                                ComData = NorleNix.Common.TCPClient.ReadData
                                Exit Do
                            End If
                        End If
                        Application.DoEvents()
                    Loop
                    ' A timeout uses up one try and resends; with none left the call fails.
                    If Define_HAT600PT.Tmr_Rxd_Flag Then
                        ReTryNum -= 1
                        If ReTryNum > 0 Then GoTo L11
                        GoTo L1
                    End If
                Else
                    GoTo L1
                End If
                Tmr_Rxd.Enabled = False
            End If
        End If

        ' With no reply size known (a function other than 1, 3, 4, 5 or 6 and no ByteNum), no
        ' reply is read and the call ends through L1 with ComChkRight still False.
        If ByteNum = 0 Then
            ReadWriteData = ComChkRight
            GoTo L1
        End If

        ' The serial and USB buffer is sized to the expected reply; a TCP reply keeps the array
        ' the client returned.
        If NorleNix.Common.TCP_IP = False Then ReDim ComData(ByteNum - 1)
        Lw_Time = Now.Ticks
        ' USB reports are polled only after 110 ms (1,100,000 ticks); after 1 s the code goes on
        ' to the check with whatever the buffer holds, and that check then decides the retry.
        If NorleNix.Common.USB_Com Then
            Do
                If ((Now.Ticks - Lw_Time) > 1100000) Then
                    If NorleNix.USB_HID.ReadReport(ComData) Then
                        GoTo L0
                    End If
                End If
                If ((Now.Ticks - Lw_Time) > 10000000) Then
                    NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Usb超时接收")
                    GoTo L0
                End If
            Loop
        Else
            If NorleNix.Common.TCP_IP = False Then
                ' The serial reply must reach exactly ByteNum bytes within 2 s; a shorter or
                ' longer one counts as no reply and uses up a try.
                Do Until NorleNix.Common.COM.BytesToRead = ByteNum
                    If ((Now.Ticks - Lw_Time) > 20000000) Then Exit Do
                    Application.DoEvents()
                Loop
                If NorleNix.Common.COM.BytesToRead = ByteNum Then
                    NorleNix.Common.COM.Read(ComData, 0, ByteNum)
                    GoTo L0
                Else
                    ReTryNum -= 1
                    NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据")
                    If ReTryNum > 0 Then GoTo L11
                    GoTo L1
                End If
            End If
        End If
L0:
        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData收到数据" & vbTab & NorleNix.SharedFun.ByteArray2HexString(ComData))
        If ReTryNum < 3 Then NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData的ReTryNum值是" & ReTryNum)

        ' USB and serial replies carry a CRC over all bytes but the last two, which hold it low
        ' byte first.
        If NorleNix.Common.USB_Com Or NorleNix.Common.TCP_IP = False Then
            NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF

            For i = 0 To ByteNum - 3
                NorleNix.Common.Calc_CRC(ComData(i))
            Next i

            ' InData grows with Preserve to DataCount plus this chunk's registers, keeping earlier
            ' chunks; each pair of bytes is one register, high byte first, so 01 2C gives 300.
            If QZDatLen > 1 Then
                ReDim Preserve Define_HAT600PT.InData(QZDatLen / 2 - 1 + DataCount)
                If ComData(ByteNum - 2) = NorleNix.Common.CRCL And ComData(ByteNum - 1) = NorleNix.Common.CRCH Then
                    For i = 0 To QZDatLen - 1 Step &H2
                        Define_HAT600PT.InData(i / 2 + DataCount) = ComData(i + FristIndex)
                        Define_HAT600PT.InData(i / 2 + DataCount) = ((Define_HAT600PT.InData(i / 2 + DataCount) << 8) + ComData(i + FristIndex + 1))
                    Next i
                    ComChkRight = True
                End If
            ElseIf QZDatLen = 1 Then
                ReDim Preserve Define_HAT600PT.InData(0)
                If ComData(ByteNum - 2) = NorleNix.Common.CRCL And ComData(ByteNum - 1) = NorleNix.Common.CRCH Then
                    Define_HAT600PT.InData(0) = ComData(FristIndex)
                    ComChkRight = True

                End If
            End If
        Else
            ' A TCP reply is taken as bare register bytes from index 0, with no header and no CRC
            ' check here, and always counts as good.
            If NorleNix.Common.TCP_IP Then
                ReDim Preserve Define_HAT600PT.InData(QZDatLen / 2 - 1 + DataCount)
                For i = 0 To QZDatLen - 1 Step &H2
                    Define_HAT600PT.InData((i \ 2) + DataCount) = ComData(i)
                    Define_HAT600PT.InData(i \ 2 + DataCount) = ((Define_HAT600PT.InData(i \ 2 + DataCount) << 8) + ComData(i + 1))
                Next i
                ComChkRight = True
            End If
        End If

        If ComChkRight Then
            NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验成功")
        Else
            NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验失败#######################################################################################################################")
        End If
        ' A failed check uses up a try and resends the same chunk.
        If ComChkRight = False Then
            ReTryNum -= 1
            If ReTryNum > 0 Then GoTo L11
            GoTo L1
        End If

        ' With registers left, the offset moves on and ByteNum is cleared so the next chunk's
        ' reply size is derived again: 250 registers over serial end with DataCount 200 and a last
        ' chunk of 50.
        If DataLeng > UnitLen And FunNum = &H3 Then
            DataCount = DataCount + UnitLen
            DataLeng = DataLeng - UnitLen
            ByteNum = 0
            GoTo L10
        End If
' Common exit: ComData_Err is set to the opposite of the result, and Com_Hold is released for its
' other users.
L1:
        If ComChkRight = False Then
            NorleNix.Common.ComData_Err = True
        Else
            NorleNix.Common.ComData_Err = False
        End If
        NorleNix.Common.Com_Hold = False
        ReadWriteData = ComChkRight
    End Function
    ''' <summary>
    ''' Picks the text at Index from the array of the current language, English for any other
    ''' language; only Str_C's length is checked, and an Index past its end gives ******.
    ''' </summary>
    Public Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        If Index > Str_C.Length - 1 Then Return "******"
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Return Str_C(Index)
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If
    End Function
    ''' <summary>
    ''' Sends byte-addressed frames in packets: function 9 with a 32-bit address and a 16-bit
    ''' length, and function &amp;HA with data taken from ByteStr at two hex digits per byte. It
    ''' returns True when the last packet was accepted.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal ByteLen As Integer, Optional ByVal ByteStr As String = "0",
            Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        NorleNix.Common.debugPrint("#######开机界面操作")
        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & ByteLen & "内容" & ByteStr)
        Dim CRC_OK As Boolean
        Dim CurRedDatLen As UInt16
        Dim SendLen As UInt16
        Dim ComData(0) As Byte
        Dim DataCount, i As UInt16
        Dim SendCount As UInt16
        Dim ReTryNum As Byte
        Dim Retry_SendNum As Byte
        Dim BytePerDatAdd As UInt16
        Dim TotalLen As Integer
        Dim TotalByte As UInt16
        Dim Begin_Time As Long
        Dim Current_Value As UInt16
        Dim TemByteLen As Integer
        DataCount = 0
        ReTryNum = 3
        Retry_SendNum = 3
        SendCount = 0
        CurRedDatLen = &H34 ' 读取数据的每包数
        BytePerDatAdd = 0
        TotalLen = ByteLen
        TemByteLen = 0
        TotalByte = ByteLen
        NorleNix.Common.Com_Hold = True
L10:

        If NorleNix.Common.ComCmd.WritePicture Then
        End If

        ' Packets hold 240 bytes over serial and 52 over USB, where the address byte and the
        ' rolling code are both set to 0.
        CurRedDatLen = &HF0 ' 读取数据的每包数
        If NorleNix.Common.USB_Com Then
            CurRedDatLen = &H34
            Addr = 0
            NorleNix.Common.YzCode = 0
        End If
        If ByteLen > CurRedDatLen Then SendLen = CurRedDatLen Else SendLen = ByteLen
        ' When a start is given, the bar follows the share of bytes already sent.
        If BarValueStart >= 0 And BarValueEnd <= 100 Then
            Current_Value = ((BarValueEnd - BarValueStart) * BytePerDatAdd) / TotalByte + BarValueStart
            Call WorkMain_HAT600PT.SetProgressBarValue(Current_Value)
        End If

L11:
        CRC_OK = False
        ' The write-picture request flag of ComCmd is cleared on every send.
        NorleNix.Common.ComCmd.WritePicture = False
        If NorleNix.Common.Com_Err Then GoTo L12
        ' Ten-byte command: address, function, 32-bit address big-endian, SendLen big-endian, then
        ' the CRC low byte first.
        If FunNum = &H9 Then
            ReDim ComData(9)
            ComData(0) = Addr
            ComData(1) = FunNum
            ComData(2) = (StartAddr >> 24)
            ComData(3) = ((StartAddr >> 16) And &HFF)
            ComData(4) = ((StartAddr >> 8) And &HFF)
            ComData(5) = (StartAddr And &HFF)
            ComData(6) = (SendLen >> 8)
            ComData(7) = (SendLen And &HFF)
            NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
            For i = 0 To 7
                NorleNix.Common.Calc_CRC(ComData(i))
            Next i
            ComData(8) = NorleNix.Common.CRCL
            ComData(9) = NorleNix.Common.CRCH
        ElseIf FunNum = &HA Then
            ' Data frame of 9 plus SendLen bytes. The address advances by the bytes already sent,
            ' a single length byte follows, then SendLen bytes read from ByteStr at character
            ' 2*BytePerDatAdd, so the second 240-byte packet starts at character 480.
            ReDim ComData(7 + SendLen + 1)
            ComData(0) = Addr
            ComData(1) = FunNum
            ComData(2) = ((StartAddr + BytePerDatAdd) >> 24)
            ComData(3) = (((StartAddr + BytePerDatAdd) >> 16) And &HFF)
            ComData(4) = (((StartAddr + BytePerDatAdd) >> 8) And &HFF)
            ComData(5) = ((StartAddr + BytePerDatAdd) And &HFF)
            ComData(6) = SendLen
            If SendLen = 0 Then
                ComData(7) = CByte("&h" & ByteStr.Substring(2 * BytePerDatAdd, 2))
            Else
                If SendLen >= 1 Then
                    For i = 0 To SendLen - 1
                        ComData(i + 7) = CByte("&h" & ByteStr.Substring(2 * i + BytePerDatAdd * 2, 2))
                    Next i
                End If
            End If
            NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
            For i = 0 To 6 + SendLen
                NorleNix.Common.Calc_CRC(ComData(i))
            Next i
            ComData(7 + SendLen) = NorleNix.Common.CRCL
            ComData(8 + SendLen) = NorleNix.Common.CRCH
        End If
        ' From the second packet on, the bar shows the share already sent: TotalLen 1056 with 816
        ' bytes left gives CInt(22.7) = 23.
        If TotalLen <> 0 And TotalLen <> ByteLen Then
            TemByteLen = CInt(100 - ByteLen * 100 / TotalLen)
            Call WorkMain_HAT600PT.SetProgressBarValue(TemByteLen)
            NorleNix.Common.debugPrint("ByteLen数值" & ByteLen)
            NorleNix.Common.debugPrint("TotalDL数值" & TotalLen)
        End If
        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic发送数据" & vbTab & NorleNix.SharedFun.ByteArray2HexString(ComData))
        ' There is no TCP path here: without USB, the serial port is used.
        If NorleNix.Common.USB_Com Then
            If NorleNix.USB_HID.WriteReport(ComData) = 0 Then GoTo L12
        Else
            NorleNix.Common.COM.WriteTimeout = 1000 : NorleNix.Common.COM.ReadTimeout = 2000
            NorleNix.Common.COM.DiscardOutBuffer() : NorleNix.Common.COM.DiscardInBuffer()
            NorleNix.Common.COM.Write(ComData, 0, ComData.Length)
        End If

        ' Expected reply: ten bytes for function 9, nine for function &HA.
        If FunNum = &H9 Then
            ReDim ComData(9)
        ElseIf FunNum = &HA Then
            ReDim ComData(8)
        End If
        Begin_Time = Now.Ticks
        ' A USB report whose bytes 1 to 6 are all zero is read again once after 200 ms; no report
        ' within 2 s uses up a try and resends.
        If NorleNix.Common.USB_Com Then
            Do
                If NorleNix.USB_HID.ReadReport(ComData) Then
                    If ComData(1) = 0 And ComData(2) = 0 And ComData(3) = 0 And ComData(4) = 0 And ComData(5) = 0 And ComData(6) = 0 Then
                        System.Threading.Thread.Sleep(200)
                        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic 收到全0数据, 则等待200ms再接收一次")
                        NorleNix.USB_HID.ReadReport(ComData)
                    End If
                    GoTo L0
                End If
                If Now.Ticks - Begin_Time > 20000000 Then
                    NorleNix.Common.debugPrint("接收超时")
                    ReTryNum -= 1
                    If ReTryNum > 0 Then GoTo L11
                    GoTo L12
                End If
            Loop While True
        Else
            ' The serial reply must reach exactly the expected length within 2 s.
            Do Until NorleNix.Common.COM.BytesToRead = ComData.Length
                If Now.Ticks - Begin_Time > 20000000 Then
                    NorleNix.Common.debugPrint("接收超时")
                    Exit Do
                End If
                Application.DoEvents()
            Loop
            If NorleNix.Common.COM.BytesToRead = ComData.Length Then
                NorleNix.Common.COM.Read(ComData, 0, ComData.Length)
                GoTo L0
            Else
                ReTryNum -= 1
                If ReTryNum > 0 Then GoTo L11
                GoTo L12
            End If
        End If
L0:

        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic收到数据" & vbTab & NorleNix.SharedFun.ByteArray2HexString(ComData))
        NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
        For i = 0 To ComData.Length - 3
            NorleNix.Common.Calc_CRC(ComData(i))
        Next i

        ' Only function 9 replies must match their CRC; a function &HA reply that arrived is
        ' accepted as it is.
        If FunNum = &HA Or (ComData(ComData.Length - 2) = NorleNix.Common.CRCL And ComData(ComData.Length - 1) = NorleNix.Common.CRCH) Then
            CRC_OK = True
        Else
            ReTryNum -= 1
            If ReTryNum > 0 Then GoTo L11
            GoTo L12
        End If

        ' With bytes left, the next packet starts a full packet further on: 1056 bytes go as 240,
        ' 240, 240, 240 and 96 over serial, or as twenty 52-byte packets and one of 16 over USB.
        ' The three tries are shared by all packets.
        If ByteLen > CurRedDatLen Then
            BytePerDatAdd = BytePerDatAdd + CurRedDatLen
            ByteLen = ByteLen - CurRedDatLen
            GoTo L10
        End If
' Common exit as in ReadWriteData: ComData_Err mirrors the failure and Com_Hold is released.
L12:

        If CRC_OK = False Then
            NorleNix.Common.ComData_Err = True
        Else
            NorleNix.Common.ComData_Err = False
        End If
        NorleNix.Common.Com_Hold = False
        ReadWritePic = CRC_OK
    End Function

    ''' <summary>
    ''' Timeout for the TCP wait in ReadWriteData: its Elapsed handler sets Tmr_Rxd_Flag, which that
    ''' loop polls.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer
    Public Sub Tmr_Rxd_Tick(sender As Object, e As EventArgs) Handles Tmr_Rxd.Elapsed
        Define_HAT600PT.Tmr_Rxd_Flag = True : Tmr_Rxd.Enabled = False
    End Sub
    ''' <summary>
    ''' Looks up the message in the current language's table, English for any language not matched.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet_HAT600PT.info_Text) As String
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Return info_Text_C(inftxt)
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' Uploads PicData (8 x 132 = 1056 bytes) as the HAT600P family does: function 9 with length 0
    ''' and 1 at &amp;H803F000, the data with function 10, then function 9 with length 2 at &amp;H803F800.
    ''' </summary>
    Public Function WritePicture() As Boolean
        WorkMain_HAT600PT.SetProgressBarValue(0)
        ' PicData is turned into hex text row by row, two digits per byte (5 becomes 05), so
        ' Len(s)/2 below is the byte count.
        Dim s As String = ""
        For i As Integer = 0 To NorleNix.PicDefine.PicData.GetLength(0) - 1
            For j As Integer = 0 To NorleNix.PicDefine.PicData.GetLength(1) - 1
                s &= Right("0" & Hex(NorleNix.PicDefine.PicData(i, j)), 2)
            Next
        Next
        ' Each step must succeed before the next: a failure returns False at once and leaves the
        ' bar where it stood. The 600 ms pauses follow the first two function 9 commands.
        If ReadWritePic(NorleNix.Common.ModAddr, 9, &H803F000, 0) = False Then Return False
        Thread.Sleep(600)
        If ReadWritePic(NorleNix.Common.ModAddr, 9, &H803F000, 1) = False Then Return False
        Thread.Sleep(600)
        If ReadWritePic(NorleNix.Common.ModAddr, 10, &H803F000, Len(s) / 2, s) = False Then Return False
        If ReadWritePic(NorleNix.Common.ModAddr, 9, &H803F800, 2) = False Then Return False
        WorkMain_HAT600PT.SetProgressBarValue(-1)
        Return True
    End Function

    Public Function DisplayTime_min(ByVal mins As Integer) As String
        Return NorleNix.SharedFun.DisplayTime_min(mins)
    End Function

    ''' <summary>
    ''' Result of ReadModulePassword; 通讯失败 is returned when the register could not be read.
    ''' </summary>
    Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum

    Enum ReadRCCResult
        遥调遥控使能
        遥控不使能
        遥调不使能
        遥调遥控不使能
        通讯失败
    End Enum

    ''' <summary>
    ''' Reads the device password (register 3403). When it is not SoftPassword, the password dialog
    ''' decides.
    ''' </summary>
    Function ReadModulePassword() As ReadPWResult
        ' Failure is the default and is kept when the read fails; the progress start of -1 leaves
        ' the bar alone.
        ReadModulePassword = ReadPWResult.通讯失败
        If ReadWriteData(NorleNix.Common.ModAddr, 3, 3403, 1, , , 100) = False Then Exit Function
        ' The device value is kept in ContrPassword, which InPW compares the typed number with.
        Define_HAT600PT.ContrPassword = Define_HAT600PT.InData(0)
        ' A device password equal to SoftPassword passes without asking; otherwise OK in the
        ' dialog grants access and Cancel refuses it.
        If Define_HAT600PT.ContrPassword <> Define_HAT600PT.SoftPassword Then
            Using dlg As New InPW
                If dlg.ShowDialog(NorleNix.Common.Frm_MDI) = DialogResult.OK Then
                    ReadModulePassword = ReadPWResult.密码正确
                Else
                    ReadModulePassword = ReadPWResult.密码错误
                End If
            End Using
        Else
            ReadModulePassword = ReadPWResult.密码正确
        End If
    End Function

    ''' <summary>
    ''' The configuration read from the device as the family's monitoring page (HAT600P's frmWatch) indexes it: the
    ''' blocks 2000-3600 end to end, as HAT600P's PY_ table lays them out; 0 past them.
    ''' </summary>
    Public Function ModConfig(ByVal i As Integer) As UShort
        ' The index runs across the blocks in order: each block too short for it subtracts its
        ' count and passes the rest on, so with 100 entries in the first block, i = 105 reads
        ' entry 5 of the 2200 block.
        For Each b As BigConfig In {BigConfig_2000, BigConfig_2200, BigConfig_2400, BigConfig_2600, BigConfig_2800, BigConfig_3000, BigConfig_3200, BigConfig_3400, BigConfig_3600}
            If i < b.ConfigList.Count Then Return b.ConfigList(i).ModValue
            i -= b.ConfigList.Count
        Next
        Return 0
    End Function

    Public Function BitState(ByVal Data As UShort, ByVal D As UShort) As Boolean
        Return BitByteN(Data, D)
    End Function

    '强制回复密码
    Sub RestoreInitPassword()
        ' The write flag is cleared and entry 3 of the 3400 block goes back to its initial value.
        Define_HAT600PT.IFWriteContrPassword = False
        Define_HAT600PT.BigConfig_3400.ConfigList(3).IndataValue = Define_HAT600PT.BigConfig_3400.ConfigList(3).InitValue
    End Sub

    ''' <summary>
    ''' Register 3408: 0 both allowed, 1 remote control blocked, 2 remote config blocked, else both.
    ''' </summary>
    Function ReadModuleRCC() As ReadRCCResult
        ' A failed read returns before InData is looked at; otherwise InData(0) holds the one
        ' register read.
        If ReadWriteData(NorleNix.Common.ModAddr, 3, 3408, 1, , , 100) = False Then Return ReadRCCResult.通讯失败
        If Define_HAT600PT.InData(0) = 0 Then
            Return ReadRCCResult.遥调遥控使能
        ElseIf Define_HAT600PT.InData(0) = 1 Then
            Return ReadRCCResult.遥控不使能
        ElseIf Define_HAT600PT.InData(0) = 2 Then
            Return ReadRCCResult.遥调不使能
        Else
            Return ReadRCCResult.遥调遥控不使能
        End If
    End Function
End Module
