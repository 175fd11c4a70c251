''' <summary>
''' Edits the AC generator frequency settings held in entries 21–24 and 26–28 of the shared
''' BigConfig_2000.ConfigList. These are the rated frequency, an over-frequency enable flag with set
''' and return values, and an under-frequency enable flag with set and return values. On load,
''' captions are set for the current language and then config values are copied into the controls.
''' Closing the form copies the controls back into the list. Whenever the form's visibility or
''' enabled state changes while it is visible, the shared ReadValueFlag decides which way values are
''' copied. Each threshold's display text shows its percent together with the hertz value derived
''' from the rated frequency.
''' </summary>
Public Class Frm_GenAC_Frequency

    Private Sub Frm_Gen2_Frequency_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    Private Sub Frm_Gen2_Frequency_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pushes the edited values into the shared config list so they persist after the form is
        ' gone.
        WriteValue()
    End Sub



    Private Sub Frm_Gen2_Frequency_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Captions are set before values are loaded, so the controls are already labelled when
        ' their values are filled in.
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try

            '频
            EditConfig_7.CValue = BigConfig_2000.ConfigList(21).IndataValue '额定频
            ' Only a stored value of exactly 1 checks the box; any other value clears it. If
            ' Checked changes, CheckedChanged fires and brings Panel3's enabled state into line.
            CheckBox1.Checked = CBool(IIf(BigConfig_2000.ConfigList(22).IndataValue = 1, True, False))
            EditConfig_1.CValue = BigConfig_2000.ConfigList(23).IndataValue '过频设置
            EditConfig_2.CValue = BigConfig_2000.ConfigList(24).IndataValue '过频返回
            CheckBox2.Checked = CBool(IIf(BigConfig_2000.ConfigList(26).IndataValue = 1, True, False))
            EditConfig_4.CValue = BigConfig_2000.ConfigList(27).IndataValue '欠频设置
            EditConfig_5.CValue = BigConfig_2000.ConfigList(28).IndataValue '欠频返回
            
        Catch ex As Exception
            ' If any read fails, the entries assigned before the failure stay in the controls and
            ' the rest keep their old values; only a message box reports it.
            MsgBox(Me.Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try

            '频率
            BigConfig_2000.ConfigList(21).IndataValue = EditConfig_7.CValue   '额定频
            ' The flag is stored as UShort 1 or 0, which matches the "= 1" test in ReadValue.
            BigConfig_2000.ConfigList(22).IndataValue = CUShort(IIf(CheckBox1.Checked, 1, 0))
            BigConfig_2000.ConfigList(23).IndataValue = EditConfig_1.CValue  '过频设置
            BigConfig_2000.ConfigList(24).IndataValue = EditConfig_2.CValue  '过频返回
            BigConfig_2000.ConfigList(26).IndataValue = CUShort(IIf(CheckBox2.Checked, 1, 0))
            BigConfig_2000.ConfigList(27).IndataValue = EditConfig_4.CValue   '欠频设置
            BigConfig_2000.ConfigList(28).IndataValue = EditConfig_5.CValue   '欠频返回

            
        Catch ex As Exception
            ' As in ReadValue, entries written before a failure remain changed in the shared list.
            MsgBox(Me.Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The over-frequency set and return editors can be used only while their checkbox is
        ' ticked.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Hertz = percent × rated value / 10 / 100. For example, CValue 110 with
        ' EditConfig_7.CValue 500 gives 110 × 500 / 1000 = 55, shown as "110%(55Hz)". The "0.#"
        ' format keeps at most one decimal place.
        EditConfig_1.CView = CStr(EditConfig_1.CValue) & "%" & "(" & Format(((EditConfig_1.CValue * EditConfig_7.CValue) / 10 / 100), "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = CStr(EditConfig_2.CValue) & "%" & "(" & Format(((EditConfig_2.CValue * EditConfig_7.CValue) / 10 / 100), "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = CStr(EditConfig_4.CValue) & "%" & "(" & Format(((EditConfig_4.CValue * EditConfig_7.CValue) / 10 / 100), "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = CStr(EditConfig_5.CValue) & "%" & "(" & Format(((EditConfig_5.CValue * EditConfig_7.CValue) / 10 / 100), "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        ' Every threshold's hertz text depends on the rated value, so all four display strings are
        ' rebuilt when it changes.
        EditConfig_1.CView = CStr(EditConfig_1.CValue) & "%" & "(" & Format(((EditConfig_1.CValue * EditConfig_7.CValue) / 10 / 100), "0.#") & "Hz)"
        EditConfig_2.CView = CStr(EditConfig_2.CValue) & "%" & "(" & Format(((EditConfig_2.CValue * EditConfig_7.CValue) / 10 / 100), "0.#") & "Hz)"
        EditConfig_4.CView = CStr(EditConfig_4.CValue) & "%" & "(" & Format(((EditConfig_4.CValue * EditConfig_7.CValue) / 10 / 100), "0.#") & "Hz)"
        EditConfig_5.CView = CStr(EditConfig_5.CValue) & "%" & "(" & Format(((EditConfig_5.CValue * EditConfig_7.CValue) / 10 / 100), "0.#") & "Hz)"
    End Sub


    Private Sub Linguister()
        ' Any language other than the two Chinese variants falls through to the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            GroupBox1.Text = "交流电频率"
            EditConfig_7.CName = "额定频率"

            CheckBox1.Text = "过频设置"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"
            CheckBox2.Text = "欠频设置"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.ChineseTW Then
            GroupBox1.Text = "交流電頻率"
            EditConfig_7.CName = "額定頻率"

            CheckBox1.Text = "過頻設置"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"
            CheckBox2.Text = "欠頻設置"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
        Else
            GroupBox1.Text = "AC Generator Frequency"
            EditConfig_7.CName = "Rated Frequency"

            CheckBox1.Text = "Over Frequency Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Return"
            CheckBox2.Text = "Under Frequency Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
        End If
    End Sub

    Private Sub Frm_GenAC_Frequency_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged, Me.EnabledChanged
        ' Nothing happens while the form is hidden. Because this handler also handles
        ' EnabledChanged, enabling or disabling a visible form triggers the same read or write.
        If Me.Visible Then
            If NorleNix.Common.ReadValueFlag Then
                ReadValue()
            Else
                ' When the flag is false, the current control values overwrite the shared config
                ' entries instead of being refreshed from them.
                WriteValue()
            End If
        End If
    End Sub

End Class
