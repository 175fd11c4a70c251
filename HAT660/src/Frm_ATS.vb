' Edits one block of device settings held in BigConfig_2200.ConfigList, with each control tied to
' a fixed list index. Load sets the captions and fills the four combo boxes in the language given
' by Common.Language, then ReadValue copies list values into the controls. WriteValue copies them
' back when the form closes. While the form is visible, showing it or changing Enabled runs one of
' the two, chosen by Common.ReadValueFlag. ReadValue and WriteValue must use the same index for
' each control, since nothing else ties a control to its entry.
Imports NorleNix
Public Class Frm_ATS

    ''' <summary>
    ''' Does nothing; the reload or store on EnabledChanged happens in Frm_ATS_VisibleChanged, which
    ''' also handles this event.
    ''' </summary>
    Private Sub Frm_Timers_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged


    End Sub

    Private Sub Frm_Timers_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the control values on close whatever Common.ReadValueFlag holds.
        WriteValue()
    End Sub

    Private Sub Frm_Timers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ' These two editors are made visible on every load, overriding any designer setting.
        EditConfig_4.Visible = True
        EditConfig_5.Visible = True

        ' Items must be added before ReadValue runs, because SelectedIndex is set from stored
        ' values and an index past the item count throws, which ReadValue's catch turns into an
        ' error box.
        If Common.Language = Common._Language.CN Then
            ComboBox1.Items.AddRange(ParaSet_660.ATSType_C)
            ComboBox2.Items.AddRange(ParaSet_660.BreakAction_C)
            ComboBox4.Items.AddRange(ParaSet_660.ATSPowerType_C)
            ComboBox5.Items.AddRange(ParaSet_660.ATSZTZF_C)
        ElseIf Common.Language = Common._Language.TW Then
            ComboBox1.Items.AddRange(ParaSet_660.ATSType_TW)
            ComboBox2.Items.AddRange(ParaSet_660.BreakAction_TW)
            ComboBox4.Items.AddRange(ParaSet_660.ATSPowerType_TW)
            ComboBox5.Items.AddRange(ParaSet_660.ATSZTZF_TW)
        Else
            ComboBox1.Items.AddRange(ParaSet_660.ATSType_E)
            ComboBox2.Items.AddRange(ParaSet_660.BreakAction_E)
            ComboBox4.Items.AddRange(ParaSet_660.ATSPowerType_E)
            ComboBox5.Items.AddRange(ParaSet_660.ATSZTZF_E)
        End If


        ReadValue()
    End Sub

    ''' <summary>
    ''' Checkboxes are checked only when their entry equals exactly 1, so a stored 2 shows
    ''' unchecked. All statements share one Try, so the first failure skips every later control and
    ''' the GroupBox1 height fix. Failures include an index beyond a combo's items or a value
    ''' outside a NumericUpDown's Minimum/Maximum.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' When the index changes, setting SelectedIndex raises SelectedIndexChanged, so
            ' ComboBox4 and ComboBox5 also refresh the enabled state of EditConfig_11/12 and the
            ' visibility of CheckBox3 here.
            ComboBox1.SelectedIndex = BigConfig_2200.ConfigList(7).IndataValue
            ComboBox2.SelectedIndex = BigConfig_2200.ConfigList(8).IndataValue
            ComboBox4.SelectedIndex = BigConfig_2200.ConfigList(24).IndataValue
            ComboBox5.SelectedIndex = BigConfig_2200.ConfigList(4).IndataValue

            ' Entry 4 also feeds ComboBox5, and this follows the same rule as its handler:
            ' CheckBox3 is hidden only when the value is 1.
            CheckBox3.Visible = IIf(BigConfig_2200.ConfigList(4).IndataValue = 1, False, True)
            CheckBox3.Checked = IIf(BigConfig_2200.ConfigList(10).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_2200.ConfigList(0).IndataValue = 1, True, False)
            CheckBox1.Checked = IIf(BigConfig_2200.ConfigList(9).IndataValue = 1, True, False)

            EditConfig_1.CValue = BigConfig_2200.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_2200.ConfigList(2).IndataValue
            EditConfig_3.CValue = BigConfig_2200.ConfigList(3).IndataValue

            EditConfig_4.CValue = BigConfig_2200.ConfigList(5).IndataValue
            EditConfig_5.CValue = BigConfig_2200.ConfigList(6).IndataValue

            EditConfig_11.CValue = BigConfig_2200.ConfigList(25).IndataValue
            EditConfig_12.CValue = BigConfig_2200.ConfigList(26).IndataValue

            EditConfig_6.CValue = BigConfig_2200.ConfigList(22).IndataValue
            EditConfig_7.CValue = BigConfig_2200.ConfigList(23).IndataValue

            CheckBox5.Checked = IIf(BigConfig_2200.ConfigList(31).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_2200.ConfigList(32).IndataValue
            NumericUpDown2.Value = BigConfig_2200.ConfigList(33).IndataValue
            NumericUpDown1.Value = BigConfig_2200.ConfigList(34).IndataValue
            NumericUpDown4.Value = BigConfig_2200.ConfigList(35).IndataValue
            NumericUpDown3.Value = BigConfig_2200.ConfigList(36).IndataValue

            ' Keeps the group 30 pixels taller than the panel, the same offset the resize handler
            ' applies.
            GroupBox1.Height = FlowLayoutPanel1.Height + 30
        Catch ex As Exception
            ' Text is the form caption, so the message names which settings form failed.
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Writes back entry for entry what ReadValue loaded, with checkboxes stored as 1 or 0. An
    ''' exception stops the remaining assignments, while entries already written keep their new
    ''' values.
    ''' </summary>
    Private Sub WriteValue()
        Try

            BigConfig_2200.ConfigList(7).IndataValue = CType(ComboBox1.SelectedIndex, UShort)
            BigConfig_2200.ConfigList(8).IndataValue = CType(ComboBox2.SelectedIndex, UShort)
            BigConfig_2200.ConfigList(24).IndataValue = CType(ComboBox4.SelectedIndex, UShort)
            BigConfig_2200.ConfigList(4).IndataValue = CType(ComboBox5.SelectedIndex, UShort)
            ' CheckBox3 is stored even while hidden, so its last checked state is kept.
            BigConfig_2200.ConfigList(10).IndataValue = CType(IIf(CheckBox3.Checked, 1, 0), UShort)
            BigConfig_2200.ConfigList(0).IndataValue = CType(IIf(CheckBox2.Checked, 1, 0), UShort)
            BigConfig_2200.ConfigList(9).IndataValue = CType(IIf(CheckBox1.Checked, 1, 0), UShort)

            BigConfig_2200.ConfigList(1).IndataValue = EditConfig_1.CValue
            BigConfig_2200.ConfigList(2).IndataValue = EditConfig_2.CValue
            BigConfig_2200.ConfigList(3).IndataValue = EditConfig_3.CValue

            BigConfig_2200.ConfigList(5).IndataValue = EditConfig_4.CValue
            BigConfig_2200.ConfigList(6).IndataValue = EditConfig_5.CValue

            BigConfig_2200.ConfigList(25).IndataValue = EditConfig_11.CValue
            BigConfig_2200.ConfigList(26).IndataValue = EditConfig_12.CValue
            BigConfig_2200.ConfigList(22).IndataValue = EditConfig_6.CValue
            BigConfig_2200.ConfigList(23).IndataValue = EditConfig_7.CValue

            BigConfig_2200.ConfigList(31).IndataValue = CType(IIf(CheckBox5.Checked, 1, 0), UShort)
            BigConfig_2200.ConfigList(32).IndataValue = CType(EditConfig_8.CValue, UShort)
            ' Convert.ToUInt16 rounds a fractional Decimal to the nearest whole number, with
            ' halves going to even (2.5 becomes 2). It throws for values below 0 or above 65535.
            BigConfig_2200.ConfigList(33).IndataValue = Convert.ToUInt16(NumericUpDown2.Value)
            BigConfig_2200.ConfigList(34).IndataValue = Convert.ToUInt16(NumericUpDown1.Value)
            BigConfig_2200.ConfigList(35).IndataValue = Convert.ToUInt16(NumericUpDown4.Value)
            BigConfig_2200.ConfigList(36).IndataValue = Convert.ToUInt16(NumericUpDown3.Value)
        Catch ex As Exception
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Sets only captions (Text and CName); the combo items are filled in Load. CheckBox4 gets a
    ''' caption in every language, but ReadValue and WriteValue never read or write it.
    ''' </summary>
    Private Sub Linguister()

        If (Common.Language = Common._Language.CN) Then
            GroupBox2.Text = "基本设置"
            Label1.Text = "开关类型"
            Label2.Text = "强制分断动作"
            Label4.Text = "开关供电类型"
            Label5.Text = "自投自复设置"
            CheckBox3.Text = "互为备用"
            CheckBox2.Text = "合分闸时间固定使能"
            CheckBox1.Text = "合闸持续输出使能"
            CheckBox4.Text = "交流供电异常手动切换"

            GroupBox1.Text = "阈值"
            EditConfig_1.CName = "合闸时间"
            EditConfig_2.CName = "分闸时间"
            EditConfig_3.CName = "开关转换间隔"
            EditConfig_4.CName = "再扣合闸延时"
            EditConfig_5.CName = "再扣分闸延时"
            EditConfig_11.CName = "交流供电电压下限"
            EditConfig_12.CName = "交流供电电压上限"
            EditConfig_6.CName = "负载依次转换间隔"
            EditConfig_7.CName = "负载合闸时间"
            CheckBox5.Text = "无分闸转换使能"

            GroupBox3.Text = "自复设置"
            EditConfig_8.CName = "自复等待时间"
            Label7.Text = "起始时间"
            Label8.Text = "停止时间"
        ElseIf (Common.Language = Common._Language.TW) Then
            GroupBox2.Text = "基本設置"
            Label1.Text = "開關類型"
            Label2.Text = "强制分斷動作"
            Label4.Text = "開關供電類型"
            Label5.Text = "自投自復設置"
            CheckBox3.Text = "互為備用"
            CheckBox2.Text = "合分閘時間固定使能"
            CheckBox1.Text = "合閘持續輸出使能"
            CheckBox4.Text = "交流供電異常手動切換"

            GroupBox1.Text = "閾值"
            EditConfig_1.CName = "合閘時間"
            EditConfig_2.CName = "分閘時間"
            EditConfig_3.CName = "開關轉換間隔"
            EditConfig_4.CName = "再扣合閘延時"
            EditConfig_5.CName = "再扣分閘延時"
            EditConfig_11.CName = "交流供電電壓下限"
            EditConfig_12.CName = "交流供電電壓上限"
            EditConfig_6.CName = "負載依次切換間隔"
            EditConfig_7.CName = "負載投入時間"
            CheckBox5.Text = "無分閘轉換功能"

            GroupBox3.Text = "自複設置"
            EditConfig_8.CName = "自複等待時間"
            Label7.Text = "起始時間"
            Label8.Text = "停止時間"
        Else
            GroupBox2.Text = "Basic Settings"
            Label1.Text = "ATS Type"
            Label2.Text = "Forced Open Action"
            Label4.Text = "ATS Power Type"
            Label5.Text = "AutoTrans./Restore"
            CheckBox3.Text = "Each Backup"
            CheckBox2.Text = "Definite C/O Time"
            CheckBox1.Text = "Continually Close"
            CheckBox4.Text = "AC Fault MAN Trans."

            GroupBox1.Text = "Set Value"
            EditConfig_1.CName = "Close Time"
            EditConfig_2.CName = "Open Time"
            EditConfig_3.CName = "Transfer Time"
            EditConfig_4.CName = "Again Close Time"
            EditConfig_5.CName = "Again Open Time"
            EditConfig_11.CName = "ATS Power Low Point"
            EditConfig_12.CName = "ATS Power High Point"
            EditConfig_6.CName = "Load Transfer Time"
            EditConfig_7.CName = "Load Close Time"
            CheckBox5.Text = "No Open Transfer Set"

            GroupBox3.Text = "Restore"
            EditConfig_8.CName = "Restore Time"
            Label7.Text = "Start Time"
            Label8.Text = "Stop Time"
        End If
    End Sub

    ''' <summary>
    ''' Empty handler shared by the Load events of two editors.
    ''' </summary>
    Private Sub EditConfig_5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.Load, EditConfig_7.Load

    End Sub

    ''' <summary>
    ''' Index 1 is the only choice that enables the editors for entries 25 and 26. Disabled editors
    ''' still have their CValue written back by WriteValue.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.SelectedIndex = 1 Then
            EditConfig_11.Enabled = True
            EditConfig_12.Enabled = True
        Else
            EditConfig_11.Enabled = False
            EditConfig_12.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Hiding CheckBox3 does not clear it, so its checked state is still saved to entry 10.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.SelectedIndex = 1 Then
            CheckBox3.Visible = False
        Else
            CheckBox3.Visible = True
        End If
    End Sub

    Private Sub EditConfig_11_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_11.CValueChange
        ' Shows the percentage and the volts it gives against entry 12 of BigConfig_2000, a
        ' different list from the one this form edits, with Int dropping the fraction. For
        ' example, CValue 85 with entry 12 at 230 gives 85*230/100 = 195.5, displayed as
        ' "85%(195V)".
        EditConfig_11.CView = EditConfig_11.CValue & "%(" & Int(EditConfig_11.CValue * BigConfig_2000.ConfigList(12).IndataValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_12_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_12.CValueChange
        ' Same formula as EditConfig_11, so both limits are shown against the same entry 12.
        EditConfig_12.CView = EditConfig_12.CValue & "%(" & Int(EditConfig_12.CValue * BigConfig_2000.ConfigList(12).IndataValue / 100) & "V)"
    End Sub

    ''' <summary>
    ''' Becoming hidden does nothing. Becoming visible, or toggling Enabled while visible, reloads
    ''' from the list when Common.ReadValueFlag is True and otherwise stores the current control
    ''' values. The flag therefore has to hold the wanted direction at that moment.
    ''' </summary>
    Private Sub Frm_ATS_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged, Me.EnabledChanged
        If Me.Visible = True Then
            If Common.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    Private Sub FlowLayoutPanel1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.Resize
        ' Keeps GroupBox1 30 pixels taller than FlowLayoutPanel1 as the panel grows or shrinks.
        GroupBox1.Height = FlowLayoutPanel1.Height + 30
    End Sub
End Class
