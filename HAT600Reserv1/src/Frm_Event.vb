''' <summary>
''' The event log page: Read queues the work loop's ReadEventLog step, Clear its ClrEventLog step (the loop checks
''' the rights); the loop calls UI_ReadLog / ClearDatagridView when it is done.
''' </summary>
Public Class Frm_Event
    Inherits Form
    Friend WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
    Friend WithEvents ButtonRead As New Button With {.AutoSize = True}
    Friend WithEvents ButtonClear As New Button With {.AutoSize = True}

    Public Sub New()
        Dim p As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        p.Controls.AddRange(New Control() {ButtonRead, ButtonClear})
        Controls.Add(DataGridView1)
        Controls.Add(p)
        ' 18 columns: the three blank headers get language text below, and UI_ReadLog adds 18
        ' values per row in this same order.
        For Each h As String In {"", "", "", "VA1", "VB1", "VC1", "VA2", "VB2", "VC2", "IA", "IB", "IC", "F1", "F2", "PF", "kW", "S1", "S2"}
            DataGridView1.Columns.Add(h, h)
        Next
        ' Any other language keeps the English headers.
        Dim c As Boolean = (Language = _Language.Chinese), t As Boolean = (Language = _Language.TW)
        DataGridView1.Columns(0).HeaderText = If(c, "类型", If(t, "類型", "Type"))
        DataGridView1.Columns(1).HeaderText = If(c, "事件", If(t, "事件", "Event"))
        DataGridView1.Columns(2).HeaderText = If(c, "时间", If(t, "時間", "Time"))
        ButtonRead.Text = If(c, "读取", If(t, "讀取", "Read"))
        ButtonClear.Text = If(c, "清除", If(t, "清除", "Clear"))
    End Sub

    Private Sub ButtonRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRead.Click
        ' Only queues the read; the rows appear once the loop calls UI_ReadLog.
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClear.Click
        ShowPassWordInPutClearHistory()
        ComCmd.ClrEventLog = True
    End Sub

    Public Sub UI_ReadLog()
        ' May be called from the work loop's thread. Invoke moves the call to the UI thread, and
        ' Return skips the rest of the original call.
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf UI_ReadLog)) : Return
        DataGridView1.Rows.Clear()
        ' The grid is cleared first, so with no record array the page shows an empty table instead
        ' of stale rows.
        If Mod_Event.EventRecord Is Nothing Then Return
        For Each r As Mod_Event._EventRecord In Mod_Event.EventRecord
            DataGridView1.Rows.Add(r.EventType, r.EventItem, r.EventTime, r.VA1, r.VB1, r.VC1, r.VA2, r.VB2, r.VC2,
                                   r.IA, r.IB, r.IC, r.Frequency1, r.Frequency2, r.PF, r.kW, r.VoltStatus1, r.VoltStatus2)
        Next
    End Sub

    ''' <summary>
    ''' Public because the work loop calls it once ClrEventLog is done.
    ''' </summary>
    Public Sub ClearDatagridView()
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf ClearDatagridView)) : Return
        DataGridView1.Rows.Clear()
    End Sub
End Class
