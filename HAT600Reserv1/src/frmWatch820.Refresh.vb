' Repaints the controller monitor form on every Timer1 tick, using the shared RealTimeByteData and
' RealTimeData arrays and the BigConfig_3000 and BigConfig_3200 configuration lists. When the link
' reports an error, or the connected controller's name differs from the configured one, the
' handler blanks every indicator, disables the command buttons and returns without reading any
' controller data. Otherwise it re-enables the buttons and then updates, in this order: the switch
' and source indicators, the four status lines with optional timers, the warning and fault lists
' with their counters, the input and output panels, and the identity and clock labels. State
' carries from one tick to the next in the list boxes and the two header back colours, and that is
' what makes the headers blink and lets the alarm lists keep their contents.
Imports NorleNix.Specifc
Imports System.Runtime.InteropServices
Imports NorleNix.AutoConfig
Imports System.Math
Imports NorleNix.Communication.Master
Imports NorleNix.ModBus
Imports NorleNix.SharedFun
Imports NorleNix.Define
Imports NorleNix.Common
Imports NorleNix

Partial Public Class frmWatch820
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Or is not short-circuiting, so all three conditions are evaluated. Any one of them sends
        ' the tick into the blank-out branch.
        If ComData_Err Or Com_Err Or ContrConfigName <> ContrMonitorName Then
            PicLed1.Image = My.Resources.c1
            PicLed3.Image = My.Resources.c1
            PictureBox29.Image = My.Resources.LED_Gray
            PictureBox30.Image = My.Resources.LED_Gray
            ' Led1 and Led2 are hidden here and made visible again only by bits 4 and 5 of word 7
            ' further down, so a lost link always drops both closed-switch markers.
            Led1.Visible = False
            Led2.Visible = False
            PM1.Image = My.Resources.开关_竖上左开
            PM2.Image = My.Resources.开关_竖上右开
            Label52.Visible = False
            Label51.Visible = False

            Label51.Text = GetStr(UseStr.备用)
            Label52.Text = GetStr(UseStr.主用)
            Button11.Enabled = False
            Button12.Enabled = False
            ButtonM1.Enabled = False
            ButtonMO.Enabled = False
            ButtonM2.Enabled = False
            Button14.Enabled = False
            Button21.Enabled = False
            ButtonG1Start.Enabled = False
            ButtonG1Stop.Enabled = False
            ButtonG2Start.Enabled = False
            ButtonG2Stop.Enabled = False
            Button18.Enabled = False

            Panel3.Visible = False
            Panel4.Visible = False
            Label95.Visible = False
            Label22.Visible = False
            ' The four status lines get a fixed placeholder so that stale status text and timers
            ' from the last good tick are not left on screen.
            lbl_Status_S1.Text = "  - - -"
            lbl_Status_S2.Text = "  - - -"
            lbl_Status_Gen.Text = "  - - -"
            lbl_Status_ATS.Text = "  - - -"

            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            LabelIn5.Text = GetStr(UseStr.可编程输入口5)
            LabelIn6.Text = GetStr(UseStr.可编程输入口6)
            LabelIn7.Text = GetStr(UseStr.可编程输入口7)
            LabelIn8.Text = GetStr(UseStr.可编程输入口8)
            LabelIn9.Text = GetStr(UseStr.可编程输入口9)
            LabelInS1.Text = GetStr(UseStr.MS1开关合闸状态)
            LabelInS2.Text = GetStr(UseStr.MS2开关合闸状态)

            ' Every control in Panel5 is treated as a PictureBox and gets the open-switch image,
            ' which clears all input indicators at once.
            For Each pic As PictureBox In Panel5.Controls
                pic.Image = My.Resources.开关_断
            Next
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)
            LabelOut8.Text = GetStr(UseStr.可编程输出口8)
            LabelOut9.Text = GetStr(UseStr.可编程输出口9)
            LabelOut10.Text = GetStr(UseStr.可编程输出口10)
            LabelOut11.Text = GetStr(UseStr.可编程输出口11)
            LabelOut12.Text = GetStr(UseStr.可编程输出口12)
            ' Every control in Panel6 is treated as a PictureBox and set to grey, which clears all
            ' output indicators at once.
            For Each pic As PictureBox In Panel6.Controls
                pic.Image = My.Resources.LED_Gray
            Next

            Label75.Text = "---"
            Label66.Text = "---"
            Label59.Text = "---"
            Label58.Text = "---"
            Label54.Text = "---"
            Label21.Text = "---"

            ' Emptying both alarm lists means the first connected tick sees a count mismatch and
            ' rebuilds them from scratch, unless that tick also finds no alarms.
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            ' Returning here keeps the rest of the handler from reading RealTimeData or the config
            ' lists while the link is bad.
            Exit Sub
        Else
            ' The buttons are re-enabled on every connected tick, so any other code that disables
            ' them is overridden within one timer interval.
            Button11.Enabled = True
            Button12.Enabled = True
            ButtonM1.Enabled = True
            ButtonMO.Enabled = True
            ButtonM2.Enabled = True
            Button14.Enabled = True
            Button21.Enabled = True
            ButtonG1Start.Enabled = True
            ButtonG1Stop.Enabled = True
            ButtonG2Start.Enabled = True
            ButtonG2Stop.Enabled = True
            Button18.Enabled = True

            ' PicLed1 and PicLed3 follow bit 0 of bytes 1 and 2 respectively, using c2 when the
            ' bit is set and c1 when it is clear.
            If BitByteN(RealTimeByteData(1), 0) Then
                PicLed1.Image = My.Resources.c2
            Else
                PicLed1.Image = My.Resources.c1
            End If

            ' Bits 4 and 5 of word 7 drive both the PM1/PM2 switch images and the Led1/Led2
            ' markers. The same two bits are passed to SetInput for PictureBoxInS1 and
            ' PictureBoxInS2 below.
            If BitByteN(RealTimeByteData(7), 4) Then
                PM1.Image = My.Resources.开关_竖上左合
                Led1.Visible = True
            Else
                PM1.Image = My.Resources.开关_竖上左开
                Led1.Visible = False
            End If

            If BitByteN(RealTimeByteData(2), 0) Then
                PicLed3.Image = My.Resources.c2
            Else
                PicLed3.Image = My.Resources.c1
            End If

            If BitByteN(RealTimeByteData(7), 5) Then

                PM2.Image = My.Resources.开关_竖上右合
                Led2.Visible = True
            Else
                PM2.Image = My.Resources.开关_竖上右开
                Led2.Visible = False
            End If

            Label52.Visible = True
            Label51.Visible = True

            Label95.Visible = True
            Label22.Visible = True

            Label51.Text = GetStr(UseStr.备用)
            Label52.Text = GetStr(UseStr.主用)
            ' The temperature text is whatever GetMonitorValue returns for word 79 with the -1
            ' argument, followed by the degree-Celsius sign.
            Label22.Text = GetMonitorValue(RealTimeData(79), -1) & "℃"
            ' Bit 11 of word 9 selects which of two mode strings Label95 shows.
            If BitByteN(RealTimeByteData(9), 11) Then
                Label95.Text = GetStr(UseStr.自投自复)

            Else
                Label95.Text = GetStr(UseStr.自投不自复)

            End If
            '机组AB功能
            If BitByteN(RealTimeByteData(0), 10) Then '机组模式,true时为B组,0：A组，1：B组
                ' These two bit tests overwrite the default texts assigned just above, so bits 10
                ' and 11 of word 0 decide which of Label52 and Label51 reads 主用 and which reads
                ' 备用.
                Label52.Text = GetStr(UseStr.主用)
            Else
                Label52.Text = GetStr(UseStr.备用)
            End If
            If BitByteN(RealTimeByteData(0), 11) Then '机组选择，True时为B组,0:A组，1：B组
                Label51.Text = GetStr(UseStr.主用)
            Else
                Label51.Text = GetStr(UseStr.备用)
            End If

            '手操器收到功能设置2的第9字节的默认返回有效字节时，为手动分合闸，否则是手自动分合闸

            If BitByteN(RealTimeByteData(0), 8) Then
                ' Bit 8 of word 0 lights exactly one of PictureBox29 and PictureBox30, with bit
                ' set lighting PictureBox30 and bit clear lighting PictureBox29.
                PictureBox29.Image = My.Resources.LED_Gray
                PictureBox30.Image = My.Resources.LED亮
            Else
                PictureBox29.Image = My.Resources.LED亮
                PictureBox30.Image = My.Resources.LED_Gray
            End If

            ' Each status line uses a pair of words: the even word (88) is the status code
            ' translated through the Status_S1 tables, and the odd word (89) is an optional timer.
            ' A timer of 0 shows no time. If bit 15 is set, the low 15 bits go to DisplayTime_min;
            ' otherwise the whole word goes to DisplayTime_sec. For example, &H8005 calls
            ' DisplayTime_min(5), and 30 calls DisplayTime_sec(30).
            If RealTimeData(89) = 0 Then
                lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88))
            Else
                If BitByteN(RealTimeData(89), 15) Then
                    lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88)) & "    " & DisplayTime_min(RealTimeData(89) And &H7FFF)
                Else
                    lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88)) & "    " & DisplayTime_sec(RealTimeData(89))
                End If
            End If

            ' Same scheme as S1, with word 90 as the code and word 91 as the timer.
            If RealTimeData(91) = 0 Then
                lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90))
            Else
                If BitByteN(RealTimeData(91), 15) Then
                    lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90)) & "    " & DisplayTime_min(RealTimeData(91) And &H7FFF)
                Else
                    lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90)) & "    " & DisplayTime_sec(RealTimeData(91))
                End If
            End If

            ' Same scheme, with word 92 as the code and word 93 as the timer for the Status_Gen
            ' tables.
            If RealTimeData(93) = 0 Then
                lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92))
            Else
                If BitByteN(RealTimeData(93), 15) Then
                    lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92)) & "    " & DisplayTime_min(RealTimeData(93) And &H7FFF)
                Else
                    lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92)) & "    " & DisplayTime_sec(RealTimeData(93))
                End If
            End If

            ' Same scheme, with word 94 as the code and word 95 as the timer for the Status_ATS
            ' tables.
            If RealTimeData(95) = 0 Then
                lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(94))
            Else
                If BitByteN(RealTimeData(95), 15) Then
                    lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(94)) & "    " & DisplayTime_min(RealTimeData(95) And &H7FFF)
                Else
                    lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(94)) & "    " & DisplayTime_sec(RealTimeData(95))
                End If
            End If


            Panel3.Visible = True
            Panel4.Visible = True

            ' SetLed is called with a word index (1, 2 or 3), a bit number and a target picture.
            ' Word 1 bits 9 to 14 feed the first six pictures, word 2 bits 9 to 14 feed the
            ' matching second set, and word 3 bits 1, 2, 4 and 5 feed the remaining four.
            SetLed(1, 9, PictureBox1, False)
            SetLed(1, 10, PictureBox2, False)
            SetLed(1, 13, PictureBox3, False)
            SetLed(1, 14, PictureBox4, False)
            SetLed(1, 11, PictureBox5, False)
            SetLed(1, 12, PictureBox6, False)

            SetLed(3, 1, PictureBox7, False)
            SetLed(3, 2, PictureBox8, False)

            SetLed(2, 9, PictureBox28, False)
            SetLed(2, 10, PictureBox16, False)
            SetLed(2, 13, PictureBox15, False)
            SetLed(2, 14, PictureBox14, False)
            SetLed(2, 11, PictureBox13, False)
            SetLed(2, 12, PictureBox12, False)

            SetLed(3, 4, PictureBox11, False)
            SetLed(3, 5, PictureBox10, False)

            ' The warning list is built in a fixed order from the listed bits of word 4, one
            ' string per set bit.
            Dim lstr As New List(Of String)
            If BitState(RealTimeByteData(4), 0) Then lstr.Add(GetStr(UseStr.S1负载过流警告))
            If BitState(RealTimeByteData(4), 1) Then lstr.Add(GetStr(UseStr.S2负载过流警告))
            If BitState(RealTimeByteData(4), 2) Then lstr.Add(GetStr(UseStr.强制分断警告报警))
            If BitState(RealTimeByteData(4), 3) Then lstr.Add(GetStr(UseStr.电池欠压警告))
            If BitState(RealTimeByteData(4), 4) Then lstr.Add(GetStr(UseStr.电池过压警告))
            If BitState(RealTimeByteData(4), 5) Then lstr.Add(GetStr(UseStr.同步失败警告))
            If BitState(RealTimeByteData(4), 7) Then lstr.Add(GetStr(UseStr.温度传感器开路警告))

            ' The list box is rebuilt only when the count changes or a new string is missing from
            ' it. An unchanged alarm set therefore leaves the items untouched between ticks, which
            ' avoids clearing the ListBox, and with it the user's selection, every second. Two
            ' sets with the same members in a different order count as unchanged.
            If lstr.Count <> ListBox1.Items.Count Then
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(lstr.ToArray)
            Else
                For Each s As String In lstr
                    If Not ListBox1.Items.Contains(s) Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(lstr.ToArray)
                        Exit For
                    End If
                Next
            End If
            ' While warnings exist, the header swaps between yellow and white on each tick, so it
            ' blinks at the timer interval. With no warnings, the text and the back colour are reset.
            If ListBox1.Items.Count > 0 Then
                Label57.Text = GetStr(UseStr.警告报警) & "(" & ListBox1.Items.Count & ")"
                If Label57.BackColor <> Color.Yellow Then
                    Label57.BackColor = Color.Yellow
                Else
                    Label57.BackColor = Color.White
                End If
            Else
                Label57.Text = GetStr(UseStr.警告报警) & "(0)"
                Label57.BackColor = Color.White
            End If
            ' lstr is cleared and reused, so the fault list below starts empty and is independent
            ' of the warnings.
            lstr.Clear()

            ' Fault strings come from the listed bits of word 3. Bit 15 is tested before bit 14,
            ' so 同步失败故障 ends up last whenever several faults are present.
            If BitState(RealTimeByteData(3), 1) Then lstr.Add(GetStr(UseStr.S1合闸失败))
            If BitState(RealTimeByteData(3), 2) Then lstr.Add(GetStr(UseStr.S1分闸失败))
            If BitState(RealTimeByteData(3), 4) Then lstr.Add(GetStr(UseStr.S2合闸失败))
            If BitState(RealTimeByteData(3), 5) Then lstr.Add(GetStr(UseStr.S2分闸失败))
            If BitState(RealTimeByteData(3), 8) Then lstr.Add(GetStr(UseStr.S1负载过流跳闸))
            If BitState(RealTimeByteData(3), 9) Then lstr.Add(GetStr(UseStr.S2负载过流跳闸))
            If BitState(RealTimeByteData(3), 10) Then lstr.Add(GetStr(UseStr.强制分断故障报警))
            If BitState(RealTimeByteData(3), 11) Then lstr.Add(GetStr(UseStr.S1发电机组故障))
            If BitState(RealTimeByteData(3), 12) Then lstr.Add(GetStr(UseStr.S2发电机组故障))
            If BitState(RealTimeByteData(3), 13) Then lstr.Add(GetStr(UseStr.S1开关脱扣报警))
            If BitState(RealTimeByteData(3), 15) Then lstr.Add(GetStr(UseStr.S2开关脱扣报警))
            If BitState(RealTimeByteData(3), 14) Then lstr.Add(GetStr(UseStr.同步失败故障))

            ' This uses the same rebuild-only-on-change test as the warning list, here applied to
            ' ListBox2.
            If lstr.Count <> ListBox2.Items.Count Then
                ListBox2.Items.Clear()
                ListBox2.Items.AddRange(lstr.ToArray)
            Else
                For Each s As String In lstr
                    If Not ListBox2.Items.Contains(s) Then
                        ListBox2.Items.Clear()
                        ListBox2.Items.AddRange(lstr.ToArray)
                        Exit For
                    End If
                Next
            End If
            ' This fault header mirrors the warning header, alternating Red and White on each tick
            ' while faults exist and resetting to White with a count of 0 when none remain.
            If ListBox2.Items.Count > 0 Then
                Label10.Text = GetStr(UseStr.故障报警) & "(" & ListBox2.Items.Count & ")"
                If Label10.BackColor <> Color.Red Then
                    Label10.BackColor = Color.Red
                Else
                    Label10.BackColor = Color.White
                End If
            Else
                Label10.Text = GetStr(UseStr.故障报警) & "(0)"
                Label10.BackColor = Color.White
            End If

            ' Input n takes its label from the even entry ConfigList(2*(n-1)) of BigConfig_3000,
            ' so input 5 reads ConfigList(8). The text comes from GetDisplayStr over the three
            ' Input tables.
            LabelIn1.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(0).ModValue)   '可编程输入口1
            LabelIn2.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(2).ModValue)   '可编程输入口2
            LabelIn3.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(4).ModValue)   '可编程输入口3
            LabelIn4.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(6).ModValue)   '可编程输入口4
            LabelIn5.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(8).ModValue)   '可编程输入口5
            LabelIn6.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(10).ModValue)  '可编程输入口6
            LabelIn7.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(12).ModValue)  '可编程输入口7
            LabelIn8.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(14).ModValue)  '可编程输入口8
            LabelIn9.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(16).ModValue)  '可编程输入口9
            ' Unlike the configurable inputs, the two switch-state inputs always show their fixed
            ' captions.
            LabelInS1.Text = GetStr(UseStr.MS1开关合闸状态)
            LabelInS2.Text = GetStr(UseStr.MS2开关合闸状态)

            ' Inputs 1 to 9 read bits 0 to 8 of word 5 in order. The two switch inputs read bits 4
            ' and 5 of word 7, the same bits that drive PM1 and PM2 above.
            SetInput(5, 0, PictureBoxIn1)  '可编程输入口1  辅助输入1
            SetInput(5, 1, PictureBoxIn2)  '可编程输入口2  辅助输入2
            SetInput(5, 2, PictureBoxIn3)  '可编程输入口3  辅助输入3
            SetInput(5, 3, PictureBoxIn4)  '可编程输入口4  辅助输入4
            SetInput(5, 4, PictureBoxIn5)  '可编程输入口5  辅助输入5
            SetInput(5, 5, PictureBoxIn6)  '可编程输入口6  辅助输入6
            SetInput(5, 6, PictureBoxIn7)  '可编程输入口7  辅助输入7
            SetInput(5, 7, PictureBoxIn8)  '可编程输入口8  辅助输入8
            SetInput(5, 8, PictureBoxIn9)  '可编程输入口9  辅助输入9
            SetInput(7, 4, PictureBoxInS1) '可编程输入口10 辅助输入10
            SetInput(7, 5, PictureBoxInS2) '可编程输入口11 辅助输入11

            ' Output n takes its label from the odd entry ConfigList(2n-1) of BigConfig_3200, so
            ' output 4 reads ConfigList(7) and output 12 reads ConfigList(23).
            LabelOut1.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(1).ModValue)    '可编程输出口1
            LabelOut2.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(3).ModValue)    '可编程输出口2
            LabelOut3.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(5).ModValue)    '可编程输出口3
            LabelOut4.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(7).ModValue)    '可编程输出口4
            LabelOut5.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(9).ModValue)    '可编程输出口5
            LabelOut6.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(11).ModValue)   '可编程输出口6
            LabelOut7.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(13).ModValue)   '可编程输出口7
            LabelOut8.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(15).ModValue)   '可编程输出口8
            LabelOut9.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(17).ModValue)   '可编程输出口9

            LabelOut10.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(19).ModValue)   '可编程输出口10
            LabelOut11.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(21).ModValue)   '可编程输出口11
            LabelOut12.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(23).ModValue)   '可编程输出口12

            ' Each SetLedOutPut call receives the odd config entry (2n-1), the even entry just
            ' before it (2n-2), word 6, bit n-1 and output n's picture. For example, output 4
            ' passes ConfigList(7), ConfigList(6), 6 and bit 3. Keep the index pairs in step with
            ' the label lines above if outputs are added.
            SetLedOutPut(BigConfig_3200.ConfigList(1).ModValue, BigConfig_3200.ConfigList(0).ModValue, 6, 0, PictureBoxOut1, True)
            SetLedOutPut(BigConfig_3200.ConfigList(3).ModValue, BigConfig_3200.ConfigList(2).ModValue, 6, 1, PictureBoxOut2, True)
            SetLedOutPut(BigConfig_3200.ConfigList(5).ModValue, BigConfig_3200.ConfigList(4).ModValue, 6, 2, PictureBoxOut3, True)
            SetLedOutPut(BigConfig_3200.ConfigList(7).ModValue, BigConfig_3200.ConfigList(6).ModValue, 6, 3, PictureBoxOut4, True)
            SetLedOutPut(BigConfig_3200.ConfigList(9).ModValue, BigConfig_3200.ConfigList(8).ModValue, 6, 4, PictureBoxOut5, True)
            SetLedOutPut(BigConfig_3200.ConfigList(11).ModValue, BigConfig_3200.ConfigList(10).ModValue, 6, 5, PictureBoxOut6, True)
            SetLedOutPut(BigConfig_3200.ConfigList(13).ModValue, BigConfig_3200.ConfigList(12).ModValue, 6, 6, PictureBoxOut7, True)
            SetLedOutPut(BigConfig_3200.ConfigList(15).ModValue, BigConfig_3200.ConfigList(14).ModValue, 6, 7, PictureBoxOut8, True)
            SetLedOutPut(BigConfig_3200.ConfigList(17).ModValue, BigConfig_3200.ConfigList(16).ModValue, 6, 8, PictureBoxOut9, True)
            SetLedOutPut(BigConfig_3200.ConfigList(19).ModValue, BigConfig_3200.ConfigList(18).ModValue, 6, 9, PictureBoxOut10, True)
            SetLedOutPut(BigConfig_3200.ConfigList(21).ModValue, BigConfig_3200.ConfigList(20).ModValue, 6, 10, PictureBoxOut11, True)
            SetLedOutPut(BigConfig_3200.ConfigList(23).ModValue, BigConfig_3200.ConfigList(22).ModValue, 6, 11, PictureBoxOut12, True)

            ' RemoteOutput receives the same odd config entry as the output label together with
            ' that output's A and B buttons. Only outputs 1 to 10 have a button pair wired here.
            RemoteOutput(BigConfig_3200.ConfigList(1).ModValue, BtnA_1, BtnB_1)
            RemoteOutput(BigConfig_3200.ConfigList(3).ModValue, BtnA_2, BtnB_2)
            RemoteOutput(BigConfig_3200.ConfigList(5).ModValue, BtnA_3, BtnB_3)
            RemoteOutput(BigConfig_3200.ConfigList(7).ModValue, BtnA_4, BtnB_4)
            RemoteOutput(BigConfig_3200.ConfigList(9).ModValue, BtnA_5, BtnB_5)
            RemoteOutput(BigConfig_3200.ConfigList(11).ModValue, BtnA_6, BtnB_6)
            RemoteOutput(BigConfig_3200.ConfigList(13).ModValue, BtnA_7, BtnB_7)
            RemoteOutput(BigConfig_3200.ConfigList(15).ModValue, BtnA_8, BtnB_8)
            RemoteOutput(BigConfig_3200.ConfigList(17).ModValue, BtnA_9, BtnB_9)
            RemoteOutput(BigConfig_3200.ConfigList(19).ModValue, BtnA_10, BtnB_10)


            ' These identity labels are the same ones reset to "---" in the disconnected branch.
            ' ContrMonitorName is also the value compared with ContrConfigName at the top of the
            ' handler.
            Label75.Text = ContrMonitorName
            Label66.Text = ContrMonitorSofVersion
            Label59.Text = ContrMonitorSofVersionDate
            Label58.Text = ContrMonitorHardVersion
            Label54.Text = ContrMonitorHardVersionDate
            ' The controller clock occupies words 100 to 106. The year is stored as two digits and
            ' prefixed with "20", and each field is zero-padded to two digits (a value of 5 prints
            ' as "05"), except word 103, which is printed unpadded inside parentheses.
            Label21.Text = "20" & Format(RealTimeData(100), "00") & "-" & _
                           Format(RealTimeData(101), "00") & "-" & Format(RealTimeData(102), "00") & "(" & RealTimeData(103) & ") " & _
                           Format(RealTimeData(104), "00") & ":" & Format(RealTimeData(105), "00") & ":" & Format(RealTimeData(106), "00")

        End If
    End Sub


End Class
