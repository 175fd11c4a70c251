''' <summary>
''' Write language pack (HAT600P family and HAT600PT): one menu text per line, packed by WriteZiKu
''' into ZK.MenuString and written by the work loop (step 12, WriteFlashString); characters new to
''' the font go first through steps 10 and 11.
''' </summary>
Public Class Frm_WriteLanguage
    Inherits Form

    Friend WithEvents TextBox1 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}
    Friend WithEvents Button1 As New Button With {.Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "写入语言包"
        Button1.Text = IIf(Language = 1, "Write", "写入")
        Controls.AddRange({TextBox1, Button1})
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ZK.MenuString = ""
        ZK.WriteNewChinese = False
        For Each line As String In TextBox1.Lines
            WriteZiKu(line)
        Next
        ComCmd.WriteLangString = True
        ComCmd.WriteClearFlash = ZK.WriteNewChinese
        WorkNum = IIf(ZK.WriteNewChinese, 9, 11)
    End Sub
End Class
