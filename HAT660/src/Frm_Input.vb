Imports HAT660.ParaSet_660
''' <summary>Digital inputs (node 输入口): block 3000, per input its function (even words, as frmWatch reads them) and its active state.</summary>
Public Class Frm_Input
    Inherits Frm_Para_660
    Public Sub New()
        For n As Integer = 1 To 7
            AddRow(BigConfig_3000, 2 * n - 2, {"输入口" & n, "輸入口" & n, "Input " & n}, {Input_C, Input_TW, Input_E})
            AddRow(BigConfig_3000, 2 * n - 1, {"输入口" & n & "有效", "輸入口" & n & "有效", "Input " & n & " Active"}, {Input_Type_C, Input_Type_TW, Input_Type_E})
        Next
        For i As Integer = 14 To 23
            AddRow(BigConfig_3000, i)
        Next
    End Sub
End Class
