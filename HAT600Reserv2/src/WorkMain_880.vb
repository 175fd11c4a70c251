' Runs a polling state machine for a serial device link, driven by repeated calls to
' Main_BigCycle. Each call advances WorkNum and dispatches on it to one step. Each step acts only
' when its request flag in ComCmd is set elsewhere, and then talks to the device through
' ReadWriteData using Modbus function codes 3 (read registers), 5 (write coil) and 6 (write
' register). A failed transfer sets WorkNum to 0, so the next call's increment starts the cycle
' again from 1. ReadModConfig, ReadMonitorConfig and WriteConfig walk the BigConfig blocks in a
' fixed order. Results reach the UI through progress, message-box and form calls.
Imports NorleNix
Imports NorleNix.Common
Imports System.Threading.Thread
Public Module WorkMain_880

    ''' <summary>
    ''' Length of the monitor-config read period. ComCmd.times counts 0,1,…,interval and wraps to 0,
    ''' and the read happens only at 0. With 10 that is one read in every 11 passes through the
    ''' status step.
    ''' </summary>
    Public interval As UInt16 = 10
    ''' <summary>
    ''' Raised only after ReadMoreEventlog_Small succeeds and the one-register refresh of
    ''' BigConfig_2000.ConfigList(8) has run.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()

    ''' <summary>
    ''' Does one step per call and never loops itself; the caller must keep calling it.
    ''' WriteConfigViewFlag is local, so it only carries a name mismatch from the config read to the
    ''' tree-view event within the same call.
    ''' </summary>
    Sub Main_BigCycle() '线程函数---------------------------------
        Dim WriteConfigViewFlag As Boolean = False
        Try
            ' The increment comes before the dispatch, so a step that sets WorkNum = 0 on failure
            ' makes the next call run step 1.
            WorkNum += 1

            ' While a calibration write is pending, the cycle position is overridden to 6 on every
            ' call until the write step clears WriteJZData.
            If ComCmd.WriteJZData > 0 Then WorkNum = 6 '标定返回

            ' Port settings are applied before any transfer in this call, so a changed baud rate
            ' or parity takes effect for the very next request.
            If COM.BaudRate <> _BaudRate Then
                COM.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If
            If COM.Parity <> _Parity Then
                COM.Parity = _Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If


            Select Case WorkNum
                ' Drops every pending read and write request except the character table read,
                ' which is queued. Com_Refresh is raised only when no communication error is
                ' flagged.
                Case CmdNum.初始化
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
                    If Not Com_Err Then Com_Refresh = True
                Case CmdNum.读工作状态_开关状态_报警状态

                    ' A pending module-address change is sent first. It writes WriteModaddr with
                    ' function 6 to register Addr_Config_3400 + 1 at device address 0. Only
                    ' permission levels 1, 3, 4 and 5 may do this. On success the cycle restarts
                    ' and the request is cleared. On failure it is tried again on the next pass.
                    If WriteModaddr > 0 Then
                        If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                            TestConnect = True

                            If ReadWriteData(0, 6, Addr_Config_3400 + 1, WriteModaddr, 0, -1, 100) Then
                                WorkNum = 0
                                WriteModaddr = 0
                                TestConnect = False
                            End If
                            Sleep(50)
                        End If
                    End If

                    ' Reads 13 status registers. A failure restarts the cycle and skips the alarm
                    ' and monitor updates below.
                    If Not ReadWriteData(ModAddr, 3, Addr_JianKong, 13, 0, -1, 100) Then ' 读状态
                        WorkNum = 0
                    Else
                        InData.CopyTo(RealTimeByteData, 0)
                        ' Alarm flags come from bit 2 (fault) and bit 1 (warning) of the first
                        ' status word, as tested by SharedFun.BitByteN.
                        Dim byteTemp As UInt16 = RealTimeByteData(0) : Dim BitN As UInt16 = 2
                        If SharedFun.BitByteN(byteTemp, BitN) Then
                            公共故障报警 = True
                        Else
                            公共故障报警 = False
                        End If
                        byteTemp = RealTimeByteData(0) : BitN = 1
                        If SharedFun.BitByteN(byteTemp, BitN) Then
                            公共警告报警 = True
                        Else
                            公共警告报警 = False
                        End If

                        ' Monitor mode also reads 160 registers into RealTimeData on every pass.
                        ' It refreshes the monitor config on every pass while OnCommunicationSet
                        ' is true, and otherwise only when the counter is at 0.
                        If ComCmd.RMonitorConfig Then
                            If Not ReadWriteData(ModAddr, 3, Addr_Monitor, 160, 0, -1, 100) Then
                                WorkNum = 0
                                Exit Select
                            End If
                            InData.CopyTo(RealTimeData, 0)
                            If ComCmd.OnCommunicationSet Then
                                ReadMonitorConfig()
                            Else
                                If ComCmd.times <= 0 Then
                                    ReadMonitorConfig()
                                End If
                            End If
                            ComCmd.times = IIf(ComCmd.times = interval, 0, ComCmd.times + 1)
                        End If


                    End If


                Case CmdNum.读模块参数

                    ' If the character string has not been loaded yet, the request is redirected
                    ' to step 12 with ReadUcode set. RConfig is left set, so the config read runs
                    ' on a later pass once ZK.StrWord is filled.
                    If Not ComCmd.RConfig Then Exit Select
                    If ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取",  )
                        ComCmd.ReadUcode = True
                        WorkNum = 12
                        Exit Select
                    End If

                    ' The request is cleared before the read, so a failed read is not retried by
                    ' itself; it only restarts the cycle.
                    ComCmd.RConfig = False


                    If ReadModConfig() Then

                        Config_string_Conversion_B()
                        ' A differing module name marks the tree view for rebuilding after the
                        ' form refresh below.
                        If ContrConfigName <> ContrMonitorName Then WriteConfigViewFlag = True

                        SetLabelText(LableModeName, ContrConfigName)


                        ProgressBarShow(100)
                        ' Keeps the bar at 100 for 450 ms before FromRefresh and then hides it.
                        Sleep(450)
                        ReadValueFlag = True
                        FromRefresh()   ' 遍历窗体 并把相应的 配置值 显示到窗体中
                        ProgressBarShow(-1)
                        If WriteConfigViewFlag Then
                            RaiseEvent Ev_ChangeTreeview()
                        End If

                        MsgboxShow(Info(info_Text.读取配置完成))
                    Else
                        WorkNum = 0
                    End If

                Case CmdNum.写模块参数

                    ' Uses the same character-table guard as the read step. WConfig stays set on
                    ' that path and on each Exit Select below, so the write is attempted again on
                    ' a later pass.
                    If Not ComCmd.WConfig Then Exit Select
                    If ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取", )
                        ComCmd.ReadUcode = True
                        WorkNum = 12
                        Exit Select
                    End If

                    ' Only permission levels 1, 2, 4 and 5 write. For any other level nothing is
                    ' sent, and WConfig is still cleared at the end.
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then
                        ZK.WriteNewChinese = False
                        Config_string_Conversion_A()
                        ' New characters found during conversion divert to the flash steps. The
                        ' step sets WriteClearFlash and leaves WConfig set, and ClrFlash then sets
                        ' WriteChars for WriteFlash. The config write itself waits for a later
                        ' pass.
                        If ZK.WriteNewChinese Then
                            ComCmd.WriteClearFlash = True
                            Exit Select

                        End If
                        If Not WriteConfig() Then
                            MsgboxShow(Info(info_Text.写入数据失败))
                            WorkNum = 0
                            Exit Select
                        End If


                        ' The picture is written only after a successful config write, and its
                        ' flag is cleared before the attempt, so a failed picture write is not
                        ' repeated.
                        If ComCmd.WritePicture Then
                            ComCmd.WritePicture = False
                            If Not WritePicture() Then
                                MsgboxShow(Info(info_Text.写入数据失败))
                                WorkNum = 0
                                Exit Select
                            End If
                        End If

                        MsgboxShow(Info(info_Text.模块配置写入完成))
                    End If
                    ProgressBarShow(-1)

                    ComCmd.WConfig = False

                ' Copies the 31 registers read from Addr_Adjust_9000 into JZCSData(0..30) and sets
                ' JZCSFlag. ReadJZData is not cleared here, so the read repeats on each pass
                ' through this step while the flag stays set.
                Case CmdNum.读取校准参数 '读定标参数
                    If Not ComCmd.ReadJZData Then Exit Select
                    If Not ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 31, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Select
                    Else
                        For i As Integer = 0 To 30

                            JZCSData(i) = InData(i)
                        Next
                        JZCSFlag = True
                    End If
                ' The low 16 bits of WriteJZData give the start register, and element i of
                ' JZDataBuf goes to start + i with function 6. For example, start &H9000 with
                ' buffer {5, &HFFFF, 7} writes 5 to &H9000, skips &H9001 and writes 7 to &H9002.
                ' The loop stops at the first failed write.
                Case CmdNum.写定标参数
                    If ComCmd.WriteJZData = 0 Then Exit Select

                    If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                        For i As Integer = 0 To UBound(JZDataBuf)
                            If JZDataBuf(i) <> &HFFFF Then '0xffff代表不下载该寄存器
                                If Not ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0, -1, 100) Then
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0
                                    Exit Select
                                End If

                            End If
                        Next
                    Else
                        MsgboxShow(Info(info_Text.密码错误或无权操作))
                    End If
                    ComCmd.WriteJZData = 0

                Case CmdNum.读历史记录
                    If Not ComCmd.ReadEventLog Then Exit Select
                    If ReadEventlogF() Then
                        ComCmd.ReadEventLog = False
                        ' After a successful log read, one register of
                        ' BigConfig_2000.ConfigList(8) is read back into its ModValue. A failure
                        ' there is ignored.
                        If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, 0, -1, 100) Then BigConfig_2000.ConfigList(8).ModValue = InData(0)

                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读历史记录成功))
                        ' Only an open Frm_Event is told to show the new log; any other current
                        ' form is left alone.
                        If TypeOf (fr) Is Frm_Event Then
                            Dim fm As Frm_Event = CType(fr, Frm_Event)
                            fm.UI_ReadLog()
                        End If

                    Else
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读历史记录失败))
                    End If
                Case CmdNum.清除历史记录
                    If Not ComCmd.ClrEventLog Then Exit Select
                    ' Any permission level from 1 to 5 may clear the log.
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                        If Not ClearEvent() Then
                            MsgboxShow(Info(info_Text.清除历史记录失败))
                        Else
                            MsgboxShow(Info(info_Text.清除历史记录成功))

                            If TypeOf (fr) Is Frm_Event Then
                                Dim fm As Frm_Event = CType(fr, Frm_Event)
                                fm.ClearDatagridView()
                            End If

                        End If
                    End If

                    ComCmd.ClrEventLog = False
                Case CmdNum.写遥控信号

                    If ComCmd.RemoteControl = 0 Then Exit Select

                    ' RemoteControl is a 1-based channel number. Flag 0 writes 0 to coil
                    ' Addr_Fun_05 + n - 1. Flag -1 writes RemoteContorlValue to register n - 1.
                    ' Any other value writes &HFF00 to the coil. For example, n = 3 with flag 1
                    ' sets coil Addr_Fun_05 + 2 to &HFF00.
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, 0, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Select
                        End If
                    ElseIf RemoteContorlFlag = -1 Then
                        If Not ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Select
                        End If
                    Else

                        If Not ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Select
                        End If

                    End If

                    ' After a successful send the mode returns to 1 (coil on) for the next
                    ' command. On failure both RemoteControl and the mode stay as they were, so
                    ' the command is resent later.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0


                Case CmdNum.ClrFlash
                    If Not ComCmd.WriteClearFlash Then Exit Select
                    ClrFlashZK()
                    ComCmd.WriteClearFlash = False
                    ' Chains into the WriteFlash step: clearing flash always sets WriteChars.
                    ComCmd.WriteChars = True

                Case CmdNum.WriteFlash
                    If Not ComCmd.WriteChars Then Exit Select
                    WriteFlashZK()

                    ' The font data is written before the Unicode table. Both flags are cleared
                    ' afterwards whatever the outcome.
                    WriteUcode()
                    ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False

                Case CmdNum.WriteFlashString
                    ' Language strings wait until both the flash clear and the character write
                    ' have finished.
                    If ComCmd.WriteClearFlash Then Exit Select
                    If ComCmd.WriteChars Then Exit Select
                    If Not ComCmd.WriteLangString Then Exit Select
                    WriteFlashString()
                    ComCmd.WriteLangString = False
                    SetProgressBarValue(-1)

                Case CmdNum.读取字库
                    If Not ComCmd.ReadUcode Then Exit Select
                    ComCmd.ReadUcode = False


                    ' Reads 4 registers from &H4E20. Word 0 is the fixed character count and word
                    ' 1 is the total count.
                    If Not ReadWriteData(ModAddr, 3, &H4E20, 4, 0, -1, 100) Then ' 读固定字库汉字个数
                        WorkNum = 0
                        Exit Select
                    End If

                    ' A fixed count above 1000 is rejected: WStrWordUcodeFlag is set, and
                    ' ZK.StrWord is left as it was.
                    If InData(0) > 1000 Then
                        ZK.WStrWordUcodeFlag = True
                        Exit Select
                    Else
                        ZK.ZK_Num_FixedHZ = InData(0)
                        ZK.ZK_Num_CountHZ = InData(1)
                        ' The total is never allowed below the fixed count, so every fixed
                        ' character is included in the second read from &H4E24.
                        If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then
                            ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                        End If

                        If Not ReadWriteData(ModAddr, 3, &H4E24, ZK.ZK_Num_CountHZ, 0, -1, 100) Then ' 读所有汉字的Unicode码
                            WorkNum = 0
                            Exit Select
                        End If
                    End If

                    ZK.StrWord = ""
                    ZK.StrWordUcode = ""
                    ZK.StrDefaultNum = 0
                    Dim i As Integer
                    For i = 0 To ZK.ZK_Num_CountHZ - 1
                        ' Adding &H10000 forces five hex digits, and Mid keeps the last four,
                        ' which gives zero padding. For example, 5 becomes &H10005, then "10005",
                        ' then "0005".
                        Dim strHex As String = Mid(Hex(InData(i) + &H10000), 2, 4)
                        ZK.StrWordUcode = ZK.StrWordUcode + strHex
                        ' Code 0 still goes into StrWordUcode but is left out of StrWord and
                        ' StrDefaultNum. So StrWordUcode always has four digits per register, and
                        ' StrDefaultNum counts only the characters that are not null.
                        If ChrW("&h" & strHex) = "" Or ChrW("&h" & strHex) = ControlChars.NullChar Then
                        Else
                            ZK.StrWord = ZK.StrWord + ChrW("&h" & strHex)
                            ZK.StrDefaultNum += 1
                        End If
                    Next
                    debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord)
                    ComCmd.ReadUcode = False
                Case CmdNum.读更多历史记录
                    ' The step runs only when at least one of the two request flags is set.
                    If Not ComCmd.ReadMoreEventLog_Big And Not ComCmd.ReadMoreEventLog_Small Then Exit Select
                    ' The large read is done first. If it fails, the cycle restarts and Exit
                    ' Select skips any pending small read on this pass.
                    If ComCmd.ReadMoreEventLog_Big Then

                        If ReadMoreEventlog_Big() Then
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            ProgressBarShow(-1)
                            MsgboxShow(Info(info_Text.读历史记录成功))

                        Else
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            MsgboxShow(Info(info_Text.读历史记录失败))
                            Exit Select
                        End If
                    End If

                    If ComCmd.ReadMoreEventLog_Small Then

                        ' MoreEventRecord_SmallAddr selects which records the small read fetches.
                        If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then


                            If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, 0, -1, 100) Then BigConfig_2000.ConfigList(8).ModValue = InData(0)

                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Info(info_Text.读历史记录成功))

                            RaiseEvent ReadMoreOverEvent_Small()

                        Else
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Info(info_Text.读历史记录失败))
                        End If

                    End If

                Case CmdNum.清除更多历史记录
                    If Not ComCmd.ClrMoreEventLog Then Exit Select
                    ' Same permission rule as the ordinary log clear. The analysis form is cleared
                    ' only when it is the current form.
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                        If Not ClearMoreEvent() Then
                            MsgboxShow(Info(info_Text.清除历史记录失败))
                        Else
                            MsgboxShow(Info(info_Text.清除历史记录成功))

                            If TypeOf (fr) Is Frm_DataAnalysis Then
                                Dim fm As Frm_DataAnalysis = CType(fr, Frm_DataAnalysis)
                                fm.ClearLog_Handler()
                            End If

                        End If
                    End If

                    ComCmd.ClrMoreEventLog = False

                Case Else

                    ' Any WorkNum that has no matching step wraps the cycle back to 1.
                    WorkNum = 1

            End Select

        Catch ex As Exception
            ' Exceptions are only logged. WorkNum keeps its value, so the next call moves on to
            ' the following step.
            debugPrint(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Thin pass-through to ProgressBarShow; -1 is passed to hide the bar.
    ''' </summary>
    Sub SetProgressBarValue(ByVal value As Integer)
        ProgressBarShow(value)
    End Sub
    Public Event Ev_Set_fr_From As De_Set_fr_From
    Public Event Ev_ChangeTreeview As De_ChangeTreeview

    ''' <summary>
    ''' Reads the eight config blocks 2000 to 3400 in address order and stops at the first failure,
    ''' hiding the progress bar and exit button. With WriteConfigNow the progress runs 5 to 40 and
    ''' the exit button is shown; otherwise it runs 20 to 98.
    ''' </summary>
    Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean


        ReadModConfig = False
        ProgressBarShow(5)
        If WriteConfigNow Then
            ExitButtonShow(True)
        End If
        If BigConfig_2000.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(5)
            Else
                ProgressBarShow(20)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            ReadModConfig = False
            Exit Function
        End If
        If BigConfig_2200.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(10)
            Else
                ProgressBarShow(30)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            ReadModConfig = False
            Exit Function
        End If
        If BigConfig_2400.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(15)
            Else
                ProgressBarShow(50)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            ReadModConfig = False
            Exit Function
        End If
        If BigConfig_2600.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(20)
            Else
                ProgressBarShow(60)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            ReadModConfig = False
            Exit Function
        End If
        If BigConfig_2800.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(25)
            Else
                ProgressBarShow(70)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            ReadModConfig = False
            Exit Function
        End If
        If BigConfig_3000.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(30)
            Else
                ProgressBarShow(90)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            ReadModConfig = False
            Exit Function
        End If
        If BigConfig_3200.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(35)
            Else
                ProgressBarShow(95)
            End If

        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            ReadModConfig = False
            Exit Function
        End If
        If BigConfig_3400.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(40)
            Else
                ProgressBarShow(98)
            End If

            ' After a full read, entries 5 to 10 of block 3400 copy their device value into
            ' IndataValue.
            BigConfig_3400.ConfigList(6).IndataValue = BigConfig_3400.ConfigList(6).ModValue
            BigConfig_3400.ConfigList(9).IndataValue = BigConfig_3400.ConfigList(9).ModValue
            BigConfig_3400.ConfigList(5).IndataValue = BigConfig_3400.ConfigList(5).ModValue
            BigConfig_3400.ConfigList(8).IndataValue = BigConfig_3400.ConfigList(8).ModValue
            BigConfig_3400.ConfigList(7).IndataValue = BigConfig_3400.ConfigList(7).ModValue
            BigConfig_3400.ConfigList(10).IndataValue = BigConfig_3400.ConfigList(10).ModValue

        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            ReadModConfig = False
            Exit Function
        End If

        ' True only when all eight blocks have been read.
        ReadModConfig = True

    End Function

    ''' <summary>
    ''' Refreshes the device values of blocks 2000, 3000, 3200 and 3400 in that order. The first
    ''' failure returns False and skips the remaining blocks.
    ''' </summary>
    Function ReadMonitorConfig() As Boolean

        If Not BigConfig_2000.ReadModValue Then Return False

        If Not BigConfig_3000.ReadModValue() Then Return False

        If Not BigConfig_3200.ReadModValue() Then Return False

        If Not BigConfig_3400.ReadModValue() Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Works in two phases. First it reads the current device value of all eight blocks, with
    ''' progress 5 to 40, and then it writes each block back. Any failure returns False at once.
    ''' </summary>
    Function WriteConfig() As Boolean
        If BigConfig_2000.ReadModValue() Then
            ProgressBarShow(5)
        Else
            Return False

        End If
        If BigConfig_2200.ReadModValue() Then
            ProgressBarShow(10)
        Else
            Return False

        End If
        If BigConfig_2400.ReadModValue() Then
            ProgressBarShow(15)
        Else
            Return False

        End If
        If BigConfig_2600.ReadModValue() Then
            ProgressBarShow(20)
        Else
            Return False

        End If
        If BigConfig_2800.ReadModValue() Then
            ProgressBarShow(25)
        Else
            Return False

        End If
        If BigConfig_3000.ReadModValue() Then
            ProgressBarShow(30)
        Else
            Return False

        End If
        If BigConfig_3200.ReadModValue() Then
            ProgressBarShow(35)
        Else
            Return False

        End If

        If BigConfig_3400.ReadModValue() Then
            ' Block 3400 entries 5 to 10, 12 and 13 copy their device value into IndataValue
            ' before the write phase.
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




        ' Writing starts only after every read has succeeded. The first argument rises from 50 to
        ' 85 in steps of 5 across the blocks. Blocks already written stay written if a later one
        ' fails.
        If Not BigConfig_2000.WriteConfig(50, 5) Then
            Return False
        End If

        If Not BigConfig_2200.WriteConfig(55, 5) Then
            Return False
        End If
        If Not BigConfig_2400.WriteConfig(60, 5) Then
            Return False
        End If


        If Not BigConfig_2600.WriteConfig(65, 5) Then
            Return False

        End If

        If Not BigConfig_2800.WriteConfig(70, 5) Then
            Return False
        End If


        If Not BigConfig_3000.WriteConfig(75, 5) Then
            Return False
        End If

        If Not BigConfig_3200.WriteConfig(80, 5) Then
            Return False
        End If

        If Not BigConfig_3400.WriteConfig(85, 5) Then
            Return False
        End If


        Return True
    End Function

End Module
