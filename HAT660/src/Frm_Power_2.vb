''' <summary>Electricity display 2 (node 电力监控2): the monitor words after the states and the clock, RealTimeData(107..248).</summary>
Public Class Frm_Power_2
    Inherits Frm_Power
    Public Sub New()
        FirstIndex = 107
        LastIndex = 248
    End Sub
End Class
