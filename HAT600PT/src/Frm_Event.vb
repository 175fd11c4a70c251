''' <summary>
''' Historical records: the device's event log (Mod_Event.EventRecord), read and cleared through the
''' work loop (ComCmd.ReadEventLog / ClrEventLog, steps 7 and 8).
''' </summary>
Public Class Frm_Event
    Inherits Form

    ''' <summary>
    ''' The grid is read-only and has no handlers; its rows are rebuilt only by UI_ReadLog and
    ''' ClearDatagridView.
    ''' </summary>
    Private ReadOnly DataGridView1 As New DataGridView With {.Location = New Drawing.Point(10, 45), .Size = New Drawing.Size(1150, 700), .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Private WithEvents Button1 As New Button With {.Location = New Drawing.Point(10, 10), .Size = New Drawing.Size(140, 28)}
    Private WithEvents Button2 As New Button With {.Location = New Drawing.Point(160, 10), .Size = New Drawing.Size(140, 28)}

    Public Sub New()
        Controls.AddRange({Button1, Button2, DataGridView1})
        ' These headers are matched by position to the values UI_ReadLog adds, so a column added
        ' here needs its value in the same place there.
        For Each c As String In {"EventType", "EventItem", "EventTime", "VA1", "VB1", "VC1", "VA2", "VB2", "VC2", "IA", "IB", "IC", "Frequency1", "Frequency2", "PF", "kW", "VoltStatus1", "VoltStatus2"}
            DataGridView1.Columns.Add(c, c)
        Next
    End Sub

    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
        ' The grid opens with the last read's results, without a new read.
        UI_ReadLog()
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Button1.Text = "读取历史记录" : Button2.Text = "清除历史记录"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Button1.Text = "讀取歷史記錄" : Button2.Text = "清除歷史記錄"
        Else
            Button1.Text = "Read Records" : Button2.Text = "Clear Records"
        End If
    End Sub

    ''' <summary>Shows EventRecord as the last read left it.</summary>
    Public Sub UI_ReadLog()
        DataGridView1.Rows.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For Each r As _EventRecord In EventRecord
            ' Entries with no EventType are skipped, so unfilled slots in EventRecord give no
            ' blank rows.
            If r.EventType Is Nothing Then Continue For
            DataGridView1.Rows.Add(r.EventType, r.EventItem, r.EventTime, r.VA1, r.VB1, r.VC1, r.VA2, r.VB2, r.VC2, r.IA, r.IB, r.IC, r.Frequency1, r.Frequency2, r.PF, r.kW, r.VoltStatus1, r.VoltStatus2)
        Next
    End Sub

    ''' <summary>
    ''' Only the grid is emptied; EventRecord keeps its entries, so UI_ReadLog would show them
    ''' again.
    ''' </summary>
    Public Sub ClearDatagridView()
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Setting the flag asks for a read; the grid changes only when UI_ReadLog runs again.
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ComCmd.ClrEventLog = True
    End Sub
End Class
