''' <summary>Synchronising (node 同步, HAT660S): the words of block 2200 that Frm_ATS leaves.</summary>
Public Class Frm_Sync
    Inherits Frm_Para_660
    Public Sub New()
        For Each i As Integer In {11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 27, 28, 29, 30}
            AddRow(BigConfig_2200, i)
        Next
    End Sub
End Class
