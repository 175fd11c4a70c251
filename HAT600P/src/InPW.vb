''' <summary>
''' Device password dialog (ReadModulePassword): asked when the controller's password register
''' 3403 differs from SoftPassword. OK only when the typed number equals ContrPassword, the value
''' read from the device; otherwise "password error" and the dialog stays open.
''' </summary>
Public Class InPW
    Inherits Form

    Friend WithEvents TextBox1 As New TextBox With {.UseSystemPasswordChar = True, .Location = New Point(12, 12), .Width = 200}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(12, 44)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .Location = New Point(137, 44), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = Info(Parameter.info_Text.提示)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(224, 80)
        Controls.AddRange({TextBox1, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        If Val(TextBox1.Text) = ContrPassword Then
            DialogResult = DialogResult.OK
        Else
            MsgBox(Info(Parameter.info_Text.密码错误), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.警告))
            TextBox1.Text = ""
        End If
    End Sub
End Class
