' A settings form that copies a fixed set of entries in the shared BigConfig_2800.ConfigList into
' check boxes, combo boxes and EditConfig controls, and copies them back. On load, Linguister
' first fills the combo items and captions for the current Language, and then ReadValue loads the
' stored values. Each time the form becomes visible, ReadValueFlag decides whether the controls
' are reloaded from the list or the list is overwritten from the controls. Closing the form always
' runs WriteValue. ReadValue and WriteValue must keep the same index-to-control mapping, or values
' will drift between slots.
Imports NorleNix.Common

Public Class Frm_Load
    Private InitName As String

    ''' <summary>
    ''' Index 0 shows the value editor and hides the multiplier editor. Any other index, including
    ''' -1 when nothing is selected, does the reverse. Both values are still written back by
    ''' WriteValue whichever one is hidden.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = 0 Then
            EditConfig_7.Visible = True
            EditConfig_8.Visible = False
        Else
            EditConfig_7.Visible = False
            EditConfig_8.Visible = True
        End If

    End Sub
    Private Sub Frm_Load_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    ''' <summary>
    ''' Edits reach ConfigList at the latest here. A failure inside WriteValue shows a message box
    ''' instead of propagating out of the close.
    ''' </summary>
    Private Sub Frm_Load_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call WriteValue()

    End Sub

    ''' <summary>
    ''' Linguister must run first, because ReadValue sets SelectedIndex on ComboBox1 and ComboBox2.
    ''' Without items, any stored index other than -1 throws, and ReadValue would abandon the
    ''' remaining assignments.
    ''' </summary>
    Private Sub Frm_Load_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()


    End Sub
    ''' <summary>
    ''' Setting Checked raises the CheckedChanged handlers, which sync the panels' Enabled state.
    ''' Setting ComboBox2.SelectedIndex raises its handler, which picks the visible delay editor.
    ''' All assignments share one Try, so an exception stops at that line and leaves later controls
    ''' unchanged. Slots 14 to 16 are not touched by this form.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Only a stored value of exactly 1 checks the box. For example, 0 or 2 both leave it
            ' unchecked.
            CheckBox1.Checked = IIf(BigConfig_2800.ConfigList(0).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_2800.ConfigList(6).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_2800.ConfigList(17).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_2800.ConfigList(22).IndataValue = 1, True, False)
            CheckBox5.Checked = IIf(BigConfig_2800.ConfigList(26).IndataValue = 1, True, False)
            CheckBox6.Checked = IIf(BigConfig_2800.ConfigList(12).IndataValue = 1, True, False) 'Elevator Enable
            EditConfig_1.CValue = BigConfig_2800.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_2800.ConfigList(2).IndataValue
            EditConfig_3.CValue = BigConfig_2800.ConfigList(3).IndataValue
            EditConfig_4.CValue = BigConfig_2800.ConfigList(4).IndataValue
            EditConfig_5.CValue = BigConfig_2800.ConfigList(5).IndataValue
            EditConfig_6.CValue = BigConfig_2800.ConfigList(7).IndataValue
            ' The stored number is used directly as a list position. It must be -1 or less than
            ' the item count that Linguister added, or the catch below is reached.
            ComboBox1.SelectedIndex = BigConfig_2800.ConfigList(8).IndataValue
            ComboBox2.SelectedIndex = BigConfig_2800.ConfigList(9).IndataValue
            EditConfig_7.CValue = BigConfig_2800.ConfigList(10).IndataValue
            EditConfig_8.CValue = BigConfig_2800.ConfigList(11).IndataValue
            EditConfig_9.CValue = BigConfig_2800.ConfigList(18).IndataValue
            EditConfig_10.CValue = BigConfig_2800.ConfigList(19).IndataValue
            EditConfig_11.CValue = BigConfig_2800.ConfigList(20).IndataValue
            EditConfig_12.CValue = BigConfig_2800.ConfigList(21).IndataValue
            EditConfig_13.CValue = BigConfig_2800.ConfigList(23).IndataValue
            EditConfig_14.CValue = BigConfig_2800.ConfigList(24).IndataValue
            ' This value goes through Text rather than an index, so the stored value is displayed
            ' even if it matches no item in the list.
            ComboBox3.Text = BigConfig_2800.ConfigList(25).IndataValue
            EditConfig_16.CValue = BigConfig_2800.ConfigList(13).IndataValue   'Elevator Delay
        Catch ex As Exception
            ' Only the form caption and method name are shown; the exception details are
            ' discarded.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    ''' <summary>
    ''' Mirror of ReadValue using the same slots. Check boxes are stored as 1 or 0, so a stored 2
    ''' read earlier comes back as 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2800.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_2800.ConfigList(6).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_2800.ConfigList(17).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_2800.ConfigList(22).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_2800.ConfigList(26).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            BigConfig_2800.ConfigList(12).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)    'Elevator Enable
            BigConfig_2800.ConfigList(1).IndataValue = EditConfig_1.CValue
            BigConfig_2800.ConfigList(2).IndataValue = EditConfig_2.CValue
            BigConfig_2800.ConfigList(3).IndataValue = EditConfig_3.CValue
            BigConfig_2800.ConfigList(4).IndataValue = EditConfig_4.CValue
            BigConfig_2800.ConfigList(5).IndataValue = EditConfig_5.CValue
            BigConfig_2800.ConfigList(7).IndataValue = EditConfig_6.CValue
            BigConfig_2800.ConfigList(8).IndataValue = ComboBox1.SelectedIndex
            ' If nothing is selected, -1 is stored here. ReadValue accepts -1 on the next load.
            BigConfig_2800.ConfigList(9).IndataValue = ComboBox2.SelectedIndex
            ' Both the delay value and the multiplier are saved, even though ComboBox2 shows only
            ' one of them.
            BigConfig_2800.ConfigList(10).IndataValue = EditConfig_7.CValue
            BigConfig_2800.ConfigList(11).IndataValue = EditConfig_8.CValue
            BigConfig_2800.ConfigList(18).IndataValue = EditConfig_9.CValue
            BigConfig_2800.ConfigList(19).IndataValue = EditConfig_10.CValue
            BigConfig_2800.ConfigList(20).IndataValue = EditConfig_11.CValue
            BigConfig_2800.ConfigList(21).IndataValue = EditConfig_12.CValue
            BigConfig_2800.ConfigList(23).IndataValue = EditConfig_13.CValue
            BigConfig_2800.ConfigList(24).IndataValue = EditConfig_14.CValue
            ' Whatever text the combo currently holds is stored, whether it was picked from the
            ' list or typed.
            BigConfig_2800.ConfigList(25).IndataValue = ComboBox3.Text
            BigConfig_2800.ConfigList(13).IndataValue = EditConfig_16.CValue   'Elevator Delay
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")

        End Try
    End Sub
    ''' <summary>
    ''' Each enabling check box gates one panel: CheckBox1 gates Panel2, CheckBox2 gates Panel4,
    ''' CheckBox3 gates Panel3, CheckBox4 gates Panel5, and CheckBox6 gates Panel6. CheckBox5 has no
    ''' panel.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel5.Enabled = CheckBox4.Checked
    End Sub
    ''' <summary>
    ''' AddRange appends to the existing items, so this must run once per form instance, as it does
    ''' from the Load handler. Any Language value other than Chinese or TW falls through to the
    ''' English branch.
    ''' </summary>
    Private Sub Linguister()
        ' The item arrays and the Language setting come from outside this form; item order decides
        ' which index ReadValue and WriteValue store.
        If (Language = _Language.Chinese) Then
            ComboBox1.Items.AddRange(Action_OverCurrent_C)
            ComboBox2.Items.AddRange(DelayType_C)

            Me.CheckBox1.Text = "电流监测"
            Me.EditConfig_1.CName = "电流互感器变比"
            Me.EditConfig_2.CName = "S1满载电流"
            Me.EditConfig_3.CName = "S2满载电流"
            Me.EditConfig_4.CName = "S1最大有功功率"
            Me.EditConfig_5.CName = "S2最大有功功率"


            Me.CheckBox2.Text = "过流保护"
            Me.EditConfig_6.CName = "过载电流"
            Me.Label1.Text = "过流保护动作"
            Me.Label2.Text = "过流延时类型选择"
            Me.EditConfig_7.CName = "延时值"
            Me.EditConfig_8.CName = "延时倍率"


            Me.CheckBox3.Text = "NEL跳闸"
            Me.EditConfig_9.CName = "跳闸1设置"
            Me.EditConfig_10.CName = "跳闸1延时"
            Me.EditConfig_11.CName = "跳闸2设置"
            Me.EditConfig_12.CName = "跳闸2延时"


            Me.CheckBox4.Text = "NEL过功率返回"
            Me.EditConfig_13.CName = "设置"
            Me.EditConfig_14.CName = "延时"

            Me.Label3.Text = "非重要负载NEL个数"
            Me.CheckBox5.Text = "市电带载时NEL使能"
            Me.CheckBox6.Text = "电梯控制使能"
            Me.EditConfig_16.CName = "电梯延时"

        ElseIf (Language = _Language.TW) Then

            ComboBox1.Items.AddRange(Action_OverCurrent_TW)
            ComboBox2.Items.AddRange(DelayType_TW)

            Me.CheckBox1.Text = "電流監測"
            Me.EditConfig_1.CName = "電流互感器變比"
            Me.EditConfig_2.CName = "S1滿載電流"
            Me.EditConfig_3.CName = "S2滿載電流"
            Me.EditConfig_4.CName = "S1最大有功功率"
            Me.EditConfig_5.CName = "S2最大有功功率"


            Me.CheckBox2.Text = "過流保護"
            Me.EditConfig_6.CName = "過載電流"
            Me.Label1.Text = "過流保護動作"
            Me.Label2.Text = "過流延時類型選擇"
            Me.EditConfig_7.CName = "延時值"
            Me.EditConfig_8.CName = "延時倍率"


            Me.CheckBox3.Text = "NEL跳閘"
            Me.EditConfig_9.CName = "跳閘1設置"
            Me.EditConfig_10.CName = "跳閘1延時"
            Me.EditConfig_11.CName = "跳閘2設置"
            Me.EditConfig_12.CName = "跳閘2延時"


            Me.CheckBox4.Text = "NEL過功率返回"
            Me.EditConfig_13.CName = "設置"
            Me.EditConfig_14.CName = "延時"

            Me.Label3.Text = "非重要負載NEL個數"
            Me.CheckBox5.Text = "市電帶載時NEL使能"
            Me.CheckBox6.Text = "電梯控制使能"
            Me.EditConfig_16.CName = "電梯延時"

        Else


            ' English is the default for every other Language value. Its arrays need the same item
            ' count and order as the Chinese and TW arrays, so that a stored index means the same
            ' choice in every language.
            ComboBox1.Items.AddRange(Action_OverCurrent_E)
            ComboBox2.Items.AddRange(DelayType_E)

            Me.CheckBox1.Text = "Current CT Enable"
            Me.EditConfig_1.CName = "CT Primary"
            Me.EditConfig_2.CName = "S1 Full Load Rating"
            Me.EditConfig_3.CName = "S2 Full Load Rating"
            Me.EditConfig_4.CName = "S1 Max kW Rating"
            Me.EditConfig_5.CName = "S2 Max kW Rating"

            Me.CheckBox2.Text = "Over Current Enable"
            Me.EditConfig_6.CName = "Over Current"
            Me.Label1.Text = "Action"
            Me.Label2.Text = "Type"
            Me.EditConfig_7.CName = "Delay"
            Me.EditConfig_8.CName = "Multiply"

            Me.CheckBox3.Text = "NEL Trip"
            Me.EditConfig_9.CName = "NEL 1 Set Value"
            Me.EditConfig_10.CName = "NEL 1 Delay"
            Me.EditConfig_11.CName = "NEL 2 Set Value"
            Me.EditConfig_12.CName = "NEL 2 Delay"

            Me.CheckBox4.Text = "NEL Return Enable"
            Me.EditConfig_13.CName = "Set Value"
            Me.EditConfig_14.CName = "Delay"

            Me.Label3.Text = "NEL Num"
            Me.CheckBox5.Text = "Mains Load NEL Enable"
            Me.CheckBox6.Text = "Elevator Enable"
            Me.EditConfig_16.CName = "Elevator Delay"


        End If
    End Sub

    Private Sub EditConfig_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.Load

    End Sub

    Private Sub EditConfig_9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_9.Load

    End Sub

    ''' <summary>
    ''' Same pattern as the other enabling check boxes; ReadValue triggers this when it sets
    ''' CheckBox6 from slot 12.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel6.Enabled = CheckBox6.Checked
    End Sub

    ''' <summary>
    ''' This runs only when the form becomes visible; hiding it does nothing. If ReadValueFlag is
    ''' True, the controls are refreshed from ConfigList. Otherwise, the current control values are
    ''' pushed into ConfigList, overwriting whatever the list held.
    ''' </summary>
    Private Sub Frm_Load_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then

            If ReadValueFlag = True Then

                Call ReadValue()
            Else
                Call WriteValue()

            End If


        End If
    End Sub
End Class
