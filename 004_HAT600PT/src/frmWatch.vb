''' <summary>Monitoring: the status registers from 500 (RealTimeByteData).</summary>
Public Class frmWatch
    Inherits Frm_Registers
    Public Sub New()
        Live = Function() RealTimeByteData
        LiveAddr = 500
    End Sub
End Class
