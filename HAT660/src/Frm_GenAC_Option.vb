Imports HAT660.ParaSet_660
''' <summary>AC options (node 选项): the AC system (2000+8, as Frm_Data reads it) and the other option words of block 2000.</summary>
Public Class Frm_GenAC_Option
    Inherits Frm_Para_660
    Public Sub New()
        AddRow(BigConfig_2000, 8, {"交流系统", "交流系統", "AC System"}, {ACSystem_C, ACSystem_TW, ACSystem_E})
        For Each i As Integer In {6, 7, 29, 30, 31, 32, 33, 34}
            AddRow(BigConfig_2000, i)
        Next
    End Sub
End Class
