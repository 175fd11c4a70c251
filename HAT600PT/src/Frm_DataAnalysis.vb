''' <summary>
''' Black box: the device's recorded events (Mod_MoreEvent.MoreEventRecord_Big), read and cleared
''' through the work loop (steps 14 and 15). Double-clicking a record reads its 60 samples and shows
''' them in Frm_Data.
''' </summary>
Public Class Frm_DataAnalysis
    Inherits Form

    ''' <summary>
    ''' Whole-row selection makes a double-click on any cell pick a whole record, and that cell's
    ''' row index is taken as the record's position.
    ''' </summary>
    Private WithEvents DataGridView1 As New DataGridView With {.Location = New Drawing.Point(10, 45), .Size = New Drawing.Size(1150, 700), .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Private WithEvents Button1 As New Button With {.Location = New Drawing.Point(10, 10), .Size = New Drawing.Size(140, 28)}
    Private WithEvents Button2 As New Button With {.Location = New Drawing.Point(160, 10), .Size = New Drawing.Size(140, 28)}

    Public Sub New()
        Controls.AddRange({Button1, Button2, DataGridView1})
        For Each c As String In {"EventType", "EventDate", "EventTime"}
            DataGridView1.Columns.Add(c, c)
        Next
        ' Both events come from shared modules and outlive this form, so each handler added here
        ' is removed again in FormClosed.
        AddHandler Mod_MoreEvent.ReadMoreOverEvent_Big, AddressOf ReadLog_Handler
        AddHandler WorkMain_HAT600PT.ReadMoreOverEvent_Small, AddressOf ReadSmall_Handler
    End Sub

    Private Sub Frm_DataAnalysis_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Button1.Text = "读取记录" : Button2.Text = "清除记录"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Button1.Text = "讀取記錄" : Button2.Text = "清除記錄"
        Else
            Button1.Text = "Read Records" : Button2.Text = "Clear Records"
        End If
        ' This shows whatever MoreEventRecord_Big already holds when the form opens, without
        ' asking the device for anything.
        ReadLog_Handler()
    End Sub

    Private Sub Frm_DataAnalysis_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Mod_MoreEvent.ReadMoreOverEvent_Big, AddressOf ReadLog_Handler
        RemoveHandler WorkMain_HAT600PT.ReadMoreOverEvent_Small, AddressOf ReadSmall_Handler
    End Sub

    Private Sub ReadLog_Handler()
        DataGridView1.Rows.Clear()
        ' The list stays Nothing until a read has filled it; the grid is then left empty.
        If MoreEventRecord_Big Is Nothing Then Exit Sub
        For Each r As _MoreEventRecord_Big In MoreEventRecord_Big
            DataGridView1.Rows.Add(r.EventType, r.EventDate, r.EventTime)
        Next
    End Sub

    ''' <summary>
    ''' This empties the grid and also drops the shared list, so a later ReadLog_Handler call shows
    ''' nothing until a new read fills it.
    ''' </summary>
    Public Sub ClearLog_Handler()
        DataGridView1.Rows.Clear()
        MoreEventRecord_Big = Nothing
    End Sub

    ''' <summary>Shows the 60 samples of the record just read.</summary>
    Private Sub ReadSmall_Handler()
        ' The samples go into a new grid on a modal window, so the list of records stays as it
        ' was.
        Dim g As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        For Each c As String In Display_Item_C.Concat({"S1", "S2"})
            g.Columns.Add(c, c)
        Next
        For Each r As _MoreEventRecord_Small In MoreEventRecord_Small
            ' The values are passed by position, so their order must follow the order in which the
            ' columns were added above.
            g.Rows.Add(r.VA1, r.VB1, r.VC1, r.VA2, r.VB2, r.VC2, r.IA, r.IB, r.IC, r.频率1, r.频率2, r.功率因数, r.功率, r.S1电压情况, r.S2电压情况)
        Next
        ' The title uses selectID, the row set by the last double-click, so it names the record
        ' whose samples were asked for.
        Dim f As New Form With {.Text = MoreEventRecord_Big(selectID).EventType & " " & MoreEventRecord_Big(selectID).EventDate & " " & MoreEventRecord_Big(selectID).EventTime, .Width = 1000, .Height = 600}
        f.Controls.Add(g)
        f.ShowDialog(Me)
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        f.Dispose()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A double-click on the column header gives row index -1, which has no record.
        If e.RowIndex < 0 Then Exit Sub
        selectID = e.RowIndex
        ' The record's sample address is stored before the flag is raised, so the request reads
        ' that record.
        MoreEventRecord_SmallAddr = MoreEventRecord_Big(selectID).MoreEvent_SmallAddr
        ComCmd.ReadMoreEventLog_Small = True
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Raising the flag only asks for a read; the grid refreshes when ReadMoreOverEvent_Big
        ' fires.
        ComCmd.ReadMoreEventLog_Big = True
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ComCmd.ClrMoreEventLog = True
    End Sub
End Class
