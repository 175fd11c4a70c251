' Refreshes the live monitoring screen of the frmWatch form on every Timer1 tick, using shared
' arrays and flags that other code fills: RealTimeData, BitData, ModConfig and ModuleData, plus
' ComData_Err, Com_Err, ContrMonitorName and ContrConfigName. The handler only reads that shared
' state and writes form controls, so what it shows can never be newer than the last values stored
' there. A communication error, or a mismatch between the monitored and configured controller
' names, resets the screen to a neutral "---" state. Otherwise the handler decodes status words
' and bit fields into switch pictures, LEDs, status texts, warning and fault lists, port captions
' and module information. Text comes from GetStr or GetDisplayStr tables, or from inline strings
' chosen by Language.
Imports TeeChart
Imports NorleNix.Common
Imports NorleNix.Language

Partial Public Class frmWatch
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' `Or` is not short-circuiting, so all three conditions are evaluated on every tick. If
        ' any one is true, the whole screen is blanked and none of the shared arrays are read.
        If (ComData_Err Or Com_Err) Or (ContrMonitorName <> ContrConfigName) Then
            Panel11.Enabled = False
            PicLed1.Image = My.Resources.c1
            PicLed2.Image = My.Resources.c1
            PictureBox57.Image = My.Resources.Gray_ULight
            PictureBox61.Image = My.Resources.Gray_ULight
            PM1.Image = My.Resources.开关_竖上左开
            PM2.Image = My.Resources.开关_竖上右开
            Label87.Visible = False
            Label88.Visible = False
            Label89.Visible = False
            Label17.Visible = False
            Panel3.Visible = False
            Panel4.Visible = False
            lbl_Status_S1.Text = "  - - -"
            lbl_Status_S2.Text = "  - - -"
            lbl_Status_ATS.Text = "  - - -"
            lbl_Status_Gen.Text = "  - - -"
            Label22.Text = "  - - -"
            Label23.Text = "  - - -"

            Label65.Text = GetStr(frmWatch.UseStr.可编程输入口1) '"可编程输入口1"
            Label64.Text = GetStr(frmWatch.UseStr.可编程输入口2) '"可编程输入口2"
            Label63.Text = GetStr(frmWatch.UseStr.可编程输入口3) '"可编程输入口3"
            Label62.Text = GetStr(frmWatch.UseStr.可编程输入口4) '"可编程输入口4"

            Label61.Text = GetStr(frmWatch.UseStr.QS1开关合闸状态) '"  QS1开关合闸状态"
            Label60.Text = GetStr(frmWatch.UseStr.QS2开关合闸状态) '"  QS2开关合闸状态"

            ' The loop variable is typed PictureBox, so every control in Panel5, and in Panel2
            ' below, must be a PictureBox. Any other control type in those panels would throw an
            ' InvalidCastException here.
            For Each pic As PictureBox In Panel5.Controls
                pic.Image = My.Resources.开关_断
            Next

            Label74.Text = GetStr(frmWatch.UseStr.可编程输出口1) '"可编程输出口1"
            Label73.Text = GetStr(frmWatch.UseStr.可编程输出口2) '"可编程输出口2"
            Label72.Text = GetStr(frmWatch.UseStr.可编程输出口3) '"可编程输出口3"
            Label71.Text = GetStr(frmWatch.UseStr.可编程输出口4) '"可编程输出口4"
            Label70.Text = GetStr(frmWatch.UseStr.可编程输出口5) '"可编程输出口5"
            Label69.Text = GetStr(frmWatch.UseStr.可编程输出口6) '"可编程输出口6"

            For Each pic As PictureBox In Panel2.Controls
                pic.Image = My.Resources.Gray_ULight
            Next

            Label75.Text = "---"
            Label66.Text = "---"
            Label59.Text = "---"
            Label58.Text = "---"
            Label54.Text = "---"
            Label21.Text = "---"

            ' These three value labels are reset to text only. Their visibility is not changed
            ' here, so whatever visibility the last good tick set stays in place.
            Label29.Text = "---"
            Label30.Text = "---"
            Label31.Text = "---"

            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
        Else
            ' The blanked branch hid Label17, Panel3 and Panel4 and disabled Panel11. This branch
            ' turns them back on, so the two branches together always leave those controls in a
            ' defined state.
            Panel11.Enabled = True
            Label87.Visible = True
            Label88.Visible = True
            Label89.Visible = True
            '自投自复或自投不自复
            If RealTimeData(99) = 1 Then  '自投自复
                ' RealTimeData(99) picks between two modes. Label17 and the RealTimeData(97) test
                ' only apply when the value is not 1, so any value other than 1 (including 0 or
                ' garbage) takes the second branch.
                Label89.Text = GetStr(UseStr.自投自复)
                Label17.Visible = False
            Else
                Label89.Text = GetStr(UseStr.自投不自复)
                Label17.Visible = True
                If RealTimeData(97) = 1 Then
                    Label17.Text = GetStr(UseStr.互为备用_有效)
                Else
                    Label17.Text = GetStr(UseStr.互为备用_无效)
                End If
            End If

            ' BitState(word, n) is used throughout as a test of bit n of a BitData word. Each LED
            ' or switch image is set on both outcomes, so nothing depends on what the previous
            ' tick drew.
            If BitState(BitData(1), 0) Then  'S1合位
                PicLed1.Image = My.Resources.c2
            Else
                PicLed1.Image = My.Resources.c1
            End If

            If BitState(BitData(7), 4) Then  'S1接通
                PM1.Image = My.Resources.开关_竖上左合
            Else
                PM1.Image = My.Resources.开关_竖上左开
            End If

            If BitState(BitData(2), 0) Then  'S2合位
                PicLed2.Image = My.Resources.c2
            Else
                PicLed2.Image = My.Resources.c1
            End If

            If BitState(BitData(7), 5) Then  'S2接通
                PM2.Image = My.Resources.开关_竖上右合
            Else
                PM2.Image = My.Resources.开关_竖上右开
            End If


            ' One bit drives two pictures in opposite states, so exactly one of PictureBox57 and
            ' PictureBox61 shows LED亮 at a time.
            If BitState(BitData(0), 8) Then  '有关输出
                PictureBox57.Image = My.Resources.Gray_ULight
                PictureBox61.Image = My.Resources.LED亮
            Else
                PictureBox57.Image = My.Resources.LED亮
                PictureBox61.Image = My.Resources.Gray_ULight
            End If

            ' The Tag holds a Boolean so the IIf calls below can pick the text. These captions are
            ' inline strings per language rather than GetStr lookups, so a new language would fall
            ' into the English branch.
            If BitState(BitData(0), 10) Then '主1、备0
                Label87.Tag = True
            Else
                Label87.Tag = False
            End If
            If Language = _Language.简体中文 Then
                Label87.Text = IIf(Label87.Tag, "主用", "备用")
            ElseIf Language = _Language.繁体中文 Then
                Label87.Text = IIf(Label87.Tag, "主用", "備用")
            Else
                Label87.Text = IIf(Label87.Tag, "Master", " Slave")
            End If

            If BitState(BitData(0), 11) Then '主1、备0
                Label88.Tag = True
            Else
                Label88.Tag = False
            End If
            If Language = _Language.简体中文 Then
                Label88.Text = IIf(Label88.Tag, "主用", "备用")
            ElseIf Language = _Language.繁体中文 Then
                Label88.Text = IIf(Label88.Tag, "主用", "備用")
            Else
                Label88.Text = IIf(Label88.Tag, "Master", " Slave")
            End If


            '切换状态显示
            If RealTimeData(89) = 0 Then
                ' Each status label pairs a code word with a timer word: 88/89 for S1, 90/91 for
                ' S2, 92/93 for Gen, 94/95 for ATS. The code indexes the text table and the timer
                ' word appends a countdown. A timer of 0 shows only the text. If bit 15 is set,
                ' the low 15 bits go to DisplayTime_min; otherwise the whole word goes to
                ' DisplayTime_sec. For example, &H8005 passes 5 to DisplayTime_min, and 30 passes
                ' 30 to DisplayTime_sec.
                lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88)) '待机
            ElseIf BitState(RealTimeData(89), 15) Then
                lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88)) & " " & DisplayTime_min(RealTimeData(89) And &H7FFF)
            Else
                lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88)) & " " & DisplayTime_sec(RealTimeData(89))
            End If

            If RealTimeData(91) = 0 Then
                lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90)) '待机
            ElseIf BitState(RealTimeData(91), 15) Then
                lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90)) & " " & DisplayTime_min(RealTimeData(91) And &H7FFF)
            Else
                lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90)) & " " & DisplayTime_sec(RealTimeData(91))
            End If

            If RealTimeData(93) = 0 Then
                lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92)) '待机
            ElseIf BitState(RealTimeData(93), 15) Then
                lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92)) & " " & DisplayTime_min(RealTimeData(93) And &H7FFF)
            Else
                lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92)) & " " & DisplayTime_sec(RealTimeData(93))
            End If

            If RealTimeData(95) = 0 Then
                lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(94)) '待机
            ElseIf BitState(RealTimeData(95), 15) Then
                lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(94)) & " " & DisplayTime_min(RealTimeData(95) And &H7FFF)
            Else
                lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(94)) & " " & DisplayTime_sec(RealTimeData(95))
            End If

            '//PF输入功能, 有效时显示电源失效读秒
            Dim bPF_Active As Boolean
            ' Label22 shows the RealTimeData(107) count only when that count is positive and at
            ' least one of the four programmable inputs qualifies. An input qualifies when its
            ' config slot (ModConfig 147, 149, 151 or 153) holds 11 and its matching BitData(5)
            ' bit (0 to 3) is set. The first match ends the ElseIf chain.
            bPF_Active = False
            If RealTimeData(107) > 0 Then
                If (ModConfig(147) = 11 And BitState(BitData(5), 0)) Then
                    bPF_Active = True
                ElseIf (ModConfig(149) = 11 And BitState(BitData(5), 1)) Then
                    bPF_Active = True
                ElseIf (ModConfig(151) = 11 And BitState(BitData(5), 2)) Then
                    bPF_Active = True
                ElseIf (ModConfig(153) = 11 And BitState(BitData(5), 3)) Then
                    bPF_Active = True
                End If
                If bPF_Active Then
                    If Language = _Language.简体中文 Then
                        Label22.Text = "S1 PF输入 " & RealTimeData(107) & " s"
                    ElseIf Language = _Language.繁体中文 Then
                        Label22.Text = "S1 PF輸入 " & RealTimeData(107) & " s"
                    Else
                        Label22.Text = "S1 PF " & RealTimeData(107) & " s"
                    End If
                Else : Label22.Text = "  - - -"
                End If
            Else : Label22.Text = "  - - -"
            End If

            ' This repeats the check for Label23, using RealTimeData(108) and config value 12
            ' against the same four slots and bits. bPF_Active is reset first so the S1 result
            ' cannot leak into the S2 decision.
            bPF_Active = False
            If RealTimeData(108) > 0 Then
                If (ModConfig(147) = 12 And BitState(BitData(5), 0)) Then
                    bPF_Active = True
                ElseIf (ModConfig(149) = 12 And BitState(BitData(5), 1)) Then
                    bPF_Active = True
                ElseIf (ModConfig(151) = 12 And BitState(BitData(5), 2)) Then
                    bPF_Active = True
                ElseIf (ModConfig(153) = 12 And BitState(BitData(5), 3)) Then
                    bPF_Active = True
                End If
                If bPF_Active Then
                    If Language = _Language.简体中文 Then
                        Label23.Text = "S2 PF输入 " & RealTimeData(108) & " s"
                    ElseIf Language = _Language.繁体中文 Then
                        Label23.Text = "S2 PF輸入 " & RealTimeData(108) & " s"
                    Else
                        Label23.Text = "S2 PF " & RealTimeData(108) & " s"
                    End If
                Else : Label23.Text = "  - - -"
                End If
            Else : Label23.Text = "  - - -"
            End If

            ' Panel3 and Panel4 are shown before the LED calls fill them. The SetLed and SetInput
            ' calls that follow take a number pair in the same order as the BitState calls. For
            ' example, SetInput(7, 4) and (7, 5) use the same word and bits tested above for PM1
            ' and PM2.
            Panel3.Visible = True
            Panel4.Visible = True

            '市电/负载等频率、电压指示灯//U相、V相、W相和L1相、L2相、L3相指示灯   
            SetLed(1, 9, PictureBox1, False) '市电 U相电压正常指示灯
            SetLed(1, 10, PictureBox2, False) '市电 V相电压正常指示灯
            SetLed(1, 13, PictureBox3, False) '市电 W相电压正常指示灯
            SetLed(1, 14, PictureBox4, False) '市电 U相电压异常指示灯
            SetLed(1, 11, PictureBox5, False) '市电 V相电压异常指示灯
            SetLed(1, 12, PictureBox6, False) '市电 W相电压异常指示灯

            SetLed(2, 9, PictureBox28, False) '负载 U相电压正常指示灯
            SetLed(2, 10, PictureBox16, False) '负载 V相电压正常指示灯
            SetLed(2, 13, PictureBox15, False) '负载 W相电压正常指示灯
            SetLed(2, 14, PictureBox14, False) '负载 U相电压异常指示灯
            SetLed(2, 11, PictureBox13, False) '负载 V相电压异常指示灯
            SetLed(2, 12, PictureBox12, False) '负载 W相电压异常指示灯

            ' When ModConfig(342) is 1, the two percentages from RealTimeData(243) and (244) are
            ' shown together with their captions Label24 and Label27. Otherwise all four labels
            ' are hidden, and the percentage texts are left as they were.
            If ModConfig(342) = 1 Then
                Label29.Text = RealTimeData(243) & "%"
                Label30.Text = RealTimeData(244) & "%"
                Label24.Visible = True
                Label27.Visible = True
                Label29.Visible = True
                Label30.Visible = True
            Else
                Label24.Visible = False
                Label27.Visible = False
                Label29.Visible = False
                Label30.Visible = False
            End If

            ' The third percentage appears only when ModConfig(346) is 1 and the monitored
            ' controller name is one of the three listed. Any other name hides it, even when the
            ' config flag is set.
            If (ModConfig(346) = 1) And (ContrMonitorName = "HAT600PBI" Or ContrMonitorName = "HAT600PI" Or ContrMonitorName = "HAT600PS") Then
                Label31.Text = RealTimeData(245) & "%"
                Label31.Visible = True
                Label28.Visible = True
            Else : Label31.Visible = False
                Label28.Visible = False
            End If

            '//报警列表
            Dim listWarn As New List(Of String)
            ' listWarn is filled in a fixed order of bits, not in numeric bit order: bits 11 to 13
            ' are added after 14 and 15. That order is the order shown in ListBox1. The same list
            ' object and strWarnning variable are reused for the fault list further down.
            Dim strWarnning As String
            If BitState(BitData(4), 0) Then listWarn.Add(GetStr(UseStr.S1负载过流警告)) '"S1负载过流警告"
            If BitState(BitData(4), 1) Then listWarn.Add(GetStr(UseStr.S2负载过流警告)) '"S2负载过流警告"
            If BitState(BitData(4), 2) Then listWarn.Add(GetStr(UseStr.强制分断警告报警)) '"强制分断警告报警"
            If BitState(BitData(4), 3) Then listWarn.Add(GetStr(UseStr.电池欠压警告)) '"电池欠压警告"
            If BitState(BitData(4), 4) Then listWarn.Add(GetStr(UseStr.电池过压警告)) '"电池过压警告"
            If BitState(BitData(4), 5) Then listWarn.Add(GetStr(UseStr.同步失败警告)) '"同步失败警告"
            If BitState(BitData(4), 14) Then listWarn.Add(GetStr(UseStr.母线电压异常警告)) '"母线电压异常警告"
            If BitState(BitData(4), 15) Then listWarn.Add(GetStr(UseStr.开关输出电压异常警告)) '"开关输出电压异常警告"
            If BitState(BitData(4), 11) Then listWarn.Add(GetStr(UseStr.市电电压不平衡警告)) '"市电电压不平衡警告"
            If BitState(BitData(4), 12) Then listWarn.Add(GetStr(UseStr.发电电压不平衡警告)) '"发电电压不平衡警告"
            If BitState(BitData(4), 13) Then listWarn.Add(GetStr(UseStr.电流不平衡警告)) '"电流不平衡警告"

            ' The ListBox is rebuilt only when the count differs or a new entry is missing from
            ' it. This keeps the user's selection and scroll position when the list has not
            ' changed. If a warning is replaced by a different one, the counts match but the
            ' Contains check finds the new one missing and forces a rebuild.
            If listWarn.Count <> ListBox1.Items.Count Then  '数量不同，则刷新
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(listWarn.ToArray)
            Else
                For Each strWarnning In listWarn
                    If Not ListBox1.Items.Contains(strWarnning) Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(listWarn.ToArray)
                        Exit For
                    End If
                Next
            End If

            '添加报警红点提示
            If ListBox1.Items.Count > 0 Then
                ' While warnings exist, the background alternates between yellow and white on each
                ' tick, so the label blinks at the timer rate. With no warnings it is forced to
                ' white so it cannot stay stuck on yellow.
                Label57.Text = GetStr(UseStr.警告报警) + "(" + ListBox1.Items.Count.ToString + ")" '"警告(" & ListBox1.Items.Count & ")"
                If Not Label57.BackColor = Color.Yellow Then
                    Label57.BackColor = Color.Yellow
                Else
                    Label57.BackColor = Color.White
                End If
            Else
                Label57.Text = GetStr(UseStr.警告报警) + "(0)" '"警告(0)"
                Label57.BackColor = Color.White
            End If

            ' The fault list draws from BitData(3) and from bits 6 to 10 of BitData(4), which the
            ' warning list above does not use. Faults are added in the order written here.
            listWarn.Clear()
            If BitState(BitData(3), 1) Then listWarn.Add(GetStr(UseStr.S1合闸失败))           '"S1合闸失败"
            If BitState(BitData(3), 2) Then listWarn.Add(GetStr(UseStr.S1分闸失败))           '"S1分闸失败"
            If BitState(BitData(3), 4) Then listWarn.Add(GetStr(UseStr.S2合闸失败))           '"S2合闸失败"
            If BitState(BitData(3), 5) Then listWarn.Add(GetStr(UseStr.S2分闸失败))           '"S2分闸失败"
            If BitState(BitData(3), 8) Then listWarn.Add(GetStr(UseStr.S1负载过流跳闸))       '"S1负载过流跳闸"
            If BitState(BitData(3), 9) Then listWarn.Add(GetStr(UseStr.S2负载过流跳闸))       '"S2负载过流跳闸"
            If BitState(BitData(3), 10) Then listWarn.Add(GetStr(UseStr.强制分断故障))        '"强制分断故障"
            If BitState(BitData(3), 11) Then listWarn.Add(GetStr(UseStr.S1发电机组故障))      '"S1发电机组故障"
            If BitState(BitData(3), 12) Then listWarn.Add(GetStr(UseStr.S2发电机组故障))      '"S2发电机组故障"
            If BitState(BitData(3), 13) Then listWarn.Add(GetStr(UseStr.开关脱扣报警))        '"开关脱扣报警"
            If BitState(BitData(3), 14) Then listWarn.Add(GetStr(UseStr.同步失败故障))        '"同步失败故障"
            If BitState(BitData(3), 15) Then listWarn.Add(GetStr(UseStr.两路同时合闸故障))    '"两路同时合闸故障"

            If BitState(BitData(4), 6) Then listWarn.Add(GetStr(UseStr.S1负载端无电故障))    '"S1负载端无电故障"
            If BitState(BitData(4), 7) Then listWarn.Add(GetStr(UseStr.S2负载端无电故障))    '"S2负载端无电故障"
            If BitState(BitData(4), 8) Then listWarn.Add(GetStr(UseStr.开关输出电压异常故障)) '"开关输出电压异常故障"
            If BitState(BitData(4), 9) Then listWarn.Add(GetStr(UseStr.S1开关脱扣故障))      '"S1开关脱扣故障"
            If BitState(BitData(4), 10) Then listWarn.Add(GetStr(UseStr.S2开关脱扣故障))      '"S2开关脱扣故障"

            If BitState(BitData(3), 3) Then listWarn.Add(GetStr(UseStr.市电电压不平衡故障))    '"市电电压不平衡故障"
            If BitState(BitData(3), 6) Then listWarn.Add(GetStr(UseStr.发电电压不平衡故障))    '"发电电压不平衡故障"
            If BitState(BitData(3), 7) Then listWarn.Add(GetStr(UseStr.电流不平衡故障))        '"电流不平衡故障"

            ' This uses the same rebuild-only-on-change rule as ListBox1, applied to the fault
            ' list in ListBox2.
            If listWarn.Count <> ListBox2.Items.Count Then  '数量不同，则刷新
                ListBox2.Items.Clear()
                ListBox2.Items.AddRange(listWarn.ToArray)
            Else
                For Each strWarnning In listWarn
                    If Not ListBox2.Items.Contains(strWarnning) Then
                        ListBox2.Items.Clear()
                        ListBox2.Items.AddRange(listWarn.ToArray)
                        Exit For
                    End If
                Next
            End If

            '添加报警红点提示
            If ListBox2.Items.Count > 0 Then
                ' Same blink logic as the warning label, but the colours alternate between red and
                ' white.
                Label10.Text = GetStr(UseStr.故障报警) + "(" + ListBox2.Items.Count.ToString + ")" '"故障(" & ListBox2.Items.Count & ")"
                If Not Label10.BackColor = Color.Red Then
                    Label10.BackColor = Color.Red
                Else
                    Label10.BackColor = Color.White
                End If
            Else
                Label10.Text = GetStr(UseStr.故障报警) + "(0)" '"故障(0)"
                Label10.BackColor = Color.White
            End If

            ' Only when ModConfig(7) equals CONTROL_MODE.STANDBY are Button11 and Button12 shown
            ' and the start/stop button captions rewritten per language. In other modes the extra
            ' buttons are hidden, and the two captions keep whatever text they had before.
            If ModConfig(7) = Enums.CONTROL_MODE.STANDBY Then  '备机模式，
                Button11.Visible = True
                Button12.Visible = True
                If Language = _Language.简体中文 Then
                    ButtonGenStart.Text = "机组1开机"
                    ButtonGenStop.Text = "机组1停机"
                ElseIf Language = _Language.繁体中文 Then
                    ButtonGenStart.Text = "機組1開機"
                    ButtonGenStop.Text = "機組1停機"
                Else
                    ButtonGenStart.Text = "GenSet 1 Start"
                    ButtonGenStop.Text = "GenSet 1 Stop"
                End If

            Else
                Button11.Visible = False
                Button12.Visible = False
            End If

            ' Each programmable input caption is looked up from its config slot (147, 149, 151,
            ' 153). These are the same slots the PF checks above test against 11 and 12. The error
            ' branch puts fixed GetStr captions back in their place.
            Label65.Text = GetDisplayStr(Input_C, Input_TW, Input_E, ModConfig(147)) '"可编程输入口1"
            Label64.Text = GetDisplayStr(Input_C, Input_TW, Input_E, ModConfig(149)) '"可编程输入口2"
            Label63.Text = GetDisplayStr(Input_C, Input_TW, Input_E, ModConfig(151)) '"可编程输入口3"
            Label62.Text = GetDisplayStr(Input_C, Input_TW, Input_E, ModConfig(153)) '"可编程输入口4"

            Label61.Text = GetStr(UseStr.QS1开关合闸状态) '"  QS1开关合闸状态"
            Label60.Text = GetStr(UseStr.QS2开关合闸状态) '"  QS2开关合闸状态"

            '(标识,板子端口/序号)
            SetInput(5, 0, PictureBox37)
            ' The four SetInput calls on word 5 use bits 0 to 3, the same bits the PF checks tie
            ' to the four input slots.
            SetInput(5, 1, PictureBox36)
            SetInput(5, 2, PictureBox35)
            SetInput(5, 3, PictureBox34)

            SetInput(7, 4, PictureBox33)
            SetInput(7, 5, PictureBox32)

            ' The six output captions come from every second config slot from 172 to 182. The
            ' comments on the RemoteOutput calls below pair each of those slots with the next one
            ' up.
            Label74.Text = GetDisplayStr(Output_C, Output_TW, Output_E, ModConfig(172))   '可编程输出口
            Label73.Text = GetDisplayStr(Output_C, Output_TW, Output_E, ModConfig(174))
            Label72.Text = GetDisplayStr(Output_C, Output_TW, Output_E, ModConfig(176))
            Label71.Text = GetDisplayStr(Output_C, Output_TW, Output_E, ModConfig(178))
            Label70.Text = GetDisplayStr(Output_C, Output_TW, Output_E, ModConfig(180))
            Label69.Text = GetDisplayStr(Output_C, Output_TW, Output_E, ModConfig(182))

            ' All SetLed calls in this block pass True as the last argument, while the supply and
            ' load phase LEDs above pass False.
            SetLed(6, 0, PictureBox79, True)
            SetLed(6, 1, PictureBox78, True)
            SetLed(6, 2, PictureBox77, True)
            SetLed(6, 3, PictureBox76, True)
            SetLed(6, 4, PictureBox75, True)
            SetLed(6, 5, PictureBox74, True)

            SetLed(7, 0, PictureBox10, True)
            SetLed(7, 2, PictureBox11, True)

            '//指示灯状态机合闸控制
            RemoteOutput(Enums.Config_Output.辅助合闸, Btn_11, Btn_12)         '172/173
            ' Each RemoteOutput call receives one Config_Output value and the pair of buttons for
            ' that output row.
            RemoteOutput(Enums.Config_Output.辅助分闸, Button1, Button2)       '174/175
            RemoteOutput(Enums.Config_Output.辅助报警开, Button3, Button4)     '176/177
            RemoteOutput(Enums.Config_Output.辅助报警关, Button5, Button6)     '178/179
            RemoteOutput(Enums.Config_Output.辅助试验, Button7, Button8)       '180/181
            RemoteOutput(Enums.Config_Output.辅助复位, Button9, Button10)      '182/183

            RemoteOutput(Enums.Config_Output.辅助复位, Button9, Button10)      '182/183

            ' Both ModuleData values at indexes 5 and 10 are divided by ten and shown with one
            ' decimal place after a "V". The two three-part labels pad each part to two digits, so
            ' parts 3, 7 and 9 become "03-07-09". The time label below uses the same padding on
            ' RealTimeData 100 to 106, prefixes "20" to the two-digit first part, and puts
            ' RealTimeData(103) unpadded in brackets.
            Label75.Text = ContrMonitorName
            Label66.Text = "V" & Format(ModuleData(5) / 10, "0.0")
            Label59.Text = Format(ModuleData(7), "00") & "-" & Format(ModuleData(8), "00") & "-" & Format(ModuleData(9), "00")
            Label58.Text = "V" & Format(ModuleData(10) / 10, "0.0")
            Label54.Text = Format(ModuleData(12), "00") & "-" & Format(ModuleData(13), "00") & "-" & Format(ModuleData(14), "00")

            '当前时间
            Label21.Text = "20" & Format(RealTimeData(100), "00") & "-" & Format(RealTimeData(101), "00") & "-" & Format(RealTimeData(102), "00") & "(" & RealTimeData(103) & ") " & Format(RealTimeData(104), "00") & ":" & Format(RealTimeData(105), "00") & ":" & Format(RealTimeData(106), "00")


        End If
    End Sub

End Class
