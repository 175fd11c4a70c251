''' <summary>Scheduled start/stop (block 2600).</summary>
Public Class Frm_StartStop
    Inherits Frm_Registers
    Public Sub New()
        ' A lambda, so BigConfig_2600 is fetched whenever Block is invoked.
        Block = Function() BigConfig_2600
        First = 0 : Last = -1
    End Sub
End Class
