''' <summary>AC delays (node 延时): the delay words of block 2000 that the voltage and frequency pages leave.</summary>
Public Class Frm_Delay
    Inherits Frm_Para_660
    Public Sub New()
        For Each i As Integer In {0, 1, 2, 3, 4, 5, 16, 20, 25}
            AddRow(BigConfig_2000, i)
        Next
    End Sub
End Class
