''' <summary>Combined outputs (block 3200); Tag names the pair.</summary>
Public Class Frm_Out_Relay_Com
    Inherits Frm_Registers
    Public Sub New()
        Block = Function() BigConfig_3200
        First = 0 : Last = -1
    End Sub
End Class
