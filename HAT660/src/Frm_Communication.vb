''' <summary>Communication (node 通讯设置): the module address (3401, as the work loop writes it) and the next words of block 3400.</summary>
Public Class Frm_Communication
    Inherits Frm_Para_660
    Public Sub New()
        AddRow(BigConfig_3400, 1, {"模块地址", "模塊地址", "Module Address"})
        For Each i As Integer In {5, 6, 7}
            AddRow(BigConfig_3400, i)
        Next
    End Sub
End Class
