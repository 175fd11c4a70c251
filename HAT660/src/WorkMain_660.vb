' Drives a polled serial exchange with a device, one step per call of Main_BigCycle, using the
' shared counter WorkNum to pick which step runs next. Steps mostly run only when a ComCmd request
' flag is set, and clear that flag once served; a failed transfer sets WorkNum to 0 so the next
' call lands on step 1, which drops every pending request. ReadModConfig, WriteConfig and
' ReadMonitorConfig walk the BigConfig blocks in a fixed order and stop at the first failure.
' Results go to shared buffers, message boxes, the progress bar and two events.
Imports NorleNix
Imports HAT660.Common_660

Public Module WorkMain_660
    ''' <summary>
    ''' Upper bound for ComCmd.times in step 2; with 10 the counter runs 0 to 10 and wraps, so the
    ''' monitor blocks are decoded once every 11 successful monitor reads unless OnCommunicationSet
    ''' is on.
    ''' </summary>
    Public interval As UShort = 10
    ''' <summary>
    ''' Runs one step per call and is meant to be called repeatedly. WorkNum is advanced before the
    ''' Select, so a step that sets WorkNum to N makes step N+1 run next. Example: a failure sets 0,
    ''' the next call runs step 1. Case Else catches 16 and sets 1, so the cycle then restarts at
    ''' step 2 and skips the reset in step 1.
    ''' </summary>
    Public Sub Main_BigCycle()
        Dim i As Integer
        Dim Change As Boolean = False

        Try
            WorkNum = WorkNum + 1
            ' A pending block write jumps straight to step 6 on this same call, ahead of every
            ' other step.
            If ComCmd.WriteJZData > 0 Then
                WorkNum = 6
            End If

            ' The port settings are compared on every call, so a changed _BaudRate or _Parity
            ' takes effect before the next transfer.
            If Com.BaudRate <> _BaudRate Then
                Com.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If
            If Com.Parity <> _Parity Then
                Com.Parity = _Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If


            Select Case WorkNum
                Case 1

                    ' Step 1 runs only after WorkNum was set to 0. It drops all requests,
                    ' including any left set by a failed step, and always queues a fresh read of
                    ' the character table in step 13.
                    ComCmd.RConfig = False
                    ComCmd.WConfig = False
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = False
                    ComCmd.ReadUcode = True
                    ComCmd.WriteJZData = 0
                    ComCmd.RemoteControl = 0
                    ComCmd.RData = 0


                    ProgressBarShow()
                    ExitButtonShow(False)

                    If Com_Err = False Then
                        Com_Refresh = True

                    End If


                Case 2
                    ' When an address change is requested and OperatePower is 1, 3, 4 or 5, the
                    ' new address is written to register 3401 with code 6. On success WorkNum 0
                    ' sends the next call back to step 1; the monitor read below still runs on
                    ' this call.
                    If WriteModaddr > 0 Then
                        If (OperatePower = 1) Or (OperatePower = 3) Or (OperatePower = 4) Or (OperatePower = 5) Then
                            TestConnect = True
                            If ReadWriteData(0, 6, 3401, WriteModaddr, , , 100) Then
                                WorkNum = 0
                                WriteModaddr = 0
                                TestConnect = False
                            End If
                            System.Threading.Thread.Sleep(50)
                        Else
                        End If
                    End If

                    ' Reads 11 values with code 3, and every later use reads them back from
                    ' InData. A failure here ends this step and restarts the cycle.
                    If ReadWriteData(ModAddr, 3, Mod_Enum_660.Addr_JianKong, 11, , , 100) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                    InData.CopyTo(RealTimeByteData, 0)


                    ' Bits 2 and 1 of the first status value become the common fault and warning
                    ' flags and are rewritten on every successful pass.
                    If BitByteN(RealTimeByteData(0), 2) Then
                        公共故障报警 = True
                    Else
                        公共故障报警 = False
                    End If
                    If BitByteN(RealTimeByteData(0), 1) Then
                        公共警告报警 = True
                    Else
                        公共警告报警 = False
                    End If

                    If ComCmd.RMonitorConfig Then
                        If ReadWriteData(ModAddr, 3, Mod_Enum_660.Addr_Monitor, 249, , , 100) = False Then
                            WorkNum = 0
                            Exit Select
                        Else
                            InData.CopyTo(RealTimeData, 0)
                            ' With OnCommunicationSet the blocks are decoded on every pass;
                            ' otherwise only when times is 0, which the wrap below brings back
                            ' every interval+1 passes.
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

                Case 3
                    ' Reading the configuration needs the character table first. When StrWord is
                    ' empty, WorkNum 12 sends the next call to step 13 and RConfig stays set, so
                    ' the read is tried again when the cycle comes back to step 3.
                    If ComCmd.RConfig Then
                        If ZK.StrWord = "" Then
                            debugPrint("##############################还没读取字库呢,开始读取")
                            ComCmd.ReadUcode = True
                            WorkNum = 12
                            Exit Select
                        End If


                        ' The flag is cleared before the read, so a failed read is not retried on
                        ' its own and only sends WorkNum to 0.
                        ComCmd.RConfig = False
                        If ReadModConfig() Then
                            Config_string_Conversion_B()
                            ' A model name that differs from the one shown by the monitor view
                            ' makes this step raise Ev_ChangeTreeview after the refresh.
                            If ContrConfigName <> ContrMonitorName Then
                                Change = True
                            End If
                            SetLabelText(LableModeName, ContrConfigName)
                            ProgressBarShow(100)
                            System.Threading.Thread.Sleep(450)
                            ReadValueFlag = True
                            FromRefresh()

                            ProgressBarShow()
                            If Change Then
                                RaiseEvent Ev_ChangeTreeview()
                            End If
                            MsgboxShow(Common_660.Info(ParaSet_660.info_Text.读取配置完成))
                        Else
                            WorkNum = 0
                        End If
                    End If
                Case 4
                    ' Same character-table check as step 3; WConfig stays set and the write starts
                    ' again once step 13 has filled StrWord.
                    If ComCmd.WConfig Then
                        If ZK.StrWord = "" Then
                            debugPrint("##############################还没读取字库呢,开始读取")
                            ComCmd.ReadUcode = True
                            WorkNum = 12
                            Exit Select
                        End If


                        ' The write runs only for OperatePower 1, 2, 4 or 5. For other values the
                        ' write is skipped, but the progress bar is still reset and WConfig
                        ' cleared below.
                        If (OperatePower = 1) Or (OperatePower = 2) Or (OperatePower = 4) Or (OperatePower = 5) Then
                            ZK.WriteNewChinese = False
                            Config_string_Conversion_A()
                            ' If the conversion needs characters missing from the device, WConfig
                            ' is left set and WriteClearFlash is queued. Steps 10 and 11 load the
                            ' characters first, and the config write is attempted again on the
                            ' next pass through step 4.
                            If ZK.WriteNewChinese Then
                                ComCmd.WriteClearFlash = True
                                Exit Select
                            End If

                            ' On a failed write WConfig is not cleared here. WorkNum 0 leads to
                            ' step 1, which clears it.
                            If Not WriteConfig() Then
                                MsgboxShow(Common_660.Info(ParaSet_660.info_Text.写入数据失败))
                                WorkNum = 0
                                Exit Select
                            End If
                            If ComCmd.WritePicture Then
                                ComCmd.WritePicture = False
                                If Not WritePicture() Then
                                    MsgboxShow(Common_660.Info(ParaSet_660.info_Text.写入数据失败))
                                    WorkNum = 0
                                    Exit Select
                                End If
                            End If
                            MsgboxShow(Common_660.Info(ParaSet_660.info_Text.模块配置写入完成))
                        Else
                        End If

                        ProgressBarShow()
                        ComCmd.WConfig = False
                    End If
                Case 5
                    If ComCmd.ReadJZData Then
                        ' Reads 42 values starting at &H2328 into JZCSData and sets JZCSFlag for
                        ' the consumer; ReadJZData itself is not cleared by this step.
                        If ReadWriteData(ModAddr, 3, &H2328, 42, , , 100) = False Then
                            WorkNum = 0
                            Exit Select
                        Else
                            For i = 0 To 41
                                JZCSData(i) = InData(i)
                            Next
                            JZCSFlag = True
                        End If
                    End If

                Case 6
                    ' The low 16 bits of WriteJZData give the first register, and each buffer
                    ' entry goes to the next register with code 6. &HFFFF marks an entry to skip.
                    ' Example: base &H2328 with buffer {5, &HFFFF, 7} writes 5 to &H2328 and 7 to
                    ' &H232A.
                    If ComCmd.WriteJZData <> 0 Then
                        For i = 0 To UBound(JZDataBuf)
                            If JZDataBuf(i) <> &HFFFF Then
                                If ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), , , 100) = False Then
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0
                                    Exit Select
                                End If
                            End If
                        Next
                        ' Cleared only after every entry was written; a failed write clears it
                        ' early and restarts at step 1.
                        ComCmd.WriteJZData = 0
                    End If

                Case 7  'ReadEventlog

                    If ComCmd.ReadEventLog Then
                        If ReadEventlogF() Then
                            ComCmd.ReadEventLog = False
                            ' After a successful log read, the value behind ConfigList(8) is read
                            ' again and stored. A failure of this extra read is ignored.
                            If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, , , 100) Then
                                BigConfig_2000.ConfigList(8).ModValue = InData(0)
                            End If
                            ProgressBarShow()
                            MsgboxShow(Common_660.Info(ParaSet_660.info_Text.读历史记录成功))
                            ' fr is the currently shown form; the list is refreshed only when that
                            ' form is the event view.
                            If TypeOf (fr) Is Frm_Event Then
                                Dim FormEvent As Frm_Event = fr
                                FormEvent.UI_ReadLog()
                            End If
                        Else
                            ComCmd.ReadEventLog = False
                            ProgressBarShow()
                            MsgboxShow(Common_660.Info(ParaSet_660.info_Text.读历史记录失败))
                        End If
                    End If
                Case 8 'ClrEventLog
                    If ComCmd.ClrEventLog Then

                        ' Any OperatePower from 1 to 5 may clear the log; for other values nothing
                        ' is sent, but the request is still dropped below.
                        If (OperatePower = 1) Or (OperatePower = 2) Or (OperatePower = 3) Or (OperatePower = 4) Or (OperatePower = 5) Then
                            If ClearEvent() = False Then
                                MsgboxShow(Common_660.Info(ParaSet_660.info_Text.清除历史记录失败))
                            Else

                                MsgboxShow(Common_660.Info(ParaSet_660.info_Text.清除历史记录成功))
                                If TypeOf (fr) Is Frm_Event Then
                                    Dim FormEvent As Frm_Event = fr
                                    FormEvent.ClearDatagridView()
                                End If
                            End If
                        End If
                        ComCmd.ClrEventLog = False
                    End If

                Case 9  '遥控
                    If ComCmd.RemoteControl <> 0 Then
                        ' RemoteControl is a 1-based channel number. Flag 0 sends 0 and any flag
                        ' other than 0 or -1 sends &HFF00, both with code 5 at 15000+channel-1.
                        ' Flag -1 instead writes RemoteContorlValue with code 6 at channel-1.
                        ' Example: channel 3 with flag 0 sends 0 to 15002.
                        If RemoteContorlFlag = 0 Then
                            If ReadWriteData(ModAddr, 5, 15000 + ComCmd.RemoteControl - 1, 0, , , 100) = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                        ElseIf RemoteContorlFlag = -1 Then
                            If ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue, , , 100) = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                        Else
                            If ReadWriteData(ModAddr, 5, 15000 + ComCmd.RemoteControl - 1, &HFF00, , , 100) = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                        End If
                        ' After every successful send the flag returns to 1, so a later command
                        ' sends &HFF00 unless 0 or -1 is set again.
                        RemoteContorlFlag = 1
                        ComCmd.RemoteControl = 0

                    End If
                Case 10
                    ' Clearing the character area queues the character write, which step 11
                    ' performs on the next call.
                    If ComCmd.WriteClearFlash Then
                        ClrFlashZK()
                        ComCmd.WriteClearFlash = False
                        ComCmd.WriteChars = True
                    End If
                Case 11

                    ' Character glyphs are written before the code table, and both must finish
                    ' before WriteZiKuFlag is reset.
                    If ComCmd.WriteChars Then
                        WriteFlashZK()
                        WriteUcode()
                        ComCmd.WriteChars = False
                        ZK.WriteZiKuFlag = False
                    End If
                Case 12
                    ' Language strings wait until any pending character clear or write has been
                    ' done by steps 10 and 11.
                    If ComCmd.WriteClearFlash Then Exit Select
                    If ComCmd.WriteChars Then Exit Select
                    If Not ComCmd.WriteLangString Then Exit Select
                    WriteFlashString()
                    ComCmd.WriteLangString = False
                    SetProgressBarValue()

                Case 13
                    If ComCmd.ReadUcode Then
                        ComCmd.ReadUcode = False
                        ' Reads 4 header values at 20000: the first is the fixed count, the second
                        ' the total count. A first value above 1000 is treated as unusable:
                        ' WStrWordUcodeFlag is set and StrWord stays unchanged.
                        If ReadWriteData(ModAddr, 3, 20000, 4, , , 100) = False Then
                            WorkNum = 0
                            Exit Select
                        End If
                        If InData(0) > 1000 Then
                            ZK.WStrWordUcodeFlag = True
                            Exit Select
                        End If
                        ZK.ZK_Num_FixedHZ = InData(0)
                        ZK.ZK_Num_CountHZ = InData(1)

                        ' The total is raised to at least the fixed count, so the following read
                        ' always covers the fixed characters.
                        If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then
                            ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                        End If

                        ' Reads one value per character starting at 20004, right after the header.
                        If ReadWriteData(ModAddr, 3, 20000 + 4, ZK.ZK_Num_CountHZ, , , 100) = False Then
                            WorkNum = 0
                            Exit Select
                        End If
                        ZK.StrWord = ""
                        ZK.StrWordUcode = ""
                        ZK.StrDefaultNum = 0
                        Dim sHZ As String
                        For ii As Integer = 0 To ZK.ZK_Num_CountHZ - 1
                            ' Adding &H10000 forces five hex digits, and taking four from the
                            ' second drops the leading 1, giving zero-padded code text. Example:
                            ' &H41 becomes "10041", then "0041".
                            sHZ = Mid(Hex(InData(ii) + &H10000), 2, 4)
                            ZK.StrWordUcode = ZK.StrWordUcode + sHZ
                            ' Zero entries still add "0000" to StrWordUcode but are left out of
                            ' StrWord and StrDefaultNum, so the two strings can differ in length.
                            If ChrW("&h" & sHZ) = "" Or ChrW("&h" & sHZ) = vbNullChar Then    '&h0000
                                Continue For
                            End If

                            ZK.StrWord = ZK.StrWord + ChrW("&h" & sHZ)
                            ZK.StrDefaultNum += 1
                        Next
                        debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord)
                        ComCmd.ReadUcode = False
                    End If

                Case 14
                    ' The large and small reads can both be pending. The large one runs first, and
                    ' its failure ends the step before the small one is tried.
                    If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Exit Select
                    If ComCmd.ReadMoreEventLog_Big Then
                        If ReadMoreEventlog_Big() Then
                            SetProgressBarValue()
                            ComCmd.ReadMoreEventLog_Big = False
                            ProgressBarShow()
                            MsgboxShow(Common_660.Info(ParaSet_660.info_Text.读历史记录成功))
                        Else
                            WorkNum = 0
                            SetProgressBarValue()
                            ComCmd.ReadMoreEventLog_Big = False
                            MsgboxShow(Common_660.Info(ParaSet_660.info_Text.读历史记录失败))
                            Exit Select
                        End If
                    End If
                    If ComCmd.ReadMoreEventLog_Small Then
                        ' On success, the value behind ConfigList(8) is read again, as in step 7,
                        ' before ReadMoreOverEvent_Small is raised.
                        If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                            If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, , , 100) Then
                                BigConfig_2000.ConfigList(8).ModValue = InData(0)
                            End If
                            SetProgressBarValue()
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Common_660.Info(ParaSet_660.info_Text.读历史记录成功))
                            RaiseEvent ReadMoreOverEvent_Small()
                        Else
                            WorkNum = 0
                            SetProgressBarValue()
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Common_660.Info(ParaSet_660.info_Text.读历史记录失败))
                        End If
                    Else

                    End If
                Case 15 'ClrMoreEventLog
                    If ComCmd.ClrMoreEventLog Then

                        ' Same OperatePower rule as step 8. On success the analysis form is
                        ' cleared only when it is the form currently shown.
                        If (OperatePower = 1) Or (OperatePower = 2) Or (OperatePower = 3) Or (OperatePower = 4) Or (OperatePower = 5) Then
                            If ClearMoreEvent() = False Then
                                MsgboxShow(Common_660.Info(ParaSet_660.info_Text.清除历史记录失败))
                            Else
                                MsgboxShow(Common_660.Info(ParaSet_660.info_Text.清除历史记录成功))
                                If TypeOf (fr) Is Frm_DataAnalysis Then
                                    Dim FormMoreEvent As Frm_DataAnalysis = fr
                                    FormMoreEvent.ClearLog_Handler()
                                End If
                            End If
                        End If
                        ComCmd.ClrMoreEventLog = False
                    End If
                ' Reached when WorkNum passes 15; the next call then starts again at step 2.
                Case Else
                    WorkNum = 1
            End Select

        Catch ex As Exception

            ' Any exception only gets logged; WorkNum keeps its value, so the next call goes on
            ' with the following step.
            debugPrint(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Passes the value to ProgressBarShow, with -1 when the caller gives none.
    ''' </summary>
    Public Sub SetProgressBarValue(Optional ByVal value As Integer = -1)
        ProgressBarShow(value)
    End Sub

    Public Event Ev_Set_fr_From As De_Set_fr_From
    Public Event Ev_ChangeTreeview As De_ChangeTreeview

    ''' <summary>
    ''' Reads nine configuration blocks in a fixed order. With WriteConfigNow the progress rises
    ''' from 5 to 45, otherwise from 20 to 90. The first failing block resets the progress bar,
    ''' hides the exit button and returns the default False, leaving later blocks unread.
    ''' </summary>
    Public Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean
        ReadModConfig = False

        ProgressBarShow(5)
        If WriteConfigNow Then ExitButtonShow(True)

        ' Each block's ReadConfig must succeed before the next one starts; the order of the nine
        ' blocks is the same in WriteConfig.
        If BigConfig_2000.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(5)
            Else
                ProgressBarShow(20)
            End If
        Else
            ProgressBarShow()
            ExitButtonShow(False)
            Exit Function
        End If
        If BigConfig_2200.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(10)
            Else
                ProgressBarShow(30)
            End If
        Else
            ProgressBarShow()
            ExitButtonShow(False)
            Exit Function
        End If
        If BigConfig_2400.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(15)
            Else
                ProgressBarShow(40)
            End If
        Else
            ProgressBarShow()
            ExitButtonShow(False)
            Exit Function
        End If
        If BigConfig_2600.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(20)
            Else
                ProgressBarShow(50)
            End If
        Else
            ProgressBarShow()
            ExitButtonShow(False)
            Exit Function
        End If

        If BigConfig_2800.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(25)
            Else
                ProgressBarShow(60)
            End If
        Else
            ProgressBarShow()
            ExitButtonShow(False)
            Exit Function
        End If

        If BigConfig_3000.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(30)
            Else
                ProgressBarShow(65)
            End If
        Else
            ProgressBarShow()
            ExitButtonShow(False)
            Exit Function
        End If
        If BigConfig_3200.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(35)
            Else
                ProgressBarShow(70)
            End If
        Else
            ProgressBarShow()
            ExitButtonShow(False)
            Exit Function
        End If
        If BigConfig_3400.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(40)
            Else
                ProgressBarShow(80)
            End If
        Else
            ProgressBarShow()
            ExitButtonShow(False)
            Exit Function
        End If

        If BigConfig_3600.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(45)
            Else
                ProgressBarShow(90)
            End If
        Else
            ProgressBarShow()
            ExitButtonShow(False)
            Exit Function
        End If


        Return True

    End Function

    ''' <summary>
    ''' Refreshes values for only four of the nine blocks, the ones step 2 decodes after its monitor
    ''' read, and returns False at the first block that fails.
    ''' </summary>
    Public Function ReadMonitorConfig() As Boolean
        If BigConfig_2000.ReadModValue() = False Then Return False


        If BigConfig_3000.ReadModValue() = False Then Return False


        If BigConfig_3200.ReadModValue() = False Then Return False
        If BigConfig_3400.ReadModValue() = False Then Return False

        Return True
    End Function

    ''' <summary>
    ''' First reads the current module values of all nine blocks, with progress 5 to 40, then writes
    ''' the blocks in the same order. The first argument of each write steps from 50 to 90 by 5. The
    ''' first failure returns False at once and leaves the later blocks unwritten.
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

        ' Writing starts only after all nine reads above succeeded.
        If BigConfig_2000.WriteConfig(50, 5) = False Then Return False


        If BigConfig_2200.WriteConfig(55, 5) = False Then Return False


        If BigConfig_2400.WriteConfig(60, 5) = False Then Return False


        If BigConfig_2600.WriteConfig(65, 5) = False Then Return False


        If BigConfig_2800.WriteConfig(70, 5) = False Then Return False


        If BigConfig_3000.WriteConfig(75, 5) = False Then Return False


        If BigConfig_3200.WriteConfig(80, 5) = False Then Return False


        If BigConfig_3400.WriteConfig(85, 5) = False Then Return False

        If BigConfig_3600.WriteConfig(90, 5) = False Then Return False

        Return True
    End Function


    ''' <summary>
    ''' Raised by step 14 after a successful small history read.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()

End Module
