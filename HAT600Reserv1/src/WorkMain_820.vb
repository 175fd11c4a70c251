' Drives serial communication with the module as a round-robin state machine. Each call to
' Main_BigCycle advances the shared WorkNum by one and runs only the task for that state. Each
' task does work only when its ComCmd request flag is on, so a request is served when the cycle
' reaches its state. Tasks talk to the module through ReadWriteData, using Modbus function codes 3
' (read registers), 5 (write coil) and 6 (write register), and read replies from the shared InData
' buffer. ReadModConfig and WriteConfig walk the BigConfig blocks in a fixed order and advance the
' progress bar, while ReadMonitorConfig refreshes a subset of those blocks during monitoring.
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports HAT600Reserv1.DataConvert
Imports HAT600Reserv1.Mod_Enum_820
Imports HAT600Reserv1.Mod_RWWord
Imports HAT600Reserv1.Common_820
Imports HAT600Reserv1.Define_820

Public Module WorkMain_820
    ''' <summary>
    ''' Sets how often the monitor state runs ReadMonitorConfig, through the ComCmd.times counter.
    ''' With 20, the counter runs 0, 1, …, 20 and then wraps to 0, so the refresh happens on one
    ''' monitor pass in 21.
    ''' </summary>
    Public interval As UShort = 20
    ''' <summary>
    ''' Raised after ReadMoreEventlog_Small succeeds and register ConfigList(8) has been refreshed,
    ''' so listeners can show the new records.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()

    ''' <summary>
    ''' Runs one step of the communication cycle; call it repeatedly. WorkNum moves forward one
    ''' state per call, and Case Else wraps it back to REmpty. A failed exchange usually sets
    ''' WorkNum to 0, which starts the sequence again on the next call. Each case returns early when
    ''' its request flag is off, so idle states cost only the flag test.
    ''' </summary>
    Public Sub Main_BigCycle()
        Try
            ' The increment happens before the Select, so every state that sets WorkNum to X means
            ' the next call handles X + 1. ReadUcode - 1 below relies on this.
            WorkNum += 1
            ' A pending calibration write jumps straight to its state on every call, ahead of
            ' whatever the cycle was about to do.
            If ComCmd.WriteJZData > 0 Then
                WorkNum = WorkNumEnum.WriteJZData
            End If

            ' Port settings are compared on every call, so changes to _BaudRate or _Parity made
            ' elsewhere apply before the next exchange in this same call.
            If COM.BaudRate <> _BaudRate Then
                COM.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            If COM.Parity <> _Parity Then
                COM.Parity = CType(_Parity, System.IO.Ports.Parity)
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            Dim i As Integer
            Dim suname As UShort
            Dim byteTn As UShort
            Select Case WorkNum
                ' Start of each cycle. It clears the one-shot requests, so any RConfig, WConfig,
                ' flash, character, calibration, remote or data request still pending when the
                ' cycle wraps here is dropped. It also sets ReadUcode again, which makes the font
                ' codes re-read on every cycle.
                Case WorkNumEnum.REmpty
                    ComCmd.RConfig = False
                    ComCmd.WConfig = False
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = False
                    ComCmd.ReadUcode = True
                    ComCmd.WriteJZData = 0
                    ComCmd.RemoteControl = 0
                    ComCmd.RData = 0
                    ProgressBarShow(-1)
                    ExitButtonShow(False)
                    If Com_Err = False Then
                        Com_Refresh = True
                    End If

                Case WorkNumEnum.ReadMonitorConfig
                    ' A non-zero WriteModaddr is a pending change of the module's address. It is
                    ' written as one register at Addr_Config_3400 + 1, sent to device 0 rather
                    ' than ModAddr, and only for OperatePower 1, 3, 4 or 5.
                    If WriteModaddr > 0 Then
                        If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                            TestConnect = True
                            ' On success the request and TestConnect are cleared and WorkNum is
                            ' reset. Execution still continues into the monitoring read below
                            ' within this same call.
                            If ReadWriteData(0, 6, Addr_Config_3400 + 1, WriteModaddr, 0, -1, 100) = True Then
                                WorkNum = 0
                                WriteModaddr = 0
                                TestConnect = False
                            End If
                            Threading.Thread.Sleep(50)
                        Else
                        End If
                    End If
                    ' Reads 10 status registers on every monitor pass. On failure it restarts the
                    ' cycle without touching the alarm flags.
                    If ReadWriteData(ModAddr, 3, Addr_JianKong, 10, 0, -1, 100) = False Then
                        WorkNum = 0
                        Return
                    End If
                    ' InData.Length elements are copied, so RealTimeByteData must be at least as
                    ' long as the reply buffer, or Array.Copy throws and the Catch below swallows
                    ' the error.
                    Array.Copy(InData, 0, RealTimeByteData, 0, InData.Length)
                    ' Both alarm flags come from the first status word: bit index 2 (as tested by
                    ' BitByteN) gives 公共故障报警, and bit index 1 gives 公共警告报警.
                    suname = RealTimeByteData(0)
                    byteTn = 2
                    If BitByteN(suname, byteTn) Then
                        公共故障报警 = True
                    Else
                        公共故障报警 = False
                    End If
                    suname = RealTimeByteData(0)
                    byteTn = 1
                    If BitByteN(suname, byteTn) Then
                        公共警告报警 = True
                    Else
                        公共警告报警 = False
                    End If
                    If ComCmd.RMonitorConfig = True Then
                        ' The 145-register monitor block is read only while RMonitorConfig is on.
                        ' It lands in RealTimeData with the same length rule as above.
                        If ReadWriteData(ModAddr, 3, Addr_Monitor, 145, 0, -1, 100) = False Then

                            WorkNum = 0
                            Return
                        End If
                        Array.Copy(InData, 0, RealTimeData, 0, InData.Length)

                        If ComCmd.OnCommunicationSet = True Then
                            BigConfig_Communication_3405.ReadModValue()
                        End If
                        ' With interval = 20, times goes 0 (refresh), then 1 through 20 (no
                        ' refresh), then the IIf sets it back to 0. ReadMonitorConfig therefore
                        ' runs once every 21 passes, and its result is not checked.
                        If ComCmd.times <= 0 Then
                            ReadMonitorConfig()
                        End If
                        ComCmd.times = IIf(ComCmd.times = interval, 0, ComCmd.times + 1)
                    End If

                Case WorkNumEnum.ReadModConfig
                    If ComCmd.RConfig = False Then Return
                    ' Configuration text needs the font characters loaded first. An empty StrWord
                    ' sends the cycle to ReadUcode on the next call, because of the increment at
                    ' the top. RConfig stays set, so the read is retried when the cycle comes back
                    ' here.
                    If ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取", False)
                        ComCmd.ReadUcode = True
                        WorkNum = WorkNumEnum.ReadUcode - 1
                    Else

                        ' The request is cleared before reading, so a failed read is not retried
                        ' automatically and the user must ask again.
                        ComCmd.RConfig = False
                        Dim mapString_changed As Boolean = False
                        If ReadModConfig(False) = True Then
                            Config_string_Conversion_B()
                            ' ContrConfigName is compared with ContrMonitorName after
                            ' Config_string_Conversion_B. A mismatch raises Ev_ChangeTreeview once
                            ' the refresh is done.
                            If ContrConfigName <> ContrMonitorName Then
                                mapString_changed = True
                            End If
                            SetLabelText(lableModeName, ContrConfigName)
                            ProgressBarShow(100)
                            ' The bar stays at 100 for 450 ms before FromRefresh runs and the bar
                            ' is reset with -1.
                            System.Threading.Thread.Sleep(450)
                            ReadValueFlag = True
                            FromRefresh()
                            ProgressBarShow(-1)
                            If mapString_changed Then
                                RaiseEvent Ev_ChangeTreeview()
                            End If

                            msgboxShow(Info(info_Text.读取配置完成))
                        Else
                            WorkNum = 0
                        End If
                    End If
                Case WorkNumEnum.WriteModConfig

                    If ComCmd.WConfig = False Then Return
                    If ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取", False)
                        ComCmd.ReadUcode = True
                        WorkNum = WorkNumEnum.ReadUcode - 1
                    Else
                        ' Writing needs OperatePower 1, 2, 4 or 5. For any other level, WConfig is
                        ' cleared below without writing and without a message.
                        If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then
                            ZK.WriteNewChinese = False
                            Config_string_Conversion_A()
                            ' New Chinese characters not yet in the module's font must be flashed
                            ' first. Setting WriteClearFlash starts the chain WriteClearFlash →
                            ' WriteChars later in the cycle. The early return leaves WConfig set,
                            ' so this case runs again on a later pass.
                            If ZK.WriteNewChinese = True Then
                                ComCmd.WriteClearFlash = True
                                Return
                            End If
                            ' WriteConfig reads every block first and then writes them in order.
                            ' Returning here also leaves WConfig set, so the write is attempted
                            ' again on a later pass.
                            If WriteConfig() = False Then
                                msgboxShow(Info(info_Text.写入数据失败))
                                WorkNum = 0
                                Return
                            End If
                            If ComCmd.WritePicture = True Then
                                ComCmd.WritePicture = False
                                If WritePicture() = False Then
                                    msgboxShow(Info(info_Text.写入数据失败))
                                    WorkNum = 0
                                    Return
                                End If
                            End If
                            msgboxShow(Info(info_Text.模块配置写入完成))
                        End If

                        ProgressBarShow(-1)
                        ComCmd.WConfig = False
                    End If
                Case WorkNumEnum.ReadJZData
                    If ComCmd.ReadJZData = False Then Return

                    ' Reads 31 calibration registers into JZCSData(0..30) and sets JZCSFlag for
                    ' the reader. ReadJZData is not cleared here, so the read repeats each cycle
                    ' for as long as the flag stays on.
                    If ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 31, 0, -1, 100) = False Then

                        WorkNum = 0
                        Return
                    End If
                    For i = 0 To 30
                        JZCSData(i) = InData(i)
                    Next
                    JZCSFlag = True
                Case WorkNumEnum.WriteJZData
                    If ComCmd.WriteJZData = 0 Then Return


                    ' ComCmd.WriteJZData carries the first target register address, taken Mod
                    ' 65536 (Mod binds tighter than +). Entry i of JZDataBuf goes to that address
                    ' + i, and entries equal to &HFFFF are skipped. For example, start 9005 with
                    ' entries {10, &HFFFF, 7} writes 10 to 9005 and 7 to 9007. The first failure
                    ' stops the loop, and registers already written keep their new values.
                    If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then

                        For i = 0 To UBound(JZDataBuf)
                            If JZDataBuf(i) <> &HFFFF Then
                                If ReadWriteData(ModAddr, 6, ComCmd.WriteJZData Mod 65536 + i, JZDataBuf(i), 0, -1, 100) = False Then
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0

                                    Exit For
                                End If
                            End If
                        Next
                    Else
                        msgboxShow(Info(info_Text.密码错误或无权操作))

                    End If
                    ' Cleared in every branch, including denied permission and failure, so a
                    ' calibration write is tried at most once.
                    ComCmd.WriteJZData = 0
                Case WorkNumEnum.ReadEventLog
                    If ComCmd.ReadEventLog = False Then Return

                    If ReadEventlogF() = True Then
                        ComCmd.ReadEventLog = False
                        ' After a successful log read, register ConfigList(8) is read again so its
                        ' cached ModValue matches the module. If this extra read fails, the old
                        ' value is kept silently.
                        If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, 0, -1, 100) = True Then
                            BigConfig_2000.ConfigList(8).ModValue = InData(0)
                        End If
                        ProgressBarShow(-1)
                        msgboxShow(Info(info_Text.读历史记录成功))
                        If TypeOf (fr) Is Frm_Event Then
                            Dim f = CType(fr, Frm_Event)
                            f.UI_ReadLog()
                        End If


                        '结束该事件的处理

                    Else
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        msgboxShow(Info(info_Text.读历史记录失败))

                    End If
                Case WorkNumEnum.ClrEventLog
                    If ComCmd.ClrEventLog = False Then Return
                    ' Any OperatePower from 1 to 5 may clear the log. Other values skip the clear
                    ' without a message, and the request is dropped either way.
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                        If ClearEvent() = False Then
                            msgboxShow(Info(info_Text.清除历史记录失败))
                        Else
                            msgboxShow(Info(info_Text.清除历史记录成功))
                            If TypeOf (fr) Is Frm_Event Then
                                Dim f = CType(fr, Frm_Event)
                                f.ClearDatagridView()
                            End If
                        End If
                    End If
                    ComCmd.ClrEventLog = False

                Case WorkNumEnum.RemoteControl
                    If ComCmd.RemoteControl = 0 Then Return
                    ' ComCmd.RemoteControl is a 1-based channel number. Flag 0 writes the coil off
                    ' (&H0000) and any positive flag writes it on (&HFF00), both at Addr_Fun_05 +
                    ' channel - 1. Flag -1 instead writes RemoteContorlValue to holding register
                    ' channel - 1. For example, channel 3 with flag 1 sets coil Addr_Fun_05 + 2 to
                    ' &HFF00.
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, &H0, 0, -1, 100) = False Then
                            WorkNum = 0
                            Return
                        End If
                    ElseIf RemoteContorlFlag = -1 Then
                        If ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue, 0, -1, 100) = False Then
                            WorkNum = 0
                            Return
                        End If
                    Else
                        If ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100) = False Then
                            WorkNum = 0
                            Return
                        End If
                    End If
                    ' RemoteContorlFlag goes back to 1 after each success, so a caller wanting
                    ' "off" or a register write must set the flag again before each request. On
                    ' failure both values stay as they were and the request is retried on a later
                    ' cycle.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0

                Case WorkNumEnum.WriteClearFlash
                    If ComCmd.WriteClearFlash = False Then Return
                    ' Erasing the font flash hands over to WriteChars, which comes next in the
                    ' cycle and writes the characters and their code table.
                    ClrFlashZK()
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = True
                Case WorkNumEnum.WriteChars
                    If ComCmd.WriteChars = False Then Return
                    WriteFlashZK()
                    WriteUcode()
                    ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False
                Case WorkNumEnum.WriteLangString
                    ' Language strings wait until both font steps are finished, so they are
                    ' written only after the characters they use are in flash.
                    If ComCmd.WriteClearFlash = True Then Return
                    If ComCmd.WriteChars = True Then Return
                    If ComCmd.WriteLangString = False Then Return
                    WriteFlashString()
                    ComCmd.WriteLangString = False
                    SetProgressBarValue(-1)
                Case WorkNumEnum.ReadUcode
                    If ComCmd.ReadUcode = False Then Return
                    ' Registers 20000.. hold the font header. A first word above 1000 sets
                    ' WStrWordUcodeFlag and skips loading. Otherwise word 0 is the fixed character
                    ' count and word 1 the total count.
                    ComCmd.ReadUcode = False

                    If ReadWriteData(ModAddr, 3, 20000, 4, 0, -1, 100) = False Then
                        WorkNum = 0
                        Return
                    End If
                    If InData(0) > 1000 Then
                        ZK.WStrWordUcodeFlag = True
                    Else

                        ZK.ZK_Num_FixedHZ = InData(0)
                        ZK.ZK_Num_CountHZ = InData(1)
                        ' The total count is raised to at least the fixed count. For example,
                        ' header words 50 and 30 give a total of 50, so 50 code registers are read
                        ' from 20004.
                        If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then
                            ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                        End If


                        If ReadWriteData(ModAddr, 3, 20004, CUShort(ZK.ZK_Num_CountHZ), 0, -1, 100) = False Then
                            WorkNum = 0
                            Return
                        End If
                        ZK.StrWord = ""
                        ZK.StrWordUcode = ""
                        ZK.StrDefaultNum = 0

                        For i = 0 To ZK.ZK_Num_CountHZ - 1
                            ' Adding 65536 forces five hex digits, and Mid keeps the last four, so
                            ' every code is zero-padded. For example, &H41 becomes "10041" and
                            ' then "0041", and &H4E2D becomes "4E2D".
                            Dim str_changed As String = Mid(Hex(InData(i) + 65536), 2, 4)
                            ZK.StrWordUcode = ZK.StrWordUcode & str_changed
                            ' Code 0 is still added to StrWordUcode, which keeps one 4-digit entry
                            ' per register, but it is left out of StrWord. StrDefaultNum counts
                            ' only the characters actually added.
                            If (ChrW(CInt("&h" & str_changed)) = "") Or (ChrW(CInt("&h" & str_changed)) = ChrW(0)) Then

                            Else
                                ZK.StrWord = ZK.StrWord & ChrW(CInt("&h" & str_changed))
                                ZK.StrDefaultNum += 1
                            End If
                        Next
                        debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord, False)
                        ComCmd.ReadUcode = False

                    End If


                Case WorkNumEnum.ReadMoreEventLog
                    ' Both extended-log requests can be served in one pass, Big first. A Big
                    ' failure returns before Small is tried.
                    If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Return
                    If ComCmd.ReadMoreEventLog_Big = True Then
                        If ReadMoreEventlog_Big() = True Then
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False

                            ProgressBarShow(-1)
                            msgboxShow(Info(info_Text.读历史记录成功))

                        Else
                            WorkNum = 0
                            SetProgressBarValue(-1)

                            ComCmd.ReadMoreEventLog_Big = False
                            msgboxShow(Info(info_Text.读历史记录失败))
                            Return
                        End If
                    End If
                    If ComCmd.ReadMoreEventLog_Small = True Then
                        If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) = True Then
                            ' Same refresh of register ConfigList(8) as after the normal log read.
                            ' Its failure is ignored.
                            If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, 0, -1, 100) = True Then
                                BigConfig_2000.ConfigList(8).ModValue = InData(0)
                            End If

                            SetProgressBarValue(-1)

                            ComCmd.ReadMoreEventLog_Small = False
                            msgboxShow(Info(info_Text.读历史记录成功))

                            RaiseEvent ReadMoreOverEvent_Small()
                        Else
                            WorkNum = 0

                            SetProgressBarValue(-1)

                            ComCmd.ReadMoreEventLog_Small = False
                            msgboxShow(Info(info_Text.读历史记录失败))

                            Return
                        End If
                    Else

                    End If

                Case WorkNumEnum.ClrMoreEventLog
                    If ComCmd.ClrMoreEventLog = False Then Return
                    ' Same permission rule as ClrEventLog. On success the Frm_DataAnalysis view,
                    ' if it is the current form, clears its log display.
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                        If ClearMoreEvent() = False Then
                            msgboxShow(Info(info_Text.清除历史记录失败))
                        Else
                            msgboxShow(Info(info_Text.清除历史记录成功))
                            If TypeOf (fr) Is Frm_DataAnalysis Then
                                Dim f = CType(fr, Frm_DataAnalysis)
                                f.ClearLog_Handler()
                            End If
                        End If
                    End If
                    ComCmd.ClrMoreEventLog = False

                Case Else
                    ' Any WorkNum past the last known state, including the first value after a
                    ' state set to 0 if no case matches it, lands here and restarts the cycle at
                    ' REmpty.
                    WorkNum = WorkNumEnum.REmpty
            End Select
        Catch ex As Exception
            ' Exceptions are only logged. WorkNum was already incremented, so the next call moves
            ' on to the following state, and flags not yet cleared stay set.
            debugPrint(ex.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' 0 - 100
    ''' </summary>
    ''' <param name="value"></param>
    Public Sub SetProgressBarValue(ByVal value As Integer)

        ' Callers pass -1 when an operation ends, as everywhere else in this module.
        ProgressBarShow(value)

    End Sub
    Public Event Ev_Set_fr_From As De_Set_fr_From
    ''' <summary>
    ''' Raised by the ReadModConfig state when the configuration name read differs from the
    ''' monitored name.
    ''' </summary>
    Public Event Ev_ChangeTreeview As De_ChangeTreeview
    ''' <summary>
    ''' Reads the nine configuration blocks in address order and stops at the first failure, hiding
    ''' the bar and exit button before returning False. With WriteConfigNow the bar only reaches 40,
    ''' leaving the rest for a write that follows, and the exit button is shown; otherwise the bar
    ''' reaches 98.
    ''' </summary>
    Public Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean

        ProgressBarShow(5)
        If WriteConfigNow = True Then
            ExitButtonShow(True)
        End If
        If BigConfig_2000.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(5)
            Else
                ProgressBarShow(20)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2200.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(10)
            Else
                ProgressBarShow(30)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2400.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(15)
            Else
                ProgressBarShow(50)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2600.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(20)
            Else
                ProgressBarShow(60)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2800.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(25)
            Else
                ProgressBarShow(70)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_3000.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(30)
            Else
                ProgressBarShow(90)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_3200.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(35)
            Else
                ProgressBarShow(95)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_3400.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(38)
            Else
                ProgressBarShow(97)
            End If
            ' After block 3400 is read, entries 5 to 10, 12 and 13 have ModValue copied into
            ' IndataValue, so these entries start out equal to the module's values.
            BigConfig_3400.ConfigList(6).IndataValue = BigConfig_3400.ConfigList(6).ModValue ' 模块名称
            BigConfig_3400.ConfigList(9).IndataValue = BigConfig_3400.ConfigList(9).ModValue ' 整定名称
            BigConfig_3400.ConfigList(5).IndataValue = BigConfig_3400.ConfigList(5).ModValue
            BigConfig_3400.ConfigList(8).IndataValue = BigConfig_3400.ConfigList(8).ModValue
            BigConfig_3400.ConfigList(7).IndataValue = BigConfig_3400.ConfigList(7).ModValue
            BigConfig_3400.ConfigList(10).IndataValue = BigConfig_3400.ConfigList(10).ModValue
            BigConfig_3400.ConfigList(12).IndataValue = BigConfig_3400.ConfigList(12).ModValue
            BigConfig_3400.ConfigList(13).IndataValue = BigConfig_3400.ConfigList(13).ModValue
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_3600.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(40)
            Else
                ProgressBarShow(98)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Refreshes the module values of blocks 2000, 3000, 3200 and 3400 in that order and returns
    ''' False at the first failure. Blocks already refreshed keep their new values.
    ''' </summary>
    Public Function ReadMonitorConfig() As Boolean
        If BigConfig_2000.ReadModValue() = False Then
            Return False
        End If
        If BigConfig_3000.ReadModValue() = False Then
            Return False
        End If
        If BigConfig_3200.ReadModValue() = False Then
            Return False
        End If
        If BigConfig_3400.ReadModValue() = False Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Runs in two phases. First it reads the current module values of all nine blocks (bar 5–50)
    ''' and copies the same 3400 entries as ReadModConfig. Then it writes the blocks in the same
    ''' order, each with a start percentage 5 higher than the last (50 to 90) and a span of 5. Any
    ''' failure returns False at once, and blocks written before it are not rolled back.
    ''' </summary>
    Public Function WriteConfig() As Boolean


        If BigConfig_2000.ReadModValue() = True Then
            ProgressBarShow(5)
        Else
            Return False
        End If

        If BigConfig_2200.ReadModValue() = True Then
            ProgressBarShow(10)
        Else
            Return False
        End If


        If BigConfig_2400.ReadModValue() = True Then
            ProgressBarShow(15)
        Else
            Return False
        End If

        If BigConfig_2600.ReadModValue() = True Then
            ProgressBarShow(20)
        Else
            Return False
        End If


        If BigConfig_2800.ReadModValue() = True Then
            ProgressBarShow(25)
        Else
            Return False
        End If

        If BigConfig_3000.ReadModValue() = True Then
            ProgressBarShow(30)
        Else
            Return False
        End If


        If BigConfig_3200.ReadModValue() = True Then
            ProgressBarShow(35)
        Else
            Return False
        End If


        If BigConfig_3400.ReadModValue() = True Then
            BigConfig_3400.ConfigList(5).IndataValue = BigConfig_3400.ConfigList(5).ModValue
            BigConfig_3400.ConfigList(6).IndataValue = BigConfig_3400.ConfigList(6).ModValue
            BigConfig_3400.ConfigList(7).IndataValue = BigConfig_3400.ConfigList(7).ModValue
            BigConfig_3400.ConfigList(12).IndataValue = BigConfig_3400.ConfigList(12).ModValue
            BigConfig_3400.ConfigList(8).IndataValue = BigConfig_3400.ConfigList(8).ModValue
            BigConfig_3400.ConfigList(9).IndataValue = BigConfig_3400.ConfigList(9).ModValue
            BigConfig_3400.ConfigList(10).IndataValue = BigConfig_3400.ConfigList(10).ModValue
            BigConfig_3400.ConfigList(13).IndataValue = BigConfig_3400.ConfigList(13).ModValue
            ProgressBarShow(40)
        Else
            Return False
        End If


        If BigConfig_3600.ReadModValue() = True Then
            ProgressBarShow(50)
        Else
            Return False
        End If

        ' The two arguments set where this block's progress starts and how far it may move, so the
        ' nine writes together fill the bar from 50 to 95.
        If BigConfig_2000.WriteConfig(50, 5) = False Then
            Return False
        End If
        If BigConfig_2200.WriteConfig(55, 5) = False Then
            Return False
        End If
        If BigConfig_2400.WriteConfig(60, 5) = False Then
            Return False
        End If
        If BigConfig_2600.WriteConfig(65, 5) = False Then
            Return False
        End If
        If BigConfig_2800.WriteConfig(70, 5) = False Then
            Return False
        End If
        If BigConfig_3000.WriteConfig(75, 5) = False Then
            Return False
        End If
        If BigConfig_3200.WriteConfig(80, 5) = False Then
            Return False
        End If
        If BigConfig_3400.WriteConfig(85, 5) = False Then
            Return False
        End If
        If BigConfig_3600.WriteConfig(90, 5) = False Then
            Return False
        End If

        Return True

    End Function
End Module
