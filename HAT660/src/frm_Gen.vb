' A settings form that loads six entries of the shared Define_660.BigConfig_2400.ConfigList into
' one combo box and five edit controls, and writes them back. On Load it fills the combo with
' start-mode items for the current language, sets the captions and then reads the values. Each
' time the form becomes visible, Common.ReadValueFlag decides whether values flow from the list
' into the controls or from the controls into the list. Closing the form always writes back. Slot
' 2 pairs with the combo index, and slots 0, 1, 3, 4 and 5 pair with EditConfig_1 to EditConfig_5
' in that order.
Imports NorleNix

Public Class Frm_Gen
    Private Sub Frm_Gen_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    Private Sub Frm_Gen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing writes the on-screen values back, so edits survive after the form is gone.
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo items must be added before ReadValue runs; otherwise the range test there sees
    ''' zero items and clears the selection.
    ''' </summary>
    Private Sub Frm_Gen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '加载枚举项
        If Common.Language = Common._Language.Chinese Then
            ComboBox1.Items.AddRange(ParaSet_660.StartType_C)
        ElseIf Common.Language = Common._Language.Taiwan Then
            ComboBox1.Items.AddRange(ParaSet_660.StartType_TW)
        Else
            ComboBox1.Items.AddRange(ParaSet_660.StartType_E)
        End If
        Me.Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies list slots into controls using the same slot mapping that WriteValue uses in reverse.
    ''' For example, with three combo items a stored 1 selects the second item, while a stored 3
    ''' gives -1. If an exception occurs, the controls already assigned keep their new values, and
    ''' the error is logged and shown.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' An index outside the combo's item range leaves the box empty.
            ComboBox1.SelectedIndex = If(Define_660.BigConfig_2400.ConfigList(2).IndataValue < ComboBox1.Items.Count, Define_660.BigConfig_2400.ConfigList(2).IndataValue, -1)
            EditConfig_1.CValue = Define_660.BigConfig_2400.ConfigList(0).IndataValue
            EditConfig_2.CValue = Define_660.BigConfig_2400.ConfigList(1).IndataValue
            EditConfig_3.CValue = Define_660.BigConfig_2400.ConfigList(3).IndataValue
            EditConfig_4.CValue = Define_660.BigConfig_2400.ConfigList(4).IndataValue
            EditConfig_5.CValue = Define_660.BigConfig_2400.ConfigList(5).IndataValue
        Catch ee As Exception
            Common.debugPrint("Frm_Gen" + ee.Message, False)
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Works as the mirror of ReadValue and copies the controls back into the list. If an exception
    ''' occurs part way, the slots already written stay changed.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' With nothing selected slot 2 keeps its value.
            If ComboBox1.SelectedIndex >= 0 Then Define_660.BigConfig_2400.ConfigList(2).IndataValue = ComboBox1.SelectedIndex
            Define_660.BigConfig_2400.ConfigList(0).IndataValue = EditConfig_1.CValue
            Define_660.BigConfig_2400.ConfigList(1).IndataValue = EditConfig_2.CValue
            Define_660.BigConfig_2400.ConfigList(3).IndataValue = EditConfig_3.CValue
            Define_660.BigConfig_2400.ConfigList(4).IndataValue = EditConfig_4.CValue
            Define_660.BigConfig_2400.ConfigList(5).IndataValue = EditConfig_5.CValue
        Catch ee As Exception
            Common.debugPrint("Frm_Gen" + ee.Message, False)
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each check box enables or disables its own panel, so the controls inside are greyed out
        ' while the box is unchecked.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel5.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Sets captions only and leaves values alone. EditConfig_6 to EditConfig_11 get labels here
    ''' but are not read or written by ReadValue or WriteValue.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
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

        ElseIf Common.Language = Common._Language.Taiwan Then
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

    Private Sub EditConfig_1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.Load

    End Sub

    Private Sub EditConfig_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.Load

    End Sub

    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        ' Every change of the stored value refreshes the displayed text through
        ' Common_660.DisplayTime_min. Only EditConfig_3 and EditConfig_4 are formatted this way.
        EditConfig_3.CView = Common_660.DisplayTime_min(EditConfig_3.CValue)
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = Common_660.DisplayTime_min(EditConfig_4.CValue)
    End Sub

    ''' <summary>
    ''' Runs on both visibility and enabled changes but acts only while the form is visible. A True
    ''' ReadValueFlag reloads the controls from the list, and False pushes the current controls into
    ''' it.
    ''' </summary>
    Private Sub Frm_Gen_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged, Me.EnabledChanged
        If Me.Visible Then
            If Common.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
End Class
