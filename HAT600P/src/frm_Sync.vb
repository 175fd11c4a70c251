''' <summary>
''' Presents a block of synchronization settings held in Define.IndataConfig slots 45 to 54, and
''' copies them between that shared array and the form's controls. On load it sets the captions for
''' the current language, fills both combo boxes with the matching option lists, and then reads the
''' array into the controls. Closing the form writes the controls back. Each time the form becomes
''' visible, NorleNix.Common.ReadValueFlag decides whether it reloads from the array or saves to it.
''' Ticking CheckBox3 decides whether the voltage-difference editor can be changed.
''' </summary>
Public Class Frm_Sync

    Private Sub Frm_Sync_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '关闭窗口，确保把值赋还给数组
        Call WriteValue()
    End Sub
    Private Sub Frm_Sync_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        'ComboBox1 并联方式
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            ComboBox1.Items.AddRange(Parameter.BreakAction_C)
            ComboBox2.Items.AddRange(Parameter.BLMode_C)
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_Traditional Then
            ComboBox1.Items.AddRange(Parameter.BreakAction_TW)
            ComboBox2.Items.AddRange(Parameter.BLMode_TW)
        Else
            ComboBox1.Items.AddRange(Parameter.BreakAction_E)
            ComboBox2.Items.AddRange(Parameter.BLMode_E)
        End If
        ' ReadValue has to come after the AddRange calls. Setting SelectedIndex on an empty combo
        ' box throws, the Catch shows the error box, and every slot after the failing line stays
        ' unloaded.
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' Stored values are used directly as list positions, so slot 51 = 2 selects the third
            ' action. A value outside the list's range throws and skips the rest of this method.
            ComboBox1.SelectedIndex = Define.IndataConfig(51)
            ComboBox2.SelectedIndex = Define.IndataConfig(46)
            ' Only a stored 1 ticks a box; 0 or any other number leaves it clear.
            CheckBox4.Checked = IIf(Define.IndataConfig(45) = 1, True, False)
            CheckBox3.Checked = IIf(Define.IndataConfig(47) = 1, True, False)
            CheckBox2.Checked = IIf(Define.IndataConfig(52) = 1, True, False)
            EditConfig_1.CValue = Define.IndataConfig(48)
            EditConfig_2.CValue = Define.IndataConfig(49)
            EditConfig_3.CValue = Define.IndataConfig(50)
            EditConfig_4.CValue = Define.IndataConfig(53)
            EditConfig_5.CValue = Define.IndataConfig(54)
            ' This is set directly because CheckedChanged fires only when the value actually
            ' changes. Loading a state equal to the current one would otherwise leave the editor's
            ' enabled state out of step.
            EditConfig_1.Enabled = CheckBox3.Checked
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' With nothing selected, SelectedIndex is -1, and that -1 is stored in the slot.
            Define.IndataConfig(51) = ComboBox1.SelectedIndex
            Define.IndataConfig(46) = ComboBox2.SelectedIndex
            ' Boxes are stored as 1 or 0, the same encoding ReadValue reads back.
            Define.IndataConfig(45) = IIf(CheckBox4.Checked = True, 1, 0)
            Define.IndataConfig(47) = IIf(CheckBox3.Checked = True, 1, 0)
            Define.IndataConfig(52) = IIf(CheckBox2.Checked = True, 1, 0)
            Define.IndataConfig(48) = EditConfig_1.CValue
            Define.IndataConfig(49) = EditConfig_2.CValue
            Define.IndataConfig(50) = EditConfig_3.CValue
            Define.IndataConfig(53) = EditConfig_4.CValue
            Define.IndataConfig(54) = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Any language other than Simplified or Traditional Chinese falls back to the English
    ''' captions.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            GroupBox2.Text = "同步设置"
            Label3.Text = "同步失败报警动作"
            Label1.Text = "并联模式设置"
            CheckBox1.Text = "同步切换使能"
            CheckBox3.Text = "同步电压差使能"
            CheckBox2.Text = "同步失败后强制转换使能"
            CheckBox4.Text = "互为备用设备"
            EditConfig_1.CName = "同步电压差"
            EditConfig_2.CName = "同步频率差"
            EditConfig_3.CName = "同步相位差"
            EditConfig_4.CName = "同步失败延时"
            EditConfig_5.CName = "同步合分闸检测时间"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_Traditional Then
            GroupBox2.Text = "同步設置"
            Label3.Text = "同步失敗報警動作"
            Label1.Text = "並聯模式設定"
            CheckBox1.Text = "同步切換使能"
            CheckBox3.Text = "同步電壓差使能"
            CheckBox2.Text = "同步失敗後强制轉換使能"
            CheckBox4.Text = "互為備用設備"
            EditConfig_1.CName = "同步電壓差"
            EditConfig_2.CName = "同步頻率差"
            EditConfig_3.CName = "同步相位差"
            EditConfig_4.CName = "同步失敗延時"
            EditConfig_5.CName = "同步合分閘檢測時間"
        Else
            GroupBox2.Text = "Sync Settings"
            Label3.Text = "Fail to Sync Action"
            Label1.Text = "Parallel Mode"
            CheckBox1.Text = "Sync Enabled"
            CheckBox3.Text = "Volt Difference Enabled"
            CheckBox2.Text = "Transfer in Sync Fail"
            CheckBox4.Text = "Each Backup Enabled"
            EditConfig_1.CName = "Voltage Difference"
            EditConfig_2.CName = "Freq Difference"
            EditConfig_3.CName = "Phase Difference"
            EditConfig_4.CName = "Fail to Sync Delay"
            EditConfig_5.CName = "Sync Transfer Time"
        End If
    End Sub

    Private Sub Frm_Sync_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The event also fires when the form is hidden, and that case is ignored. On showing, the
        ' shared flag decides whether the array overwrites the controls or the controls overwrite
        ' the array.
        If Me.Visible Then
            If NorleNix.Common.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Keeps the voltage-difference editor usable only while its enable box is ticked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        EditConfig_1.Enabled = CheckBox3.Checked
    End Sub
End Class
