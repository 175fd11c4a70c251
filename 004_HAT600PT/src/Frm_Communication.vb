''' <summary>Communication settings (block 3400); while it is open the work loop reads them (OnCommunicationSet).</summary>
Public Class Frm_Communication
    Inherits Frm_Registers
    Public Sub New()
        Block = Function() BigConfig_3400
    End Sub
    Private Sub Frm_Communication_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ComCmd.OnCommunicationSet = Me.Visible
    End Sub
End Class
