' Calibration form where each handler turns an entered reference value into a correction factor
' and queues it for writing. The handlers scale the current factor JZCSData(n) by the entered
' value over the live reading in RealTimeData. They keep the result only if it falls within
' 700–1300, put it in the shared JZDataBuf, and set ComCmd.WriteJZData to Addr_Adjust_9000 + n,
' where n is the first offset covered. Across all handlers JZCSData(n) is paired with offset n, so
' buffer slot i of a block write lands on offset start + i. Every click handler calls
' ShowPassWordInPutAdjust first, then returns if a write is already queued or JZCSFlag is zero.
' Linguister sets the captions for the current language.
Imports NorleNix.Common

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set All for the S1 group: computes six factors and sends one nine-slot block starting at
    ''' offset 1. Unlike the single Set buttons, an out-of-range value does not cancel the write;
    ''' that slot just gets 65535 and the control gets an error icon.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ShowPassWordInPutAdjust()
        ' A nonzero WriteJZData means a write is already queued; every click handler here leaves
        ' at this point, so JZDataBuf is not overwritten while it is waiting.
        If (ComCmd.WriteJZData) Then
            Return
        End If
        ' With JZCSFlag at zero, the handler returns before JZDataBuf is resized and before
        ' WriteJZData is set.
        If (JZCSFlag = 0) Then
            Return
        End If


        ' Nine slots (0–8) cover offsets 1–9. Slots 0–2 take NumericUpDown4–6 (offsets 1–3) and
        ' slots 6–8 take NumericUpDown1–3 (offsets 7–9).
        ReDim JZDataBuf(8)
        ' A zero reading would be a divisor, so the slot gets 65535 and no factor is computed for
        ' it.
        If (RealTimeData(3) = 0) Then
            JZDataBuf(6) = 65535
        Else
            ' New factor = entered value × current factor ÷ reading. Example: entered 220,
            ' JZCSData(7) = 1000, RealTimeData(3) = 215 gives 220 × 1000 / 215 ≈ 1023, which is
            ' accepted. Entered 300 gives ≈ 1395, which is rejected.
            JZDataBuf(6) = (NumericUpDown1.Value * JZCSData(7)) / RealTimeData(3)
            If ((JZDataBuf(6) >= 700) And (JZDataBuf(6) <= 1300)) Then
                ' Passing an empty string removes any error icon left on this control by an
                ' earlier rejected entry.
                Err.SetError(NumericUpDown1, "")
            Else
                Err.SetError(NumericUpDown1, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown1, ErrorIconAlignment.MiddleLeft)
                ' The rejected slot is overwritten with 65535 but the block is still queued below,
                ' so the other accepted slots are written.
                JZDataBuf(6) = 65535
            End If
        End If
        If (RealTimeData(4) = 0) Then
            JZDataBuf(7) = 65535
        Else
            JZDataBuf(7) = (NumericUpDown2.Value * JZCSData(8)) / RealTimeData(4)
            If ((JZDataBuf(7) >= 700) And (JZDataBuf(7) <= 1300)) Then
                Err.SetError(NumericUpDown2, "")
            Else
                Err.SetError(NumericUpDown2, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown2, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = 65535
            End If
        End If
        If (RealTimeData(5) = 0) Then
            JZDataBuf(8) = 65535
        Else
            JZDataBuf(8) = (NumericUpDown3.Value * JZCSData(9)) / RealTimeData(5)
            If ((JZDataBuf(8) >= 700) And (JZDataBuf(8) <= 1300)) Then
                Err.SetError(NumericUpDown3, "")
            Else
                Err.SetError(NumericUpDown3, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown3, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = 65535
            End If
        End If
        ' Slots 3–5 fall on offsets 4–6, which belong to the S2 group. They get 65535 instead of a
        ' computed value, the same value stored for every slot not computed here.
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535

        If (RealTimeData(0) = 0) Then
            JZDataBuf(0) = 65535
        Else
            JZDataBuf(0) = (NumericUpDown4.Value * JZCSData(1)) / RealTimeData(0)
            If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then
                Err.SetError(NumericUpDown4, "")
            Else
                Err.SetError(NumericUpDown4, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown4, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = 65535
            End If
        End If
        If (RealTimeData(1) = 0) Then
            JZDataBuf(1) = 65535
        Else
            JZDataBuf(1) = (NumericUpDown5.Value * JZCSData(2)) / RealTimeData(1)
            If ((JZDataBuf(1) >= 700) And (JZDataBuf(1) <= 1300)) Then
                Err.SetError(NumericUpDown5, "")
            Else
                Err.SetError(NumericUpDown5, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown5, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = 65535
            End If
        End If
        If (RealTimeData(2) = 0) Then
            JZDataBuf(2) = 65535
        Else
            JZDataBuf(2) = (NumericUpDown6.Value * JZCSData(3)) / RealTimeData(2)
            If ((JZDataBuf(2) >= 700) And (JZDataBuf(2) <= 1300)) Then
                Err.SetError(NumericUpDown6, "")
            Else
                Err.SetError(NumericUpDown6, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown6, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = 65535
            End If
        End If



        ' Start offset 1 pairs slot i with offset i + 1. The block is queued even if all nine
        ' slots hold 65535.
        ComCmd.WriteJZData = Addr_Adjust_9000 + 1
    End Sub

    ''' <summary>
    ''' Single Set for the first S1 value: one factor written to offset 1, matching JZCSData(1).
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        ShowPassWordInPutAdjust()
        ' Both the zero-reading guard and the JZCSFlag check return silently, with no message to
        ' the user.
        If (RealTimeData(0) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ' The one-element buffer holds only this value. Its start offset is carried solely by the
        ' number put into WriteJZData.
        ReDim JZDataBuf(0)

        ' Example: entered 10.0, JZCSData(1) = 980, RealTimeData(0) = 9.6 gives 10 × 980 / 9.6 ≈
        ' 1021, which lies within 700–1300 and is queued.
        JZDataBuf(0) = (NumericUpDown4.Value * JZCSData(1)) / RealTimeData(0)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ComCmd.WriteJZData = 1 + Addr_Adjust_9000

            Err.SetError(NumericUpDown4, "")

        Else
            ' On rejection nothing is queued and no error icon is set; the user only sees the
            ' message box. JZDataBuf keeps the rejected value until the next handler resizes it.
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Same steps as Button4, for the second S1 value: reading RealTimeData(1), factor JZCSData(2),
    ''' offset 2.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (RealTimeData(1) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(0)

        JZDataBuf(0) = (NumericUpDown5.Value * JZCSData(2)) / RealTimeData(1)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ComCmd.WriteJZData = 2 + Addr_Adjust_9000

            Err.SetError(NumericUpDown5, "")

        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Same steps as Button4, for the third S1 value: reading RealTimeData(2), factor JZCSData(3),
    ''' offset 3.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (RealTimeData(2) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(0)

        JZDataBuf(0) = (NumericUpDown6.Value * JZCSData(3)) / RealTimeData(2)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ComCmd.WriteJZData = 3 + Addr_Adjust_9000

            Err.SetError(NumericUpDown6, "")

        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Single Set for an S2 value held at offset 10: reading RealTimeData(23), factor JZCSData(10).
    ''' Button7 sends the same value as slot 6 of its block, which starts at 4, so 4 + 6 = 10.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (RealTimeData(23) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(0)


        JZDataBuf(0) = (NumericUpDown7.Value * JZCSData(10)) / RealTimeData(23)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ComCmd.WriteJZData = 10 + Addr_Adjust_9000

            Err.SetError(NumericUpDown7, "")

        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Same steps for offset 11: reading RealTimeData(24), factor JZCSData(11), entry
    ''' NumericUpDown12. This is slot 7 in Button7's block.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (RealTimeData(24) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(0)

        JZDataBuf(0) = (NumericUpDown12.Value * JZCSData(11)) / RealTimeData(24)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ComCmd.WriteJZData = 11 + Addr_Adjust_9000

            Err.SetError(NumericUpDown12, "")

        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If


    End Sub

    ''' <summary>
    ''' Same steps for offset 12: reading RealTimeData(25), factor JZCSData(12), entry
    ''' NumericUpDown11. This is slot 8 in Button7's block.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (RealTimeData(25) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(0)

        JZDataBuf(0) = (NumericUpDown11.Value * JZCSData(12)) / RealTimeData(25)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ComCmd.WriteJZData = 12 + Addr_Adjust_9000

            Err.SetError(NumericUpDown11, "")

        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Same steps for offset 4: reading RealTimeData(20), factor JZCSData(4), entry
    ''' NumericUpDown10. This is slot 0 in Button7's block.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (RealTimeData(20) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(0)

        JZDataBuf(0) = (NumericUpDown10.Value * JZCSData(4)) / RealTimeData(20)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ComCmd.WriteJZData = 4 + Addr_Adjust_9000

            Err.SetError(NumericUpDown10, "")

        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Same steps for offset 5: reading RealTimeData(21), factor JZCSData(5), entry NumericUpDown9.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (RealTimeData(21) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(0)

        JZDataBuf(0) = (NumericUpDown9.Value * JZCSData(5)) / RealTimeData(21)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ComCmd.WriteJZData = 5 + Addr_Adjust_9000

            Err.SetError(NumericUpDown9, "")

        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Same steps for offset 6: reading RealTimeData(22), factor JZCSData(6), entry NumericUpDown8.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (RealTimeData(22) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(0)

        JZDataBuf(0) = (NumericUpDown8.Value * JZCSData(6)) / RealTimeData(22)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ComCmd.WriteJZData = 6 + Addr_Adjust_9000

            Err.SetError(NumericUpDown8, "")

        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Set All for the S2 group: same layout as Button11, but the block starts at offset 4, so its
    ''' nine slots cover offsets 4–12.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(8)

        ' Slots 6–8 land on offsets 10–12 and use the same readings, factors and controls as
        ' Button16, Button15 and Button14.
        If (RealTimeData(23) = 0) Then
            JZDataBuf(6) = 65535
        Else
            JZDataBuf(6) = (NumericUpDown7.Value * JZCSData(10)) / RealTimeData(23)
            If ((JZDataBuf(6) >= 700) And (JZDataBuf(6) <= 1300)) Then
                Err.SetError(NumericUpDown7, "")
            Else
                Err.SetError(NumericUpDown7, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown7, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(6) = 65535
            End If
        End If
        If (RealTimeData(24) = 0) Then
            JZDataBuf(7) = 65535
        Else
            JZDataBuf(7) = (NumericUpDown12.Value * JZCSData(11)) / RealTimeData(24)
            If ((JZDataBuf(7) >= 700) And (JZDataBuf(7) <= 1300)) Then
                Err.SetError(NumericUpDown12, "")
            Else
                Err.SetError(NumericUpDown12, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = 65535
            End If
        End If
        If (RealTimeData(25) = 0) Then
            JZDataBuf(8) = 65535
        Else
            JZDataBuf(8) = (NumericUpDown11.Value * JZCSData(12)) / RealTimeData(25)
            If ((JZDataBuf(8) >= 700) And (JZDataBuf(8) <= 1300)) Then
                Err.SetError(NumericUpDown11, "")
            Else
                Err.SetError(NumericUpDown11, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = 65535
            End If
        End If
        ' Here slots 3–5 fall on offsets 7–9, which hold S1 values in Button11's block. They get
        ' 65535 rather than being recomputed from this group's controls.
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535

        ' Slots 0–2 land on offsets 4–6, the same targets as Button13, Button12 and Button10.
        If (RealTimeData(20) = 0) Then
            JZDataBuf(0) = 65535
        Else
            JZDataBuf(0) = (NumericUpDown10.Value * JZCSData(4)) / RealTimeData(20)
            If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then
                Err.SetError(NumericUpDown10, "")
            Else
                Err.SetError(NumericUpDown10, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown10, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = 65535
            End If
        End If
        If (RealTimeData(21) = 0) Then
            JZDataBuf(1) = 65535
        Else
            JZDataBuf(1) = (NumericUpDown9.Value * JZCSData(5)) / RealTimeData(21)
            If ((JZDataBuf(1) >= 700) And (JZDataBuf(1) <= 1300)) Then
                Err.SetError(NumericUpDown9, "")
            Else
                Err.SetError(NumericUpDown9, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown9, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = 65535
            End If
        End If
        If (RealTimeData(22) = 0) Then
            JZDataBuf(2) = 65535
        Else
            JZDataBuf(2) = (NumericUpDown8.Value * JZCSData(6)) / RealTimeData(22)
            If ((JZDataBuf(2) >= 700) And (JZDataBuf(2) <= 1300)) Then
                Err.SetError(NumericUpDown8, "")
            Else
                Err.SetError(NumericUpDown8, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown8, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = 65535
            End If
        End If


        ' Start offset 4 pairs slot i with offset i + 4, matching the JZCSData index used for each
        ' computed slot.
        ComCmd.WriteJZData = Addr_Adjust_9000 + 4
    End Sub

    ''' <summary>
    ''' Sets captions from the Language value. Any value other than Chinese or TraditionChinese
    ''' falls through to the English captions.
    ''' </summary>
    Private Sub Linguister()
        If (Language = _Language.Chinese) Then
            GroupBox1.Text = "数据校准"
            GroupBox2.Text = "S1"
            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"
            Button5.Text = "设置"
            Button6.Text = "设置"
            Button11.Text = "一键设置"
            Button8.Text = "恢复默认"
            GroupBox3.Text = "S2"
            Button16.Text = "设置"
            Button15.Text = "设置"
            Button14.Text = "设置"
            Button13.Text = "设置"
            Button12.Text = "设置"
            Button10.Text = "设置"
            Button7.Text = "一键设置"
            Button9.Text = "恢复默认"

            GroupBox4.Text = "电流"
            Button24.Text = "设置"
            Button23.Text = "设置"
            Button22.Text = "设置"
            Button21.Text = "设置"
            Button18.Text = "恢复默认"
            Button17.Text = "一键设置"

            GroupBox5.Text = "电池电压"
            Label38.Text = "电压"
            Button30.Text = "设置"
            Button20.Text = "恢复默认"
            Button19.Text = "一键设置"

            GroupBox7.Text = "硬件版本信息"
            Label49.Text = "硬件版本"
            LblC_11.Text = "发布日期"
            Button25.Text = "设置"
            Button26.Text = "设置"
            Button50.Text = "恢复默认校准值"

        ElseIf (Language = _Language.TraditionChinese) Then
            GroupBox1.Text = "數據校準"
            GroupBox2.Text = "S1"
            Button1.Text = "設置"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Button4.Text = "設置"
            Button5.Text = "設置"
            Button6.Text = "設置"
            Button11.Text = "一鍵設置"
            Button8.Text = "恢復默認"
            GroupBox3.Text = "S2"
            Button16.Text = "設置"
            Button15.Text = "設置"
            Button14.Text = "設置"
            Button13.Text = "設置"
            Button12.Text = "設置"
            Button10.Text = "設置"
            Button7.Text = "一鍵設置"
            Button9.Text = "恢復默認"

            GroupBox4.Text = "電流"
            Button24.Text = "設置"
            Button23.Text = "設置"
            Button22.Text = "設置"
            Button21.Text = "設置"
            Button18.Text = "恢復默認"
            Button17.Text = "一鍵設置"

            GroupBox5.Text = "電池電壓"
            Label38.Text = "電壓"
            Button30.Text = "設置"
            Button20.Text = "恢復默認"
            Button19.Text = "一鍵設置"

            GroupBox7.Text = "硬件版本信息"
            Label49.Text = "硬件版本"
            LblC_11.Text = "發布日期"
            Button25.Text = "設置"
            Button26.Text = "設置"
            Button50.Text = "恢復默認校準值"
        Else
            GroupBox1.Text = "Data Adjust"
            GroupBox2.Text = "S1"
            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button4.Text = "Set"
            Button5.Text = "Set"
            Button6.Text = "Set"
            Button11.Text = "Set All"
            Button8.Text = "Default"
            GroupBox3.Text = "S2"
            Button16.Text = "Set"
            Button15.Text = "Set"
            Button14.Text = "Set"
            Button13.Text = "Set"
            Button12.Text = "Set"
            Button10.Text = "Set"
            Button7.Text = "Set All"
            Button9.Text = "Default"

            GroupBox4.Text = "Current"
            Button24.Text = "Set"
            Button23.Text = "Set"
            Button22.Text = "Set"
            Button21.Text = "Set"
            Button18.Text = "Default"
            Button17.Text = "Set All"

            GroupBox5.Text = "Battery Voltage"
            Label38.Text = "Volt."
            Button30.Text = "Set"
            Button20.Text = "Default"
            Button19.Text = "Set All"

            GroupBox7.Text = "Hardware Information"
            Label49.Text = "Version"
            LblC_11.Text = "Issue Date"
            Button25.Text = "Set"
            Button26.Text = "Set"
            Button50.Text = "Restore default calibration"
        End If
    End Sub

    ''' <summary>
    ''' Default for the S2 group: queues the fixed value 1000 for offsets 4–6 and 10–12, using the
    ''' same nine-slot layout as Button7. No reading is used, so no zero-reading check is needed.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(8)
        ' The value 1000 sits at the centre of the 700–1300 range that the computed factors must
        ' fall in.
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        ' Slots 3–5 (offsets 7–9, the S1 values) get 65535, the same as in the computed Set All.
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000

        ComCmd.WriteJZData = 4 + Addr_Adjust_9000
        ' Err.Clear removes every error icon on the form, including icons on controls outside the
        ' S2 group.
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Single Set for offset 13: reading RealTimeData(40), factor JZCSData(13). The entered value
    ''' is multiplied by 10 before the ratio is taken.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ShowPassWordInPutAdjust()
        If (ComCmd.WriteJZData) Then
            Return
        End If
        If (RealTimeData(40) = 0) Or (JZCSFlag = 0) Then
            Return
        End If
        ReDim JZDataBuf(0)
        ' Example: entered 1.5 becomes 15. With JZCSData(13) = 1000 and RealTimeData(40) = 14, the
        ' result is 15 × 1000 / 14 ≈ 1071, which is accepted.
        JZDataBuf(0) = (NumericUpDown13.Value * 10 * JZCSData(13)) / RealTimeData(40)
        If ((JZDataBuf(0) >= 700) And (JZDataBuf(0) <= 1300)) Then

            ' Offset 13 matches the JZCSData index used above, following the same pairing as the
            ' other single Set buttons.
            ComCmd.WriteJZData = 13 + Addr_Adjust_9000

            Err.SetError(NumericUpDown13, "")

        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If
    End Sub

End Class
