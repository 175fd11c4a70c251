''' <summary>
''' Write language pack (HAT600P family and HAT600PT): one menu text per line, packed by WriteZiKu
''' into ZK.MenuString and written by the work loop (step 12, WriteFlashString); characters new to
''' the font go first through steps 10 and 11 (the loop visits every step in turn).
''' </summary>
Public Class Frm_WriteLanguage
    Inherits Form

    Friend WithEvents TextBox1 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Location = New Point(12, 12), .Size = New Size(400, 300)}
    Friend WithEvents Button1 As New Button With {.Location = New Point(12, 320)}

    Public Sub New()
        Text = "写入语言包"
        Button1.Text = IIf(Language = 1, "Write", "写入")
    End Sub

    Private Sub Frm_WriteLanguage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Controls.AddRange({TextBox1, Button1})
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ZK.MenuString = ""
        ZK.WriteNewChinese = False
        For Each line As String In TextBox1.Lines
            WriteZiKu(line)
        Next
        ComCmd.WriteClearFlash = ZK.WriteNewChinese
        ComCmd.WriteLangString = True
    End Sub
End Class
