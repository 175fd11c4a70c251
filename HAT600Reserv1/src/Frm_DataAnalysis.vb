''' <summary>
''' The data analysis ("more" log) page: Read queues ReadMoreEventLog_Big; picking a record queues its 60 samples
''' (ReadMoreEventLog_Small); Clear queues ClrMoreEventLog, and the loop calls ClearLog_Handler when it is done.
''' </summary>
Public Class Frm_DataAnalysis
    Inherits Form
    ''' <summary>
    ''' Grid row N stands for MoreEventRecord_Big(N), because ShowBig adds rows in array order and
    ''' there is no new-row line. A double-click can therefore use the row index directly as the
    ''' array index.
    ''' </summary>
    Friend WithEvents GridBig As New DataGridView With {.Dock = DockStyle.Left, .Width = 330, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
    Friend WithEvents GridSmall As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
    Friend WithEvents ButtonRead As New Button With {.AutoSize = True}
    Friend WithEvents ButtonClear As New Button With {.AutoSize = True}

    Public Sub New()
        Dim p As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        p.Controls.AddRange(New Control() {ButtonRead, ButtonClear})
        Controls.Add(GridSmall)
        Controls.Add(GridBig)
        Controls.Add(p)
        ' Any language other than Chinese or TW falls through to the English labels.
        Dim c As Boolean = (Language = _Language.Chinese), t As Boolean = (Language = _Language.TW)
        GridBig.Columns.Add("T", If(c, "事件", If(t, "事件", "Event")))
        GridBig.Columns.Add("D", If(c, "日期", If(t, "日期", "Date")))
        GridBig.Columns.Add("H", If(c, "时间", If(t, "時間", "Time")))
        ' ShowSmall fills each row by position with 15 values, the last two being the S1 and S2
        ' statuses. Display_Item_C must therefore list its headers in the same order as the 13
        ' values before them.
        For Each h As String In Display_Item_C
            GridSmall.Columns.Add(h, h)
        Next
        GridSmall.Columns.Add("S1", "S1")
        GridSmall.Columns.Add("S2", "S2")
        ButtonRead.Text = If(c, "读取", If(t, "讀取", "Read"))
        ButtonClear.Text = If(c, "清除", If(t, "清除", "Clear"))
        ' These are shared events that outlive the form. TreeViewEvents closes each page before
        ' opening the next, so the handlers are removed in OnFormClosed to stop closed pages from
        ' being called.
        AddHandler ReadMoreOverEvent_Big, AddressOf ShowBig
        AddHandler WorkMain_820.ReadMoreOverEvent_Small, AddressOf ShowSmall
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        RemoveHandler ReadMoreOverEvent_Big, AddressOf ShowBig
        RemoveHandler WorkMain_820.ReadMoreOverEvent_Small, AddressOf ShowSmall
        MyBase.OnFormClosed(e)
    End Sub

    ''' <summary>
    ''' Only queues the request. The grid refreshes later, when ReadMoreOverEvent_Big calls ShowBig.
    ''' </summary>
    Private Sub ButtonRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRead.Click
        ComCmd.ReadMoreEventLog_Big = True
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClear.Click
        ShowPassWordInPutClearHistory()
        ComCmd.ClrMoreEventLog = True
    End Sub

    Private Sub GridBig_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridBig.CellDoubleClick
        ' RowIndex is -1 for a header click. The array is Nothing until a read has finished, and
        ' the length check keeps the index inside it.
        If e.RowIndex < 0 OrElse MoreEventRecord_Big Is Nothing OrElse e.RowIndex >= MoreEventRecord_Big.Length Then Return
        selectID = e.RowIndex
        ' The chosen record's address is stored in shared state before the flag is set, so the
        ' loop reads samples for the selected record.
        MoreEventRecord_SmallAddr = MoreEventRecord_Big(selectID).MoreEvent_SmallAddr
        ComCmd.ReadMoreEventLog_Small = True
    End Sub

    Private Sub ShowBig()
        ' The events may be raised off the UI thread. Invoke re-runs this method on the UI thread,
        ' and Return stops the original call from touching the grid.
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf ShowBig)) : Return
        GridBig.Rows.Clear()
        For Each r As _MoreEventRecord_Big In MoreEventRecord_Big
            GridBig.Rows.Add(r.EventType, r.EventDate, r.EventTime)
        Next
    End Sub

    Private Sub ShowSmall()
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf ShowSmall)) : Return
        GridSmall.Rows.Clear()
        For Each r As _MoreEventRecord_Small In MoreEventRecord_Small
            GridSmall.Rows.Add(r.VA1, r.VB1, r.VC1, r.VA2, r.VB2, r.VC2, r.IA, r.IB, r.IC, r.频率1, r.频率2, r.功率因数, r.功率, r.S1电压情况, r.S2电压情况)
        Next
    End Sub

    ''' <summary>
    ''' Public because the work loop calls it after ClrMoreEventLog completes. It empties both
    ''' grids, since the sample rows belong to records that no longer exist.
    ''' </summary>
    Public Sub ClearLog_Handler()
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf ClearLog_Handler)) : Return
        GridBig.Rows.Clear()
        GridSmall.Rows.Clear()
    End Sub
End Class
