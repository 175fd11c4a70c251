Imports NorleNix.Common
Imports HAT660.Define_660
''' <summary>
''' Electricity display 1 (node 电力监控1): the monitor words RealTimeData(0..87) (register 1000 on), read while the page is
''' open (ComCmd.RMonitorConfig, as frmWatch) and shown every half second; Frm_Power_2 shows the words after the states.
''' </summary>
Public Class Frm_Power
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Inclusive range of RealTimeData indices shown; Frm_Power_2 sets its own range in its
    ''' constructor, which finishes before Load builds the rows.
    ''' </summary>
    Protected FirstIndex As Integer = 0, LastIndex As Integer = 87
    Private ReadOnly ListView1 As New ListView With {.Size = New Size(480, 580), .View = View.Details, .FullRowSelect = True}
    Private WithEvents Timer1 As New Timer With {.Interval = 500}
    ''' <summary>The names the calibration page gives the readings it shows.</summary>
    Private Shared ReadOnly Names As New Dictionary(Of Integer, String) From {{0, "S1 UAB"}, {1, "S1 UBC"}, {2, "S1 UCA"}, {3, "S1 UA"}, {4, "S1 UB"}, {5, "S1 UC"},
        {20, "S2 UAB"}, {21, "S2 UBC"}, {22, "S2 UCA"}, {23, "S2 UA"}, {24, "S2 UB"}, {25, "S2 UC"}, {40, "IA"}, {41, "IB"}, {42, "IC"}}
    Public Sub New()
        Controls.Add(ListView1)
        ClientSize = New Size(500, 600)
        ListView1.Columns.Add("", 120)
        ListView1.Columns.Add("", 80)
        ListView1.Columns.Add("", 120)
    End Sub
    Private Sub Frm_Power_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ListView1.Columns(0).Text = Common_660.GetDisplayStr({"名称"}, {"名稱"}, {"Name"}, 0)
        ListView1.Columns(1).Text = Common_660.GetDisplayStr({"地址"}, {"地址"}, {"Address"}, 0)
        ListView1.Columns(2).Text = Common_660.GetDisplayStr({"数值"}, {"數值"}, {"Value"}, 0)
        For i As Integer = FirstIndex To LastIndex
            ' One row per index: the calibration name if Names has one, else RealTimeData(i). The
            ' address is Addr_Monitor plus the index, so index 20 shows 1020 (S2 UAB).
            ListView1.Items.Add(If(Names.ContainsKey(i), Names(i), "RealTimeData(" & i & ")")).SubItems.AddRange({CStr(Mod_Enum_660.Addr_Monitor + i), ""})
        Next
        ' Monitor reading is requested only while the page is open. The timer starts after the
        ' rows exist because each tick indexes them.
        ComCmd.RMonitorConfig = True
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        For i As Integer = FirstIndex To LastIndex
            ' Row i - FirstIndex holds index i, so on Frm_Power_2 index 107 is row 0. Either error
            ' flag shows "---" instead of the last value.
            ListView1.Items(i - FirstIndex).SubItems(2).Text = If(ComData_Err Or Com_Err, "---", CStr(RealTimeData(i)))
        Next
    End Sub
    Private Sub Frm_Power_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes both steps Load took, so monitor reading is no longer requested once the page
        ' closes.
        Timer1.Enabled = False
        ComCmd.RMonitorConfig = False
    End Sub
End Class
