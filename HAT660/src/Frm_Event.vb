Imports NorleNix.Common
''' <summary>
''' Event log (node 历史记录): the records Mod_Event.ReadEventlogF reads (newest first). "Read" and "Clear" ask the work
''' loop (steps 7 and 8), which calls UI_ReadLog / ClearDatagridView when it is done.
''' </summary>
Public Class Frm_Event
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The grid is read-only. Rows come only from UI_ReadLog.
    ''' </summary>
    Private ReadOnly DataGridView1 As New DataGridView With {.Location = New Point(0, 32), .Size = New Size(880, 460), .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Private WithEvents Button1 As New Button With {.Width = 100}
    Private WithEvents Button2 As New Button With {.Width = 100}
    Public Sub New()
        Dim p As New FlowLayoutPanel With {.Size = New Size(880, 32)}
        p.Controls.AddRange({Button1, Button2})
        Controls.Add(DataGridView1)
        Controls.Add(p)
        ClientSize = New Size(900, 500)
        ' Eighteen columns are made, in the same order as the eighteen values UI_ReadLog adds to
        ' each row. The first three headers are left empty and are filled in Load in the current
        ' language.
        For Each c As String In {"", "", "", "UA1", "UB1", "UC1", "UA2", "UB2", "UC2", "IA", "IB", "IC", "F1", "F2", "PF", "kW", "S1", "S2"}
            DataGridView1.Columns.Add("C" & DataGridView1.Columns.Count, c)
        Next
    End Sub
    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Button1.Text = Common_660.GetDisplayStr({"读取记录"}, {"讀取記錄"}, {"Read"}, 0)
        Button2.Text = Common_660.GetDisplayStr({"清除记录"}, {"清除記錄"}, {"Clear"}, 0)
        DataGridView1.Columns(0).HeaderText = Common_660.GetDisplayStr({"类型"}, {"類型"}, {"Type"}, 0)
        DataGridView1.Columns(1).HeaderText = Common_660.GetDisplayStr({"事件"}, {"事件"}, {"Event"}, 0)
        DataGridView1.Columns(2).HeaderText = Common_660.GetDisplayStr({"时间"}, {"時間"}, {"Time"}, 0)
        ' Shows the records already held, without asking the work loop for a new read.
        UI_ReadLog()
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Reading and clearing are only requested here. The work loop does them and then calls
        ' back into UI_ReadLog or ClearDatagridView.
        ComCmd.ReadEventLog = True
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ComCmd.ClrEventLog = True
    End Sub
    ''' <summary>Shows Mod_Event.EventRecord; the work loop calls it from its own thread.</summary>
    Public Sub UI_ReadLog()
        If InvokeRequired Then
            ' Invoke makes the work loop's thread wait until the grid has been rebuilt on the UI
            ' thread.
            Invoke(New MethodInvoker(AddressOf UI_ReadLog))
            Exit Sub
        End If
        DataGridView1.Rows.Clear()
        ' Before any read EventRecord is Nothing, and the grid is left empty.
        If EventRecord Is Nothing Then Exit Sub
        For Each r In EventRecord
            ' Records with no time are skipped, so slots that hold no event produce no row.
            If r.EventTime Is Nothing Then Continue For
            DataGridView1.Rows.Add(r.EventType, r.EventItem, r.EventTime, r.VA1, r.VB1, r.VC1, r.VA2, r.VB2, r.VC2, r.IA, r.IB, r.IC, r.Frequency1, r.Frequency2, r.PF, r.kW, r.VoltStatus1, r.VoltStatus2)
        Next
    End Sub
    Public Sub ClearDatagridView()
        If InvokeRequired Then
            ' The clear is marshalled to the UI thread with Invoke, and the caller waits for it.
            Invoke(New MethodInvoker(AddressOf ClearDatagridView))
            Exit Sub
        End If
        DataGridView1.Rows.Clear()
    End Sub
End Class
