''' <summary>
''' The password dialog behind Common.inPw. The typed password, encoded as OperateSet stores passwords (each character
''' as Hex(Asc(c) + 6)), is compared with OperatePW: the engineer's (1, 0) gives OperatePower 4, the technician's
''' (0, 0) gives 1, 2 or 3 for the rights (0, 1) holds (0 configuration and calibration, 1 configuration, 2
''' calibration). A stored password matches as it is stored, the empty one included. A match returns OK; a wrong password or Cancel leaves OperatePower as it was.
''' </summary>
Public Class Frm_InputPassword

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Dim typed As String = ""
        For i As Integer = 1 To MaskedTextBox1.Text.Length
            typed = typed & Hex(Asc(Mid(MaskedTextBox1.Text, i, 1)) + 6)
        Next i
        If typed = Common.OperatePW(1, 0) Then
            Common.OperatePower = 4
        ElseIf typed = Common.OperatePW(0, 0) Then
            Common.OperatePower = CInt(Val(Common.OperatePW(0, 1))) + 1
        Else
            MaskedTextBox1.Text = ""
            Label2.Text = If(Common.Language = Common._Language.Chinese, "密码错误", If(Common.Language = Common._Language.TraditionalChinese, "密碼錯誤", "Wrong password"))
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Frm_InputPassword_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        MaskedTextBox1.Text = ""
        Label2.Text = ""
        Linguister()
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
            Me.Text = "输入密码"
            Label1.Text = "密码"
            OK_Button.Text = "确定"
            Cancel_Button.Text = "取消"
        ElseIf Common.Language = Common._Language.TraditionalChinese Then
            Me.Text = "輸入密碼"
            Label1.Text = "密碼"
            OK_Button.Text = "確定"
            Cancel_Button.Text = "取消"
        Else
            Me.Text = "Input password"
            Label1.Text = "Password"
            OK_Button.Text = "OK"
            Cancel_Button.Text = "Cancel"
        End If
    End Sub
End Class
