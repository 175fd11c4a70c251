''' <summary>
''' 通讯设置: block 3400 as the device holds it. While the page is open the work loop reads the block on every pass
''' (OnCommunicationSet, with the monitor poll) and the table shows the values read; 设置模块地址 sends the module address
''' through WriteModaddr, which the loop writes to 3401.
''' </summary>
Public Class Frm_Communication
    Inherits Frm_Registers
    Private ReadOnly NumericUpDown1 As New NumericUpDown With {.Location = New Drawing.Point(330, 12), .Minimum = 1, .Maximum = 247}
    Private WithEvents Button1 As New Button With {.Location = New Drawing.Point(460, 10), .AutoSize = True}

    Public Sub New()
        Live = Function() BigConfig_3400.ConfigList.Select(Function(c) c.ModValue).ToArray()
        LiveAddr = Addr_Config_3400 : First = 1 : Last = 13
        NumericUpDown1.Value = Math.Max(ModAddr, 1)
        Button1.Text = If(Language = _Language.Chinese, "设置模块地址", If(Language = _Language.TW, "設置模塊地址", "Set Module Address"))
        Controls.AddRange({NumericUpDown1, Button1})
    End Sub

    Private Sub Frm_Communication_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ComCmd.OnCommunicationSet = Me.Visible
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ShowPassWordInPutAdjust() ' the loop sends the address only for the rights 1, 3, 4 and 5
        WriteModaddr = NumericUpDown1.Value
    End Sub
End Class
