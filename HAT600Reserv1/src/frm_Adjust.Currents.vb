' Handles the calibration buttons on the adjustment form. Each write handler builds correction
' words from three things: an operator-entered reference value, the live reading in RealTimeData
' and the current factor in JZCSData. It stores them in the shared JZDataBuf and then sets
' ComCmd.WriteJZData to the target address, an offset from Addr_Adjust_9000 or Addr_ModuleInfo. A
' nonzero WriteJZData counts as a write still in progress, so those handlers return early in that
' case and fill the buffer before setting the address. Shared fields hold reference values:
' InitXSValue resets them to defaults, LoadXSValue copies them into the spin boxes and SaveXSValue
' copies them back.
Imports NorleNix.SharedFun
Imports NorleNix.Common

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NumericUpDown13, 18 and 17 take the reference currents for channels 1 to 3, NumericUpDown14
    ''' the battery voltage, NumericUpDown15 the controller number and NumericUpDown19 the
    ''' temperature; the others are only filled and read back by LoadXSValue and SaveXSValue.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Shows per-control error icons: Button17_Click sets them on out-of-range channels, the
    ''' single-channel buttons clear their own, and Button18_Click clears them all.
    ''' </summary>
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
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown

#Region "数据定义"

    '输出参考值
#Region " 交流电压幅值定标 "

    ''' <summary>
    ''' Shared, so the reference values outlive the form and are common to every instance; as UInt16
    ''' they hold whole volts, so a fractional spin box value is rounded when SaveXSValue stores it.
    ''' </summary>
    Private Shared Mains_U12 As UInt16
    Private Shared Mains_U23 As UInt16
    Private Shared Mains_U31 As UInt16

    Private Shared Mains_U1 As UInt16
    Private Shared Mains_U2 As UInt16
    Private Shared Mains_U3 As UInt16

    Private Shared Gen_U12 As UInt16
    Private Shared Gen_U23 As UInt16
    Private Shared Gen_U31 As UInt16

    Private Shared Gen_U1 As UInt16
    Private Shared Gen_U2 As UInt16
    Private Shared Gen_U3 As UInt16

    ''' <summary>
    ''' Sensor_Pressure, Sensor_Level, the two flexible sensors and Voltage_D are only set by
    ''' InitXSValue; no spin box shows or reads them.
    ''' </summary>
    Private Shared Load_I1 As Double
    Private Shared Load_I2 As Double
    Private Shared Load_I3 As Double
    Private Shared Load_IN As Double
    Private Shared Sensor_Temp As Double
    Private Shared Sensor_Pressure As Double
    Private Shared Sensor_Level As Double
    Private Shared Sensor_Flexible1 As Double
    Private Shared Sensor_Flexible2 As Double
    Private Shared Voltage_B As Double
    Private Shared Voltage_D As Double
    Private Shared Version_No As Double

#End Region

#Region " 引用值 "

#End Region

#End Region

#Region "零漂校正"

    '零漂校准 电流1
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click


        ' Called before the pending-write check, so the prompt appears even when a write is
        ' pending and the click then does nothing.
        ShowPassWordInPutAdjust()
        '有数据正在写入，返回
        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        ' RealTimeData(40) is the divisor below, so a zero reading exits here rather than dividing
        ' by zero; the handler also stops while JZCSFlag is False.
        If (RealTimeData(40) = 0) Or CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)

        ' New factor = reference × 10 × current factor / reading, e.g. reference 500, factor 1000,
        ' reading 4800 gives 5000 × 1000 / 4800 ≈ 1041.7; a reading equal to reference × 10 leaves
        ' the factor unchanged.
        JZDataBuf(0) = NumericUpDown13.Value * CDec(10) * CDec(JZCSData(13)) / CDec(RealTimeData(40))

        ' Only factors from 700 to 1300 are written; anything outside shows a message box and
        ' WriteJZData stays zero.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            '发送命令,修改参数
            ComCmd.WriteJZData = CType(13 + Addr_Adjust_9000, UInt32)
            ' Clears an icon Button17_Click may have left on this input.
            Err.SetError(NumericUpDown13, "")
        Else
            MsgBox(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_820.Info(ParaSet_820.info_Text.提示))
        End If


    End Sub

    '零漂校准 电流2
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click


        ShowPassWordInPutAdjust()
        '有数据正在写入，返回
        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If
        If (RealTimeData(41) = 0) Or CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)

        ' Same formula as channel 1, using reading RealTimeData(41), factor JZCSData(14) and
        ' address offset 14.
        JZDataBuf(0) = NumericUpDown18.Value * CDec(10) * CDec(JZCSData(14)) / CDec(RealTimeData(41))


        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            '发送命令,修改参数
            ComCmd.WriteJZData = CType(14 + Addr_Adjust_9000, UInt32)
            Err.SetError(NumericUpDown18, "")
        Else
            MsgBox(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_820.Info(ParaSet_820.info_Text.提示))
        End If
    End Sub

    '零漂校准 电流3
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click


        ShowPassWordInPutAdjust()
        '有数据正在写入，返回
        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If
        If (RealTimeData(42) = 0) Or CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)

        ' Channel 3 uses reading RealTimeData(42), factor JZCSData(15) and address offset 15.
        JZDataBuf(0) = NumericUpDown17.Value * CDec(10) * CDec(JZCSData(15)) / CDec(RealTimeData(42))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            '发送命令,修改参数
            ComCmd.WriteJZData = CType(15 + Addr_Adjust_9000, UInt32)
            Err.SetError(NumericUpDown17, "")
        Else
            MsgBox(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_820.Info(ParaSet_820.info_Text.提示))
        End If
    End Sub

    '全部写入零漂校准值
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click


        ShowPassWordInPutAdjust()

        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        If CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ' Writes 1000 to offsets 13, 14 and 15 as one block without using any reading, so it works
        ' even when a channel reads zero; Err.Clear then removes every error icon on the form.
        ReDim JZDataBuf(2)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000

        ComCmd.WriteJZData = CType(0 + Addr_Adjust_9000 + 13, UInt32)

        Err.Clear()

    End Sub

    ''' <summary>
    ''' Computes all three channel factors in one pass and sends offsets 13 to 16 as one block;
    ''' out-of-range channels get error icons instead of a message box, so every channel is checked
    ''' on each press.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click


        ShowPassWordInPutAdjust()
        '有数据正在写入，返回
        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        If CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ' Four slots: the fourth (offset 16) is always &HFFFF, and a channel with a zero reading
        ' or a factor outside 700 to 1300 also gets &HFFFF instead of its computed value.
        ReDim JZDataBuf(3)

        If RealTimeData(40) = 0 Then
            JZDataBuf(0) = &HFFFF
        Else
            JZDataBuf(0) = NumericUpDown13.Value * CDec(10) * CDec(JZCSData(13)) / CDec(RealTimeData(40))
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown13, "")
            Else
                Err.SetError(NumericUpDown13, Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                ' Replaces the rejected factor so it is never written, while the other channels in
                ' the block still are.
                JZDataBuf(0) = &HFFFF
            End If
        End If

        If RealTimeData(41) = 0 Then
            JZDataBuf(1) = &HFFFF
        Else
            JZDataBuf(1) = NumericUpDown18.Value * CDec(10) * CDec(JZCSData(14)) / CDec(RealTimeData(41))
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown18, "")
            Else
                Err.SetError(NumericUpDown18, Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFF
            End If
        End If
        If RealTimeData(42) = 0 Then
            JZDataBuf(2) = &HFFFF
        Else
            JZDataBuf(2) = NumericUpDown17.Value * CDec(10) * CDec(JZCSData(15)) / CDec(RealTimeData(42))
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDown17, "")
            Else
                Err.SetError(NumericUpDown17, Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = &HFFFF
            End If
        End If

        JZDataBuf(3) = &HFFFF

        ' The block is sent even when every slot holds &HFFFF.
        ComCmd.WriteJZData = CType(13 + Addr_Adjust_9000, UInt32)


    End Sub

#End Region


#Region " 传感器校正 "

    '电池电压校准
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click


        ShowPassWordInPutAdjust()
        '有数据正在写入，返回
        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If
        If (RealTimeData(80) = 0) Or CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)
        ' Battery voltage uses the same factor formula with reading RealTimeData(80), factor
        ' JZCSData(17) and offset 17.
        JZDataBuf(0) = NumericUpDown14.Value * CDec(10) * CDec(JZCSData(17)) / CDec(RealTimeData(80))

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            '发送命令,修改参数
            ComCmd.WriteJZData = CType(17 + Addr_Adjust_9000, UInt32)
            Err.SetError(NumericUpDown14, "")
        Else
            MsgBox(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_820.Info(ParaSet_820.info_Text.提示))

        End If
    End Sub

    ''' <summary>
    ''' Resets the battery voltage factor at offset 17 to 1000 without using a reading.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click

        ShowPassWordInPutAdjust()

        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        If CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)
        JZDataBuf(0) = 1000
        ComCmd.WriteJZData = CType(17 + Addr_Adjust_9000, UInt32)

    End Sub

    ''' <summary>
    ''' Same computation as Button30_Click, except that it leaves any error icon on NumericUpDown14
    ''' in place.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click


        ShowPassWordInPutAdjust()

        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        '电池电压校准
        If (RealTimeData(80) = 0) Or CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown14.Value * CDec(10) * CDec(JZCSData(17)) / CDec(RealTimeData(80))

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            '发送命令,修改参数
            ComCmd.WriteJZData = CType(17 + Addr_Adjust_9000, UInt32)
        Else
            MsgBox(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_820.Info(ParaSet_820.info_Text.提示))
        End If

    End Sub

    '控制器编号
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click


        ShowPassWordInPutAdjust()

        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        ReDim JZDataBuf(0)
        ' No JZCSFlag check here; the number is sent ×10 as a whole value to Addr_ModuleInfo
        ' offset 10, e.g. 12.3 becomes 123.
        JZDataBuf(0) = CType(NumericUpDown15.Value * CDec(10), Int64)

        ComCmd.WriteJZData = CType(10 + Addr_ModuleInfo, UInt32)

    End Sub

    '控制器日期
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click

        ShowPassWordInPutAdjust()

        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        ' Year, month and day go as three plain numbers to Addr_ModuleInfo offsets 12, 13 and 14;
        ' like the controller number, this skips the JZCSFlag check.
        ReDim JZDataBuf(2)
        JZDataBuf(0) = DateTimePicker1.Value.Year
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day

        ComCmd.WriteJZData = CType(0 + Addr_ModuleInfo + 12, UInt32)
    End Sub

#End Region


#Region "出厂设置"

    ''' <summary>
    ''' NumericUpDown.Value throws ArgumentOutOfRangeException outside the control's Minimum and
    ''' Maximum, so those limits must admit every default set by InitXSValue; Version_No is shown in
    ''' NumericUpDown15, the controller number input.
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

        NumericUpDown19.Value = Sensor_Temp

    End Sub
    ''' <summary>
    ''' Copies the spin boxes back into the shared fields, narrowing the Decimal values to UInt16
    ''' for the voltages; Version_No, Voltage_D and the sensors other than temperature are not read
    ''' back.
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
        Sensor_Temp = NumericUpDown19.Value

    End Sub
    ''' <summary>
    ''' Factory defaults: 380 for line voltages, 220 for phase voltages, 500 for currents, 300 for
    ''' sensors, 27.6 for battery voltage and 1.0 for version; only the shared fields change and
    ''' nothing is sent.
    ''' </summary>
    Private Sub InitXSValue()

        '------交流输出量------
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

        Load_I1 = 500
        Load_I2 = 500
        Load_I3 = 500
        Load_IN = 500

        '------传感器量--------
        Sensor_Temp = 300
        Sensor_Pressure = 300
        Sensor_Level = 300
        Sensor_Flexible1 = 300
        Sensor_Flexible2 = 300

        '------电池电压--------
        Voltage_B = 27.6
        Voltage_D = 27.6

        '------程序版本--------
        Version_No = 1.0
    End Sub


    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitXSValue()
        LoadXSValue()


    End Sub
    ''' <summary>
    ''' Restores the defaults into the fields and then the spin boxes; nothing reaches the
    ''' controller until a write button is pressed.
    ''' </summary>
    Private Sub Button50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click

        ShowPassWordInPutAdjust()
        InitXSValue()
        LoadXSValue()

    End Sub

#End Region


#Region "温度传感器-U"
    '=================================
    '   控制器补偿
    'A*B*X/Y-C =0
    '=================================

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click

        ShowPassWordInPutAdjust()

        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        ' A zero reading or a False JZCSFlag stops here, even though RealTimeData(78) is
        ' subtracted below rather than used as a divisor.
        If (RealTimeData(78) = 0) Or CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)

        Dim u As Integer

        Try
            ' Offset compensation: new offset = reference × 10 − reading + current offset, e.g.
            ' reference 30.0, reading 295, offset 0 gives 300 − 295 + 0 = 5.
            u = Cint16(CUShort(NumericUpDown19.Value * CDec(10))) - Cint16(RealTimeData(78)) + Cint16(JZCSData(18))
            JZDataBuf(0) = Cuint16(u)
        Catch ex As Exception
            ' Any conversion failure stores 201, which lies in the rejected band below, so it
            ' always ends in the message box.
            JZDataBuf(0) = 201
        End Try

        ' Accepted results are 0 to 200 and 65336 and above; everything from 201 to 65335 is
        ' rejected.
        If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
            MsgBox(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_820.Info(ParaSet_820.info_Text.提示))
        Else
            ComCmd.WriteJZData = CType(18 + Addr_Adjust_9000, UInt32)
        End If


    End Sub
    '限定范围
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ShowPassWordInPutAdjust()

        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        If (RealTimeData(78) = 0) Or CBool(JZCSFlag = False) Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        ' Scales the battery voltage input by JZCSData(18) × 10 divided by |JZCSData(18) − 1| + 1;
        ' with JZCSData(18) = 1 the divisor is 1, so an input of 100 gives 1000, inside the
        ' accepted 800 to 1400 band.
        JZDataBuf(0) = CType((NumericUpDown14.Value * JZCSData(18)) * 10 / (Math.Abs(JZCSData(18) - 1) + 1), Int64)

        If JZDataBuf(0) < 800 Or JZDataBuf(0) > 1400 Then
            MsgBox(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_820.Info(ParaSet_820.info_Text.提示))
        Else
            ComCmd.WriteJZData = CType(18 + Addr_Adjust_9000, UInt32)
        End If

    End Sub
    '清除补偿
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click

        ShowPassWordInPutAdjust()

        If (ComCmd.WriteJZData <> 0) Then
            Return
        End If

        If CBool(JZCSFlag = False) Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)
        ' Writes 0 to offset 18, clearing the temperature offset without needing a reading.
        JZDataBuf(0) = 0
        ComCmd.WriteJZData = CType(18 + Addr_Adjust_9000, UInt32)
    End Sub

#End Region


End Class
