''' <summary>Module settings (nodes 模块配置, 模块设置): the controller descriptions 1-3 and the other words of block 3400 below them.</summary>
Public Class Frm_Module
    Inherits Frm_Para_660
    ''' <summary>
    ''' With As New, each of the three names gets its own TextBox.
    ''' </summary>
    Private ReadOnly TextBox1, TextBox2, TextBox3 As New TextBox
    Public Sub New()
        AddText("控制器描述1 / Description 1", TextBox1)
        AddText("控制器描述2 / Description 2", TextBox2)
        AddText("控制器描述3 / Description 3", TextBox3)
        ' Words 1, 5, 6 and 7 of block 3400 are left out of this list.
        For Each i As Integer In {0, 2, 3, 4, 8, 9, 10, 11, 12, 13, 14}
            AddRow(BigConfig_3400, i)
        Next
    End Sub
    Protected Overrides Sub ReadValue()
        ' The base fills the numeric rows first, then the description boxes are loaded from
        ' Config_string.
        MyBase.ReadValue()
        TextBox1.Text = Config_string.控制器描述1
        TextBox2.Text = Config_string.控制器描述2
        TextBox3.Text = Config_string.控制器描述3
    End Sub
    Protected Overrides Sub WriteValue()
        ' The numeric rows are written first, then the three descriptions are copied back into
        ' Config_string.
        MyBase.WriteValue()
        Config_string.控制器描述1 = TextBox1.Text
        Config_string.控制器描述2 = TextBox2.Text
        Config_string.控制器描述3 = TextBox3.Text
    End Sub
End Class
