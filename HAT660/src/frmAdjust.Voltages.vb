' Event handlers that turn an operator-entered target value and a live reading into an integer
' correction ratio, then queue that ratio for writing. Each ratio is the target times a JZCSData
' entry divided by a RealTimeData reading, capped at 65535 and rounded. A ratio is accepted only
' between 700 and 1300, a window around the 1000 that ButtonMR1 writes as its default. Accepted
' ratios go into the shared JZDataBuf array, and then a request code is stored in
' ComCmd.WriteJZData. Every handler returns at once while that code is nonzero or while JZCSFlag
' is zero, so none of them refills the buffer while a request is pending.
Imports NorleNix.Common
Partial Public Class frmAdjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one channel from NumericUpDown2, RealTimeData(4) and JZCSData(8). The request code
    ''' 9008 is 9000 plus that JZCSData index, a pattern every single-value handler below follows.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A nonzero code means a request is still waiting, so returning here leaves JZDataBuf as
        ' it was queued.
        If ComCmd.WriteJZData Then Exit Sub
        ' A zero reading would divide by zero below, and a zero JZCSFlag blocks every write. VB's
        ' Or evaluates both sides, which does no harm here.
        If RealTimeData(4) = 0 Or JZCSFlag = 0 Then Exit Sub
        ' Resizes the shared buffer to exactly one element and discards earlier contents, so this
        ' request carries a single ratio.
        ReDim JZDataBuf(0)
        ' Example: a target of 220, JZCSData(8) of 1000 and a reading of 200 give 220*1000/200 =
        ' 1100. Math.Min caps the huge ratios that tiny readings produce. CInt then rounds the
        ' Decimal to the nearest integer, with ties going to the even value.
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown2.Value * JZCSData(8) / RealTimeData(4), 65535))
        ' The window keeps ratios within 30 percent of 1000. With a reading of 100, the example
        ' above gives 2200 and is rejected.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9008
            ' Clears any error icon a grouped handler may have left on this input.
            Err.SetError(NumericUpDown2, "")
        Else
            ' On rejection no code is queued and no error icon is set. JZDataBuf still holds the
            ' rejected value, but no request refers to it.
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Same flow as Button2_Click, using NumericUpDown3, RealTimeData(5), JZCSData(9) and code
    ''' 9009.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(5) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown3.Value * JZCSData(9) / RealTimeData(5), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9009
            Err.SetError(NumericUpDown3, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Resets six ratio slots to 1000 without reading any live values, so only JZCSFlag can stop
    ''' it.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMR1.Click
        If ComCmd.WriteJZData Then Exit Sub
        If JZCSFlag = 0 Then Exit Sub

        ' The buffer has nine slots. Slots 0–2 and 6–8 carry ratios, and every grouped handler in
        ' this file fills slots 3–5 with &HFFFF.
        ReDim JZDataBuf(8)

        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        ' Button4_Click stores this same code with a one-element buffer, so the two requests
        ' differ only in the length of JZDataBuf.
        ComCmd.WriteJZData = 9001
        ' Removes every error icon the grouped handlers may have set, since all six ratios are now
        ' back at the default.
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Recomputes all six ratios of the first channel group in one request. Each failed input is
    ''' marked with an error icon instead of a message box, and the other slots still go out.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYJ1.Click
        If ComCmd.WriteJZData Then Exit Sub

        If JZCSFlag = 0 Then Exit Sub

        ' ReDim zeroes all nine slots before they are filled below.
        ReDim JZDataBuf(8)

        ' A zero reading leaves no ratio to compute. The slot gets &HFFFF instead of aborting the
        ' whole request.
        If RealTimeData(3) = 0 Then
            JZDataBuf(6) = &HFFFF
        Else
            ' Slot 6 pairs NumericUpDown1 with RealTimeData(3) and JZCSData(7). No single-value
            ' handler in this file writes this channel.
            JZDataBuf(6) = CInt(Math.Min(NumericUpDown1.Value * JZCSData(7) / RealTimeData(3), 65535))
            If JZDataBuf(6) >= 700 And JZDataBuf(6) <= 1300 Then
                Err.SetError(NumericUpDown1, "")
            Else

                ' An out-of-range ratio is not sent. The input gets an error icon on its left, and
                ' the slot falls back to &HFFFF.
                Err.SetError(NumericUpDown1, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown1, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(6) = &HFFFF
            End If
        End If

        If RealTimeData(4) = 0 Then
            JZDataBuf(7) = &HFFFF
        Else
            JZDataBuf(7) = CInt(Math.Min(NumericUpDown2.Value * JZCSData(8) / RealTimeData(4), 65535))
            If JZDataBuf(7) >= 700 And JZDataBuf(7) <= 1300 Then
                Err.SetError(NumericUpDown2, "")
            Else
                Err.SetError(NumericUpDown2, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown2, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = &HFFFF
            End If
        End If

        If RealTimeData(5) = 0 Then
            JZDataBuf(8) = &HFFFF
        Else
            JZDataBuf(8) = CInt(Math.Min(NumericUpDown3.Value * JZCSData(9) / RealTimeData(5), 65535))
            If JZDataBuf(8) >= 700 And JZDataBuf(8) <= 1300 Then
                Err.SetError(NumericUpDown3, "")
            Else
                Err.SetError(NumericUpDown3, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown3, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = &HFFFF
            End If
        End If

        ' This handler never computes slots 3–5.
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF

        ' Slots 0–2 use the same inputs and indices as Button4, Button5 and Button6.
        If RealTimeData(0) = 0 Then
            JZDataBuf(0) = &HFFFF
        Else
            JZDataBuf(0) = CInt(Math.Min(NumericUpDown4.Value * JZCSData(1) / RealTimeData(0), 65535))
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown4, "")
            Else
                Err.SetError(NumericUpDown4, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown4, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = &HFFFF
            End If
        End If
        If RealTimeData(1) = 0 Then
            JZDataBuf(1) = &HFFFF
        Else
            JZDataBuf(1) = CInt(Math.Min(NumericUpDown5.Value * JZCSData(2) / RealTimeData(1), 65535))
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown5, "")
            Else
                Err.SetError(NumericUpDown5, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown5, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFF
            End If
        End If

        If RealTimeData(2) = 0 Then
            JZDataBuf(2) = &HFFFF
        Else
            JZDataBuf(2) = CInt(Math.Min(NumericUpDown6.Value * JZCSData(3) / RealTimeData(2), 65535))
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDown6, "")
            Else
                Err.SetError(NumericUpDown6, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown6, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = &HFFFF
            End If
        End If

        ' The request is queued even when every slot ended up as &HFFFF, because nothing counts
        ' how many ratios passed.
        ComCmd.WriteJZData = 9001

    End Sub

    ''' <summary>
    ''' Writes slot 0 alone. Its code 9001 is the same code that ButtonMR1 and ButtonYJ1 use for
    ''' their nine-slot buffers.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(0) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown4.Value * JZCSData(1) / RealTimeData(0), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9001
            Err.SetError(NumericUpDown4, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(1) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown5.Value * JZCSData(2) / RealTimeData(1), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9002
            Err.SetError(NumericUpDown5, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(2) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown6.Value * JZCSData(3) / RealTimeData(2), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9003
            Err.SetError(NumericUpDown6, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Pairs RealTimeData(23) with JZCSData(10) and uses code 9010. The reading index does not
    ''' follow the JZCSData index; only the code does.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(23) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown7.Value * JZCSData(10) / RealTimeData(23), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9010
            Err.SetError(NumericUpDown7, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(24) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown12.Value * JZCSData(11) / RealTimeData(24), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9011
            Err.SetError(NumericUpDown12, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(25) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown11.Value * JZCSData(12) / RealTimeData(25), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9012
            Err.SetError(NumericUpDown11, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Starts the second channel group: readings 20–22 pair with JZCSData 4–6 and codes 9004–9006.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(20) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown10.Value * JZCSData(4) / RealTimeData(20), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9004
            Err.SetError(NumericUpDown10, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(21) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown9.Value * JZCSData(5) / RealTimeData(21), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9005
            Err.SetError(NumericUpDown9, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(22) = 0 Or JZCSFlag = 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(Math.Min(NumericUpDown8.Value * JZCSData(6) / RealTimeData(22), 65535))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9006
            Err.SetError(NumericUpDown8, "")
        Else
            MsgBox(Info(ParaSet_660.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_660.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Grouped write for the second channel set. Slots 6–8 come from readings 23–25 and JZCSData
    ''' 10–12, and slots 0–2 come from readings 20–22 and JZCSData 4–6.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYJ3.Click
        If ComCmd.WriteJZData Then Exit Sub
        If JZCSFlag = 0 Then Exit Sub

        ' As in ButtonYJ1, ReDim zeroes the nine slots, and every one is then overwritten below.
        ReDim JZDataBuf(8)

        If RealTimeData(23) = 0 Then
            JZDataBuf(6) = &HFFFF
        Else
            JZDataBuf(6) = CInt(Math.Min(NumericUpDown7.Value * JZCSData(10) / RealTimeData(23), 65535))
            If JZDataBuf(6) >= 700 And JZDataBuf(6) <= 1300 Then
                Err.SetError(NumericUpDown7, "")
            Else

                Err.SetError(NumericUpDown7, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown7, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(6) = &HFFFF
            End If
        End If

        If RealTimeData(24) = 0 Then
            JZDataBuf(7) = &HFFFF
        Else
            JZDataBuf(7) = CInt(Math.Min(NumericUpDown12.Value * JZCSData(11) / RealTimeData(24), 65535))
            If JZDataBuf(7) >= 700 And JZDataBuf(7) <= 1300 Then
                Err.SetError(NumericUpDown12, "")
            Else
                Err.SetError(NumericUpDown12, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = &HFFFF
            End If
        End If

        If RealTimeData(25) = 0 Then
            JZDataBuf(8) = &HFFFF
        Else
            JZDataBuf(8) = CInt(Math.Min(NumericUpDown11.Value * JZCSData(12) / RealTimeData(25), 65535))
            If JZDataBuf(8) >= 700 And JZDataBuf(8) <= 1300 Then
                Err.SetError(NumericUpDown11, "")
            Else
                Err.SetError(NumericUpDown11, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = &HFFFF
            End If
        End If

        ' Slots 3–5 get &HFFFF here, matching the layout of ButtonYJ1.
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF

        ' Slot 0 uses the same input and indices as Button13_Click, which queues code 9004 on its
        ' own.
        If RealTimeData(20) = 0 Then
            JZDataBuf(0) = &HFFFF
        Else
            JZDataBuf(0) = CInt(Math.Min(NumericUpDown10.Value * JZCSData(4) / RealTimeData(20), 65535))
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown10, "")
            Else
                Err.SetError(NumericUpDown10, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown10, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = &HFFFF
            End If
        End If
        If RealTimeData(21) = 0 Then
            JZDataBuf(1) = &HFFFF
        Else
            JZDataBuf(1) = CInt(Math.Min(NumericUpDown9.Value * JZCSData(5) / RealTimeData(21), 65535))
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown9, "")
            Else
                Err.SetError(NumericUpDown9, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown9, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFF
            End If
        End If

        If RealTimeData(22) = 0 Then
            JZDataBuf(2) = &HFFFF
        Else
            JZDataBuf(2) = CInt(Math.Min(NumericUpDown8.Value * JZCSData(6) / RealTimeData(22), 65535))
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDown8, "")
            Else
                Err.SetError(NumericUpDown8, Info(ParaSet_660.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown8, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = &HFFFF
            End If
        End If


        ' Button13_Click stores this same code 9004 with one slot, so again only the buffer length
        ' separates the two requests.
        ComCmd.WriteJZData = 9004
    End Sub
End Class
