''' <summary>Warning before a configuration write (WriteToolStripButton_Click): OK goes on, Cancel stops.</summary>
Public Class FrmWarning
    Inherits Form

    ''' <summary>Write the start-up picture too (ComCmd.WritePicture); only when a file with a picture was opened.</summary>
    Friend ReadOnly CheckBox1 As New CheckBox With {.Text = If(Language = _Language.简体中文, "写入开机画面", If(Language = _Language.繁体中文, "寫入開機畫面", "Write start-up picture")),
        .Location = New Point(12, 84), .AutoSize = True, .Enabled = isLoadPicture}

    Public Sub New()
        Dim Label1 As New Label With {.Text = Info(Parameter.info_Text.确认将配置写入模块_非专业人员请勿操作), .Location = New Point(12, 12), .Size = New Size(360, 60)}
        Dim OK_Button As New Button With {.Text = "OK", .Location = New Point(212, 80), .DialogResult = DialogResult.OK}
        Dim Cancel_Button As New Button With {.Text = "Cancel", .Location = New Point(297, 80), .DialogResult = DialogResult.Cancel}
        Text = Info(Parameter.info_Text.警告)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(384, 115)
        Controls.AddRange({Label1, CheckBox1, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        AddHandler OK_Button.Click, Sub() ComCmd.WritePicture = CheckBox1.Checked
    End Sub
End Class
