Imports HAT660.ParaSet_660
''' <summary>Relay outputs (node 输出口设置): block 3200, per output its function (odd words, as frmWatch reads them) and its contact type.</summary>
Public Class Frm_Output
    Inherits Frm_Para_660
    Public Sub New()
        For n As Integer = 1 To 8
            AddRow(BigConfig_3200, 2 * n - 1, {"输出口" & n, "輸出口" & n, "Output " & n}, {Output_C, Output_TW, Output_E})
            AddRow(BigConfig_3200, 2 * n - 2, {"输出口" & n & "类型", "輸出口" & n & "類型", "Output " & n & " Type"}, {OutputAv_C, OutputAv_TW, OutputAv_E})
        Next
    End Sub
End Class
