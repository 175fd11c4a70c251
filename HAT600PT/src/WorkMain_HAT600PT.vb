' Runs a polling state machine over the serial link to one module. Each call of Main_BigCycle
' advances WorkNum by one and runs the step it selects, so repeated calls walk steps 2 to 15 and
' then wrap back to 2. Most steps do nothing unless a ComCmd request flag is set, and they clear
' that flag when finished, so other code queues work by setting ComCmd fields and waiting for the
' cycle to reach the matching step. A failed transfer usually sets WorkNum to 0, so the next call
' runs step 1, which clears the listed requests and sets ReadUcode so the character table is read
' again. The helper functions below walk the BigConfig blocks in a fixed order, stop at the first
' failure and move the progress bar as they go.
Option Strict Off
Imports System.Threading
Imports NorleNix.Common
Imports NorleNix.SharedFun

Public Module WorkMain_HAT600PT
    ''' <summary>
    ''' Number of extra step-2 passes between monitor-config refreshes. ComCmd.times counts
    ''' 0..interval, so with 10 the refresh runs on one pass in every 11.
    ''' </summary>
    Public interval As UInt16 = 10
    ''' <summary>
    ''' Does one step per call. The step number is WorkNum after the increment, except where the
    ''' code jumps. Setting WorkNum to 12 makes the next call run step 13, and setting it to 0 makes
    ''' the next call run step 1.
    ''' </summary>
    Public Sub Main_BigCycle()
        Try
            ' Step 15 increments to 16, which falls into Case Else and resets to 1. The next call
            ' then increments to 2, so step 1 runs only after some step has set WorkNum to 0.
            WorkNum = WorkNum + 1
            ' A pending calibration write preempts the normal order. WorkNum is forced to 6 after
            ' the increment, so step 6 runs in this same call and the cycle continues from 7 on
            ' the next call.
            If ComCmd.WriteJZData > 0 Then WorkNum = 6
            ' Applies _BaudRate and _Parity to the port before any exchange in this pass. Each
            ' property is assigned only when it differs, so the port is not reconfigured on every
            ' call.
            If COM.BaudRate <> _BaudRate Then
                COM.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If
            If COM.Parity <> _Parity Then
                COM.Parity = _Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If
            Select Case WorkNum
                ' Reset step, reached only after WorkNum was set to 0. It drops the listed pending
                ' requests, hides the progress bar and exit button, and sets ReadUcode so step 2
                ' routes the cycle to the character-table read in step 13.
                Case 1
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
                        ' Reads 19 holding registers from 9900 into ModuleData, only while the
                        ' port reports no error. A failed read leaves ModuleData unchanged.
                        If ReadWriteData(ModAddr, 3, 9900, 19) Then InData.CopyTo(ModuleData, 0)
                    End If

                ' Main polling step. It handles a pending station-address change first. It then
                ' either diverts to the character-table read, or reads the status block and, every
                ' interval+1 passes, the monitor configuration.
                Case 2
                    ' The address write is gated by the module's remote-configuration state
                    ' (ReadModuleRCC) and the password check. Results 2 and 3 show the refusal
                    ' message but do not exit the sub; they only zero WriteModaddr so the write is
                    ' not retried.
                    If Define_HAT600PT.WriteModaddr > 0 Then
                        Select Case ReadModuleRCC()
                            Case 4 '写配置失败
                                Define_HAT600PT.WriteModaddr = 0
                                MsgBox(Info(ParaSet_HAT600PT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                                Exit Sub
                            Case 2, 3 '禁止写
                                Define_HAT600PT.WriteModaddr = 0
                                MsgBox(Info(ParaSet_HAT600PT.info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            Case Else
                                Select Case ReadModulePassword()
                                    Case 0 '写密码失败
                                        Define_HAT600PT.WriteModaddr = 0
                                        MsgBox(Info(ParaSet_HAT600PT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                                        Exit Sub
                                    Case 2 '密码错误
                                        Define_HAT600PT.WriteModaddr = 0
                                        ProgressBar.Visible = False
                                        MsgBox(Info(ParaSet_HAT600PT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                                        Exit Sub
                                End Select
                                ' TestConnect is raised around the address write and lowered after
                                ' it succeeds.
                                TestConnect = True
                                ' Writes the new address with function 6 to register &HD49 at
                                ' station 0, the Modbus broadcast address, rather than ModAddr. On
                                ' success WorkNum 0 restarts the cycle at step 1, so communication
                                ' resumes with the new settings.
                                If ReadWriteData(0, &H6, &HD49, Define_HAT600PT.WriteModaddr) Then
                                    WorkNum = 0
                                    Define_HAT600PT.WriteModaddr = 0
                                    TestConnect = False
                                End If
                        End Select
                    End If
                    ' WorkNum 12 makes the next call run step 13. The realtime status read is
                    ' skipped on this pass.
                    If ComCmd.ReadUcode Then
                        WorkNum = 12
                    Else
                        If ComCmd.OnCommunicationSet Then
                            ReadMod通讯()
                        End If
                        ' Reads 11 (&HB) registers starting at 500 (&H1F4). On failure the cycle
                        ' restarts through step 1.
                        If Not ReadWriteData(ModAddr, &H3, &H1F4, &HB) Then
                            WorkNum = 0
                            Exit Select
                        Else
                            Dim ss As UInt16
                            InData.CopyTo(RealTimeByteData, 0)
                            ss = RealTimeByteData(0)
                            Dim a As UInt16 = 2
                            ' Both alarm flags come from word 0 of the status block. BitByteN with
                            ' index 2 sets 公共故障报警 and BitByteN with index 1 sets 公共警告报警. Each flag
                            ' is assigned on every successful pass, so it follows the module
                            ' rather than latching.
                            If BitByteN(ss, a) Then
                                公共故障报警 = True

                            Else
                                公共故障报警 = False
                            End If
                            ss = RealTimeByteData(0)
                            a = 1
                            If BitByteN(ss, a) Then
                                公共警告报警 = True

                            Else
                                公共警告报警 = False
                            End If
                            If ComCmd.RMonitorConfig Then
                                ' Reads 249 registers from 1000 into RealTimeData. This happens
                                ' only while RMonitorConfig is requested.
                                If Not ReadWriteData(ModAddr, &H3, 1000, 249) Then
                                    WorkNum = 0
                                    Exit Select
                                Else
                                    InData.CopyTo(RealTimeData, 0)
                                    ' While the communication-settings view is active the monitor
                                    ' configuration is refreshed on every pass. Otherwise it is
                                    ' refreshed only when times is 0.
                                    If ComCmd.OnCommunicationSet Then
                                        ReadMonitorConfig()
                                    ElseIf ComCmd.times <= 0 Then
                                        ReadMonitorConfig()
                                    End If
                                    ' Counter wraps after reaching interval. With interval 10 it
                                    ' goes 0,1,...,10,0, so ReadMonitorConfig runs on passes 1,
                                    ' 12, 23 and so on. IIf evaluates both branches, which is
                                    ' harmless here because neither has side effects.
                                    ComCmd.times = IIf(ComCmd.times = interval, 0, ComCmd.times + 1)
                                End If
                            End If
                        End If
                    End If

                ' Full configuration read, requested through RConfig.
                Case 3
                    If ComCmd.RConfig = False Then Exit Select
                    ' The configuration strings need the character table. If it is still empty,
                    ' the code leaves RConfig set and routes the cycle to step 13, so this step
                    ' runs again on the following cycle once StrWord is filled.
                    If ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取")
                        ComCmd.ReadUcode = True
                        WorkNum = 12
                    Else
                        ComCmd.RConfig = False
                        If ReadConfig() Then
                            Dim NeedChangeTreeview As Boolean = False
                            ' Overwrites the fourth 3400-block entry with the fixed value 1234
                            ' before the strings are converted.
                            BigConfig_3400.ConfigList(3).IndataValue = 1234  '序列号
                            Config_string_Conversion_B()
                            ' The tree view is rebuilt only when the configured name differs from
                            ' the monitored name. The event is raised after the progress bar
                            ' closes so the rebuild does not race the bar.
                            If ContrConfigName <> ContrMonitorName Then
                                NeedChangeTreeview = True
                            End If
                            SetLabelText(LableModeName, ContrConfigName)

                            ProgressBarShow(100)
                            ' Holds the bar at 100 for 450 ms on the polling thread before the
                            ' form refresh and hiding the bar.
                            Threading.Thread.Sleep(450)
                            ReadValueFlag = True
                            FromRefresh()
                            ProgressBarShow(-1)
                            If NeedChangeTreeview Then
                                RaiseEvent Ev_ChangeTreeview()
                            End If
                            MsgboxShow(Info(ParaSet_HAT600PT.info_Text.读取配置完成))
                        Else
                            ' Any block failing to read restores the initial password and restarts
                            ' the cycle through step 1.
                            RestoreInitPassword()
                            WorkNum = 0
                        End If
                    End If

                ' Full configuration write, requested through WConfig. It checks remote-config
                ' permission, then the password, then whether new characters must be flashed
                ' first, then reads back and writes every block.
                Case 4
                    If ComCmd.WConfig = False Then Exit Select
                    ' ReadModuleRCC results used here: 4 means the status query or write failed,
                    ' and 2 or 3 means remote configuration is forbidden. Both cases abort the
                    ' request. Any other value continues to the password check.
                    Select Case ReadModuleRCC()
                        Case 4 '写失败了
                            ComCmd.WConfig = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 2, 3
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            Exit Sub
                    End Select
                    ' ReadModulePassword results: 0 means the password exchange failed and 2 means
                    ' a wrong password. Any other value is treated as accepted.
                    Select Case ReadModulePassword()
                        Case 0 '写密码失败
                            ComCmd.WConfig = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 2 '密码错误
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            Exit Sub
                        Case Else
                            If ZK.StrWord = "" Then
                                debugPrint("##############################还没读取字库呢,开始读取")
                                ComCmd.ReadUcode = True
                                WorkNum = 12
                            Else
                                ' WriteNewChinese is cleared so that only
                                ' Config_string_Conversion_A can set it on this pass.
                                ZK.WriteNewChinese = False
                                Config_string_Conversion_A()
                                ' If the strings contain characters the module does not yet hold,
                                ' the code requests the flash clear and leaves WConfig set. Steps
                                ' 10 and 11 then clear the flash and write the characters, and
                                ' this step repeats the write on a later cycle.
                                If ZK.WriteNewChinese Then
                                    ComCmd.WriteClearFlash = True
                                    Exit Select
                                End If
                                ' ReadModConfig(True) refreshes the module values with progress
                                ' 5..45. WriteConfig then reads again and writes the blocks with
                                ' progress 50..90. Either failure restores the initial password
                                ' and restarts the cycle.
                                If ReadModConfig(True) = False Then
                                    WorkNum = 0
                                    RestoreInitPassword()
                                ElseIf WriteConfig() = False Then
                                    MsgboxShow(Info(ParaSet_HAT600PT.info_Text.写入数据失败))
                                    WorkNum = 0
                                    RestoreInitPassword()
                                Else  '写配置
                                    ' The picture write is optional and one-shot. Its flag is
                                    ' cleared before the attempt, so a failure is not retried
                                    ' automatically.
                                    If ComCmd.WritePicture Then
                                        ComCmd.WritePicture = False
                                        If WritePicture() = False Then '写数据库
                                            MsgboxShow(Info(ParaSet_HAT600PT.info_Text.写入数据失败))
                                            RestoreInitPassword()
                                            WorkNum = 0
                                            Exit Select
                                        End If
                                    End If

                                    MsgboxShow(Info(ParaSet_HAT600PT.info_Text.模块配置写入完成))
                                    ProgressBarShow(-1)
                                    ComCmd.WConfig = False
                                End If
                            End If
                    End Select

                Case 5
                    ' Reads 42 (&H2A) calibration registers from 9000 into JZCSData and sets
                    ' JZCSFlag. ReadJZData is not cleared here, so the read repeats on every cycle
                    ' while it stays requested.
                    If ComCmd.ReadJZData = False Then Exit Select
                    If Not ReadWriteData(ModAddr, &H3, 9000, &H2A) Then
                        WorkNum = 0
                        Exit Select
                    Else
                        For i As Integer = 0 To 41
                            JZCSData(i) = InData(i)
                        Next
                        JZCSFlag = True
                    End If
                Case 6
                    ' Calibration write. WriteJZData holds the base register and is set back to 0
                    ' once the request is finished or abandoned.
                    If ComCmd.WriteJZData = 0 Then Exit Select
                    Select Case ReadModuleRCC()
                        Case 4 '写失败了
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        ' Refusal results 2 and 3 do not exit the sub. They zero WriteJZData, so
                        ' the check below ends the step.
                        Case 2, 3
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                    End Select
                    If ComCmd.WriteJZData = 0 Then Exit Select
                    Select Case ReadModulePassword()
                        Case 0 '写密码失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            Exit Sub
                        Case 2 '密码错误
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            Exit Sub
                        Case Else
                            ' Writes each JZDataBuf entry with function 6 to base+index, skipping
                            ' 65535 as a "leave unchanged" marker. For example, base 9000 with {5,
                            ' 65535, 7} writes 5 to 9000 and 7 to 9002. The first failed write
                            ' abandons the rest and restarts the cycle.
                            For i As Integer = 0 To UBound(JZDataBuf)
                                If JZDataBuf(i) <> 65535 Then
                                    If Not ReadWriteData(ModAddr, &H6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) Then
                                        WorkNum = 0
                                        ComCmd.WriteJZData = 0
                                        Exit Sub
                                    End If
                                End If
                            Next
                            ComCmd.WriteJZData = 0
                    End Select
                ' Event-log read. Success or failure both clear the request and hide the bar. On
                ' success the open event form is told to reload, but only when fr is a Frm_Event.
                Case 7
                    If ComCmd.ReadEventLog = False Then
                        Exit Select
                    End If
                    If ReadEventlogF() Then
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(ParaSet_HAT600PT.info_Text.读历史记录成功))
                        If TypeOf fr Is Frm_Event Then
                            Dim AA As Frm_Event = CType(fr, Frm_Event)
                            AA.UI_ReadLog()
                        End If
                    Else
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(ParaSet_HAT600PT.info_Text.读历史记录失败))
                    End If
                ' Clears the event log after the same permission and password checks as the
                ' writes. The flag is cleared whether ClearEvent succeeds or not, so a failed
                ' clear is not retried.
                Case 8
                    If ComCmd.ClrEventLog = False Then Exit Select
                    Select Case ReadModuleRCC()
                        Case 4 '写失败了
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        ' Refusal results 2 and 3 only clear the flag and show the message. The
                        ' check below then ends the step.
                        Case 2, 3
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                    End Select
                    If ComCmd.ClrEventLog = False Then Exit Select
                    Select Case ReadModulePassword()
                        Case 0 '写密码失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            Exit Sub
                        Case 2 '密码错误
                            ComCmd.ClrEventLog = False
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            Exit Sub
                        Case Else
                            If ClearEvent() = False Then
                                MsgboxShow(Info(ParaSet_HAT600PT.info_Text.清除历史记录失败))
                            Else
                                MsgboxShow(Info(ParaSet_HAT600PT.info_Text.清除历史记录成功))
                                If TypeOf fr Is Frm_Event Then
                                    Dim AA As Frm_Event = CType(fr, Frm_Event)
                                    AA.ClearDatagridView()
                                End If
                            End If
                            ComCmd.ClrEventLog = False
                    End Select
                ' Remote control. RemoteControl holds a 1-based point number and RemoteContorlFlag
                ' picks the command. Note that this step treats results 1 and 3 from ReadModuleRCC
                ' as refusal, unlike the configuration steps.
                Case 9
                    If ComCmd.RemoteControl = 0 Then Exit Select
                    Select Case ReadModuleRCC()
                        Case 4
                            ' On a failed status query no message is shown. The flag returns to 1
                            ' and the request is dropped.
                            RemoteContorlFlag = 1
                            ComCmd.RemoteControl = 0
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 1, 3
                            RemoteContorlFlag = 1
                            ComCmd.RemoteControl = 0
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.操作失败下位机不允许远程控制), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                    End Select
                    If ComCmd.RemoteControl = 0 Then Exit Select
                    ' Flag 0 writes coil 15000+n-1 OFF (value 0) with function 5. Flag -1 writes
                    ' RemoteContorlValue to register n-1 with function 6. Any other flag writes
                    ' the coil ON (&HFF00). For example, n=3 with flag 1 writes &HFF00 to coil
                    ' 15002.
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteData(ModAddr, &H5, 15000 + ComCmd.RemoteControl - 1, 0, 0) Then
                            WorkNum = 0
                            Exit Select
                        End If
                    ElseIf RemoteContorlFlag = -1 Then
                        If Not ReadWriteData(ModAddr, &H6, ComCmd.RemoteControl - 1, RemoteContorlValue) Then
                            WorkNum = 0
                            Exit Select
                        End If
                    Else
                        If Not ReadWriteData(ModAddr, &H5, 15000 + ComCmd.RemoteControl - 1, &HFF00) Then
                            WorkNum = 0
                            Exit Select
                        End If
                    End If
                    ' After a successful command the flag defaults back to 1 and the request is
                    ' cleared. A failed write instead exits the select before this line, leaving
                    ' both unchanged while WorkNum 0 restarts the cycle.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                Case 10
                    ' Part one of the character update queued by step 4: clear the character
                    ' flash, then hand off to step 11 on the next call by setting WriteChars.
                    If ComCmd.WriteClearFlash = False Then Exit Select
                    ClrFlashZK()
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = True
                Case 11
                    ' Part two writes the character data and its code table, then clears both
                    ' flags. Step 4, still holding WConfig, can then perform the configuration
                    ' write.
                    If ComCmd.WriteChars = False Then Exit Select
                    WriteFlashZK()
                    WriteUcode()
                    ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False
                Case 12
                    ' The language-string write waits while a flash clear or character write is
                    ' pending, so the strings go to flash only after the characters they use.
                    If ComCmd.WriteClearFlash Then Exit Select
                    If ComCmd.WriteChars Then Exit Select
                    If ComCmd.WriteLangString = False Then Exit Select
                    Select Case ReadModuleRCC()
                        Case 4 '写失败了
                            ComCmd.WriteLangString = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            SetProgressBarValue(-1)
                            Exit Sub
                        Case 2, 3
                            ComCmd.WriteLangString = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            SetProgressBarValue(-1)
                            Exit Sub
                        Case Else
                            ' On success the request is cleared and the bar reset.
                            ' WriteFlashString's result is not checked here.
                            WriteFlashString()
                            ComCmd.WriteLangString = False
                            SetProgressBarValue(-1)
                    End Select
                Case 13
                    ' Character-table read. ReadUcode is cleared before the transfer. A failed
                    ' read restarts the cycle, and step 1 then sets ReadUcode again, so the read
                    ' is retried after one full restart.
                    If ComCmd.ReadUcode = False Then Exit Select
                    ComCmd.ReadUcode = False
                    If Not ReadWriteData(ModAddr, &H3, 20000, 4) Then
                        WorkNum = 0
                        Exit Select
                    Else
                        '-------------------------------如果读回来的值大于1000,那么说明该模块不需要读汉字-----------------------
                        If InData(0) > 1000 Then
                            ZK.WStrWordUcodeFlag = True
                        Else
                            ZK.ZK_Num_FixedHZ = InData(0)
                            ZK.ZK_Num_CountHZ = InData(1)
                            ' The total count is never allowed below the fixed count. For example,
                            ' fixed 40 with total 30 reads 40 words from 20004.
                            If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                            If Not ReadWriteData(ModAddr, &H3, 20004, ZK.ZK_Num_CountHZ) Then
                                WorkNum = 0
                                Exit Select
                            Else
                                Dim A1 As String
                                ZK.StrWord = ""
                                ZK.StrWordUcode = ""
                                ZK.StrDefaultNum = 0
                                For iI As Integer = 0 To ZK.ZK_Num_CountHZ - 1
                                    ' Adding 65536 forces Hex to give five digits, and Mid then
                                    ' takes the last four. For example, &H41 becomes "10041" and
                                    ' then "0041", so every code in StrWordUcode is exactly four
                                    ' hex digits.
                                    A1 = Mid(Hex(InData(iI) + 65536), 2, 4)
                                    ZK.StrWordUcode = ZK.StrWordUcode & A1
                                    ' Zero codes stay in StrWordUcode but are left out of StrWord.
                                    ' StrDefaultNum therefore counts only non-zero characters, and
                                    ' it can be smaller than ZK_Num_CountHZ.
                                    If Not (ChrW(CInt("&h" & (A1))) = "" Or ChrW(CInt("&h" & (A1))) = vbNullChar) Then
                                        ZK.StrWord = ZK.StrWord & ChrW(CInt("&h" & (A1)))
                                        ZK.StrDefaultNum += 1
                                    End If
                                Next
                                debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord)
                                ComCmd.ReadUcode = False
                            End If
                        End If
                    End If
                ' Two independent log reads may both be requested. The large read runs first, and
                ' if it fails the step ends without attempting the small one.
                Case 14    ' 大的事件记录
                    If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Exit Select
                    If ComCmd.ReadMoreEventLog_Big Then
                        If ReadMoreEventlog_Big() Then
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            ProgressBarShow(-1)
                            MsgboxShow(Info(ParaSet_HAT600PT.info_Text.读历史记录成功))
                        Else
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            MsgboxShow(Info(ParaSet_HAT600PT.info_Text.读历史记录失败))
                            Exit Select
                        End If
                    End If
                    If ComCmd.ReadMoreEventLog_Small Then
                        ' Reads register &H7D8 and stores it in the ninth 2000-block entry before
                        ' ReadMoreEventlog_Small runs from MoreEventRecord_SmallAddr.
                        If Not ReadWriteData(ModAddr, 3, &H7D8, 1) Then  ' 先读最新事件
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Info(ParaSet_HAT600PT.info_Text.读历史记录失败))
                            Exit Select
                        End If
                        BigConfig_2000.ConfigList(8).ModValue = InData(0)
                        If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Info(ParaSet_HAT600PT.info_Text.读历史记录成功))
                            ' Only the small read raises a completion event. Listeners get
                            ' ReadMoreOverEvent_Small after the success message.
                            RaiseEvent ReadMoreOverEvent_Small()
                        Else
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Info(ParaSet_HAT600PT.info_Text.读历史记录失败))
                        End If
                    End If

                ' Clears the extended log with the same checks as step 8. The Frm_DataAnalysis
                ' view is told to clear only when that form is the current fr.
                Case 15
                    If ComCmd.ClrMoreEventLog = False Then Exit Select
                    Select Case ReadModuleRCC()
                        Case 4 '写失败了
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 2, 3
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                    End Select
                    If ComCmd.ClrMoreEventLog = False Then Exit Select
                    Select Case ReadModulePassword()
                        Case 0 '写密码失败
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            Exit Sub
                        Case 2 '密码错误
                            ComCmd.ClrMoreEventLog = False
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_HAT600PT.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HAT600PT.info_Text.提示))
                            Exit Sub
                        Case Else
                            If ClearMoreEvent() = False Then
                                MsgboxShow(Info(ParaSet_HAT600PT.info_Text.清除历史记录失败))
                            Else
                                MsgboxShow(Info(ParaSet_HAT600PT.info_Text.清除历史记录成功))
                                If TypeOf fr Is Frm_DataAnalysis Then
                                    Dim AA As Frm_DataAnalysis = CType(fr, Frm_DataAnalysis)
                                    AA.ClearLog_Handler()
                                End If
                            End If
                            ComCmd.ClrMoreEventLog = False
                    End Select
                ' Reached only with WorkNum 16. The reset to 1 means the next call runs step 2,
                ' not step 1.
                Case Else
                    WorkNum = 1
                    Exit Select
            End Select

        Catch ex As Exception
            ' The exception is only logged. WorkNum was already advanced, so the next call moves
            ' on to the following step rather than repeating the one that threw.
            debugPrint(ex.ToString)
        End Try
    End Sub
    '请在窗体中设置进度条的值
    Public ProBarCurrentValue As Integer
    ''' <summary>
    ''' Records the value in ProBarCurrentValue as well as showing it. -1 is the value passed when
    ''' an operation finishes or aborts.
    ''' </summary>
    Public Sub SetProgressBarValue(ByVal value As Integer)
        ProBarCurrentValue = value
        ProgressBarShow(value)
    End Sub

    Public Event Ev_Set_fr_From As De_Set_fr_From
    ''' <summary>
    ''' Raised by step 3 when the configured name differs from the monitored name.
    ''' </summary>
    Public Event Ev_ChangeTreeview As De_ChangeTreeview

    ''' <summary>
    ''' Reads 45 (&amp;H2D) registers from &amp;HD48 (3400) and copies word i into both IndataValue
    ''' and ModValue of entry i. The 3400 list must have no more entries than InData holds. Returns
    ''' False without touching the list if the read fails.
    ''' </summary>
    Public Function ReadMod通讯() As Boolean
        If ReadWriteData(ModAddr, 3, &HD48, &H2D) = False Then Return False
        For i As Integer = 0 To BigConfig_3400.ConfigList.Count - 1
            BigConfig_3400.ConfigList(i).IndataValue = InData(i)
            BigConfig_3400.ConfigList(i).ModValue = InData(i)
            debugPrint(BigConfig_3400.ConfigList(i).Address & vbTab & BigConfig_3400.ConfigList(i).InitValue & vbTab & BigConfig_3400.ConfigList(i).IndataValue)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Refreshes the module-side values of each block except 2800, in ascending address order,
    ''' stopping at the first failure. When WriteConfigNow is set the bar runs 5..45 and the exit
    ''' button is shown, leaving 50..90 for WriteConfig. Otherwise the bar runs 20..90.
    ''' </summary>
    Public Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean
        ReadModConfig = False
        ProgressBarShow(5)
        If WriteConfigNow Then ExitButtonShow(True)
        If BigConfig_2000.ReadModValue() Then
            If WriteConfigNow Then ProgressBarShow(5) Else ProgressBarShow(20)
        Else
            ' Each failure hides the bar and exit button before returning False. On success the
            ' bar and button are left as they are for the caller to close.
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2200.ReadModValue() Then
            If WriteConfigNow Then ProgressBarShow(10) Else ProgressBarShow(30)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2400.ReadModValue() Then
            If WriteConfigNow Then ProgressBarShow(15) Else ProgressBarShow(40)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2600.ReadModValue() Then
            If WriteConfigNow Then ProgressBarShow(20) Else ProgressBarShow(50)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3000.ReadModValue() Then
            If WriteConfigNow Then ProgressBarShow(30) Else ProgressBarShow(65)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3200.ReadModValue() Then
            If WriteConfigNow Then ProgressBarShow(35) Else ProgressBarShow(70)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3400.ReadModValue() Then
            If WriteConfigNow Then ProgressBarShow(40) Else ProgressBarShow(80)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3600.ReadModValue() Then
            If WriteConfigNow Then ProgressBarShow(45) Else ProgressBarShow(90)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same order and progress scheme as ReadModConfig, but calls each block's ReadConfig. Step 3
    ''' uses it for the full configuration read.
    ''' </summary>
    Public Function ReadConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean
        ReadConfig = False
        ProgressBarShow(5)
        If WriteConfigNow Then ExitButtonShow(True)
        If BigConfig_2000.ReadConfig() Then
            If WriteConfigNow Then ProgressBarShow(5) Else ProgressBarShow(20)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2200.ReadConfig() Then
            If WriteConfigNow Then ProgressBarShow(10) Else ProgressBarShow(30)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2400.ReadConfig() Then
            If WriteConfigNow Then ProgressBarShow(15) Else ProgressBarShow(40)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2600.ReadConfig() Then
            If WriteConfigNow Then ProgressBarShow(20) Else ProgressBarShow(50)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3000.ReadConfig() Then
            If WriteConfigNow Then ProgressBarShow(30) Else ProgressBarShow(65)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3200.ReadConfig() Then
            If WriteConfigNow Then ProgressBarShow(35) Else ProgressBarShow(70)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3400.ReadConfig() Then
            If WriteConfigNow Then ProgressBarShow(40) Else ProgressBarShow(80)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3600.ReadConfig() Then
            If WriteConfigNow Then ProgressBarShow(45) Else ProgressBarShow(90)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Refreshes only the 2000, 3000 and 3200 blocks and stops at the first failure. Step 2 calls
    ''' it periodically and ignores the result.
    ''' </summary>
    Public Function ReadMonitorConfig() As Boolean
        If Not BigConfig_2000.ReadModValue() Then
            Return False
        End If
        If Not BigConfig_3000.ReadModValue() Then
            Return False
        End If
        If Not BigConfig_3200.ReadModValue() Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads every block, including 2800, before writing any of them, so a read failure leaves the
    ''' module untouched. The writes then go in the same order with first arguments 50 to 90 and 5
    ''' as the second, and stop at the first failure.
    ''' </summary>
    Public Function WriteConfig() As Boolean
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
            ProgressBarShow(40)
        Else
            Return False
        End If
        If BigConfig_3600.ReadModValue() Then
            ProgressBarShow(40)
        Else
            Return False
        End If
        ' From here on a failure returns False with earlier blocks already written. Step 4 then
        ' restores the initial password and restarts the cycle.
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

    ''' <summary>
    ''' Raised by step 14 after a successful small extended-log read.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()
End Module
