Imports HAT660.ParaSet_660
''' <summary>
''' Combined outputs (nodes 自定义组合输出1-2 … 7; Tag "1-2", "3-4", "5-6", "7"): block 3200 from word 16, eight words per
''' combination, four conditions each of a contact type and an output function.
''' </summary>
Public Class Frm_Out_Relay_Com
    Inherits Frm_Para_660
    Private Built As Boolean
    ''' <summary>Tag is set after New, so the rows are added when the page first names them.</summary>
    Protected Overrides Sub Linguister()
        If Not Built Then AddCombinedRows()
        Built = True
        MyBase.Linguister()
    End Sub
    Private Sub AddCombinedRows()
        Dim ns() As String = CStr(Me.Tag).Split("-"c)
        For k As Integer = CInt(ns(0)) To CInt(ns(ns.Length - 1))
            For j As Integer = 1 To 4
                Dim b As Integer = 16 + (k - 1) * 8 + (j - 1) * 2
                AddRow(BigConfig_3200, b + 1, {"组合" & k & "条件" & j, "組合" & k & "條件" & j, "Combined " & k & " Condition " & j}, {Output_C, Output_TW, Output_E})
                AddRow(BigConfig_3200, b, {"组合" & k & "条件" & j & "类型", "組合" & k & "條件" & j & "類型", "Combined " & k & " Condition " & j & " Type"}, {OutputAndAV_C, OutputAndAV_TW, OutputAndAV_E})
            Next
        Next
    End Sub
End Class
