''' <summary>Synchronisation: block 2200 entries 10-19 (HAT600P's frm_Sync, IndataConfig 45-54).</summary>
Public Class Frm_Sync
    Inherits Frm_Registers
    Public Sub New()
        Block = Function() BigConfig_2200
        First = 10 : Last = 19
    End Sub
End Class
