' Runs a correction (calibration) form for the controller. On load, it puts the shared
' communication state into a reading mode and fills its controls. A timer then mirrors live
' readings and enables or disables the command buttons depending on link health. Button1 turns an
' operator-entered reference into a correction factor and queues it for writing. The form shares
' state with the communication side through NorleNix.Common and its ComCmd flags. Load sets
' ReadJZData and FormClosing clears it, just as LoadXSValue and SaveXSValue bracket the form's
' lifetime.
Imports NorleNix

Partial Public Class frmAdjust
    Inherits System.Windows.Forms.Form

    Public WithEvents LblC_11 As System.Windows.Forms.Label

    ''' <summary>
    ''' These are shared across every instance of the form, so the defaults are set once per process
    ''' and any change survives closing and reopening the form.
    ''' </summary>
    Private Shared Mains_U12 As UShort = 380        '电网
    Private Shared Mains_U23 As UShort = 380
    Private Shared Mains_U31 As UShort = 380
    Private Shared Mains_U1 As UShort = 220
    Private Shared Mains_U2 As UShort = 220
    Private Shared Mains_U3 As UShort = 220

    Private Shared Gen_U12 As UShort = 380          '发电
    Private Shared Gen_U23 As UShort = 380
    Private Shared Gen_U31 As UShort = 380
    Private Shared Gen_U1 As UShort = 220
    Private Shared Gen_U2 As UShort = 220
    Private Shared Gen_U3 As UShort = 220

    Private Shared S3_U12 As UShort = 380           '市电 
    Private Shared S3_U23 As UShort = 380
    Private Shared S3_U31 As UShort = 380
    Private Shared S3_U1 As UShort = 220
    Private Shared S3_U2 As UShort = 220
    Private Shared S3_U3 As UShort = 220

    Private Shared Load_I1 As Double = 500.0      '负载
    Private Shared Load_I2 As Double = 500.0
    Private Shared Load_I3 As Double = 500.0
    Private Shared Load_IN As Double = 500.0
    Private Shared Load_UA3 As UShort = 220         ''220*0.1V     

    Private Shared Sensor_Temp As Double = 300    ''300=30.0
    Private Shared Sensor_Pressure As Double = 300  'mpa   300=30.0
    Private Shared Sensor_Level As Double = 300            '300=30.0
    Private Shared Sensor_Flexible1 As Double = 300
    Private Shared Sensor_Flexible2 As Double = 300

    Private Shared Voltage_B As Double = 27.6
    Private Shared Voltage_D As Double = 27.6
    Private Shared Version_No As Double = 1

    Private Sub frmAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The XS values are loaded before the texts are applied, and SaveXSValue in FormClosing is
        ' the matching save.
        LoadXSValue()
        Linguister()

        ' A WorkNum of 5 is kept as it is; any other value is forced to 4.
        If (NorleNix.Common.WorkNum <> 5) Then NorleNix.Common.WorkNum = 4
        ' Both requests stay raised while the form is open; FormClosing clears only ReadJZData.
        NorleNix.Common.ComCmd.ReadJZData = True
        NorleNix.Common.ComCmd.RMonitorConfig = True

        ComboBox1.Items.AddRange(ParaSet_660.ContrName)
        ' ContrName must have at least one entry, or setting index 0 throws
        ' ArgumentOutOfRangeException.
        ComboBox1.SelectedIndex = 0
        DateTimePicker1.Value = Now
        ' Load decides visibility from the configured model name, while the timer later uses the
        ' name reported by the monitor.
        If NorleNix.Common.ContrConfigName = "HAT660B" Then
            GroupBox4.Visible = False
        Else
            GroupBox4.Visible = True
        End If
        NorleNix.Common.debugPrint("" & FlowLayoutPanel1.Height, False)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If NorleNix.Common.ContrMonitorName = "HAT660B" Then
            GroupBox4.Visible = False
        Else
            GroupBox4.Visible = True
        End If
        ' A data or link error, or a monitor name that differs from the configured one, blanks the
        ' readings and disables the buttons listed below. Any other case re-enables them and
        ' refreshes the labels on every tick.
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Or (NorleNix.Common.ContrMonitorName <> NorleNix.Common.ContrConfigName) Then
            Label111.Text = "---"
            Label112.Text = "---"
            Label113.Text = "---"
            Label114.Text = "---"
            Label115.Text = "---"
            Label116.Text = "---"

            Label121.Text = "---"
            Label122.Text = "---"
            Label123.Text = "---"
            Label124.Text = "---"
            Label125.Text = "---"
            Label126.Text = "---"

            Label131.Text = "---"
            Label132.Text = "---"
            Label133.Text = "---"
            Label134.Text = "---"
            Label135.Text = "---"

            Label201.Text = "---"
            Label202.Text = "---"
            Label203.Text = "---"
            Label204.Text = "---"

            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.Button4.Enabled = False
            Me.Button5.Enabled = False
            Me.Button6.Enabled = False
            ButtonYJ3.Enabled = False
            ButtonMR1.Enabled = False
            ButtonMR3.Enabled = False

            Me.Button10.Enabled = False
            ButtonYJ1.Enabled = False
            Me.Button12.Enabled = False
            Me.Button13.Enabled = False
            Me.Button14.Enabled = False
            Me.Button15.Enabled = False
            Me.Button16.Enabled = False
            Me.Button24.Enabled = False
            Me.Button23.Enabled = False
            Me.Button22.Enabled = False
            Me.Button21.Enabled = False
            Me.Button28.Enabled = False
            ButtonMR2.Enabled = False
            ButtonYJ2.Enabled = False
            Me.Button30.Enabled = False

            ButtonMR4.Enabled = False
            ButtonYJ4.Enabled = False


            Me.Button25.Enabled = False
            Me.Button26.Enabled = False

            Me.ButtonMR5.Enabled = False
        Else
            Me.Button1.Enabled = True
            Me.Button2.Enabled = True
            Me.Button3.Enabled = True
            Me.Button4.Enabled = True
            Me.Button5.Enabled = True
            Me.Button6.Enabled = True
            ButtonYJ3.Enabled = True
            ButtonMR1.Enabled = True
            ButtonMR3.Enabled = True
            Me.Button10.Enabled = True
            ButtonYJ1.Enabled = True
            Me.Button12.Enabled = True
            Me.Button13.Enabled = True
            Me.Button14.Enabled = True
            Me.Button15.Enabled = True
            Me.Button16.Enabled = True
            Me.Button24.Enabled = True
            Me.Button23.Enabled = True
            Me.Button22.Enabled = True
            Me.Button21.Enabled = True
            Me.Button28.Enabled = True
            ButtonMR2.Enabled = True
            ButtonYJ2.Enabled = True
            Me.Button30.Enabled = True


            ButtonMR4.Enabled = True
            ButtonYJ4.Enabled = True

            Me.Button25.Enabled = True
            Me.Button26.Enabled = True

            Me.ButtonMR5.Enabled = True

            ' Within each row, the first three labels take indices 3 to 5 and the next three take
            ' 0 to 2. The second row repeats this pattern with 23 to 25 and 20 to 22.
            Label111.Text = RealTimeData(3)
            Label112.Text = RealTimeData(4)
            Label113.Text = RealTimeData(5)
            Label114.Text = RealTimeData(0)
            Label115.Text = RealTimeData(1)
            Label116.Text = RealTimeData(2)

            Label121.Text = RealTimeData(23)
            Label122.Text = RealTimeData(24)
            Label123.Text = RealTimeData(25)
            Label124.Text = RealTimeData(20)
            Label125.Text = RealTimeData(21)
            Label126.Text = RealTimeData(22)

            ' These three values arrive in tenths, so a raw 2305 is shown as 230.5.
            Label131.Text = Format(RealTimeData(40) / 10, "0.0")
            Label132.Text = Format(RealTimeData(41) / 10, "0.0")
            Label133.Text = Format(RealTimeData(42) / 10, "0.0")

            Label201.Text = NorleNix.Common.ContrMonitorName
            Label203.Text = NorleNix.Common.ContrMonitorHardVersion
            Label204.Text = NorleNix.Common.ContrMonitorHardVersionDate
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A nonzero WriteJZData means an earlier write command is still pending, so the click is
        ' ignored.
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If
        ' A zero reading would divide by zero below. A false JZCSFlag also stops the click before
        ' any factor is computed.
        If (RealTimeData(3) = 0) Or (JZCSFlag = False) Then Exit Sub

        ' This reallocates the buffer to a single element holding the one factor sent with this
        ' command.
        ReDim JZDataBuf(0)
        ' The factor is the entered reference times JZCSData(7), divided by the reading shown in
        ' Label111. For example, if JZCSData(7) is 1000, entering 231 against a reading of 220
        ' gives 1050. Converting to UShort rounds the result, and a result outside 0..65535 is held
        ' at the nearer end so that the range check rejects it.
        JZDataBuf(0) = CType(Math.Min(Math.Max(CType(NumericUpDown1.Value, Decimal) * JZCSData(7) / RealTimeData(3), 0), 65535), UShort)
        ' With JZCSData(7) at 1000, this window accepts references from 0.7 to 1.3 times the
        ' reading. Against 220, that is 154 (giving 700) to 286 (giving 1300). Any other result
        ' shows a message and queues nothing.
        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ' Setting this nonzero command code queues the write, and later clicks exit at the
            ' first check until it returns to 0.
            ComCmd.WriteJZData = &H232F                             '写入校正数据
            ' This clears any error text shown against the entry box once a value has been
            ' accepted.
            Err.SetError(NumericUpDown1, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    Private Sub frmAdjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This stops the correction-data reading that Load started, then saves the XS values that
        ' Load read.
        NorleNix.Common.ComCmd.ReadJZData = False
        SaveXSValue()
    End Sub
End Class
