Imports NorleNix.Common
''' <summary>
''' Data analysis (node 数据分析): the recorded transfer events (Mod_MoreEvent, step 14 of the work loop). A double-click
''' reads the 60 snapshots of that event and opens them in Frm_Data; "Clear" clears the records (step 15, which calls
''' ClearLog_Handler).
''' </summary>
Public Class Frm_DataAnalysis
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Full-row selection lets a double-click anywhere in a row pick that event. The row index is
    ''' then used directly as an index into MoreEventRecord_Big, which holds because ShowRecords
    ''' adds the rows in the array's order.
    ''' </summary>
    Private WithEvents DataGridView1 As New DataGridView With {.Location = New Point(0, 32), .Size = New Size(880, 460), .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Private WithEvents Button1 As New Button With {.Width = 100}
    Private WithEvents Button2 As New Button With {.Width = 100}
    Public Sub New()
        ' The button strip sits in the top 32 pixels, which is why the grid starts at y = 32.
        Dim p As New FlowLayoutPanel With {.Size = New Size(880, 32)}
        p.Controls.AddRange({Button1, Button2})
        Controls.Add(DataGridView1)
        Controls.Add(p)
        ClientSize = New Size(700, 500)
        ' The three columns start with empty headers, which Load fills in the current language.
        ' Their order matches the three values ShowRecords adds to each row: type, date and time.
        DataGridView1.Columns.Add("C0", "")
        DataGridView1.Columns.Add("C1", "")
        DataGridView1.Columns.Add("C2", "")
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub
    Private Sub Frm_DataAnalysis_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Button1.Text = Common_660.GetDisplayStr({"读取记录"}, {"讀取記錄"}, {"Read"}, 0)
        Button2.Text = Common_660.GetDisplayStr({"清除记录"}, {"清除記錄"}, {"Clear"}, 0)
        DataGridView1.Columns(0).HeaderText = Common_660.GetDisplayStr({"事件"}, {"事件"}, {"Event"}, 0)
        DataGridView1.Columns(1).HeaderText = Common_660.GetDisplayStr({"日期"}, {"日期"}, {"Date"}, 0)
        DataGridView1.Columns(2).HeaderText = Common_660.GetDisplayStr({"时间"}, {"時間"}, {"Time"}, 0)
        ' These are shared events raised by the work loop. FormClosed removes the handlers, so a
        ' closed form is neither called again nor kept alive through them.
        AddHandler Mod_MoreEvent.ReadMoreOverEvent_Big, AddressOf ShowRecords
        AddHandler WorkMain_660.ReadMoreOverEvent_Small, AddressOf ShowSnapshots
        ' Shows whatever records the last read left, before any new read is asked for.
        ShowRecords()
    End Sub
    Private Sub Frm_DataAnalysis_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Mod_MoreEvent.ReadMoreOverEvent_Big, AddressOf ShowRecords
        RemoveHandler WorkMain_660.ReadMoreOverEvent_Small, AddressOf ShowSnapshots
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' The read is not done here. The flag asks the work loop to do it, and when it finishes,
        ' ReadMoreOverEvent_Big refreshes the grid through ShowRecords.
        ComCmd.ReadMoreEventLog_Big = True
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' The work loop does the clearing, and it empties the grid through ClearLog_Handler.
        ComCmd.ClrMoreEventLog = True
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Row index -1 is the header row, which would otherwise index the array at -1.
        If e.RowIndex < 0 Then Exit Sub
        selectID = e.RowIndex
        ' The event's snapshot address must be stored before the flag is raised, so that the work
        ' loop reads the snapshots of this event and not of an earlier one.
        MoreEventRecord_SmallAddr = MoreEventRecord_Big(selectID).MoreEvent_SmallAddr
        ComCmd.ReadMoreEventLog_Small = True
    End Sub
    ''' <summary>Lists MoreEventRecord_Big; raised from the work loop's thread.</summary>
    Private Sub ShowRecords()
        ' BeginInvoke posts the refresh to the UI thread and returns, so the work loop does not
        ' wait for the grid.
        If InvokeRequired Then
            BeginInvoke(New MethodInvoker(AddressOf ShowRecords))
            Exit Sub
        End If
        DataGridView1.Rows.Clear()
        ' Before the first read the array is Nothing, and the grid is left empty.
        If MoreEventRecord_Big Is Nothing Then Exit Sub
        For Each r In MoreEventRecord_Big
            DataGridView1.Rows.Add(r.EventType, r.EventDate, r.EventTime)
        Next
    End Sub
    Private Sub ShowSnapshots()
        If InvokeRequired Then
            BeginInvoke(New MethodInvoker(AddressOf ShowSnapshots))
            Exit Sub
        End If
        ' Each finished snapshot read opens a new Frm_Data window and hands it
        ' MoreEventRecord_Small through Tag.
        Dim f As New Frm_Data With {.Tag = MoreEventRecord_Small}
        f.Show()
    End Sub
    Public Sub ClearLog_Handler()
        If InvokeRequired Then
            ' Unlike the two refresh handlers, this uses Invoke, so the calling thread waits until
            ' the grid has been cleared.
            Invoke(New MethodInvoker(AddressOf ClearLog_Handler))
            Exit Sub
        End If
        DataGridView1.Rows.Clear()
    End Sub
End Class
