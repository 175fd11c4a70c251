''' <summary>Warning before a configuration write (WriteToolStripButton_Click): OK goes on, Cancel stops.</summary>
Public Class FrmWarning
    Inherits Form

    Public Sub New()
        Dim Label1 As New Label With {.Text = Info(Parameter.info_Text.确认将配置写入模块_非专业人员请勿操作), .Location = New Point(12, 12), .Size = New Size(360, 60)}
        Dim OK_Button As New Button With {.Text = "OK", .Location = New Point(212, 80), .DialogResult = DialogResult.OK}
        Dim Cancel_Button As New Button With {.Text = "Cancel", .Location = New Point(297, 80), .DialogResult = DialogResult.Cancel}
        Text = Info(Parameter.info_Text.警告)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(384, 115)
        Controls.AddRange({Label1, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub
End Class
