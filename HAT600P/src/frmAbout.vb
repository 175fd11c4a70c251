''' <summary>Help > About: the program's name and version.</summary>
Public Class frmAbout
    Inherits Form

    Public Sub New()
        Dim Label1 As New Label With {.Text = My.Application.Info.ProductName & vbCrLf & "V" & My.Application.Info.Version.ToString & vbCrLf & My.Application.Info.Copyright, .Location = New Point(12, 12), .Size = New Size(260, 60)}
        Dim OK_Button As New Button With {.Text = "OK", .Location = New Point(197, 80), .DialogResult = DialogResult.OK}
        Text = Info(Parameter.info_Text.关于)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(284, 115)
        Controls.AddRange({Label1, OK_Button})
        ' Enter clicks OK, and its DialogResult closes the dialog when it is shown modally.
        AcceptButton = OK_Button
    End Sub
End Class
