''' <summary>Scheduled start/stop (node 定时开停机设置): the words of block 2600.</summary>
Public Class Frm_StartStop
    Inherits Frm_Para_660
    Public Sub New()
        For i As Integer = 0 To BigConfig_2600.ConfigList.Count - 1
            AddRow(BigConfig_2600, i)
        Next
    End Sub
End Class
