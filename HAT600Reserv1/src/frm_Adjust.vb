' Turns operator-entered reference readings into calibration coefficients for two groups of
' channels, S1 and S2, queues them for writing to the device, and sets the form's captions for the
' current language. Every write handler follows the same order: it calls ShowPassWordInPutAdjust,
' returns if ComCmd.WriteJZData is already nonzero or JZCSFlag is False, stages values in the
' shared JZDataBuf array, and then sets ComCmd.WriteJZData to an address offset from
' Addr_Adjust_9000. A coefficient is the entered value times the current coefficient JZCSData(n),
' divided by the live reading in RealTimeData. A computed result is kept only when it lies from
' 700 to 1300. Buffer index i goes to the start offset plus i, and JZCSData is indexed by that
' same offset, so the single-channel and Set All handlers stay consistent.
Imports NorleNix.My
Imports NorleNix.My.Resources
Imports AxTeeChart

Imports NorleNix.Common
Partial Public Class frm_Adjust
    Inherits Form
#Region "Button Click"
    '''-------------------------------------
    ''' S1
    ''' 
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Stages a full nine-slot default set for S1. The six slots that Button11 computes get
        ' 1000, and slots 3 to 5 get 65535, the value Button11 also always puts there.
        ShowPassWordInPutAdjust()
        ' A nonzero WriteJZData holds the pending write address. Returning here keeps a new
        ' request from overwriting JZDataBuf and that address while an earlier request is still
        ' set.
        If ComCmd.WriteJZData Then Exit Sub
        ' JZCSFlag gates every write in this form, and with it False nothing is staged or queued.
        If JZCSFlag = False Then Exit Sub
        ' ReDim without Preserve drops the old buffer, so all nine elements start at zero before
        ' the assignments below fill them.
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 1000  'K1
        JZDataBuf(1) = 1000  'K2
        JZDataBuf(2) = 1000  'K3
        JZDataBuf(3) = 65535   'K4
        JZDataBuf(4) = 65535   'K5
        JZDataBuf(5) = 65535   'K6
        JZDataBuf(6) = 1000  'K7
        JZDataBuf(7) = 1000  'K8
        JZDataBuf(8) = 1000   'K9
        ' With the S1 base offset of 1, slot 0 lands at offset 1 and slot 8 at offset 9. This
        ' matches Button4 to Button6 (offsets 1 to 3) and the JZCSData indices 7 to 9 that
        ' Button11 uses for slots 6 to 8.
        ComCmd.WriteJZData = Addr_Adjust_9000 + 1
        ' Removes every error icon that an earlier Set All left on the inputs, since defaults
        ' replace those values.
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Computes all six S1 coefficients in one pass and always queues a nine-slot write at offset
    ''' 1, even when some channels fail. A channel with a zero reading or an out-of-range result
    ''' gets 65535 in its slot, and one that fails the range check also gets an error icon; a
    ''' passing channel has its icon cleared. Slots 6 to 8 come from NumericUpDown1 to 3 with
    ''' RealTimeData 3 to 5, and slots 0 to 2 from NumericUpDown4 to 6 with RealTimeData 0 to 2.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(8)
        ' A zero live reading would be a division by zero, so the slot gets 65535 without
        ' computing and without touching the error icon.
        If (RealTimeData(3) = 0) Then
            JZDataBuf(6) = 65535
        Else
            ' Example: entered 10, JZCSData(7) = 1000, RealTimeData(3) = 9 gives 10 × 1000 / 9 ≈
            ' 1111, which is inside 700 to 1300 and kept. A reading of 20 would give 500, which is
            ' replaced by 65535.
            JZDataBuf(6) = (NumericUpDown1.Value * JZCSData(7)) / RealTimeData(3)
            ' Both bounds are inclusive, so a result of exactly 700 or 1300 passes.
            If (JZDataBuf(6) >= 700) And (JZDataBuf(6) <= 1300) Then
                Err.SetError(NumericUpDown1, "")
            Else
                Err.SetError(NumericUpDown1, Info(ParaSet_820.info_Text.误差太大_不能写入))
                ' The icon is set on the left of the input box.
                Err.SetIconAlignment(NumericUpDown1, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(6) = 65535
            End If
        End If

        If (RealTimeData(4) = 0) Then
            JZDataBuf(7) = 65535
        Else
            JZDataBuf(7) = (NumericUpDown2.Value * JZCSData(8)) / RealTimeData(4)
            If (JZDataBuf(7) >= 700) And (JZDataBuf(7) <= 1300) Then
                Err.SetError(NumericUpDown2, "")
            Else
                Err.SetError(NumericUpDown2, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown2, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = 65535
            End If
        End If

        If (RealTimeData(5) = 0) Then
            JZDataBuf(8) = 65535
        Else
            JZDataBuf(8) = (NumericUpDown3.Value * JZCSData(9)) / RealTimeData(5)
            If (JZDataBuf(8) >= 700) And (JZDataBuf(8) <= 1300) Then
                Err.SetError(NumericUpDown3, "")
            Else
                Err.SetError(NumericUpDown3, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown3, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = 65535
            End If
        End If
        ' Slots 3 to 5 are never computed in this handler and are always sent as 65535. They map
        ' to offsets 4 to 6, the same offsets where the S2 handlers put slots 0 to 2.
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535

        ' Slots 0 to 2 follow the same pattern with JZCSData 1 to 3, matching their register
        ' offsets 1 to 3.
        If (RealTimeData(0) = 0) Then
            JZDataBuf(0) = 65535
        Else
            JZDataBuf(0) = (NumericUpDown4.Value * JZCSData(1)) / RealTimeData(0)
            If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
                Err.SetError(NumericUpDown4, "")
            Else
                Err.SetError(NumericUpDown4, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown4, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = 65535
            End If
        End If

        If (RealTimeData(1) = 0) Then
            JZDataBuf(1) = 65535
        Else
            JZDataBuf(1) = (NumericUpDown5.Value * JZCSData(2)) / RealTimeData(1)
            If (JZDataBuf(1) >= 700) And (JZDataBuf(1) <= 1300) Then
                Err.SetError(NumericUpDown5, "")
            Else
                Err.SetError(NumericUpDown5, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown5, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = 65535
            End If
        End If

        If (RealTimeData(2) = 0) Then
            JZDataBuf(2) = 65535
        Else
            JZDataBuf(2) = (NumericUpDown6.Value * JZCSData(3)) / RealTimeData(2)
            If (JZDataBuf(2) >= 700) And (JZDataBuf(2) <= 1300) Then
                Err.SetError(NumericUpDown6, "")
            Else
                Err.SetError(NumericUpDown6, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown6, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = 65535
            End If
        End If
        ' The request is queued even if every slot ended as 65535.
        ComCmd.WriteJZData = Addr_Adjust_9000 + 1
    End Sub
    ''' <summary>
    ''' Writes one S1 coefficient at offset 1. JZDataBuf is shrunk to a single element so only this
    ''' value is staged. If the result is out of range, a message box is shown and nothing is
    ''' queued, and any error icon set earlier on NumericUpDown4 stays.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        ShowPassWordInPutAdjust()
        ' Or evaluates both sides, but either condition exits before the division, so a zero
        ' reading never reaches it.
        If (RealTimeData(0) = 0) Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        ' Example: entered 5, JZCSData(1) = 1000, RealTimeData(0) = 4 gives 1250, which is in
        ' range, so it is queued at offset 1.
        JZDataBuf(0) = (NumericUpDown4.Value * JZCSData(1)) / RealTimeData(0)

        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ' Setting the address is what queues the write, and it happens only for an in-range
            ' value.
            ComCmd.WriteJZData = Addr_Adjust_9000 + 1
            Err.SetError(NumericUpDown4, "")
        Else
            MsgBox(Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_820.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Same steps as Button4 for the second S1 channel: NumericUpDown5, RealTimeData(1) and
    ''' JZCSData(2), written at offset 2, which is slot 1 of the S1 Set All.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If (RealTimeData(1) = 0) Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown5.Value * JZCSData(2)) / RealTimeData(1)

        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 2
            Err.SetError(NumericUpDown5, "")
        Else
            MsgBox(Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_820.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the third S1 channel: NumericUpDown6, RealTimeData(2) and JZCSData(3),
    ''' written at offset 3, which is slot 2 of the S1 Set All.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If (RealTimeData(2) = 0) Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown6.Value * JZCSData(3)) / RealTimeData(2)

        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 3
            Err.SetError(NumericUpDown6, "")
        Else
            MsgBox(Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_820.info_Text.提示))
        End If
    End Sub
    'S2
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Single S2 channel from NumericUpDown7 and RealTimeData(23), scaled by JZCSData(10) and
        ' written at offset 10. Offset 10 is slot 6 of Button7's batch, which starts at offset 4.
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If (RealTimeData(23) = 0) Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown7.Value * JZCSData(10)) / RealTimeData(23)

        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 10
            Err.SetError(NumericUpDown7, "")
        Else
            MsgBox(Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_820.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Single S2 channel from NumericUpDown12 and RealTimeData(24) with JZCSData(11), written at
    ''' offset 11, slot 7 of the S2 batch.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If (RealTimeData(24) = 0) Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown12.Value * JZCSData(11)) / RealTimeData(24)

        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 11
            Err.SetError(NumericUpDown12, "")
        Else
            MsgBox(Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_820.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Single S2 channel from NumericUpDown11 and RealTimeData(25) with JZCSData(12), written at
    ''' offset 12, slot 8 of the S2 batch.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If (RealTimeData(25) = 0) Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown11.Value * JZCSData(12)) / RealTimeData(25)

        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 12
            Err.SetError(NumericUpDown11, "")
        Else
            MsgBox(Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_820.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Single S2 channel from NumericUpDown10 and RealTimeData(20) with JZCSData(4), written at
    ''' offset 4, the start of the S2 batch.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If (RealTimeData(20) = 0) Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown10.Value * JZCSData(4)) / RealTimeData(20)

        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 4
            Err.SetError(NumericUpDown10, "")
        Else
            MsgBox(Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_820.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Single S2 channel from NumericUpDown9 and RealTimeData(21) with JZCSData(5), written at
    ''' offset 5, slot 1 of the S2 batch.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If (RealTimeData(21) = 0) Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown9.Value * JZCSData(5)) / RealTimeData(21)

        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 5
            Err.SetError(NumericUpDown9, "")
        Else
            MsgBox(Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_820.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Single S2 channel from NumericUpDown8 and RealTimeData(22) with JZCSData(6), written at
    ''' offset 6, slot 2 of the S2 batch.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If (RealTimeData(22) = 0) Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown8.Value * JZCSData(6)) / RealTimeData(22)

        If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 6
            Err.SetError(NumericUpDown8, "")
        Else
            MsgBox(Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_820.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' S2 Set All works like Button11 but reads RealTimeData 20 to 25 and JZCSData 4 to 6 and 10 to
    ''' 12. It queues the batch at offset 4, so slot i lands at offset 4 + i. The two batches
    ''' overlap: each one carries 65535 on the three offsets where the other group keeps its first
    ''' three coefficients.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(8)
        If (RealTimeData(23) = 0) Then
            JZDataBuf(6) = 65535
        Else
            ' Example: entered 12, JZCSData(10) = 900, RealTimeData(23) = 10 gives 12 × 900 / 10 =
            ' 1080, which is kept.
            JZDataBuf(6) = (NumericUpDown7.Value * JZCSData(10)) / RealTimeData(23)
            If (JZDataBuf(6) >= 700) And (JZDataBuf(6) <= 1300) Then
                Err.SetError(NumericUpDown7, "")
            Else
                Err.SetError(NumericUpDown7, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown7, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(6) = 65535
            End If
        End If

        If (RealTimeData(24) = 0) Then
            JZDataBuf(7) = 65535
        Else
            JZDataBuf(7) = (NumericUpDown12.Value * JZCSData(11)) / RealTimeData(24)
            If (JZDataBuf(7) >= 700) And (JZDataBuf(7) <= 1300) Then
                Err.SetError(NumericUpDown12, "")
            Else
                Err.SetError(NumericUpDown12, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = 65535
            End If
        End If

        If (RealTimeData(25) = 0) Then
            JZDataBuf(8) = 65535
        Else
            JZDataBuf(8) = (NumericUpDown11.Value * JZCSData(12)) / RealTimeData(25)
            If (JZDataBuf(8) >= 700) And (JZDataBuf(8) <= 1300) Then
                Err.SetError(NumericUpDown11, "")
            Else
                Err.SetError(NumericUpDown11, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = 65535
            End If
        End If
        ' These slots fall on offsets 7 to 9, where the S1 batch puts its slots 6 to 8.
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535

        If (RealTimeData(20) = 0) Then
            JZDataBuf(0) = 65535
        Else
            JZDataBuf(0) = (NumericUpDown10.Value * JZCSData(4)) / RealTimeData(20)
            If (JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300) Then
                Err.SetError(NumericUpDown10, "")
            Else
                Err.SetError(NumericUpDown10, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown10, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = 65535
            End If
        End If

        If (RealTimeData(21) = 0) Then
            JZDataBuf(1) = 65535
        Else
            JZDataBuf(1) = (NumericUpDown9.Value * JZCSData(5)) / RealTimeData(21)
            If (JZDataBuf(1) >= 700) And (JZDataBuf(1) <= 1300) Then
                Err.SetError(NumericUpDown9, "")
            Else
                Err.SetError(NumericUpDown9, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown9, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = 65535
            End If
        End If

        If (RealTimeData(22) = 0) Then
            JZDataBuf(2) = 65535
        Else
            JZDataBuf(2) = (NumericUpDown8.Value * JZCSData(6)) / RealTimeData(22)
            If (JZDataBuf(2) >= 700) And (JZDataBuf(2) <= 1300) Then
                Err.SetError(NumericUpDown8, "")
            Else
                Err.SetError(NumericUpDown8, Info(ParaSet_820.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown8, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = 65535
            End If
        End If
        ' Offset 4 is the S2 base, matching Button13, Button12 and Button10 at offsets 4 to 6.
        ComCmd.WriteJZData = Addr_Adjust_9000 + 4
    End Sub
    ''' <summary>
    ''' Sets captions for Simplified Chinese, Traditional Chinese, or English. Each branch assigns
    ''' the same set of controls, so a control captioned in one branch needs a line in the other two
    ''' as well.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language._SimpChinese Then
            Me.GroupBox1.Text = "数据校准"
            Me.GroupBox2.Text = "S1"
            Me.Button1.Text = "设置"
            Me.Button2.Text = "设置"
            Me.Button3.Text = "设置"
            Me.Button4.Text = "设置"
            Me.Button5.Text = "设置"
            Me.Button6.Text = "设置"
            Me.Button11.Text = "一键设置"
            Me.Button8.Text = "恢复默认"
            Me.GroupBox3.Text = "S2"
            Me.Button16.Text = "设置"
            Me.Button15.Text = "设置"
            Me.Button14.Text = "设置"
            Me.Button13.Text = "设置"
            Me.Button12.Text = "设置"
            Me.Button10.Text = "设置"
            Me.Button7.Text = "一键设置"
            Me.Button9.Text = "恢复默认"
            Me.GroupBox4.Text = "电流"
            Me.Button24.Text = "设置"
            Me.Button23.Text = "设置"
            Me.Button22.Text = "设置"
            Me.Button21.Text = "设置"
            Me.Button18.Text = "恢复默认"
            Me.Button17.Text = "一键设置"
            Me.GroupBox5.Text = "电池电压"
            Me.Label38.Text = "电压"
            Me.Button30.Text = "设置"
            Me.Button20.Text = "恢复默认"
            Me.Button19.Text = "一键设置"
            Me.GroupBox6.Text = "温度传感器"
            Me.Label48.Text = "电阻"
            Me.Button29.Text = "设置"
            Me.Button28.Text = "恢复默认"
            Me.Button27.Text = "一键设置"
            Me.GroupBox7.Text = "硬件版本信息"
            Me.Label49.Text = "硬件版本"
            Me.LblC_11.Text = "发布日期"
            Me.Button25.Text = "设置"
            Me.Button26.Text = "设置"
            Button50.Text = "恢复默认校准值"
        ElseIf Language = _Language._TraChinese Then
            Me.GroupBox1.Text = "數據校準"
            Me.GroupBox2.Text = "S1"
            Me.Button1.Text = "設置"
            Me.Button2.Text = "設置"
            Me.Button3.Text = "設置"
            Me.Button4.Text = "設置"
            Me.Button5.Text = "設置"
            Me.Button6.Text = "設置"
            Me.Button11.Text = "一鍵設置"
            Me.Button8.Text = "恢復默認"
            Me.GroupBox3.Text = "S2"
            Me.Button16.Text = "設置"
            Me.Button15.Text = "設置"
            Me.Button14.Text = "設置"
            Me.Button13.Text = "設置"
            Me.Button12.Text = "設置"
            Me.Button10.Text = "設置"
            Me.Button7.Text = "一鍵設置"
            Me.Button9.Text = "恢復默認"
            Me.GroupBox4.Text = "電流"
            Me.Button24.Text = "設置"
            Me.Button23.Text = "設置"
            Me.Button22.Text = "設置"
            Me.Button21.Text = "設置"
            Me.Button18.Text = "恢復默認"
            Me.Button17.Text = "一鍵設置"
            Me.GroupBox5.Text = "電池電壓"
            Me.Label38.Text = "電壓"
            Me.Button30.Text = "設置"
            Me.Button20.Text = "恢復默認"
            Me.Button19.Text = "一鍵設置"
            Me.GroupBox6.Text = "溫度傳感器"
            Me.Label48.Text = "電阻"
            Me.Button29.Text = "設置"
            Me.Button28.Text = "恢復默認"
            Me.Button27.Text = "一鍵設置"
            Me.GroupBox7.Text = "硬件版本信息"
            Me.Label49.Text = "硬件版本"
            Me.LblC_11.Text = "發布日期"
            Me.Button25.Text = "設置"
            Me.Button26.Text = "設置"
            Button50.Text = "恢復默認校準值"
        Else
            Me.GroupBox1.Text = "Data Adjust"
            Me.GroupBox2.Text = "S1"
            Me.Button1.Text = "Set"
            Me.Button2.Text = "Set"
            Me.Button3.Text = "Set"
            Me.Button4.Text = "Set"
            Me.Button5.Text = "Set"
            Me.Button6.Text = "Set"
            Me.Button11.Text = "Set All"
            Me.Button8.Text = "Default"
            Me.GroupBox3.Text = "S2"
            Me.Button16.Text = "Set"
            Me.Button15.Text = "Set"
            Me.Button14.Text = "Set"
            Me.Button13.Text = "Set"
            Me.Button12.Text = "Set"
            Me.Button10.Text = "Set"
            Me.Button7.Text = "Set All"
            Me.Button9.Text = "Default"
            Me.GroupBox4.Text = "Current"
            Me.Button24.Text = "Set"
            Me.Button23.Text = "Set"
            Me.Button22.Text = "Set"
            Me.Button21.Text = "Set"
            Me.Button18.Text = "Default"
            Me.Button17.Text = "Set All"
            Me.GroupBox5.Text = "Battery Voltage"
            Me.Label38.Text = "Volt."
            Me.Button30.Text = "Set"
            Me.Button20.Text = "Default"
            Me.Button19.Text = "Set All"
            Me.GroupBox6.Text = "Temperature Sensors"
            Me.Label48.Text = "Res."
            Me.Button29.Text = "Set"
            Me.Button28.Text = "Default"
            Me.Button27.Text = "Set All"
            Me.GroupBox7.Text = "Hardware Information"
            Me.Label49.Text = "Version"
            Me.LblC_11.Text = "Issue Date"
            Me.Button25.Text = "Set"
            Me.Button26.Text = "Set"
            Button50.Text = "Restore default calibration"
        End If
    End Sub
#End Region

    ''' <summary>
    ''' S2 counterpart of Button8, staging the same nine default values. Because the write is queued
    ''' at offset 4, the 1000 defaults land on offsets 4 to 6 and 10 to 12, and 65535 lands on
    ''' offsets 7 to 9.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData Then Exit Sub
        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 1000  'K1
        JZDataBuf(1) = 1000  'K2
        JZDataBuf(2) = 1000  'K3
        JZDataBuf(3) = 65535   'K4
        JZDataBuf(4) = 65535   'K5
        JZDataBuf(5) = 65535   'K6
        JZDataBuf(6) = 1000  'K7
        JZDataBuf(7) = 1000  'K8
        JZDataBuf(8) = 1000   'K9
        ComCmd.WriteJZData = Addr_Adjust_9000 + 4
        ' Clears error icons from all inputs, including the S1 ones, not only the S2 group.
        Err.Clear()
    End Sub
End Class
