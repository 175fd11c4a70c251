''' <summary>Module settings (block 3400).</summary>
Public Class Frm_Module
    Inherits Frm_Registers
    Public Sub New()
        Block = Function() BigConfig_3400
        First = 0 : Last = -1
    End Sub
End Class
