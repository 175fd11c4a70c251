Imports NorleNix.Common
''' <summary>
''' Settings form that maps AC voltage settings (rated voltage, a checkbox with two related values,
''' and over- and under-voltage groups) between its editors and fixed slots of
''' BigConfig_2000.ConfigList.
''' </summary>
Public Class Frm_ACVolt
    Private Sub Frm_Gen2_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    ''' <summary>
    ''' Closing the form saves the editor values back into ConfigList, so edits persist without an
    ''' explicit save button.
    ''' </summary>
    Private Sub Frm_Gen2_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Labels are set before values are loaded, so the editors have their captions when ReadValue
    ''' fills them.
    ''' </summary>
    Private Sub Frm_Gen2_Volt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies ConfigList slots 9 to 15 and 17 to 19 into the controls; slot 16 is not read. One Try
    ''' covers every assignment, so an exception stops at the failing slot, leaves earlier controls
    ''' already updated, and shows only a message box.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_10.CValue = BigConfig_2000.ConfigList(12).IndataValue
            ' A flag slot counts as checked only when it equals exactly 1; any other stored value
            ' unchecks the box.
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(9).IndataValue = 1, True, False)
            EditConfig_13.CValue = BigConfig_2000.ConfigList(10).IndataValue
            EditConfig_14.CValue = BigConfig_2000.ConfigList(11).IndataValue

            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(13).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_2000.ConfigList(14).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(15).IndataValue

            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(17).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_2000.ConfigList(18).IndataValue
            EditConfig_5.CValue = BigConfig_2000.ConfigList(19).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    ''' <summary>
    ''' Mirrors ReadValue slot for slot. Checkboxes are stored as 1 or 0, so a flag slot that held 2
    ''' reads as unchecked and is saved back as 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2000.ConfigList(12).IndataValue = EditConfig_10.CValue
            BigConfig_2000.ConfigList(9).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_2000.ConfigList(10).IndataValue = EditConfig_13.CValue
            BigConfig_2000.ConfigList(11).IndataValue = EditConfig_14.CValue

            BigConfig_2000.ConfigList(13).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_2000.ConfigList(14).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(15).IndataValue = EditConfig_2.CValue

            BigConfig_2000.ConfigList(17).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_2000.ConfigList(18).IndataValue = EditConfig_4.CValue
            BigConfig_2000.ConfigList(19).IndataValue = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try


    End Sub

    ''' <summary>
    ''' The panel tied to this checkbox is usable only while the box is checked; the same pattern
    ''' applies to CheckBox2 with Panel4 and CheckBox4 with Panel6.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub


    ''' <summary>
    ''' Display text is the percentage plus its voltage against the rated value in EditConfig_10,
    ''' using integer division: 105 and 230 give 24150 \ 100 = 241, shown as "105%(241V)". A change
    ''' in EditConfig_13 also lands here but only refreshes EditConfig_1's text.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_13.CValueChange
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & (EditConfig_1.CValue * EditConfig_10.CValue) \ 100 & "V)"
    End Sub

    ''' <summary>
    ''' Changes in EditConfig_2, EditConfig_14 or EditConfig_5 all refresh only EditConfig_2's text,
    ''' with the same percent-to-volts formula.
    ''' </summary>
    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange, EditConfig_14.CValueChange, EditConfig_5.CValueChange
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & (EditConfig_2.CValue * EditConfig_10.CValue) \ 100 & "V)"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & (EditConfig_4.CValue * EditConfig_10.CValue) \ 100 & "V)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & (EditConfig_5.CValue * EditConfig_10.CValue) \ 100 & "V)"
    End Sub

    ''' <summary>
    ''' Changing the rated voltage alters every derived voltage, so all four percentage editors are
    ''' redrawn here.
    ''' </summary>
    Private Sub EditConfig_10_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & (EditConfig_1.CValue * EditConfig_10.CValue) \ 100 & "V)"
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & (EditConfig_2.CValue * EditConfig_10.CValue) \ 100 & "V)"
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & (EditConfig_4.CValue * EditConfig_10.CValue) \ 100 & "V)"
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & (EditConfig_5.CValue * EditConfig_10.CValue) \ 100 & "V)"
    End Sub

    ''' <summary>
    ''' Chooses captions from NorleNix.Common.Language; any language other than the two Chinese
    ''' values falls through to the English set.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox1.Text = "交流电压"
            EditConfig_10.CName = "额定电压"

            CheckBox4.Text = "电压互感器"
            EditConfig_13.CName = "初级"
            EditConfig_14.CName = "次级"

            CheckBox1.Text = "电压过高设置"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"

            CheckBox2.Text = "电压过低设置"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            GroupBox1.Text = "交流電壓"
            EditConfig_10.CName = "額定電壓"

            CheckBox4.Text = "電壓互感器"
            EditConfig_13.CName = "初級"
            EditConfig_14.CName = "次級"

            CheckBox1.Text = "電壓過高設置"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"

            CheckBox2.Text = "電壓過低設置"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
        Else
            GroupBox1.Text = "AC Generator Supply Voltage"
            EditConfig_10.CName = "Rated Voltage"

            CheckBox1.Text = "Over Voltage Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Return"

            CheckBox4.Text = "PT Fitted"
            EditConfig_13.CName = "PT Primary"
            EditConfig_14.CName = "PT Secondary"

            CheckBox2.Text = "Under Voltage Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"

        End If

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel6.Enabled = CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Runs on both visibility and enabled changes, but only while the form is visible. The shared
    ''' ReadValueFlag picks the direction: True reloads the controls from ConfigList, False saves
    ''' the controls into it.
    ''' </summary>
    Private Sub Frm_ACVolt_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged, Me.EnabledChanged
        If Me.Visible Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
End Class
