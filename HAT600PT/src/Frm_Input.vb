''' <summary>Programmable inputs (block 3000).</summary>
Public Class Frm_Input
    Inherits Frm_Registers
    Public Sub New()
        Block = Function() BigConfig_3000
        First = 0 : Last = -1
    End Sub
End Class
