' Refreshes the watch screen on each timer tick from the shared arrays RealTimeData and
' RealTimeByteData and from the configuration lists, turning single bits and whole words into lamp
' images, switch pictures, status texts with timers, warning and fault lists, I/O labels, output
' buttons, version strings and the device clock. When a data or communication error flag is set,
' or the monitored controller name differs from the configured one, every indicator is reset to an
' idle look and the tick ends early. Otherwise each block below reads its own words or bits, so
' the blocks can be reordered without changing the result.
Imports NorleNix.Common
Imports HAT660.Common_660
Imports HAT660.Define_660
Imports HAT660.Mod_Enum_660
Imports HAT660.ParaSet_660

Partial Public Class frmWatch


#Region "定时执行"


    ''' <summary>
    ''' Reads only shared state and never requests data itself, so what is shown is whatever was
    ''' last stored in the arrays when the tick fires.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Any one of the three conditions is enough: a data error, a communication error, or a
        ' name mismatch between the monitored and the configured controller.
        If ComData_Err Or Com_Err Or ContrMonitorName <> ContrConfigName Then
            ' Disabling Panel11 keeps its controls from being used while no matching live data is
            ' available.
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

            ' Input and output labels fall back to their default port names here, because the live
            ' branch overwrites them with names taken from the configuration lists.
            Label65.Text = GetStr(UseStr.可编程输入口1)
            Label64.Text = GetStr(UseStr.可编程输入口2)
            Label63.Text = GetStr(UseStr.可编程输入口3)
            Label24.Text = GetStr(UseStr.可编程输入口4)
            Label27.Text = GetStr(UseStr.可编程输入口5)
            Label28.Text = GetStr(UseStr.可编程输入口6)
            Label29.Text = GetStr(UseStr.可编程输入口7)

            Label61.Text = GetStr(UseStr.QS1开关合闸状态)
            Label60.Text = GetStr(UseStr.QS2开关合闸状态)

            ' The For Each casts every child of Panel5, and later of Panel2, to PictureBox, so any
            ' other control type placed in either panel would raise an InvalidCastException on
            ' this tick.
            Dim pic As PictureBox
            For Each pic In Panel5.Controls
                pic.Image = My.Resources.开关_断
            Next

            Label74.Text = GetStr(UseStr.可编程输出口1)
            Label73.Text = GetStr(UseStr.可编程输出口2)
            Label72.Text = GetStr(UseStr.可编程输出口3)
            Label71.Text = GetStr(UseStr.可编程输出口4)
            Label70.Text = GetStr(UseStr.可编程输出口5)
            Label69.Text = GetStr(UseStr.可编程输出口6)
            Label18.Text = GetStr(UseStr.可编程输出口7)

            For Each pic In Panel2.Controls
                pic.Image = My.Resources.Gray_ULight
            Next

            Label75.Text = "---"
            Label66.Text = "---"
            Label59.Text = "---"
            Label58.Text = "---"
            Label54.Text = "---"
            Label21.Text = "---"

            ' Clearing both lists makes the next live tick see a count mismatch whenever any alarm
            ' is active, which forces a full reload of the list text.
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()

            ' Leaving here skips all decoding below, so no indicator is drawn from data that does
            ' not belong to the configured controller.
            Exit Sub

        End If

        Panel11.Enabled = True

        Label87.Visible = True
        Label88.Visible = True
        Label89.Visible = True


        ' Word 99 equal to 1 selects the auto-restore text and hides Label17; any other value
        ' selects the no-restore text, shows Label17, and lets word 97 equal to 1 pick the valid
        ' mutual-backup text rather than the invalid one.
        If RealTimeData(99) = 1 Then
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

        '--------------------------------------------------------------------------
        If BitState(RealTimeByteData(1), 0) Then
            ' Bit 0 of RealTimeByteData(1) drives PicLed1 and bit 4 of RealTimeByteData(7) the PM1
            ' switch image; the second side repeats this below with bit 0 of RealTimeByteData(2)
            ' and bit 5 of the same word 7.
            PicLed1.Image = My.Resources.c2
        Else
            PicLed1.Image = My.Resources.c1
        End If

        If BitState(RealTimeByteData(7), 4) Then
            PM1.Image = My.Resources.开关_竖上左合
        Else
            PM1.Image = My.Resources.开关_竖上左开
        End If
        '--------------------------------------------------------------------------
        If BitState(RealTimeByteData(2), 0) Then
            PicLed2.Image = My.Resources.c2
        Else
            PicLed2.Image = My.Resources.c1
        End If

        If BitState(RealTimeByteData(7), 5) Then
            PM2.Image = My.Resources.开关_竖上右合
        Else
            PM2.Image = My.Resources.开关_竖上右开
        End If
        '--------------------------------------------------------------------------
        If BitState(RealTimeByteData(0), 8) Then
            ' The two lamps are mutually exclusive: a set bit 8 of word 0 lights PictureBox61 and
            ' greys PictureBox57, and a clear bit does the reverse.
            PictureBox57.Image = My.Resources.Gray_ULight
            PictureBox61.Image = My.Resources.LED亮
        Else
            PictureBox57.Image = My.Resources.LED亮
            PictureBox61.Image = My.Resources.Gray_ULight
        End If
        '--------------------------------------------------------------------------
        If BitState(RealTimeByteData(0), 10) Then
            ' The bit is stored as a Boolean in Tag so the language branch can choose the text
            ' without testing the bit again; bit 10 feeds Label87 and bit 11 feeds Label88 in the
            ' same way.
            Label87.Tag = True
        Else
            Label87.Tag = False
        End If

        If Language = NorleNix.Common._Language.简体中文 Then
            ' IIf evaluates both strings and returns Object, which is why Tag is passed through
            ' CBool; the English "Slave" text carries a leading space.
            Label87.Text = IIf(CBool(Label87.Tag), "主用", "备用")
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Label87.Text = IIf(CBool(Label87.Tag), "主用", "備用")
        Else
            Label87.Text = IIf(CBool(Label87.Tag), "Master", " Slave")
        End If

        '--------------------------------------------------------------------------
        If BitState(RealTimeByteData(0), 11) Then
            Label88.Tag = True
        Else
            Label88.Tag = False
        End If

        If Language = NorleNix.Common._Language.简体中文 Then
            Label88.Text = IIf(CBool(Label88.Tag), "主用", "备用")
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Label88.Text = IIf(CBool(Label88.Tag), "主用", "備用")
        Else
            Label88.Text = IIf(CBool(Label88.Tag), "Master", " Slave")
        End If

        ' Each status line pairs a code word (88, 90, 92, 94) with the timer word after it. The
        ' code word selects the text through GetDisplayStr, and a non-zero timer word appends a
        ' time. If bit 15 of the timer word is set, it is masked with &H7FFF and shown as minutes;
        ' otherwise the whole word is shown as seconds. Example: &H8005 gives DisplayTime_min(5),
        ' while &H0005 gives DisplayTime_sec(5).
        If RealTimeData(89) = 0 Then
            lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88))
        ElseIf BitState(RealTimeData(89), 15) Then
            lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88)) & " " & DisplayTime_min(RealTimeData(89) And &H7FFF)
        Else
            lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88)) & " " & DisplayTime_sec(RealTimeData(89))
        End If

        If RealTimeData(91) = 0 Then
            lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90))
        ElseIf BitState(RealTimeData(91), 15) Then
            lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90)) & " " & DisplayTime_min(RealTimeData(91) And &H7FFF)
        Else
            lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90)) & " " & DisplayTime_sec(RealTimeData(91))
        End If

        If RealTimeData(93) = 0 Then
            lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92))
        ElseIf BitState(RealTimeData(93), 15) Then
            lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92)) & " " & DisplayTime_min(RealTimeData(93) And &H7FFF)
        Else
            lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92)) & " " & DisplayTime_sec(RealTimeData(93))
        End If

        If RealTimeData(95) = 0 Then
            lbl_Status_ATS.Text = GetDisplayStr(Status_ATSM_C, Status_ATSM_TW, Status_ATSM_E, RealTimeData(94))
        ElseIf BitState(RealTimeData(95), 15) Then
            lbl_Status_ATS.Text = GetDisplayStr(Status_ATSM_C, Status_ATSM_TW, Status_ATSM_E, RealTimeData(94)) & " " & DisplayTime_min(RealTimeData(95) And &H7FFF)
        Else
            lbl_Status_ATS.Text = GetDisplayStr(Status_ATSM_C, Status_ATSM_TW, Status_ATSM_E, RealTimeData(94)) & " " & DisplayTime_sec(RealTimeData(95))
        End If


        ' Panels 3 and 4 are hidden by the offline branch and shown again here before their lamps
        ' are set. These status lamps pass False as the last argument, while the output lamps
        ' further down pass True.
        Panel3.Visible = True
        Panel4.Visible = True
        SetLed(1, 9, PictureBox1, False)
        SetLed(1, 10, PictureBox2, False)
        SetLed(1, 13, PictureBox3, False)
        SetLed(1, 14, PictureBox4, False)
        SetLed(1, 11, PictureBox5, False)
        SetLed(1, 12, PictureBox6, False)

        SetLed(2, 9, PictureBox28, False)
        SetLed(2, 10, PictureBox16, False)
        SetLed(2, 13, PictureBox15, False)
        SetLed(2, 14, PictureBox14, False)
        SetLed(2, 11, PictureBox13, False)
        SetLed(2, 12, PictureBox12, False)


        ' 1.3.7 更新警告报警内容
        Dim nowAlarm As New List(Of String)()
        ' Warnings are taken from bits 0 to 5, 14 and 15 of RealTimeByteData(4) in a fixed order,
        ' and the list is rebuilt from scratch on every tick.
        If BitState(RealTimeByteData(4), 0) Then '警告  
            nowAlarm.Add(GetStr(UseStr.S1负载过流警告))
        End If
        If BitState(RealTimeByteData(4), 1) Then '警告  
            nowAlarm.Add(GetStr(UseStr.S2负载过流警告))
        End If
        If BitState(RealTimeByteData(4), 2) Then '警告  
            nowAlarm.Add(GetStr(UseStr.强制分断警告报警))
        End If
        If BitState(RealTimeByteData(4), 3) Then '警告  
            nowAlarm.Add(GetStr(UseStr.电池欠压警告))
        End If
        If BitState(RealTimeByteData(4), 4) Then '警告  
            nowAlarm.Add(GetStr(UseStr.电池过压警告))
        End If
        If BitState(RealTimeByteData(4), 5) Then '警告  
            nowAlarm.Add(GetStr(UseStr.同步失败警告))
        End If
        If BitState(RealTimeByteData(4), 14) Then '警告  
            nowAlarm.Add(GetStr(UseStr.母线电压异常警告))
        End If

        If BitState(RealTimeByteData(4), 15) Then '警告  
            nowAlarm.Add(GetStr(UseStr.开关输出电压异常警告))
        End If

        ' ListBox1 is reloaded only when the count differs or some current warning is missing from
        ' it. With equal counts and all strings present, the shown set matches, so the list and
        ' its selection stay as they are between ticks.
        If nowAlarm.Count <> ListBox1.Items.Count Then
            ListBox1.Items.Clear()
            ListBox1.Items.AddRange(nowAlarm.ToArray())
        Else
            For Each str As String In nowAlarm
                If (Not ListBox1.Items.Contains(str)) Then
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(nowAlarm.ToArray())
                    Exit For
                End If
            Next

        End If

        If ListBox1.Items.Count > 0 Then
            Label57.Text = GetStr(UseStr.警告报警) & "(" & ListBox1.Items.Count & ")"
            ' Swapping between yellow and white on every tick makes the header flash while any
            ' warning is listed. With no warnings it is forced back to white, so it cannot stay
            ' yellow after the last one clears.
            If Label57.BackColor <> Color.Yellow Then
                Label57.BackColor = Color.Yellow
            Else
                Label57.BackColor = Color.White
            End If
        Else
            Label57.Text = GetStr(UseStr.警告报警) & "(0)"
            Label57.BackColor = Color.White
        End If


        Dim nowAlarm2 As New List(Of String)()
        ' Faults come from bits 1, 2, 4, 5 and 8 to 15 of RealTimeByteData(3), then from bits 8 to
        ' 10 of RealTimeByteData(4), the same word whose other bits supply the warnings.
        If BitState(RealTimeByteData(3), 1) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S1合闸失败))
        End If

        If BitState(RealTimeByteData(3), 2) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S1分闸失败))
        End If

        If BitState(RealTimeByteData(3), 4) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S2合闸失败))
        End If

        If BitState(RealTimeByteData(3), 5) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S2分闸失败))
        End If

        If BitState(RealTimeByteData(3), 8) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S1负载过流跳闸))
        End If

        If BitState(RealTimeByteData(3), 9) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S2负载过流跳闸))
        End If

        If BitState(RealTimeByteData(3), 10) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.强制分断故障))
        End If

        If BitState(RealTimeByteData(3), 11) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S1发电机组故障))
        End If

        If BitState(RealTimeByteData(3), 12) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S2发电机组故障))
        End If

        If BitState(RealTimeByteData(3), 13) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.开关脱扣报警))
        End If
        If BitState(RealTimeByteData(3), 14) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.同步失败故障))
        End If
        If BitState(RealTimeByteData(3), 15) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.两路同时合闸故障))
        End If

        If BitState(RealTimeByteData(4), 8) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.开关输出电压异常故障))
        End If
        If BitState(RealTimeByteData(4), 9) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S1开关脱扣报警))
        End If
        If BitState(RealTimeByteData(4), 10) Then '故障报警 
            nowAlarm2.Add(GetStr(UseStr.S2开关脱扣报警))
        End If

        ' Uses the same reload rule as ListBox1: a changed count or any missing string replaces
        ' the whole list, and anything else leaves it untouched.
        If nowAlarm2.Count <> ListBox2.Items.Count Then
            ListBox2.Items.Clear()
            ListBox2.Items.AddRange(nowAlarm2.ToArray())
        Else
            For Each str As String In nowAlarm2
                If (Not ListBox2.Items.Contains(str)) Then
                    ListBox2.Items.Clear()
                    ListBox2.Items.AddRange(nowAlarm2.ToArray())
                    Exit For
                End If
            Next
        End If

        If ListBox2.Items.Count > 0 Then
            Label10.Text = GetStr(UseStr.故障报警) & "(" & ListBox2.Items.Count & ")"
            ' Label10 flashes red and white in the same way as the warning header, and it is reset
            ' to white when no fault is listed.
            If Label10.BackColor <> Color.Red Then
                Label10.BackColor = Color.Red
            Else
                Label10.BackColor = Color.White
            End If
        Else
            Label10.Text = GetStr(UseStr.故障报警) & "(0)"
            Label10.BackColor = Color.White
        End If

        ' Input names use the even entries 0 to 12 of BigConfig_3000.ConfigList, while output
        ' names below use the odd entries 1 to 13 of BigConfig_3200.ConfigList. Each label must
        ' stay paired with its index for the names to land on the right port.
        Label65.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(0).ModValue)
        Label64.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(2).ModValue)
        Label63.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(4).ModValue)
        Label24.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(6).ModValue)
        Label27.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(8).ModValue)
        Label28.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(10).ModValue)
        Label29.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_3000.ConfigList(12).ModValue)

        Label61.Text = GetStr(UseStr.QS1开关合闸状态)
        Label60.Text = GetStr(UseStr.QS2开关合闸状态)

        ' The seven input pictures read bits 0 to 6 with a first argument of 5, in the same
        ' top-to-bottom order as the input labels above.
        SetInput(5, 0, PictureBox37)
        SetInput(5, 1, PictureBox36)
        SetInput(5, 2, PictureBox35)
        SetInput(5, 3, PictureBox21)
        SetInput(5, 4, PictureBox22)
        SetInput(5, 5, PictureBox23)
        SetInput(5, 6, PictureBox24)

        Label74.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(1).ModValue)
        Label73.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(3).ModValue)
        Label72.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(5).ModValue)
        Label71.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(7).ModValue)
        Label70.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(9).ModValue)
        Label69.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(11).ModValue)
        Label18.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_3200.ConfigList(13).ModValue)

        ' Eight output lamps read bits 0 to 7 with a first argument of 6, passing True as the last
        ' argument where the status lamps passed False.
        SetLed(6, 0, PictureBox79, True)
        SetLed(6, 1, PictureBox78, True)
        SetLed(6, 2, PictureBox77, True)
        SetLed(6, 3, PictureBox76, True)
        SetLed(6, 4, PictureBox75, True)
        SetLed(6, 5, PictureBox74, True)
        SetLed(6, 6, PictureBox10, True)
        SetLed(6, 7, PictureBox11, True)

        ' Each output setting is paired with its two buttons. The call runs on every tick, so
        ' whatever it derives from the setting is refreshed together with the rest of the screen.
        RemoteOutput(Config_3200.输出口1设置, Btn_11, Btn_12)
        RemoteOutput(Config_3200.输出口2设置, Button1, Button2)
        RemoteOutput(Config_3200.输出口3设置, Button3, Button4)
        RemoteOutput(Config_3200.输出口4设置, Button5, Button6)
        RemoteOutput(Config_3200.输出口5设置, Button7, Button8)
        RemoteOutput(Config_3200.输出口6设置, Button9, Button10)
        RemoteOutput(Config_3200.输出口7设置, Button11, Button12)

        ' Identity and version strings are copied straight from shared fields; the offline branch
        ' replaces them with "---".
        Label75.Text = ContrMonitorName
        Label66.Text = ContrMonitorSofVersion
        Label59.Text = ContrMonitorSofVersionDate
        Label58.Text = ContrMonitorHardVersion
        Label54.Text = ContrMonitorHardVersionDate

        ' The clock text is "20" followed by the two-digit year, then month and day, word 103
        ' unpadded in parentheses, and the time. Format pads each padded field to two digits, so a
        ' stored 7 appears as "07".
        Label21.Text = "20" & Format(RealTimeData(100), "00") & "-" & Format(RealTimeData(101), "00") & "-" & Format(RealTimeData(102), "00") & "(" & RealTimeData(103) & ") " & Format(RealTimeData(104), "00") & ":" & Format(RealTimeData(105), "00") & ":" & Format(RealTimeData(106), "00")


    End Sub

#End Region


End Class
