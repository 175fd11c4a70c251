''' <summary>
''' Communication settings (block 3400); while it is open the work loop reads them (OnCommunicationSet), the page
''' shows each value as it is read, and a module address (3401) changed here goes to the device through WriteModaddr.
''' </summary>
Public Class Frm_Communication
    Inherits Frm_Registers
    Private WithEvents Timer2 As New Timer With {.Interval = 1000}
    Private ReadOnly Shown() As Integer = Enumerable.Repeat(-1, 45).ToArray()
    Public Sub New()
        Block = Function() BigConfig_3400
        AddHandler DataGridView1.CellEndEdit, Sub(s, e) If e.RowIndex = 1 AndAlso Val(DataGridView1.Item(1, 1).Value) <> BigConfig_3400.ConfigList(1).ModValue Then WriteModaddr = Val(DataGridView1.Item(1, 1).Value)
    End Sub
    Private Sub Frm_Communication_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ComCmd.OnCommunicationSet = Me.Visible
        Timer2.Enabled = Me.Visible
    End Sub
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick
        For k As Integer = 0 To DataGridView1.Rows.Count - 1
            If BigConfig_3400.ConfigList(k).ModValue <> Shown(k) Then DataGridView1.Item(1, k).Value = BigConfig_3400.ConfigList(k).ModValue : Shown(k) = DataGridView1.Item(1, k).Value
        Next
    End Sub
End Class
