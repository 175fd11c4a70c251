' Lets the user calibrate measurement channels and set module information: each button handler
' computes words into the shared JZDataBuf buffer and then sets ComCmd.WriteJZData to the target
' address. Every handler first calls ShowPassWordInPutAdjust and then returns early while
' ComCmd.WriteJZData is nonzero, so only one write is staged at a time. Calibration words come
' from the entered true value, the current coefficient in JZCSData and the live reading in
' RealTimeData, and are accepted only in the band 700 to 1300. A second group of methods keeps
' default display values in shared fields and copies them to and from the form's spin boxes.
Imports NorleNix.Common

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so these values persist across instances of the form; the Mains and Gen fields are
    ''' UShort and hold whole numbers only, while the fields further down are Double.
    ''' </summary>
    Private Shared Mains_U12 As UShort
    Private Shared Mains_U23 As UShort
    Private Shared Mains_U31 As UShort
    Private Shared Mains_U1 As UShort
    Private Shared Mains_U2 As UShort
    Private Shared Mains_U3 As UShort

    Private Shared Gen_U12 As UShort
    Private Shared Gen_U23 As UShort
    Private Shared Gen_U31 As UShort
    Private Shared Gen_U1 As UShort
    Private Shared Gen_U2 As UShort
    Private Shared Gen_U3 As UShort

    Private Shared Load_I1 As Double
    Private Shared Load_I2 As Double
    Private Shared Load_I3 As Double
    Private Shared Load_IN As Double

    ''' <summary>
    ''' InitXSValue sets these, but no method in this class loads them into a control or saves them
    ''' from one.
    ''' </summary>
    Private Shared Sensor_Temp As Double
    Private Shared Sensor_Pressure As Double
    Private Shared Sensor_Level As Double
    Private Shared Sensor_Flexible1 As Double
    Private Shared Sensor_Flexible2 As Double

    ''' <summary>
    ''' Only Voltage_B is shown and saved, through NumericUpDown14; Voltage_D is only set by
    ''' InitXSValue.
    ''' </summary>
    Private Shared Voltage_B As Double
    Private Shared Voltage_D As Double

    ''' <summary>
    ''' LoadXSValue puts this into NumericUpDown15, but SaveXSValue does not copy it back.
    ''' </summary>
    Private Shared Version_No As Double

    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Computes one correction word for the channel read at RealTimeData(41) and stages it at
    ''' Addr_Adjust_9000 + 14.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ShowPassWordInPutAdjust()

        ' A nonzero WriteJZData means a write is already staged; leaving now keeps JZDataBuf
        ' unchanged while that write is pending.
        If ComCmd.WriteJZData Then Exit Sub

        ' A zero reading would cause a divide by zero in the division below. When JZCSFlag is
        ' False, nothing is computed.
        If RealTimeData(41) = 0 Or JZCSFlag = False Then Exit Sub
        ' ReDim without Preserve discards the old contents and sizes the buffer to exactly the one
        ' word being written.
        ReDim JZDataBuf(0)
        ' Example: entering 50.0 with JZCSData(14) = 1000 and a reading of 500 gives 50.0 * 10 *
        ' 1000 / 500 = 1000. Convert.ToUInt16 rounds to the nearest whole number, ties to even. A
        ' result above 65535 is held at 65535 so the range check rejects it; below zero it throws.
        JZDataBuf(0) = System.Convert.ToUInt16(Math.Min((CDec(NumericUpDown18.Value) * 10) * JZCSData(14) / CDec(RealTimeData(41)), 65535D))
        ' With JZCSData(14) = 1000 and a reading of 500, entering 60.0 gives 1200, which is
        ' staged. Entering 70.0 gives 1400, which is refused with a message.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ' The address is assigned only after the buffer is filled, and from then on the other
            ' handlers exit early.
            ComCmd.WriteJZData = 14 + Addr_Adjust_9000
            ' An empty message removes any error icon that Button17_Click left on this box.
            Me.Err.SetError(Me.NumericUpDown18, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Works like Button23_Click for the reading at RealTimeData(42), with coefficient JZCSData(15)
    ''' and address offset 15.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData Then Exit Sub

        If RealTimeData(42) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = System.Convert.ToUInt16(Math.Min((CDec(NumericUpDown17.Value) * 10) * JZCSData(15) / CDec(RealTimeData(42)), 65535D))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 15 + Addr_Adjust_9000
            Me.Err.SetError(Me.NumericUpDown17, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Stages 1000 in the three words at offsets 13 to 15 without using the live readings, and
    ''' clears every error icon on the form.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData Then Exit Sub

        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(2)

        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        ComCmd.WriteJZData = 0 + Addr_Adjust_9000 + 13
        Me.Err.Clear()
    End Sub
    ''' <summary>
    ''' Computes three channel words in one pass and stages four words starting at offset 13. A
    ''' channel with a zero reading, or with a word outside 700 to 1300, gets 65535 and an error
    ''' icon instead of a message box, so the other channels are still staged.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData Then Exit Sub

        If JZCSFlag = False Then Exit Sub

        ReDim JZDataBuf(3)
        ' A zero reading is never divided by; the word gets the same 65535 that a rejected value
        ' gets.
        If RealTimeData(40) = 0 Then
            JZDataBuf(0) = 65535
        Else
            JZDataBuf(0) = System.Convert.ToUInt16(Math.Min((CDec(NumericUpDown13.Value) * 10) * JZCSData(13) / CDec(RealTimeData(40)), 65535D))
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Me.Err.SetError(Me.NumericUpDown13, "")
            Else
                Me.Err.SetError(Me.NumericUpDown13, Info(info_Text.误差太大_不能写入))
                ' Puts the icon to the left of the box.
                Me.Err.SetIconAlignment(Me.NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = 65535
            End If

        End If
        If RealTimeData(41) = 0 Then
            JZDataBuf(1) = 65535
        Else
            JZDataBuf(1) = System.Convert.ToUInt16(Math.Min((CDec(NumericUpDown18.Value) * 10) * JZCSData(14) / CDec(RealTimeData(41)), 65535D))
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Me.Err.SetError(Me.NumericUpDown18, "")
            Else
                Me.Err.SetError(Me.NumericUpDown18, Info(info_Text.误差太大_不能写入))
                Me.Err.SetIconAlignment(Me.NumericUpDown18, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = 65535
            End If

        End If
        If RealTimeData(42) = 0 Then
            JZDataBuf(2) = 65535
        Else
            JZDataBuf(2) = System.Convert.ToUInt16(Math.Min((CDec(NumericUpDown17.Value) * 10) * JZCSData(15) / CDec(RealTimeData(42)), 65535D))
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Me.Err.SetError(Me.NumericUpDown17, "")
            Else
                Me.Err.SetError(Me.NumericUpDown17, Info(info_Text.误差太大_不能写入))
                Me.Err.SetIconAlignment(Me.NumericUpDown17, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = 65535
            End If

        End If

        ' The fourth word, at offset 16, is always 65535 here; no control supplies it.
        JZDataBuf(3) = 65535

        ComCmd.WriteJZData = 13 + Addr_Adjust_9000
    End Sub
    ''' <summary>
    ''' Works like Button23_Click for the value in NumericUpDown14, the reading at RealTimeData(80),
    ''' coefficient JZCSData(17) and offset 17.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData Then Exit Sub

        If RealTimeData(80) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = System.Convert.ToUInt16(Math.Min((CDec(NumericUpDown14.Value) * 10) * JZCSData(17) / CDec(RealTimeData(80)), 65535D))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 17 + Addr_Adjust_9000
            Me.Err.SetError(Me.NumericUpDown14, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Stages 1000 at offset 17 without reading RealTimeData, at the same address that
    ''' Button30_Click and Button19_Click compute for.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData Then Exit Sub

        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)

        JZDataBuf(0) = 1000
        ComCmd.WriteJZData = 17 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Identical to Button30_Click, except that it leaves any error icon on NumericUpDown14 in
    ''' place.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData Then Exit Sub

        If RealTimeData(80) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = System.Convert.ToUInt16(Math.Min((CDec(NumericUpDown14.Value) * 10) * JZCSData(17) / CDec(RealTimeData(80)), 65535D))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 17 + Addr_Adjust_9000
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Stages the entered value times ten as one word at Addr_ModuleInfo + 10, so 1.2 becomes 12
    ''' and 1.25 becomes 12 by rounding ties to even. Results outside 0 to 65535 throw
    ''' OverflowException. There is no JZCSFlag check here.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData Then Exit Sub

        ReDim JZDataBuf(0)
        JZDataBuf(0) = System.Convert.ToUInt16(NumericUpDown15.Value * 10)

        ComCmd.WriteJZData = 10 + Addr_ModuleInfo
    End Sub
    ''' <summary>
    ''' Stages the picked date as three words, year then month then day, starting at Addr_ModuleInfo
    ''' + 12; the time part is ignored.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData Then Exit Sub

        ReDim JZDataBuf(2)
        JZDataBuf(0) = DateTimePicker1.Value.Year
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day

        ComCmd.WriteJZData = 12 + Addr_ModuleInfo
    End Sub
    ''' <summary>
    ''' Copies the shared values into the spin boxes. Assigning a Value outside a box's Minimum and
    ''' Maximum throws ArgumentOutOfRangeException, so every value passed in must fit each control's
    ''' range.
    ''' </summary>
    Private Sub LoadXSValue()
        NumericUpDown4.Value = Mains_U12
        NumericUpDown5.Value = Mains_U23
        NumericUpDown6.Value = Mains_U31
        NumericUpDown1.Value = Mains_U1
        NumericUpDown2.Value = Mains_U2
        NumericUpDown3.Value = Mains_U3

        NumericUpDown10.Value = Gen_U12
        NumericUpDown9.Value = Gen_U23
        NumericUpDown8.Value = Gen_U31
        NumericUpDown7.Value = Gen_U1
        NumericUpDown12.Value = Gen_U2
        NumericUpDown11.Value = Gen_U3
        NumericUpDown13.Value = Load_I1
        NumericUpDown18.Value = Load_I2
        NumericUpDown17.Value = Load_I3
        NumericUpDown16.Value = Load_IN
        NumericUpDown14.Value = Voltage_B
        NumericUpDown15.Value = Version_No


    End Sub
    ''' <summary>
    ''' Reads the boxes back into the shared fields. For the UShort Mains and Gen fields, the
    ''' Decimal value is rounded to a whole number with ties to even, so 380.5 is stored as 380.
    ''' </summary>
    Private Sub SaveXSValue()
        Mains_U12 = NumericUpDown4.Value
        Mains_U23 = NumericUpDown5.Value
        Mains_U31 = NumericUpDown6.Value
        Mains_U1 = NumericUpDown1.Value
        Mains_U2 = NumericUpDown2.Value
        Mains_U3 = NumericUpDown3.Value


        Gen_U12 = NumericUpDown10.Value
        Gen_U23 = NumericUpDown9.Value
        Gen_U31 = NumericUpDown8.Value
        Gen_U1 = NumericUpDown7.Value
        Gen_U2 = NumericUpDown12.Value
        Gen_U3 = NumericUpDown11.Value

        Load_I1 = NumericUpDown13.Value
        Load_I2 = NumericUpDown18.Value
        Load_I3 = NumericUpDown17.Value
        Load_IN = NumericUpDown16.Value

        Voltage_B = NumericUpDown14.Value

    End Sub
    ''' <summary>
    ''' Only sets the fields; LoadXSValue must run afterwards for the form to show these values.
    ''' </summary>
    Private Sub InitXSValue()
        Mains_U12 = 380
        Mains_U23 = 380
        Mains_U31 = 380
        Mains_U1 = 220
        Mains_U2 = 220
        Mains_U3 = 220

        Gen_U12 = 380
        Gen_U23 = 380
        Gen_U31 = 380
        Gen_U1 = 220
        Gen_U2 = 220
        Gen_U3 = 220

        Load_I1 = 500.0
        Load_I2 = 500.0
        Load_I3 = 500.0
        Load_IN = 500.0

        Sensor_Temp = 300.0
        Sensor_Pressure = 300.0
        Sensor_Level = 300.0
        Sensor_Flexible1 = 300.0
        Sensor_Flexible2 = 300.0

        Voltage_B = 27.6
        Voltage_D = 27.6
        Version_No = 1

    End Sub
    ''' <summary>
    ''' Has no Handles clause, and unlike Button50_Click_1 it resets without calling
    ''' ShowPassWordInPutAdjust.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitXSValue()
        LoadXSValue()

    End Sub

    ''' <summary>
    ''' InitXSValue runs before LoadXSValue so the boxes show the defaults rather than the
    ''' previously saved shared values.
    ''' </summary>
    Private Sub Button50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        ShowPassWordInPutAdjust()
        InitXSValue()
        LoadXSValue()
    End Sub
End Class
