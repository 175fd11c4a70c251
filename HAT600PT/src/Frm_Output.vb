''' <summary>Programmable outputs (block 3200).</summary>
Public Class Frm_Output
    Inherits Frm_Registers
    Public Sub New()
        Block = Function() BigConfig_3200
        ' Last = -1 makes the base Load widen the range to the block's final entry, so every entry
        ' gets a row.
        First = 0 : Last = -1
    End Sub
End Class
