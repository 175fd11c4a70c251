Imports NorleNix

''' <summary>
''' Dialog that changes the stored technician and engineer passwords in NorleNix.Common.OperatePW,
''' and the engineer's module permission mode, depending on the current OperatePower level.
''' </summary>
Public Class OperateSet

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Dim i As Integer
        Dim j As Integer
        Dim m As Integer

        ' At power level 3 or below the technician fields are always shown, so they are always
        ' checked; above that they are checked only when CheckBox3 is ticked.
        If CheckBox3.Checked Or NorleNix.Common.OperatePower <= 3 Then
            If MaskedTextBox1.Text <> MaskedTextBox2.Text Then
                MaskedTextBox1.Text = ""
                MaskedTextBox2.Text = ""
                MsgBox(Common.Info(Parameter.info_Text.密码输入不一致), MsgBoxStyle.Critical, Common.Info(Parameter.info_Text.错误))
                ' Resetting DialogResult to None undoes the OK set above, so the dialog stays open
                ' for another attempt after the mismatch message.
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If
        End If
        If CheckBox4.Checked Then
            If MaskedTextBox3.Text <> MaskedTextBox4.Text Then
                MaskedTextBox3.Text = ""
                MaskedTextBox4.Text = ""
                MsgBox(Common.Info(Parameter.info_Text.密码输入不一致), MsgBoxStyle.Critical, Common.Info(Parameter.info_Text.错误))
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If
        End If


        ' Users at level 3 or below can only replace the technician password in OperatePW(0, 0).
        If NorleNix.Common.OperatePower <= 3 Then
            NorleNix.Common.OperatePW(0, 0) = ""
            For i = 1 To MaskedTextBox2.Text.Length
                ' Each character is stored as the hex text of its character code plus 6, joined
                ' with no separator; for example "A" (65) becomes 71, written "47". An empty entry
                ' leaves an empty string.
                NorleNix.Common.OperatePW(0, 0) = NorleNix.Common.OperatePW(0, 0) & Hex(Asc(Mid(MaskedTextBox2.Text, i, 1)) + 6)
            Next i

        ElseIf NorleNix.Common.OperatePower = 4 Or NorleNix.Common.OperatePower = 5 Then

            If CheckBox3.Checked Then
                NorleNix.Common.OperatePW(0, 0) = ""
                For j = 1 To MaskedTextBox2.Text.Length
                    NorleNix.Common.OperatePW(0, 0) = NorleNix.Common.OperatePW(0, 0) & Hex(Asc(Mid(MaskedTextBox2.Text, j, 1)) + 6)
                Next j

            End If

            If CheckBox4.Checked Then
                ' The engineer password goes in row 1 of OperatePW, encoded the same way as the
                ' technician one.
                NorleNix.Common.OperatePW(1, 0) = ""
                For m = 1 To MaskedTextBox4.Text.Length
                    NorleNix.Common.OperatePW(1, 0) = NorleNix.Common.OperatePW(1, 0) & Hex(Asc(Mid(MaskedTextBox4.Text, m, 1)) + 6)
                Next m
            End If

            ' Permission mode in OperatePW(0, 1): 0 means both module config and calibration, 1
            ' means config only, 2 means calibration only. The CheckBox1/CheckBox2 handlers keep
            ' at least one ticked, so one of these branches is always taken.
            If (CheckBox1.Checked = True) And (CheckBox2.Checked = True) Then
                NorleNix.Common.OperatePW(0, 1) = 0
            ElseIf (CheckBox1.Checked = True) And (CheckBox2.Checked = False) Then
                NorleNix.Common.OperatePW(0, 1) = 1
            ElseIf (CheckBox1.Checked = False) And (CheckBox2.Checked = True) Then
                NorleNix.Common.OperatePW(0, 1) = 2
            End If
        End If


        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel1.Visible = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel2.Visible = CheckBox4.Checked
    End Sub

    Private Sub OperateSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()

        ' The password boxes start empty each time the dialog is opened.
        MaskedTextBox1.Text = ""
        MaskedTextBox2.Text = ""
        MaskedTextBox3.Text = ""
        MaskedTextBox4.Text = ""
        ' Level 3 and below see only the technician password panel, already open. Higher levels
        ' get the engineer group and the options, with both password panels hidden until their
        ' boxes are ticked.
        If NorleNix.Common.OperatePower <= 3 Then
            GroupBox2.Visible = False
            CheckBox1.Visible = False
            CheckBox2.Visible = False
            CheckBox3.Visible = False
            CheckBox4.Visible = False
            Panel1.Visible = True
        Else
            GroupBox2.Visible = True
            CheckBox1.Visible = True
            CheckBox2.Visible = True
            CheckBox3.Visible = True
            CheckBox4.Visible = True
            Panel1.Visible = False
            Panel2.Visible = False

        End If
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        ' The current mode is loaded back into the two options. In the mode-2 branch CheckBox2 is
        ' set before CheckBox1 is cleared, so CheckBox1's guard handler does not tick CheckBox1
        ' again.
        If NorleNix.Common.OperatePW(0, 1) = 0 Then
            CheckBox1.Checked = True
            CheckBox2.Checked = True
        ElseIf NorleNix.Common.OperatePW(0, 1) = 1 Then
            CheckBox1.Checked = True
            CheckBox2.Checked = False
        ElseIf NorleNix.Common.OperatePW(0, 1) = 2 Then
            CheckBox2.Checked = True
            CheckBox1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Together with the CheckBox2 handler, this stops both options being unticked at once:
    ''' clearing one while the other is clear ticks it again.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox2.Checked = False Then
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox1.Checked = False Then
            CheckBox2.Checked = True
        End If
    End Sub

    Private Sub Linguister()
        ' Captions follow NorleNix.Common.Language. Simplified and Traditional Chinese have their
        ' own text, and any other language value falls back to English.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            GroupBox1.Text = "技术员"
            GroupBox2.Text = "工程师"
            CheckBox3.Text = "修改密码"
            CheckBox4.Text = "修改密码"
            Label3.Text = "输入密码"
            Label4.Text = "再次输入密码"
            Label5.Text = "输入密码"
            Label6.Text = "再次输入密码"
            CheckBox1.Text = "模块配置"
            CheckBox2.Text = "模块校准"
            OK_Button.Text = "确定"
            Cancel_Button.Text = "取消"
            Me.Text = "修改密码"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese Then

            GroupBox1.Text = "技術員"
            GroupBox2.Text = "工程師"
            CheckBox3.Text = "修改密碼"
            CheckBox4.Text = "修改密碼"
            Label3.Text = "輸入密碼"
            Label4.Text = "再次輸入密碼"
            Label5.Text = "輸入密碼"
            Label6.Text = "再次輸入密碼"
            CheckBox1.Text = "模塊配置"
            CheckBox2.Text = "模塊校準"
            OK_Button.Text = "確定"
            Cancel_Button.Text = "取消"
            Me.Text = "修改密碼"
        Else

            GroupBox1.Text = "Technician"
            GroupBox2.Text = "Engineer"
            CheckBox3.Text = "Change password"
            CheckBox4.Text = "Change password"
            Label3.Text = "New password"
            Label4.Text = "Input again"
            Label5.Text = "New password"
            Label6.Text = "Input again"
            CheckBox1.Text = "Module config"
            CheckBox2.Text = "Module Calibrate"
            OK_Button.Text = "OK"
            Cancel_Button.Text = "Cancel"
            Me.Text = "Change password"
        End If

    End Sub
End Class
