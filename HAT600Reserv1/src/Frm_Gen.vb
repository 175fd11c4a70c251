''' <summary>
''' Edits a set of generator settings stored in Define_820.BigConfig_2400.ConfigList through a combo
''' box, numeric editors and check boxes. Load fills the start-mode list and the captions for the
''' current language, then ReadValue copies list entries into the controls. WriteValue copies them
''' back when the form closes, and each time the form becomes visible the shared ReadValueFlag picks
''' which direction runs. ReadValue and WriteValue use the same index-to-control mapping, so a
''' change to one must be mirrored in the other. Check boxes enable the panels beside them, and two
''' change handlers show cycle times as minutes.
''' </summary>
Public Class Frm_Gen

    Private Sub Frm_Gen_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
    End Sub

    Private Sub Frm_Gen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing pushes the current control values into the shared list, so edits reach it
        ' without any separate save step.
        WriteValue()
    End Sub

    Private Sub Frm_Gen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items must be added before ReadValue, which compares the stored start-mode index against
        ' Items.Count. The stored number is a position in whichever language's list is loaded
        ' here.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Me.ComboBox1.Items.AddRange(HAT600Reserv1.ParaSet_820.StartType_C)
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Me.ComboBox1.Items.AddRange(HAT600Reserv1.ParaSet_820.StartType_TW)
        Else
            Me.ComboBox1.Items.AddRange(HAT600Reserv1.ParaSet_820.StartType_E)
        End If

        ' Captions are set before values are loaded.
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies ConfigList entries into controls by fixed index: 2 to the combo box; 0, 1, 3, 4, 5 to
    ''' EditConfig_1 to _5; 14 and 15 to EditConfig_6 and _7; 10 and 11 to EditConfig_9 and _10; and
    ''' 8, 13, 9 to CheckBox1, 2, 3.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The start-mode index must be within the items added in Load; an index out of range
            ' leaves the box empty.
            Me.ComboBox1.SelectedIndex = If(Define_820.BigConfig_2400.ConfigList(2).IndataValue < Me.ComboBox1.Items.Count, Define_820.BigConfig_2400.ConfigList(2).IndataValue, -1)
            Me.EditConfig_1.CValue = Define_820.BigConfig_2400.ConfigList(0).IndataValue
            Me.EditConfig_2.CValue = Define_820.BigConfig_2400.ConfigList(1).IndataValue
            Me.EditConfig_3.CValue = Define_820.BigConfig_2400.ConfigList(3).IndataValue
            Me.EditConfig_4.CValue = Define_820.BigConfig_2400.ConfigList(4).IndataValue
            Me.EditConfig_5.CValue = Define_820.BigConfig_2400.ConfigList(5).IndataValue

            ' IIf converts the stored number to Boolean, so any nonzero value checks the box.
            ' WriteValue stores 1 or 0, so a stored 5 reads back as checked and is written back as
            ' 1. Setting Checked raises CheckedChanged when the state changes, which updates the
            ' linked panel's Enabled.
            Me.CheckBox1.Checked = IIf(Define_820.BigConfig_2400.ConfigList(8).IndataValue, True, False)
            Me.CheckBox2.Checked = IIf(Define_820.BigConfig_2400.ConfigList(13).IndataValue, True, False)

            Me.EditConfig_6.CValue = Define_820.BigConfig_2400.ConfigList(14).IndataValue
            Me.EditConfig_7.CValue = Define_820.BigConfig_2400.ConfigList(15).IndataValue
            Me.CheckBox3.Checked = IIf(Define_820.BigConfig_2400.ConfigList(9).IndataValue, True, False)

            Me.EditConfig_9.CValue = Define_820.BigConfig_2400.ConfigList(10).IndataValue
            Me.EditConfig_10.CValue = Define_820.BigConfig_2400.ConfigList(11).IndataValue

        Catch ex As Exception
            ' An exception stops the copy at the failing step, and later controls keep their
            ' previous contents. The error goes both to the debug output and to a message box.
            NorleNix.Common.debugPrint("Frm_Gen" & ex.Message, False)
            MsgBox(Me.Text + " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the controls back into ConfigList at the same indexes ReadValue reads from.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' With no item selected, SelectedIndex is -1 and the stored value is kept.
            If Me.ComboBox1.SelectedIndex >= 0 Then Define_820.BigConfig_2400.ConfigList(2).IndataValue = Me.ComboBox1.SelectedIndex
            Define_820.BigConfig_2400.ConfigList(0).IndataValue = Me.EditConfig_1.CValue
            Define_820.BigConfig_2400.ConfigList(1).IndataValue = Me.EditConfig_2.CValue
            Define_820.BigConfig_2400.ConfigList(3).IndataValue = Me.EditConfig_3.CValue
            Define_820.BigConfig_2400.ConfigList(4).IndataValue = Me.EditConfig_4.CValue
            Define_820.BigConfig_2400.ConfigList(5).IndataValue = Me.EditConfig_5.CValue


            ' Check box states are stored as the numbers 1 and 0.
            Define_820.BigConfig_2400.ConfigList(8).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            Define_820.BigConfig_2400.ConfigList(13).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)

            Define_820.BigConfig_2400.ConfigList(14).IndataValue = Me.EditConfig_6.CValue
            Define_820.BigConfig_2400.ConfigList(15).IndataValue = Me.EditConfig_7.CValue
            Define_820.BigConfig_2400.ConfigList(9).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)

            Define_820.BigConfig_2400.ConfigList(10).IndataValue = Me.EditConfig_9.CValue
            Define_820.BigConfig_2400.ConfigList(11).IndataValue = Me.EditConfig_10.CValue

        Catch ex As Exception
            ' As in ReadValue, entries after the failing step are left unchanged in the list.
            NorleNix.Common.debugPrint("Frm_Gen" & ex.Message, False)
            MsgBox(Me.Text + " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling a panel only blocks user input. ReadValue and WriteValue still copy every
        ' mapped value whatever the Enabled state is.
        Panel2.Enabled = Me.CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = Me.CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel5.Enabled = Me.CheckBox3.Checked
    End Sub
    Private Sub Linguister()
        ' Uses the same language test as Load, so the captions match the language of the
        ' start-mode entries.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            'Form
            Me.GroupBox2.Text = "基本设置"
            'Panel3
            Me.Label1.Text = "两组发电开机方式"
            'Panel1
            Me.EditConfig_1.CName = "开机延时时间"
            Me.EditConfig_2.CName = "停机延时时间"
            Me.EditConfig_3.CName = "S1循环运行时间"
            Me.EditConfig_4.CName = "S2循环运行时间"
            Me.EditConfig_12.CName = "S3循环运行时间"
            Me.EditConfig_5.CName = "发电机组供电延时"
            'Panel2
            Me.CheckBox1.Text = "电池电压检测"
            Me.CheckBox2.Text = "过压警告"
            Me.EditConfig_6.CName = "设置值"
            Me.EditConfig_7.CName = "返回值"
            Me.CheckBox3.Text = "欠压警告"
            Me.EditConfig_9.CName = "设置值"
            Me.EditConfig_10.CName = "返回值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            'Form
            Me.GroupBox2.Text = "基本設置"
            'Panel3
            Me.Label1.Text = "兩組發電開機方式"
            'Panel1
            Me.EditConfig_1.CName = "開機延時時間"
            Me.EditConfig_2.CName = "停機延時時間"
            Me.EditConfig_3.CName = "S1循環運行時間"
            Me.EditConfig_4.CName = "S2循環運行時間"
            Me.EditConfig_12.CName = "S3循環運行時間"
            Me.EditConfig_5.CName = "發電機組供電延時"
            'Panel2
            Me.CheckBox1.Text = "電池電壓檢測"
            Me.CheckBox2.Text = "過壓警告"
            Me.EditConfig_6.CName = "設置值"
            Me.EditConfig_7.CName = "返回值"
            Me.CheckBox3.Text = "欠壓警告"
            Me.EditConfig_9.CName = "設置值"
            Me.EditConfig_10.CName = "返回值"
        Else
            'Form
            Me.GroupBox2.Text = "Basic Settings"
            'Panel3
            Me.Label1.Text = "Gen-Gen Start Mode"
            'panel 1
            Me.EditConfig_1.CName = "Genset Start Delay"
            Me.EditConfig_2.CName = "Genset Stop Delay"
            Me.EditConfig_3.CName = "S1 Cycle Work Time"
            Me.EditConfig_4.CName = "S2 Cycle Work Time"
            Me.EditConfig_12.CName = "S3 Cycle Work Time"
            Me.EditConfig_5.CName = "Genset Avaible Time"

            'Panel2
            Me.CheckBox1.Text = "Battery Voltage "
            Me.CheckBox2.Text = "Battery OV Warn"
            Me.EditConfig_6.CName = "Set Value"
            Me.EditConfig_7.CName = "Return"

            Me.CheckBox3.Text = "Battery LV Warn"
            Me.EditConfig_9.CName = "Set Value"
            Me.EditConfig_10.CName = "Return"
        End If
    End Sub
   
    Private Sub EditConfig_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.Load

    End Sub

    Private Sub EditConfig_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.Load

    End Sub

    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        ' CValue keeps the raw number while CView shows it as text formatted by DisplayTime_min.
        Me.EditConfig_3.CView = NorleNix.SharedFun.DisplayTime_min(Me.EditConfig_3.CValue)
    End Sub

    ''' <summary>
    ''' One handler serves both editors, and it refreshes both views whichever editor raised the
    ''' event.
    ''' </summary>
    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange, EditConfig_12.CValueChange
        Me.EditConfig_4.CView = NorleNix.SharedFun.DisplayTime_min(Me.EditConfig_4.CValue)
        Me.EditConfig_12.CView = NorleNix.SharedFun.DisplayTime_min(Me.EditConfig_12.CValue)
    End Sub

    Private Sub Frm_Gen_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Only a change to visible does anything; hiding the form copies nothing. With
        ' ReadValueFlag set, the controls are refreshed from the list. Otherwise, the current
        ' control values are pushed into it.
        If Me.Visible = True Then
            If NorleNix.Common.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

End Class
