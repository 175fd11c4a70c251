Imports NorleNix.Common
''' <summary>
''' Writes the controller's menu texts (FrmMain's language item for the HAT660 models): one text per line, each made into
''' its 20-byte entry by Mod_RWWord.WriteZiKu; new characters first go to the font (steps 10 and 11), then step 12 writes
''' the texts (WriteFlashString).
''' </summary>
Public Class Frm_WriteLanguage
    Inherits System.Windows.Forms.Form
    Private ReadOnly TextBox1 As New TextBox With {.Location = New Point(0, 32), .Size = New Size(500, 460), .Multiline = True, .ScrollBars = ScrollBars.Both, .WordWrap = False}
    Private WithEvents Button1 As New Button With {.Size = New Size(200, 28)}
    Public Sub New()
        Controls.Add(TextBox1)
        Controls.Add(Button1)
        ClientSize = New Size(500, 500)
    End Sub
    Private Sub Frm_WriteLanguage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Button1.Text = Common_660.GetDisplayStr({"写入控制器"}, {"寫入控制器"}, {"Write to Controller"}, 0)
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ZK.MenuString = ""
        ZK.WriteNewChinese = False
        For Each line As String In TextBox1.Lines
            WriteZiKu(line)
        Next
        If ZK.WriteNewChinese Then ComCmd.WriteClearFlash = True
        ComCmd.WriteLangString = True
    End Sub
End Class
