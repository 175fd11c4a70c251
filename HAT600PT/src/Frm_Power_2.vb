''' <summary>Electricity display: the monitor registers from 1000 (RealTimeData).</summary>
Public Class Frm_Power_2
    Inherits Frm_Registers
    Public Sub New()
        Live = Function() RealTimeData
        LiveAddr = 1000
    End Sub
End Class
