' Runs a serial Modbus link to one module as a step machine. Each call of Main_Cycle adds one to
' the shared counter WorkNum and runs a single step: step 2 polls status and measurements, and
' steps 3 to 15 each carry out one pending ComCmd request, such as reading or writing
' configuration, calibration data, font tables or event logs. A failing step sets WorkNum to 0 so
' the next call reopens the port in step 1. Setting WorkNum to 12 makes the next call load the
' font table in step 13. Configuration lives in two 442-entry arrays: ModConfig mirrors the module
' and IndataConfig holds the wanted values; ReadModConfig fills either from up to ten register
' regions, and WriteConfig sends only the entries that differ. Works sizes the arrays and sets up
' the port, and results reach the forms through the module's events.
Imports NorleNix.Common

Module Main_Work

    Sub Main_Cycle()
        ' BeginPro is the telemetry word count read from register 1000, matching the 249 entries
        ' Works gives RealTimeData; EndPro is the status word count read from register 500, one
        ' less than BitData's 12 entries.
        Dim BeginPro As UInt16 = 249
        Dim EndPro As UInt16 = 11

        Try
            WorkNum += 1 '防止启动时，windos刚打开，软件刚运行时操作Combobox控件卡
            ' WorkNum was already incremented, so setting it to 6 makes this same call run the
            ' calibration write step at once. The WorkNum > 1 test stops this jump from skipping
            ' the port opening in step 1.
            If (ComCmd.WriteJZData > 0 And (WorkNum > 1)) Then '写校准数据
                WorkNum = 6 '防止读取校准值太快
            End If

            ' Both settings are compared on every call, so a change to _BaudRate or _Parity
            ' reaches the port at the next step.
            If NorleNix.Common.COM.BaudRate <> _BaudRate Then
                NorleNix.Common.COM.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If

            If NorleNix.Common.COM.Parity <> _Parity Then
                NorleNix.Common.COM.Parity = _Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If

            ' Any value past the last step falls to Case Else, which sets WorkNum to 1 so the next
            ' call increments it to 2 and resumes polling; step 1 therefore runs only after
            ' WorkNum has been set to 0.
            Select Case WorkNum
                ' Step 1 clears the configuration, font, calibration and remote-control commands
                ' and sets ReadUcode, so the first poll diverts to the font read. If Com_Err is
                ' set or the port will not open, WorkNum goes back to 0 and the next call tries
                ' step 1 again.
                Case 1
                    ComCmd.RConfig = False
                    ComCmd.WConfig = False
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = False
                    ComCmd.ReadUcode = True
                    ComCmd.WriteJZData = 0
                    ComCmd.RemoteControl = 0
                    ComCmd.RData = 0 '这个命令无实际意义，但是需要发一个命令，比如读遥信，测试下面位与操作

                    RaiseEvent Ev_ProgressBarShow(-1)
                    ExitButtonShow(False)

                    If Com_Err = False Then
                        '准备工作，打开通讯串口
                        If OpenCom() = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    Else
                        WorkNum = 0
                        Exit Sub
                    End If

                ' Step 2 runs on every pass. It first sends any pending module address change;
                ' while ReadUcode is pending it diverts to the font read; otherwise it reads
                ' status and, when RMonitorConfig is set, telemetry. Any failed read sets WorkNum
                ' to 0.
                Case 2
                    If WriteModaddr > 0 Then
                        ' As the messages show, ReadModuleRCC returns 4 when the check itself
                        ' fails and 2 or 3 when remote configuration is refused; after a refusal
                        ' the step carries on polling instead of exiting.
                        Select Case ReadModuleRCC()
                            Case 4 '写数据失败
                                WriteModaddr = 0
                                MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                                Exit Sub

                            Case 2, 3
                                WriteModaddr = 0
                                MsgBox(Info(info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(info_Text.提示))

                            Case Else
                                ' ReadModulePassword returns 0 when the exchange fails and 2 when
                                ' the password is rejected; any other value lets the address write
                                ' go ahead.
                                Select Case ReadModulePassword()
                                    Case 0 '写数据失败
                                        WriteModaddr = 0
                                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                        Exit Sub
                                    Case 2
                                        WriteModaddr = 0
                                        NorleNix.Common.ProgressBar.Visible = False
                                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                        Exit Sub
                                End Select

                                '成功
                                TestConnect = True
                                ' The new address is written to register 3401 at device address 0,
                                ' the Modbus broadcast address, rather than at ModAddr. On success
                                ' WorkNum 0 makes the next call reopen the link; on failure
                                ' WriteModaddr stays set, so the write is tried again on the next
                                ' pass.
                                If ReadWriteData(0, WriteRegEnum.F06_写单路_数据, 3401, WriteModaddr, 0, -1, 100) Then
                                    WorkNum = 0
                                    WriteModaddr = 0
                                    TestConnect = False
                                End If
                        End Select

                    End If

                    ' Step 13 loads the font table that steps 3 and 4 need. ReadUcode is set by
                    ' step 1 and after each font write, so this diversion follows every reconnect
                    ' and every font update.
                    If ComCmd.ReadUcode = True Then
                        WorkNum = 12
                        Exit Sub
                    End If

                    If ComCmd.OnCommunicationSet = True Then
                        '检测通讯设置是否发生变化
                        ReadMod通讯()
                    End If

                    '读遥信
                    If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, 500, EndPro, 0, -1, 100) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        ' The status words are copied into BitData. Bit 2 of word 0 drives the
                        ' common fault flag and bit 1 the common warning flag, and both are
                        ' recomputed on every poll.
                        InData.CopyTo(BitData, 0)

                        If BitState(BitData(0), 2) = True Then
                            公共故障报警 = True
                        Else
                            公共故障报警 = False
                        End If

                        If BitState(BitData(0), 1) = True Then
                            公共警告报警 = True
                        Else
                            公共警告报警 = False
                        End If
                    End If


                    '遥测等读取
                    If ComCmd.RMonitorConfig = True Then
                        '读遥测
                        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, 1000, BeginPro, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        Else
                            InData.CopyTo(RealTimeData, 0)

                            ' The countdown makes ReadMonitorConfig refresh ModConfig on every
                            ' second telemetry read. For example, starting from 2, the first read
                            ' leaves 1; the second reaches 0, reloads the config and resets the
                            ' count to 2.
                            ReadModdataCount -= 1
                            If ReadModdataCount <= 0 Then
                                ReadModdataCount = 2
                                ReadMonitorConfig(ModConfig)
                            End If
                        End If
                    End If

                ' Step 3 reads the whole configuration, but only once the font table is loaded. If
                ' ZK.StrWord is empty it diverts to step 13 with RConfig still set, so the read
                ' runs on the next pass.
                Case 3
                    If ComCmd.RConfig = False Then Exit Sub
                    If ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取")
                        ComCmd.ReadUcode = True
                        WorkNum = 12
                        Exit Sub
                    End If


                    ' RConfig is cleared only after the font check, so a diverted request is not
                    ' lost. It is cleared before the read, so a failed read is not repeated
                    ' automatically.
                    ComCmd.RConfig = False
                    Dim IFVerifyFailed As Boolean = False '不是校验失败，是ModaddrX

                    If ReadModConfig(IndataConfig) = True Then
                        ' Copying the fresh read into ModConfig makes both arrays equal, so a
                        ' later WriteConfig sends only entries the user has since edited.
                        IndataConfig.CopyTo(ModConfig, 0)
                        ' In WriteConfig, index 234 maps to register 3403, which is written only
                        ' when IFWriteContrPassword is set. This value therefore goes out only
                        ' under that flag, and only if it differs from what the module returned.
                        IndataConfig(234) = 1234
                        ' The 30 entries from PY_Module+15 to PY_Module+44 are copied into
                        ' BigConfig_3400's list before Config_string_Conversion_B runs.
                        For k = 15 To 44 : BigConfig_3400.ConfigList(k).IndataValue = IndataConfig(PY_Module + k) : Next
                        Config_string_Conversion_B()

                        ' When the configured model name differs from the one the module reports
                        ' and is one of these five names, the reported name is used instead.
                        ' IFVerifyFailed records that swap so Ev_ChangeTreeview is raised below.
                        If ContrConfigName <> ContrMonitorName And (ContrConfigName = "HAT600PBI" Or ContrConfigName = "HAT600PI" Or ContrConfigName = "HAT600PB" Or ContrConfigName = "HAT600P" Or ContrConfigName = "HAT600PS") Then
                            IFVerifyFailed = True
                            ContrConfigName = ContrMonitorName
                        End If

                        ' Raised as FrmMain does around Label2, so that the model box, which follows the label, asks nothing.
                        CType(Frm_MDI, FrmMain).ComboBox1.Tag = True
                        SetLabelText(LableModeName, ContrConfigName)
                        CType(Frm_MDI, FrmMain).ComboBox1.Tag = False

                        RaiseEvent Ev_ProgressBarShow(100)
                        ' ReadValueFlag is set before Ev_Set_fr_From is raised, so its handlers
                        ' already see it set.
                        ReadValueFlag = True
                        RaiseEvent Ev_Set_fr_From()
                        RaiseEvent Ev_ProgressBarShow(-1)
                        '20241015
                        If IFVerifyFailed = True Then

                            RaiseEvent Ev_ChangeTreeview()
                        End If
                        RaiseEvent Ev_MsgboxShow(Info(info_Text.读取配置完成))
                    Else
                        ' A failed read restores the initial password state, and WorkNum 0 reopens
                        ' the port on the next call.
                        RestoreInitPassword()
                        WorkNum = 0
                    End If

                ' Step 4 writes the configuration after the same refusal and password checks the
                ' other write steps use; if the font is not yet loaded it diverts to step 13 and
                ' leaves WConfig set.
                Case 4
                    If ComCmd.WConfig = False Then Exit Sub
                    Select Case ReadModuleRCC()
                        Case 4 '写数据失败
                            ComCmd.WConfig = False
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 2, 3
                            ComCmd.WConfig = False
                            NorleNix.Common.ProgressBar.Visible = False
                            MsgBox(Info(info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                    End Select

                    Select Case ReadModulePassword()
                        Case 0 '写数据失败
                            ComCmd.WConfig = False
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 2 '密码错误
                            ComCmd.WConfig = False
                            NorleNix.Common.ProgressBar.Visible = False
                            MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case Else
                            '写入数据
                            If ZK.StrWord = "" Then
                                debugPrint("##############################还没读取字库呢,开始读取")
                                ComCmd.ReadUcode = True
                                WorkNum = 12
                                Exit Sub
                            End If

                            ' WriteConfig's per-register loop runs only while CancelFlag is 1;
                            ' once it becomes 0 no further registers are written.
                            CancelFlag = 1
                            ' WriteNewChinese is cleared before the conversion, so a True value
                            ' afterwards comes from this conversion. In that case the step sets
                            ' WriteClearFlash and leaves WConfig set: steps 10, 11 and 13 then
                            ' clear and rewrite the font flash and reload the font, and the next
                            ' pass through step 4 repeats the write.
                            ZK.WriteNewChinese = False
                            Config_string_Conversion_A()
                            For k = 15 To 44 : IndataConfig(PY_Module + k) = BigConfig_3400.ConfigList(k).IndataValue : Next

                            '是否写FLASH字库
                            If ZK.WriteNewChinese = True Then
                                ComCmd.WriteClearFlash = True
                                Exit Sub
                            End If

                            ' ModConfig is re-read just before writing, so WriteConfig compares
                            ' against what the module holds now and not against an older read.
                            If ReadModConfig(ModConfig, True) = False Then
                                WorkNum = 0
                                RestoreInitPassword()
                                Exit Sub
                            End If


                            '保存密码
                            IndataConfig(235) = ModConfig(235)
                            ' Together with the line above, indices 235 to 238 are made equal to
                            ' ModConfig, so WriteConfig skips them and the module's values stay.
                            IndataConfig(236) = ModConfig(236)
                            IndataConfig(237) = ModConfig(237)
                            IndataConfig(238) = ModConfig(238)

                            ' VB's And binds tighter than Or, so the test is ModuleData(5) <= 19,
                            ' or ModuleData(7), (8) and (9) equal to &H16, 5 and 3. For these
                            ' modules ReadModConfig reads only 31 words at register 2200, filling
                            ' indices 35 to 65. Indices 66 to 71 are therefore not refreshed, and
                            ' copying them from ModConfig keeps them from being written.
                            If ModuleData(5) <= 19 Or ModuleData(7) = &H16 And ModuleData(8) = 5 And ModuleData(9) = 3 Then '软件版本号：XX XX / XX XX XX(日期年月日)
                                '密码保护
                                IndataConfig(66) = ModConfig(66) '开机密码 1
                                IndataConfig(67) = ModConfig(67) '开机密码 2
                                IndataConfig(68) = ModConfig(68) '开机密码 3
                                IndataConfig(69) = ModConfig(69) '开机密码 4
                                IndataConfig(70) = ModConfig(70) '工程密码 1
                                IndataConfig(71) = ModConfig(71) '工程密码 2
                            End If

                            '写配置
                            If WriteConfig() = False Then
                                WorkNum = 0
                                RestoreInitPassword()
                                Exit Sub
                            End If
                            ' The picture is written only after the configuration succeeds.
                            ' WritePicture is cleared first, so a failed picture write is not
                            ' retried on the next pass.
                            If ComCmd.WritePicture Then
                                ComCmd.WritePicture = False
                                If WritePicture() = False Then
                                    WorkNum = 0
                                    RestoreInitPassword()
                                    Exit Sub
                                End If
                            End If


                            RaiseEvent Ev_ProgressBarShow(-1)
                            RaiseEvent Ev_MsgboxShow(Info(info_Text.模块配置写入完成))
                            ComCmd.WConfig = False
                    End Select

                    '读校准数据
                Case 5
                    ' ReadJZData is not cleared in this step, so the 42 calibration words are read
                    ' again on every pass while it stays set. JZCSFlag marks that JZCSData now
                    ' holds a read.
                    If ComCmd.ReadJZData = False Then Exit Sub
                    If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, 9000, &H2A, 0, -1, 100) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else '校准数据
                        For i = 0 To &H2A - 1
                            JZCSData(i) = InData(i)
                        Next
                        JZCSFlag = True
                    End If

                    '写校准数据
                Case 6
                    If ComCmd.WriteJZData = 0 Then Exit Sub
                    Select Case ReadModuleRCC()
                        Case 4 '写数据失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 2, 3
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(info_Text.提示))

                    End Select

                    Select Case ReadModulePassword()
                        Case 0 '写数据失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case 2 '密码错误
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case Else '正确

                            ' After a refusal above, WriteJZData is already 0, so the step ends
                            ' here without writing.
                            If ComCmd.WriteJZData = 0 Then Exit Sub

                            ' WriteJZData holds the first register number; entry i of JZDataBuf
                            ' goes to that register plus i, and entries equal to &HFFFF are
                            ' skipped. For example, base 9000 with JZDataBuf {5, &HFFFF, 7} writes
                            ' 5 to 9000 and 7 to 9002.
                            For i = 0 To UBound(JZDataBuf)
                                If JZDataBuf(i) <> &HFFFF Then
                                    If ReadWriteData(ModAddr, WriteRegEnum.F06_写单路_数据, CType((ComCmd.WriteJZData And &HFFFF&) + i, UInt16), JZDataBuf(i), 0, -1, 100) = False Then
                                        WorkNum = 0
                                        ComCmd.WriteJZData = 0
                                        Exit Sub
                                    End If
                                End If
                            Next
                            ComCmd.WriteJZData = 0
                    End Select

                    '读历史记录
                Case 7
                    ' The request flag is cleared whether the read succeeds or fails, so a failed
                    ' log read is not retried. The Frm_Event list is refreshed only when that form
                    ' is the current fr.
                    If ComCmd.ReadEventLog = False Then Exit Sub
                    If ReadEventlogF() Then
                        ComCmd.ReadEventLog = False
                        If TypeOf fr Is Frm_Event Then CType(fr, Frm_Event).UI_ReadLog()
                        RaiseEvent Ev_ProgressBarShow(-1)
                        RaiseEvent Ev_MsgboxShow(Info(info_Text.读历史记录成功))
                    Else
                        ComCmd.ReadEventLog = False
                        RaiseEvent Ev_ProgressBarShow(-1)
                        RaiseEvent Ev_MsgboxShow(Info(info_Text.读历史记录失败))
                    End If

                    '清除历史记录
                Case 8
                    If ComCmd.ClrEventLog = False Then Exit Sub
                    Select Case ReadModuleRCC()
                        Case 4 '写数据失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 2, 3
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(info_Text.提示))

                    End Select

                    ' A refusal above clears ClrEventLog without exiting, and this check ends the
                    ' step before the password exchange.
                    If ComCmd.ClrEventLog = False Then Exit Sub
                    Select Case ReadModulePassword()
                        Case 0 '写数据失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case 2 '密码错误
                            ComCmd.ClrEventLog = False
                            NorleNix.Common.ProgressBar.Visible = False
                            MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case Else
                            '清除历史记录
                            If ClearEvent() = False Then
                                RaiseEvent Ev_MsgboxShow(Info(info_Text.清除历史记录失败))
                            Else
                                If TypeOf fr Is Frm_Event Then CType(fr, Frm_Event).ClearDatagridView()
                                RaiseEvent Ev_MsgboxShow(Info(info_Text.清除历史记录成功))
                            End If
                            ComCmd.ClrEventLog = False

                    End Select

                Case 9
                    ' RemoteControl holds a 1-based point number n. RemoteContorlFlag picks the
                    ' write: 0 sends 0 to coil 15000+n-1; -1 writes RemoteContorlValue to register
                    ' n-1; any other value sends the Modbus ON value &HFF00 to coil 15000+n-1. For
                    ' example, n = 3 with flag 1 writes &HFF00 to coil 15002.
                    If ComCmd.RemoteControl = 0 Then Exit Sub
                    ' Unlike the configuration steps, refusal here is codes 1 and 3, and code 4
                    ' ends the step after only a debug log.
                    Select Case ReadModuleRCC()
                        Case 4
                            RemoteContorlFlag = 1
                            ComCmd.RemoteControl = 0
                            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 1, 3
                            RemoteContorlFlag = 1
                            ComCmd.RemoteControl = 0
                            MsgBox(Info(info_Text.操作失败下位机不允许远程控制), MsgBoxStyle.Information, Info(info_Text.提示))
                    End Select

                    If ComCmd.RemoteControl = 0 Then Exit Sub
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, WriteRegEnum.F05_写单路_逻辑, CType(15000 + ComCmd.RemoteControl - 1, UInt16), 0, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    ElseIf RemoteContorlFlag = -1 Then
                        If ReadWriteData(ModAddr, WriteRegEnum.F06_写单路_数据, CType(ComCmd.RemoteControl - 1, UInt16), RemoteContorlValue, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    Else
                        If ReadWriteData(ModAddr, WriteRegEnum.F05_写单路_逻辑, CType(15000 + ComCmd.RemoteControl - 1, UInt16), &HFF00, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If

                    ' The flag returns to 1 after every attempt that gets this far, so the next
                    ' request defaults to the &HFF00 write unless the flag is set again.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0

                Case 10
                    If ComCmd.WriteClearFlash = False Then Exit Sub

                    ' Setting WriteChars after the clear hands over to step 11 in the same pass.
                    ClrFlashZK()
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = True


                Case 11
                    If ComCmd.WriteChars = False Then Exit Sub
                    ' For ModuleData(5) up to &H1D (29), a font longer than 341 characters only
                    ' triggers a warning, and the write still goes ahead.
                    If ModuleData(5) <= &H1D Then
                        If Len(ZK.StrWord) > 341 Then
                            MsgBox(Info(info_Text.字库超限部分字符未写入), MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                    End If

                    WriteFlashZK()

                    WriteUcode()

                    ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False
                    ' ReadUcode makes step 13 reload the font from the module later in this same
                    ' pass.
                    ComCmd.ReadUcode = True

                Case 12
                    ' Language strings wait while a font flash clear or write is pending, so they
                    ' go out only after steps 10 and 11 have finished.
                    If ComCmd.WriteClearFlash Then Exit Sub
                    If ComCmd.WriteChars Then Exit Sub

                    If ComCmd.WriteLangString = False Then Exit Sub

                    Select Case ReadModuleRCC()
                        Case 4 '写数据失败
                            ComCmd.WriteLangString = False
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            SetProgressBarValue(-1)
                            Exit Sub
                        Case 2, 3
                            ComCmd.WriteLangString = False
                            MsgBox(Info(info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(info_Text.提示))
                            SetProgressBarValue(-1)
                            Exit Sub
                    End Select

                    '开始写
                    WriteFlashString()
                    ComCmd.WriteLangString = False
                    SetProgressBarValue(-1) '不是自己内部显示，外部的线程显示

                Case 13
                    If ComCmd.ReadUcode = False Then Exit Sub
                    ' ReadUcode is cleared before the read, so a failed font read is not retried
                    ' until ReadUcode is set again.
                    ComCmd.ReadUcode = False

                    ' Word 0 from register 20000 is the fixed character count and word 1 the
                    ' total. A fixed count above 1000 ends the step with WStrWordUcodeFlag set and
                    ' the current font strings left as they are.
                    If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, 20000, 4, 0, -1, 100) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        '需要放在更新字库之前，不能放在最后面，因为正在进行字库配置的时候，字库配置将所有键都disabled
                        If InData(0) > 1000 Then '因更新字库，导致字数变少，屏蔽Keydown_Number（PB中）的时候，就不能点字库编辑框
                            ZK.WStrWordUcodeFlag = True
                            Exit Sub
                        End If

                        ZK.ZK_Num_FixedHZ = InData(0)
                        ZK.ZK_Num_CountHZ = InData(1)

                        ' Raising the total to at least the fixed count makes the read from 20004
                        ' cover all the fixed characters.
                        If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ

                        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, 20004, CType(ZK.ZK_Num_CountHZ, UInt16), 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If

                        ZK.StrWord = ""
                        ZK.StrWordUcode = ""
                        ZK.StrDefaultNum = 0

                        Dim i As String
                        For j = 0 To ZK.ZK_Num_CountHZ - 1
                            ' Adding &H10000 forces Hex to give five digits, and Mid from position
                            ' 2 keeps the low four with leading zeros: &H4E2D becomes "14E2D" and
                            ' then "4E2D", and 0 becomes "0000". Every word goes into
                            ' StrWordUcode, but zero codes are left out of StrWord and
                            ' StrDefaultNum.
                            i = Mid(Hex(InData(j) + &H10000), 2, 4)

                            ZK.StrWordUcode &= i

                            If ChrW(CInt("&h" & i)) = "" Or ChrW(CInt("&h" & i)) = vbNullChar Then Continue For

                            ZK.StrWord &= ChrW(CInt("&h" & i))
                            ZK.StrDefaultNum += 1
                        Next
                        '重要的是工程配置用到，否则工程配置字库不对
                        debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord)
                        ComCmd.ReadUcode = False
                    End If


                    '历史记录

                Case 14
                    ' Big and small log reads can both be pending. The big read runs first, and if
                    ' it fails the step ends with WorkNum 0 before the small read.
                    If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Exit Sub
                    If ComCmd.ReadMoreEventLog_Big Then
                        '分两部，读大记录指针，读小记录(记录最后写入的位置指针ModEventCounter)
                        If ReadMoreEventlog_Big() Then
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            RaiseEvent Ev_MsgboxShow(Info(info_Text.读历史记录成功))
                        Else
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            RaiseEvent Ev_MsgboxShow(Info(info_Text.读历史记录失败))
                            Exit Sub
                        End If
                    End If

                    If ComCmd.ReadMoreEventLog_Small = True Then
                        '再读小记录
                        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, 2008, 1, 0, -1, 100) = False Then
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            RaiseEvent Ev_MsgboxShow(Info(info_Text.读历史记录失败))
                            Exit Sub
                        Else
                            ' The word from register 2008 is stored in ModConfig(8) before
                            ' ReadMoreEventlog_Small runs, and ReadMoreOverEvent_Small is raised
                            ' only after a successful small read.
                            ModConfig(8) = InData(0)
                            If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                                SetProgressBarValue(-1)
                                ComCmd.ReadMoreEventLog_Small = False
                                RaiseEvent Ev_MsgboxShow(Info(info_Text.读历史记录成功))
                                RaiseEvent ReadMoreOverEvent_Small()
                            Else
                                WorkNum = 0
                                SetProgressBarValue(-1)
                                ComCmd.ReadMoreEventLog_Small = False
                                RaiseEvent Ev_MsgboxShow(Info(info_Text.读历史记录失败))
                                Exit Sub
                            End If
                        End If
                    Else
                        '已经读取完了大纪录的最后一条记录，不读小纪录，给出完成消息
                    End If

                Case 15

                    If ComCmd.ClrMoreEventLog = False Then Exit Sub
                    Select Case ReadModuleRCC()
                        Case 4 '写数据失败
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败")
                            Exit Sub
                        Case 2, 3
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(info_Text.写入失败下位机不允许远程配置), MsgBoxStyle.Information, Info(info_Text.提示))

                    End Select

                    ' As in step 8, a refusal clears the flag, and this check ends the step before
                    ' the password exchange.
                    If ComCmd.ClrMoreEventLog = False Then Exit Sub
                    Select Case ReadModulePassword()
                        Case 0 '写数据失败
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case 2 '密码错误
                            ComCmd.ClrMoreEventLog = False
                            NorleNix.Common.ProgressBar.Visible = False
                            MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case Else
                            '清除历史记录
                            If ClearMoreEvent() = False Then
                                RaiseEvent Ev_MsgboxShow(Info(info_Text.清除历史记录失败))
                            Else
                                ' The Frm_DataAnalysis log view is cleared only when that form is
                                ' the current fr.
                                If TypeOf fr Is Frm_DataAnalysis Then CType(fr, Frm_DataAnalysis).ClearLog_Handler()
                                RaiseEvent Ev_MsgboxShow(Info(info_Text.清除历史记录成功))
                            End If
                            ComCmd.ClrMoreEventLog = False
                    End Select
                Case Else
                    ' This is reached with WorkNum 16 after step 15, or with any other value.
                    ' Setting 1 means the next call runs step 2, not the port-opening step 1.
                    WorkNum = 1
            End Select
        Finally

        End Try
    End Sub

    Sub Works()
        ' Both configuration arrays get 442 entries, indices 0 to 441, covering the ten regions
        ' ReadModConfig fills and WriteConfig walks. BitData, RealTimeData and JZCSData get 12,
        ' 249 and 42 entries for the status, telemetry and calibration reads.
        ReDim IndataConfig(441), ModConfig(441)

        ReDim BitData(11), RealTimeData(248)
        ReDim JZCSData(41)

        IndataConfig_Init()

        ' Loading InitConfig into both arrays makes them equal, so WriteConfig finds nothing to
        ' send until IndataConfig is edited or ModConfig is read.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)


        ' A baud rate missing from the BaudRate list falls back to 9600. Parity is not set here;
        ' Main_Cycle copies it from _Parity on every call.
        If Array.IndexOf(BaudRate, _BaudRate) = -1 Then
            COM.BaudRate = 9600
            debugPrint("####初始化波特率9600")
        Else
            COM.BaudRate = _BaudRate
            debugPrint("####初始化波特率" & _BaudRate)
        End If

        COM.DataBits = 8
        COM.StopBits = IO.Ports.StopBits.One

    End Sub

    ''' <summary>
    ''' VB lets only the declaring module raise its events, so this wrapper lets other code drive
    ''' the progress bar.
    ''' </summary>
    Public Sub SetProgressBarValue(ByVal value As Integer)
        RaiseEvent Ev_ProgressBarShow(value)
    End Sub

    Public Event ReadMoreOverEvent_Small()
    Public Event Ev_MsgboxShow As NorleNix.Common.De_MsgboxShow
    ''' <summary>
    ''' Every caller in this module passes a progress value from 0 to 100, or -1 when an operation
    ''' ends or fails.
    ''' </summary>
    Public Event Ev_ProgressBarShow As NorleNix.Common.De_ProgressBarShow
    Public Event Ev_Set_fr_From As NorleNix.Common.De_Set_fr_From
    Public Event Ev_ChangeTreeview As NorleNix.Common.De_ChangeTreeview

    ''' <summary>
    ''' Reads 45 words from register 3400, the block ReadModConfig stores at index 231, into
    ''' ModConfig at 231. Each register is logged beside its InitConfig default. A failed read hides
    ''' the exit button and returns False.
    ''' </summary>
    Function ReadMod通讯() As Boolean

        '检测通讯设置是否发生变化

        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, 3400, &H2D, 0, -1, 100) Then


            'ModuleData(5) 节点定义、DC测量、温度测量增加精度点数		
            InData.CopyTo(ModConfig, 231)

            Dim iPro As UInt16 = 0

            For Each i As UInt16 In InData
                debugPrint((3400 + iPro).ToString & vbTab & i.ToString & vbTab & InitConfig(231 + iPro).ToString)
                iPro += 1
            Next
        Else
            ExitButtonShow(False)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the configuration region by region into Data1 at fixed offsets: register 2000 to index
    ''' 0, 2200 to 35, 2400 to 72, 2600 to 93, 2800 to 116, 3000 to 147, 3200 to 171, 3400 to 231,
    ''' 3600 to 276 and, from ModuleData(5) 37 up, 5000 to 342. The first failed region hides the
    ''' progress bar and exit button and returns False, leaving Data1 partly updated. With
    ''' WriteConfigNow, progress runs from 5 to 40 so WriteConfig can continue from 40; a plain read
    ''' runs from 20 to 98.
    ''' </summary>
    Function ReadModConfig(ByRef Data1() As UInt16 _
                           , Optional ByVal WriteConfigNow As Boolean = False) As Boolean

        Dim Temp As UInt16
        Dim IFSucceed As Boolean = False

        RaiseEvent Ev_ProgressBarShow(5)
        If WriteConfigNow Then ExitButtonShow(True)

        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区1_2000, &H23, 0, -1, 100) Then
            If WriteConfigNow Then
                RaiseEvent Ev_ProgressBarShow(5)
            Else
                RaiseEvent Ev_ProgressBarShow(20)
            End If

            InData.CopyTo(Data1, 0)

            Dim Pros As Integer = 0

            For Each i As UInt16 In InData
                debugPrint((RegAddress_配置区.参数区1_2000 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(0 + Pros).ToString)
                Pros += 1
            Next
        Else
            RaiseEvent Ev_ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        ' Modules passing the same test as step 4 have 31 words in this region and others 37. The
        ' 37-word read fills indices 35 to 71 exactly; the 31-word read stops at 65.
        If ModuleData(5) <= 19 Or ModuleData(7) = &H16 And ModuleData(8) = 5 And ModuleData(9) = 3 Then '软件版本号：XX XX / XX XX XX(日期年月日)
            If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区2_2200, &H1F, 0, -1, 100) Then
                '遥控值
                If WriteConfigNow Then
                    RaiseEvent Ev_ProgressBarShow(10)
                Else
                    RaiseEvent Ev_ProgressBarShow(30)
                End If

                InData.CopyTo(Data1, &H23)
                Dim Pros As Integer = 0
                For Each i As UInt16 In InData
                    debugPrint((RegAddress_配置区.参数区2_2200 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(&H23 + Pros).ToString)
                    Pros += 1
                Next
            Else
                RaiseEvent Ev_ProgressBarShow(-1)
                ExitButtonShow(False)
                Return False
            End If
        Else
            If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区2_2200, &H25, 0, -1, 100) Then
                '遥控值


                If WriteConfigNow Then
                    RaiseEvent Ev_ProgressBarShow(10)
                Else
                    RaiseEvent Ev_ProgressBarShow(30)
                End If

                InData.CopyTo(Data1, &H23)
                Dim Pros As Integer = 0
                For Each i As UInt16 In InData
                    debugPrint((RegAddress_配置区.参数区2_2200 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(&H23 + Pros).ToString)
                    Pros += 1
                Next
            Else
                RaiseEvent Ev_ProgressBarShow(-1)
                ExitButtonShow(False)
                Return False
            End If
        End If

        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区3_2400, &H15, 0, -1, 100) Then
            '遥信值
            If WriteConfigNow Then
                RaiseEvent Ev_ProgressBarShow(15)
            Else
                RaiseEvent Ev_ProgressBarShow(50)
            End If

            InData.CopyTo(Data1, &H48)

            Dim Pros As Integer = 0
            For Each i As UInt16 In InData
                debugPrint((RegAddress_配置区.参数区3_2400 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(&H48 + Pros).ToString)
                Pros += 1
            Next

        Else
            RaiseEvent Ev_ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If


        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区4_2600, &H17, 0, -1, 100) Then
            '遥测值
            If WriteConfigNow Then
                RaiseEvent Ev_ProgressBarShow(20)
            Else
                RaiseEvent Ev_ProgressBarShow(60)
            End If

            InData.CopyTo(Data1, &H5D)
            Dim Pros As Integer = 0
            For Each i As UInt16 In InData
                debugPrint((RegAddress_配置区.参数区4_2600 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(&H5D + Pros).ToString)
                Pros += 1
            Next
        Else
            RaiseEvent Ev_ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If


        '======================================================
        Temp = &H1F
        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区5_2800, Temp, 0, -1, 100) Then
            '限值
            If WriteConfigNow Then
                RaiseEvent Ev_ProgressBarShow(25)
            Else
                RaiseEvent Ev_ProgressBarShow(70)
            End If

            InData.CopyTo(Data1, &H74)
            Dim Pros As Integer = 0
            For Each i As UInt16 In InData
                debugPrint((RegAddress_配置区.参数区5_2800 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(&H74 + Pros).ToString)
                Pros += 1
            Next
        Else
            RaiseEvent Ev_ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If


        '======================================================

        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区6_3000, &H18, 0, -1, 100) Then
            '关机 
            If WriteConfigNow Then
                RaiseEvent Ev_ProgressBarShow(30)
            Else
                RaiseEvent Ev_ProgressBarShow(90)
            End If

            InData.CopyTo(Data1, &H93)

            Dim Pros As Integer = 0
            For Each i As UInt16 In InData
                debugPrint((RegAddress_配置区.参数区6_3000 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(147 + Pros).ToString)
                Pros += 1
            Next
        Else
            RaiseEvent Ev_ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区7_3200, &H3C, 0, -1, 100) Then
            '通信 
            If WriteConfigNow Then
                RaiseEvent Ev_ProgressBarShow(35)
            Else
                RaiseEvent Ev_ProgressBarShow(95)
            End If

            InData.CopyTo(Data1, &HAB)

            Dim Pros As Integer = 0
            For Each i As UInt16 In InData
                debugPrint((RegAddress_配置区.参数区7_3200 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(171 + Pros).ToString)
                Pros += 1
            Next
        Else
            RaiseEvent Ev_ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        '自定义状态
        If ModuleData(5) >= &H19 Then
            ' From ModuleData(5) &H19 (25) up, this region is 45 words, filling indices 231 to
            ' 275. Older modules give 35 words, leaving indices 266 to 275 (registers 3435 to
            ' 3444), which WriteConfig also skips for them.
            If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区8_3400, &H2D, 0, -1, 100) Then
                '遥控说明
                If WriteConfigNow Then
                    RaiseEvent Ev_ProgressBarShow(40)
                Else
                    RaiseEvent Ev_ProgressBarShow(98)
                End If

                InData.CopyTo(Data1, &HE7)
                Dim Pros As Integer = 0
                For Each i As UInt16 In InData
                    debugPrint((RegAddress_配置区.参数区8_3400 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(231 + Pros).ToString)
                    Pros += 1
                Next
            Else
                RaiseEvent Ev_ProgressBarShow(-1)
                ExitButtonShow(False)
                Return False
            End If
        Else
            If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区8_3400, &H23, 0, -1, 100) Then
                '遥控说明
                If WriteConfigNow Then
                    RaiseEvent Ev_ProgressBarShow(40)
                Else
                    RaiseEvent Ev_ProgressBarShow(98)
                End If

                InData.CopyTo(Data1, &HE7)
                Dim Pros As Integer = 0
                For Each i As UInt16 In InData
                    debugPrint((RegAddress_配置区.参数区8_3400 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(231 + Pros).ToString)
                    Pros += 1
                Next
            Else
                RaiseEvent Ev_ProgressBarShow(-1)
                ExitButtonShow(False)
                Return False
            End If
        End If


        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区9_3600, &H42, 0, -1, 100) Then
            '遥调说明
            If WriteConfigNow Then
                RaiseEvent Ev_ProgressBarShow(40)
            Else
                RaiseEvent Ev_ProgressBarShow(98)
            End If

            InData.CopyTo(Data1, &H114)
            Dim Pros As Integer = 0
            For Each i As UInt16 In InData
                debugPrint((RegAddress_配置区.参数区9_3600 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(276 + Pros).ToString)
                Pros += 1
            Next
        Else
            RaiseEvent Ev_ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If


        ' Below ModuleData(5) 37, indices 342 to 441 keep their previous values, and WriteConfig
        ' skips them the same way.
        If ModuleData(5) >= 37 Then
            If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区10_5000, &H64, 0, -1, 100) Then
                '屏蔽映射
                If WriteConfigNow Then
                    RaiseEvent Ev_ProgressBarShow(40)
                Else
                    RaiseEvent Ev_ProgressBarShow(98)
                End If

                InData.CopyTo(Data1, &H156)
                Dim Pros As Integer = 0
                For Each i As UInt16 In InData
                    debugPrint((RegAddress_配置区.参数区10_5000 + Pros).ToString & vbTab & i.ToString & vbTab & InitConfig(342 + Pros).ToString)
                    Pros += 1
                Next
            Else
                RaiseEvent Ev_ProgressBarShow(-1)
                ExitButtonShow(False)
                Return False
            End If
        End If

        '最后才True
        Return True
    End Function

    ''' <summary>
    ''' Refreshes only the regions at 2000, 3000, 3200 and, from ModuleData(5) 37 up, 5000, at the
    ''' same offsets ReadModConfig uses, so polling keeps part of ModConfig current without a full
    ''' read. It returns False at the first failed region, except that a failed 5000 read still
    ''' returns True and leaves those entries unchanged.
    ''' </summary>
    Function ReadMonitorConfig(ByRef Data1() As UInt16) As Boolean
        ReadMonitorConfig = False
        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区1_2000, &H23, 0, -1, 100) Then
            InData.CopyTo(Data1, 0)
        Else
            ReadMonitorConfig = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区6_3000, &H18, 0, -1, 100) Then
            InData.CopyTo(Data1, 147)
        Else
            ReadMonitorConfig = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区7_3200, &H3C, 0, -1, 100) Then
            InData.CopyTo(Data1, 171)
        Else
            ReadMonitorConfig = False
            Exit Function
        End If

        If ModuleData(5) >= 37 Then
            If ReadWriteData(ModAddr, ReadRegEnum.F03_读多寄存器, RegAddress_配置区.参数区10_5000, &H64, 0, -1, 100) Then
                InData.CopyTo(Data1, &H156)
            End If
        End If

        ReadMonitorConfig = True
    End Function

    ''' <summary>
    ''' Walks every IndataConfig index and, while CancelFlag is 1, writes each entry that differs
    ''' from ModConfig to its own register with F06. It returns False when Com_Hold is set or the
    ''' user declines a retry. After a cancel it still finishes the walk and returns True.
    ''' </summary>
    Function WriteConfig() As Boolean
        Dim Addr, i As UInt16
        Dim RetrySum As UInt16

        Dim ConfigLen As UInt16

        If Com_Hold Then Exit Function

Retry:
        ' ConfigLen is the last index, 441 for the arrays Works creates.
        ConfigLen = IndataConfig.GetLongLength(0) - 1

        i = 0
        Do While i <= ConfigLen

            ' The mapping mirrors ReadModConfig: each region's base register plus the index's
            ' distance from that region's first index. For example, index 40 falls in 35 to 71, so
            ' 2200 + 40 - 35 = 2205; index 234 gives 3400 + 3 = 3403.
            If i < &H23 Then
                Addr = CType(&H7D0 + i, UInt16)
            ElseIf i < &H48 Then
                Addr = CType(&H898 + i, UInt16) - &H23
            ElseIf i < &H5D Then
                Addr = CType(&H960 + i, UInt16) - &H48
            ElseIf i < &H74 Then
                Addr = CType(&HA28 + i, UInt16) - &H5D
            ElseIf i < &H93 Then
                Addr = CType(&HAF0 + i, UInt16) - &H74
            ElseIf i < &HAB Then
                Addr = CType(&HBB8 + i, UInt16) - &H93
            ElseIf i < &HE7 Then
                Addr = CType(&HC80 + i, UInt16) - &HAB
            ElseIf i < 276 Then
                Addr = CType(&HD48 + i, UInt16) - &HE7
            ElseIf i < 342 Then
                Addr = CType(&HE10 + i, UInt16) - 276
            ElseIf i < 442 Then
                ' Indices 342 to 441 are skipped below ModuleData(5) 37, matching ReadModConfig,
                ' which reads that region only from 37 up.
                If ModuleData(5) < 37 Then
                    GoTo Pro_Next
                End If

                Addr = CType(&H1388 + i, UInt16) - 342
            End If

            ' Register 3403 is written only when IFWriteContrPassword is set; otherwise it is
            ' skipped without a progress update.
            If Addr = 3403 Then
                If IFWriteContrPassword Then
                Else
                    GoTo Pro_Next
                End If
            End If

            ' RetrySum allows two silent retries. Failures with RetrySum at 2 and 1 are only
            ' logged, and the third failure, at 0, opens Frm_Rewrite.
            RetrySum = 3
            ' Equal entries produce no traffic. ModConfig is not updated after a write; the loop
            ' is left by Exit Do or GoTo.
            Do While ModConfig(i) <> IndataConfig(i) And CancelFlag = 1
                RetrySum -= 1

                ' Below ModuleData(5) &H19, registers 3435 to 3445 are skipped, matching the
                ' shorter 3400 read in ReadModConfig.
                If ModuleData(5) < &H19 And Addr >= 3435 And Addr <= 3445 Then
                    GoTo Pro_Next
                End If

                If ReadWriteData(ModAddr, WriteRegEnum.F06_写单路_数据, Addr, IndataConfig(i), 0, -1, 100) = False Then
                    If RetrySum > 0 Then
                        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteConfig写数据失败,进行silentRetry。")
                    Else
                        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteConfig写数据失败。")
                        Frm_Rewrite.TopMost = True
                        Frm_Rewrite.ShowDialog()
                        If Frm_Rewrite.DialogResult = Windows.Forms.DialogResult.OK Then
                            ' Because i is UInt16 it cannot go below 0. At index 0 the whole walk
                            ' restarts from Retry. Elsewhere i -= 1 is undone by the i += 1 after
                            ' Exit Do, so the same index is tried again with RetrySum reset to 3.
                            If i > 0 Then
                                i -= 1
                            Else
                                GoTo Retry
                            End If
                        Else
                            RaiseEvent Ev_ProgressBarShow(-1)
                            ExitButtonShow(False)
                            WriteConfig = False
                            Exit Function
                        End If
                        Exit Do
                    End If
                Else
                    ' A cancel seen after a successful write hides the progress bar, the exit
                    ' button and the cancel button. The outer loop still visits the remaining
                    ' indices but writes nothing more.
                    If CancelFlag = 0 Then
                        RaiseEvent Ev_ProgressBarShow(-1)

                        ExitButtonShow(False)
                        FrmMain.BtnCancel.Visible = False
                    End If
                    Exit Do
                End If
            Loop

            ' Indices 0 to 441 map onto progress 40 to 100, continuing the 5 to 40 range of step
            ' 4's read. For example, i = 220 gives 40 + 13200 / 441, which CInt rounds to 70.
            RaiseEvent Ev_ProgressBarShow(CInt(40 + (i * 60) / (IndataConfig.GetLongLength(0) - 1)))
Pro_Next:
            i += 1
        Loop

        RaiseEvent Ev_ProgressBarShow(-1)

        ExitButtonShow(False)
        WriteConfig = True

    End Function

End Module
