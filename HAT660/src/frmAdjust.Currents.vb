' Calibration form logic: sets the adjust form's captions in Simplified Chinese, Traditional
' Chinese or English, and turns button clicks into write requests for the controller. Each write
' handler fills the shared JZDataBuf array and then sets ComCmd.WriteJZData to a numeric code.
' Because every handler returns at once while that code is nonzero, a pending request is never
' overwritten by a later click. Current calibration handlers derive a factor from the entered
' reference value, the stored factor in JZCSData and the live reading in RealTimeData, and accept
' it only near the default of 1000. A second path keeps reference values in module variables:
' InitXSValue sets defaults, and LoadXSValue and SaveXSValue copy them to and from the spinners.
Imports NorleNix.Dongle
Imports NorleNix.Language
Imports NorleNix.Common


Partial Public Class frmAdjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any Language value other than the two Chinese variants falls through to the English
    ''' captions, so an unrecognised setting still gives a labelled form.
    ''' </summary>
    Private Sub Linguister()

        If Language = _Language.简体 Then
            GroupBox1.Text = "数据校准"
            GroupBox2.Text = "S1"
            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"
            Button5.Text = "设置"
            Button6.Text = "设置"


            ButtonYJ1.Text = "一键设置"
            ButtonMR1.Text = "恢复默认"

            GroupBox3.Text = "S2"
            Button16.Text = "设置"
            Button15.Text = "设置"
            Button14.Text = "设置"
            Button13.Text = "设置"
            Button12.Text = "设置"
            Button10.Text = "设置"

            ButtonYJ3.Text = "一键设置"
            ButtonMR3.Text = "恢复默认"

            GroupBox4.Text = "电流"
            Button24.Text = "设置"
            Button23.Text = "设置"
            Button22.Text = "设置"
            Button21.Text = "设置"
            Button28.Text = "设置"

            ButtonMR2.Text = "恢复默认"
            ButtonYJ2.Text = "一键设置"

            GroupBox5.Text = "电池电压"
            Label38.Text = "电压"
            Button30.Text = "设置"

            ButtonMR4.Text = "恢复默认"
            ButtonYJ4.Text = "一键设置"

            GroupBox7.Text = "硬件版本信息"
            Label49.Text = "硬件版本"
            LblC_11.Text = "发布日期"
            Button25.Text = "设置"
            Button26.Text = "设置"

            GroupBox8.Text = "负载电压"
            ButtonDF.Text = "恢复默认校准值"
            ButtonMR5.Text = "恢复默认"

            GroupBox6.Text = "控制器型号"
            Button27.Text = "设置"
        ElseIf Language = _Language.繁体 Then
            GroupBox1.Text = "數據校準"
            GroupBox2.Text = "S1"
            Button1.Text = "設置"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Button4.Text = "設置"
            Button5.Text = "設置"
            Button6.Text = "設置"


            ButtonYJ1.Text = "一鍵設置"
            ButtonMR1.Text = "恢復默認"

            GroupBox3.Text = "S2"
            Button16.Text = "設置"
            Button15.Text = "設置"
            Button14.Text = "設置"
            Button13.Text = "設置"
            Button12.Text = "設置"
            Button10.Text = "設置"

            ButtonYJ3.Text = "一鍵設置"
            ButtonMR3.Text = "恢復默認"

            GroupBox4.Text = "電流"
            Button24.Text = "設置"
            Button23.Text = "設置"
            Button22.Text = "設置"
            Button21.Text = "設置"
            Button28.Text = "設置"

            ButtonMR2.Text = "恢復默認"
            ButtonYJ2.Text = "一鍵設置"

            GroupBox5.Text = "電池電壓"
            Label38.Text = "電壓"
            Button30.Text = "設置"

            ButtonMR4.Text = "恢復默認"
            ButtonYJ4.Text = "一鍵設置"

            GroupBox7.Text = "硬件版本信息"
            Label49.Text = "硬件版本"
            LblC_11.Text = "發布日期"
            Button25.Text = "設置"
            Button26.Text = "設置"

            GroupBox8.Text = "負載電壓"
            ButtonDF.Text = "恢復默認校準值"
            ButtonMR5.Text = "恢復默認"

            GroupBox6.Text = "控制器型號"
            Button27.Text = "設置"
        Else
            GroupBox1.Text = "Data Adjust"
            GroupBox2.Text = "S1"
            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button4.Text = "Set"
            Button5.Text = "Set"
            Button6.Text = "Set"


            ButtonYJ1.Text = "Set All"
            ButtonMR1.Text = "Default"

            GroupBox3.Text = "S2"
            Button16.Text = "Set"
            Button15.Text = "Set"
            Button14.Text = "Set"
            Button13.Text = "Set"
            Button12.Text = "Set"
            Button10.Text = "Set"

            ButtonYJ3.Text = "Set All"
            ButtonMR3.Text = "Default"

            GroupBox4.Text = "Current"
            Button24.Text = "Set"
            Button23.Text = "Set"
            Button22.Text = "Set"
            Button21.Text = "Set"
            Button28.Text = "Set"

            ButtonMR2.Text = "Default"
            ButtonYJ2.Text = "Set All"

            GroupBox5.Text = "Battery Voltage"
            Label38.Text = "Volt."
            Button30.Text = "Set"

            ButtonMR4.Text = "Default"
            ButtonYJ4.Text = "Set All"

            GroupBox7.Text = "Hardware Information"
            Label49.Text = "Version"
            LblC_11.Text = "Issue Date"
            Button25.Text = "Set"
            Button26.Text = "Set"

            GroupBox8.Text = "Load"
            ButtonDF.Text = "Restore default calibration"
            ButtonMR5.Text = "Default"

            GroupBox6.Text = "Module Type"
            Button27.Text = "Set"
        End If

        ' Runs after every caption change, so GroupBox4's visibility is refreshed each time the
        ' captions are reapplied.
        ResizedFlowLayoutPanel()
    End Sub
    ''' <summary>
    ''' Restores the S2 defaults under code 9004: indexes 0–2 and 6–8 get 1000, and indexes 3–5 get
    ''' 65535. It does nothing unless JZCSFlag is set. Err.Clear afterwards removes every error icon
    ''' the form's error provider is showing.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMR3.Click
        If ComCmd.WriteJZData <> 0 Then Return
        If Not NorleNix.Common.JZCSFlag Then Return
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        ' The code is set only after all nine elements are filled, so a queued request always
        ' refers to a complete buffer.
        ComCmd.WriteJZData = 9004 '表示需要写数据
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Writes the I1 current factor under code 9013. The factor scales the stored factor by the
    ''' ratio of the entered reference value to the live reading, with the entered value multiplied
    ''' by 10 first.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        If ComCmd.WriteJZData <> 0 Then Return
        ' A zero reading would divide by zero, so the handler returns silently instead. Because Or
        ' evaluates both operands, the JZCSFlag check runs in either case.
        If RealTimeData(40) = 0 Or Not NorleNix.Common.JZCSFlag Then Return
        ReDim JZDataBuf(0)
        ' Worked example: entered 50.0, JZCSData(13) = 1000 and reading 500 give 50×10×1000/500 =
        ' 1000. A reading of 400 gives 1250, and a reading of 350 gives about 1428. Math.Min caps
        ' the result at 65535.
        JZDataBuf(0) = Math.Min(NumericUpDown13.Value * 10 * JZCSData(13) / RealTimeData(40), 65535)
        ' The accepted window is 1000 ± 30%. Of the example above, 1250 is queued, while 1428 only
        ' raises the message box.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9013
            Err.SetError(NumericUpDown13, "")
        Else
            ' On rejection nothing is queued: JZDataBuf holds the computed value, but WriteJZData
            ' stays 0.
            MsgBox(Common_660.Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_660.Info(ParaSet_660.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Same calculation as Button24_Click for I2, using NumericUpDown18, JZCSData(14),
    ''' RealTimeData(41) and code 9014.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If ComCmd.WriteJZData <> 0 Then Return
        If RealTimeData(41) = 0 Or Not NorleNix.Common.JZCSFlag Then Return
        ReDim JZDataBuf(0)
        JZDataBuf(0) = Math.Min(NumericUpDown18.Value * 10 * JZCSData(14) / RealTimeData(41), 65535)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9014
            Err.SetError(NumericUpDown18, "")
        Else
            MsgBox(Common_660.Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_660.Info(ParaSet_660.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Same calculation for I3, using NumericUpDown17, JZCSData(15), RealTimeData(42) and code
    ''' 9015.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If ComCmd.WriteJZData <> 0 Then Return
        If RealTimeData(42) = 0 Or Not NorleNix.Common.JZCSFlag Then Return
        ReDim JZDataBuf(0)
        JZDataBuf(0) = Math.Min(NumericUpDown17.Value * 10 * JZCSData(15) / RealTimeData(42), 65535)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9015
            Err.SetError(NumericUpDown17, "")
        Else
            MsgBox(Common_660.Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_660.Info(ParaSet_660.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Resets all three current factors to 1000 in one three-element buffer. It uses code 9013, the
    ''' same code the single I1 write sends with a one-element buffer.
    ''' </summary>
    Private Sub ButtonMR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMR2.Click
        If ComCmd.WriteJZData <> 0 Then Return
        If Not NorleNix.Common.JZCSFlag Then Return
        ReDim JZDataBuf(2)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        ComCmd.WriteJZData = 9013
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Set All for the three currents fills indexes 0–2 in I1, I2, I3 order. It applies the same
    ''' formula and 700–1300 window as the single-channel handlers, but a bad channel does not stop
    ''' the others.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYJ2.Click
        If ComCmd.WriteJZData <> 0 Then Return
        If Not NorleNix.Common.JZCSFlag Then Return
        ReDim JZDataBuf(2)
        ' A zero reading puts &HFFFF in that slot and leaves the channel's error icon untouched.
        If RealTimeData(40) = 0 Then
            JZDataBuf(0) = &HFFFF
        Else
            JZDataBuf(0) = Math.Min(NumericUpDown13.Value * 10 * JZCSData(13) / RealTimeData(40), 65535)
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown13, "")
            Else
                ' Instead of a message box, an out-of-range factor gets an error icon on the left
                ' of its spinner, and &HFFFF replaces the computed value.
                Err.SetError(NumericUpDown13, Common_660.Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = &HFFFF
            End If
        End If

        If RealTimeData(41) = 0 Then
            JZDataBuf(1) = &HFFFF
        Else
            JZDataBuf(1) = Math.Min(NumericUpDown18.Value * 10 * JZCSData(14) / RealTimeData(41), 65535)
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown18, "")
            Else
                Err.SetError(NumericUpDown18, Common_660.Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFF
            End If
        End If

        If RealTimeData(42) = 0 Then
            JZDataBuf(2) = &HFFFF
        Else
            JZDataBuf(2) = Math.Min(NumericUpDown17.Value * 10 * JZCSData(15) / RealTimeData(42), 65535)
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDown17, "")
            Else
                Err.SetError(NumericUpDown17, Common_660.Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = &HFFFF
            End If
        End If

        ' The request is queued even when all three slots hold &HFFFF.
        ComCmd.WriteJZData = 9013
    End Sub

    ''' <summary>
    ''' Maps the module type name to a code from 200 to 204 and queues it under 9916. Any other
    ''' ComboBox1 text returns without a request. Unlike the calibration writes, this handler and
    ''' the two after it do not check JZCSFlag.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If ComCmd.WriteJZData <> 0 Then Return
        ReDim JZDataBuf(0)
        If ComboBox1.Text = "HAT600PBI" Then
            JZDataBuf(0) = 200
        ElseIf ComboBox1.Text = "HAT600PI" Then
            JZDataBuf(0) = 201
        ElseIf ComboBox1.Text = "HAT600PB" Then
            JZDataBuf(0) = 202
        ElseIf ComboBox1.Text = "HAT600P" Then
            JZDataBuf(0) = 203
        ElseIf ComboBox1.Text = "HAT600PS" Then
            JZDataBuf(0) = 204
        Else
            Return
        End If


        ComCmd.WriteJZData = 9916
    End Sub
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        If ComCmd.WriteJZData <> 0 Then Return
        ReDim JZDataBuf(0)
        ' The version is sent as a whole number of tenths, e.g. 1.2 becomes 12, under code 9910.
        JZDataBuf(0) = NumericUpDown15.Value * 10
        ComCmd.WriteJZData = 9910
    End Sub
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        If ComCmd.WriteJZData <> 0 Then Return
        ReDim JZDataBuf(2)
        ' Year, month and day go in three separate elements under code 9912. The time of day is
        ' not sent.
        JZDataBuf(0) = DateTimePicker1.Value.Year
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        ComCmd.WriteJZData = 9912
    End Sub

    ''' <summary>
    ''' Copies the stored reference values into their spinners. Setting NumericUpDown.Value outside
    ''' the control's Minimum–Maximum range throws ArgumentOutOfRangeException, so every stored
    ''' value, including the InitXSValue defaults, must fit its spinner's range.
    ''' </summary>
    Private Sub LoadXSValue()
        NumericUpDown4.Value = Mains_U12     ' U12
        NumericUpDown5.Value = Mains_U23   'U23
        NumericUpDown6.Value = Mains_U31  'U31

        NumericUpDown1.Value = Mains_U1 'U1
        NumericUpDown2.Value = Mains_U2    'U2
        NumericUpDown3.Value = Mains_U3    'U3

        NumericUpDown10.Value = Gen_U12     ' U12
        NumericUpDown9.Value = Gen_U23   'U23
        NumericUpDown8.Value = Gen_U31  'U31

        NumericUpDown7.Value = Gen_U1 'U1
        NumericUpDown12.Value = Gen_U2    'U2
        NumericUpDown11.Value = Gen_U3    'U3

        NumericUpDown13.Value = Load_I1
        NumericUpDown18.Value = Load_I2
        NumericUpDown17.Value = Load_I3
        NumericUpDown16.Value = Load_IN

        NumericUpDown19.Value = Load_UA3
        NumericUpDown14.Value = Voltage_B
        NumericUpDown15.Value = Version_No

    End Sub
    ''' <summary>
    ''' Reverse of LoadXSValue for the voltage, current and battery spinners. Version_No is loaded
    ''' but not copied back here, and the Sensor_ values are not touched.
    ''' </summary>
    Private Sub SaveXSValue()

        Mains_U12 = NumericUpDown4.Value    ' U12
        Mains_U23 = NumericUpDown5.Value  'U23
        Mains_U31 = NumericUpDown6.Value ' U31

        Mains_U1 = NumericUpDown1.Value 'U1
        Mains_U2 = NumericUpDown2.Value    'U2
        Mains_U3 = NumericUpDown3.Value    'U3

        Gen_U12 = NumericUpDown10.Value    ' U12
        Gen_U23 = NumericUpDown9.Value  'U23
        Gen_U31 = NumericUpDown8.Value  'U31

        Gen_U1 = NumericUpDown7.Value 'U1
        Gen_U2 = NumericUpDown12.Value    'U2
        Gen_U3 = NumericUpDown11.Value    'U3

        Load_I1 = NumericUpDown13.Value
        Load_I2 = NumericUpDown18.Value
        Load_I3 = NumericUpDown17.Value
        Load_IN = NumericUpDown16.Value
        Load_UA3 = NumericUpDown19.Value

        Voltage_B = NumericUpDown14.Value

    End Sub

    ''' <summary>
    ''' Defaults are 380 for line-to-line and 220 for phase voltages, 500 for currents, 300 for the
    ''' sensor values, 27.6 for both battery voltages and 1 for the version. Only the spinner-backed
    ''' ones become visible after LoadXSValue.
    ''' </summary>
    Private Sub InitXSValue()

        Mains_U12 = 380   ' U12
        Mains_U23 = 380  'U23
        Mains_U31 = 380 'U31

        Mains_U1 = 220 'U1
        Mains_U2 = 220    'U2
        Mains_U3 = 220    'U3

        Gen_U12 = 380    ' U12
        Gen_U23 = 380  'U23
        Gen_U31 = 380  'U31

        Gen_U1 = 220 'U1
        Gen_U2 = 220    'U2
        Gen_U3 = 220    'U3

        Load_I1 = 500
        Load_I2 = 500
        Load_I3 = 500
        Load_IN = 500
        Load_UA3 = 220


        Sensor_Temp = 300
        Sensor_Pressure = 300
        Sensor_Level = 300

        Sensor_Flexible1 = 300
        Sensor_Flexible2 = 300
        Voltage_B = 27.6
        Voltage_D = 27.6
        Version_No = 1


    End Sub


    ''' <summary>
    ''' Same reset-then-display sequence as Button50_Click_1. InitXSValue must run first, or
    ''' LoadXSValue would show the old values.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitXSValue()
        LoadXSValue()
    End Sub
    ''' <summary>
    ''' Only the HAT600PS controller shows the current calibration group. Any other
    ''' ContrMonitorName, including an empty one, hides it.
    ''' </summary>
    Private Sub ResizedFlowLayoutPanel()
        If ContrMonitorName = "HAT600PS" Then
            GroupBox4.Visible = True
        Else
            GroupBox4.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' ButtonDF resets only the module reference values and refreshes the spinners. Nothing is
    ''' queued to the controller.
    ''' </summary>
    Private Sub Button50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDF.Click
        InitXSValue()
        LoadXSValue()
    End Sub
    ''' <summary>
    ''' Whenever the pointer enters the form or these containers, focus moves to CheckBox1, so a
    ''' spinner that had focus no longer keeps it.
    ''' </summary>
    Private Sub frmAdjust_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, GroupBox1.MouseEnter, FlowLayoutPanel1.MouseEnter, Panel1.MouseEnter
        CheckBox1.Focus()
    End Sub
End Class
