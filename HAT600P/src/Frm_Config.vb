''' <summary>
''' The plainest page of a HAT600P-family tree node whose form no file holds: one row per register,
''' named by its address. A configuration page edits IndataConfig(First..First+Count-1), which Write
''' sends to the device (ReadValue/WriteValue as Frm_Gen does); a monitoring page shows the live
''' registers from 1000 (RealTimeData) and asks the work loop for them (RMonitorConfig) while open;
''' the communication page shows the 3400 block as the work loop reads it (OnCommunicationSet, into
''' ModConfig) while open and sends a changed module address (3401) through WriteModaddr.
''' </summary>
Public Class Frm_Config
    Inherits Form

    Private ReadOnly First, Count As Integer
    Private ReadOnly Live, Comm As Boolean
    Private WithEvents DataGridView1 As New DataGridView With {.Location = New Point(10, 10), .Size = New Size(300, 700), .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False}
    Private WithEvents Timer1 As New Timer With {.Interval = 1000}

    Public Sub New(ByVal first As Integer, ByVal count As Integer, Optional ByVal live As Boolean = False, Optional ByVal comm As Boolean = False)
        Me.First = first : Me.Count = count : Me.Live = live : Me.Comm = comm
    End Sub

    ''' <summary>Register of IndataConfig index i: the block's start register plus the offset in the block.</summary>
    Private Shared Function Register(ByVal i As Integer) As Integer
        Dim offsets() As Integer = {PY_ACVolt, PY_ATS, PY_Gens, PY_Timer, PY_Load, PY_Input, PY_Output, PY_Module, PY_Net, PY_Reserved}
        Dim starts() As Integer = {2000, 2200, 2400, 2600, 2800, 3000, 3200, 3400, 3600, 5000}
        Dim b As Integer = Array.FindLastIndex(offsets, Function(o) o <= i)
        Return starts(b) + i - offsets(b)
    End Function

    Private Sub Frm_Config_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DataGridView1.Columns.Add("Address", IIf(NorleNix.Common.Language = 1, "Register", IIf(NorleNix.Common.Language = 2, "暫存器", "寄存器")))
        DataGridView1.Columns.Add("Value", IIf(NorleNix.Common.Language = 1, "Value", IIf(NorleNix.Common.Language = 2, "數值", "数值")))
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = Live
        For k As Integer = First To First + Count - 1
            DataGridView1.Rows(DataGridView1.Rows.Add(IIf(Live, 1000 + k, Register(k)), "")).ReadOnly = Comm And k <> PY_Module + 1
        Next
        Controls.Add(DataGridView1)
        If Live Then ComCmd.RMonitorConfig = True
        ComCmd.OnCommunicationSet = Comm
        Timer1.Enabled = Live Or Comm
        ReadValue()
    End Sub

    Private Sub ReadValue()
        For k As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item(1, k).Value = If(Live, RealTimeData(First + k), If(Comm, ModConfig(First + k), IndataConfig(First + k)))
        Next
    End Sub

    Private Sub WriteValue()
        If Live Or Comm Then Exit Sub
        For k As Integer = 0 To DataGridView1.Rows.Count - 1
            IndataConfig(First + k) = CUShort(Val(DataGridView1.Item(1, k).Value))
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If Not DataGridView1.IsCurrentCellInEditMode Then ReadValue()
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Dim v As Double = Val(DataGridView1.Item(1, e.RowIndex).Value)
        If Comm And First + e.RowIndex = PY_Module + 1 And v <> ModConfig(PY_Module + 1) Then
            ' An address that is no byte goes no further: the cell shows the device's address again.
            If v < 0 Or v > 255 Then DataGridView1.Item(1, e.RowIndex).Value = ModConfig(PY_Module + 1) Else WriteModaddr = CByte(v)
        End If
    End Sub

    ''' <summary>
    ''' Enter ends the edit. Under Mono a key that comes while the work loop waits in DoEvents skips the
    ''' grid's own Enter handling and reaches the edit box.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        RemoveHandler e.Control.KeyDown, AddressOf EditingControl_KeyDown
        AddHandler e.Control.KeyDown, AddressOf EditingControl_KeyDown
    End Sub

    Private Sub EditingControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then DataGridView1.EndEdit()
    End Sub

    Private Sub Frm_Config_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible And DataGridView1.Rows.Count > 0 Then
            If NorleNix.Common.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Config_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Live Then ComCmd.RMonitorConfig = False
        ComCmd.OnCommunicationSet = False
        WriteValue()
    End Sub
End Class
