''' <summary>AC settings (block 2000).</summary>
Public Class Frm_GenAC_Option
    Inherits Frm_Registers
    Public Sub New()
        Block = Function() BigConfig_2000
        First = 0 : Last = -1
    End Sub
End Class
