''' <summary>Asked when a register write failed three times (Main_Work.WriteConfig): OK retries, Cancel stops.</summary>
Public Class Frm_Rewrite
    Inherits Form

    ''' <summary>
    ''' Builds the whole dialog in code and attaches no handlers, so the caller gets only the
    ''' ShowDialog result, which each button sets through its DialogResult as it closes the form.
    ''' </summary>
    Public Sub New()
        Dim Label1 As New Label With {.Text = Info(Parameter.info_Text.写入数据失败), .Location = New Point(12, 12), .Size = New Size(260, 40)}
        Dim OK_Button As New Button With {.Text = "Retry", .Location = New Point(112, 60), .DialogResult = DialogResult.OK}
        Dim Cancel_Button As New Button With {.Text = "Cancel", .Location = New Point(197, 60), .DialogResult = DialogResult.Cancel}
        Text = Info(Parameter.info_Text.错误)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(284, 95)
        Controls.AddRange({Label1, OK_Button, Cancel_Button})
        ' Enter acts as Retry and Esc as Cancel, giving the same results as a click.
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub
End Class
