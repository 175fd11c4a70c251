''' <summary>
''' Maps entries 72–77 and 80–88 of the shared IndataConfig array onto this form's combo box, check
''' boxes and EditConfig controls. On load it fills the start-mode list in the current language,
''' sets the captions and then reads the stored values into the controls. Closing the form writes
''' the control values back. Each time the form becomes visible, NorleNix.Common.ReadValueFlag
''' decides whether it reloads from IndataConfig or writes into it. Each check box turns its panel
''' on or off, and the two cycle-time editors refresh their display text whenever their value
''' changes.
''' </summary>
Public Class Frm_Gen

    Private Sub Frm_Gen_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    ''' <summary>
    ''' Closing pushes the current control values into IndataConfig, so edits made on this form are
    ''' kept after it closes.
    ''' </summary>
    Private Sub Frm_Gen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo items must be added before ReadValue runs, because ReadValue compares the stored
    ''' index with Items.Count. With three items, a stored 2 selects the last item and a stored 3
    ''' gives -1.
    ''' </summary>
    Private Sub Frm_Gen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The same language test is repeated in Linguister, so the list items and the captions
        ' always come from the same language branch.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            ComboBox1.Items.AddRange(Parameter.StartType_C)
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Taiwan Then
            ComboBox1.Items.AddRange(Parameter.StartType_TW)
        Else
            ComboBox1.Items.AddRange(Parameter.StartType_E)
        End If
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Each control is copied from a fixed IndataConfig index. If any line throws, the later
    ''' assignments are skipped, the message is logged and a box is shown, and the controls already
    ''' set keep their new values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' This runs first. A stored index outside the item list leaves the box empty.
            ComboBox1.SelectedIndex = If(IndataConfig(74) < ComboBox1.Items.Count, IndataConfig(74), -1) ' ‘S1发电S2发电开机方式’
            EditConfig_1.CValue = IndataConfig(72) '开机延时时间
            EditConfig_2.CValue = IndataConfig(73) '停机延时时间
            EditConfig_3.CValue = IndataConfig(75) ' ‘S1发电循环运行时间 ‘
            EditConfig_4.CValue = IndataConfig(76) ' ‘S2发电循环运行时间’
            EditConfig_5.CValue = IndataConfig(77) ' ‘发电机组供电延时’
            ' Only a stored value of exactly 1 counts as checked; 0, 2 or any other value leaves
            ' the box unchecked. A change of Checked raises CheckedChanged, which sets the
            ' matching panel's Enabled state.
            CheckBox1.Checked = IIf(IndataConfig(80) = 1, True, False)  ' bOnByBatteryVolt ‘电池电压检测 = 1 有效
            CheckBox2.Checked = IIf(IndataConfig(85) = 1, True, False)  ' bBattVoltHighAlarm 过压
            EditConfig_6.CValue = IndataConfig(86)  ' wBattVoltHighLmt
            EditConfig_7.CValue = IndataConfig(87)  ' wBattVoltHighRtn
            EditConfig_8.CValue = IndataConfig(88)  ' wBattVoltHighTmr
            CheckBox3.Checked = IIf(IndataConfig(81) = 1, True, False)  ' bBattVoltLowAlarm 欠压
            EditConfig_9.CValue = IndataConfig(82)  ' wBattVoltLowLmt
            EditConfig_10.CValue = IndataConfig(83)  ' wBattVoltLowRtn
            EditConfig_11.CValue = IndataConfig(84)  ' wBattVoltLowTmr
        Catch ex As Exception
            NorleNix.Common.debugPrint("Frm_Gen" & ex.Message, False)
            MsgBox(Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same indices as ReadValue in reverse. An exception stops the remaining writes, and
    ''' entries written before it stay changed.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' With no item selected, the stored value is kept.
            If ComboBox1.SelectedIndex >= 0 Then IndataConfig(74) = ComboBox1.SelectedIndex  ' ‘S1发电S2发电开机方式’
            IndataConfig(72) = EditConfig_1.CValue    '开机延时时间
            IndataConfig(73) = EditConfig_2.CValue    '停机延时时间
            IndataConfig(75) = EditConfig_3.CValue  ' ‘S1发电循环运行时间 ‘
            IndataConfig(76) = EditConfig_4.CValue  ' ‘S2发电循环运行时间’
            IndataConfig(77) = EditConfig_5.CValue   ' ‘发电机组供电延时’
            ' Flags are stored only as 1 or 0. A stored 2 that was read as unchecked is therefore
            ' saved back as 0.
            IndataConfig(80) = IIf(CheckBox1.Checked, 1, 0)  ' bOnByBatteryVolt ‘电池电压检测 = 1 有效
            IndataConfig(85) = IIf(CheckBox2.Checked, 1, 0)  ' bBattVoltHighAlarm 过压
            IndataConfig(86) = EditConfig_6.CValue  ' wBattVoltHighLmt
            IndataConfig(87) = EditConfig_7.CValue  ' wBattVoltHighRtn
            IndataConfig(88) = EditConfig_8.CValue  ' wBattVoltHighTmr
            IndataConfig(81) = IIf(CheckBox3.Checked, 1, 0)  ' bBattVoltLowAlarm 欠压
            IndataConfig(82) = EditConfig_9.CValue   ' wBattVoltLowLmt
            IndataConfig(83) = EditConfig_10.CValue   ' wBattVoltLowRtn
            IndataConfig(84) = EditConfig_11.CValue   ' wBattVoltLowTmr
        Catch ex As Exception
            NorleNix.Common.debugPrint("Frm_Gen" & ex.Message, False)
            MsgBox(Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Panel2 follows CheckBox1 both on user clicks and when ReadValue sets Checked to a different
    ''' value. Panel4 and Panel5 below follow the same rule for CheckBox2 and CheckBox3.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel5.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Any language other than Chinese or Taiwan falls through to the English captions. Editors 6–8
    ''' and 9–11 get identical captions, so only the check box text tells the high-voltage group
    ''' from the low-voltage group.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then

            GroupBox2.Text = "基本设置"

            Label1.Text = "S1发电S2发电开机方式"
            EditConfig_1.CName = "开机延时时间"
            EditConfig_2.CName = "停机延时时间"
            EditConfig_3.CName = "S1循环运行时间"
            EditConfig_4.CName = "S2循环运行时间"
            EditConfig_5.CName = "发电机组供电延时"

            CheckBox1.Text = "电池电压检测"

            CheckBox2.Text = "过压警告"
            EditConfig_6.CName = "设置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延时值"

            CheckBox3.Text = "欠压警告"
            EditConfig_9.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延时值"


        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Taiwan Then

            GroupBox2.Text = "基本設置"

            Label1.Text = "S1發電S2發電開機方式"
            EditConfig_1.CName = "開機延時時間"
            EditConfig_2.CName = "停機延時時間"
            EditConfig_3.CName = "S1循環運行時間"
            EditConfig_4.CName = "S2循環運行時間"
            EditConfig_5.CName = "發電機組供電延時"

            CheckBox1.Text = "電池電壓檢測"

            CheckBox2.Text = "過壓警告"
            EditConfig_6.CName = "設置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延時值"

            CheckBox3.Text = "欠壓警告"
            EditConfig_9.CName = "設置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延時值"

        Else
            GroupBox2.Text = "Basic Settings"

            Label1.Text = "S1 S2 Gen Start Mode"
            EditConfig_1.CName = "Genset Start Delay"
            EditConfig_2.CName = "Genset Stop Delay"
            EditConfig_3.CName = "S1 Cycle Work Time"
            EditConfig_4.CName = "S2 Cycle Work Time"
            EditConfig_5.CName = "Genset Avaible Time"

            CheckBox1.Text = "Battery Voltage "
            CheckBox2.Text = "Battery OV Warn"
            EditConfig_6.CName = "Set Value"
            EditConfig_7.CName = "Return"
            EditConfig_8.CName = "Delay"
            CheckBox3.Text = "Battery LV Warn"
            EditConfig_9.CName = "Set Value"
            EditConfig_10.CName = "Return"
            EditConfig_11.CName = "Delay"

        End If
    End Sub

    Private Sub EditConfig_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.Load

    End Sub

    Private Sub EditConfig_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.Load

    End Sub

    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        ' The display text is rebuilt from CValue on every change. CValue itself, which WriteValue
        ' stores in IndataConfig, is not altered by this handler.
        EditConfig_3.CView = Common.DisplayTime_min(EditConfig_3.CValue)
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = Common.DisplayTime_min(EditConfig_4.CValue)
    End Sub

    ''' <summary>
    ''' VisibleChanged fires on both show and hide, but only showing acts, so hiding writes nothing.
    ''' When ReadValueFlag is true the controls are refreshed from IndataConfig. Otherwise the
    ''' current control values overwrite entries 72–77 and 80–88.
    ''' </summary>
    Private Sub Frm_Gen_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            If NorleNix.Common.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
End Class
