Imports NorleNix.Common
Imports HAT660.Define_660
''' <summary>
''' Date/time and accumulated data (nodes 模块校准, 日期/时间及累计数据): the controller's clock (RealTimeData 100-106, as
''' frmWatch shows it) beside this computer's, read while the page is open.
''' </summary>
Public Class Frm_DateTime_1
    Inherits System.Windows.Forms.Form
    Private ReadOnly Label1 As New Label With {.AutoSize = True, .Location = New Point(20, 20)}
    Private ReadOnly Label2 As New Label With {.AutoSize = True, .Location = New Point(20, 50)}
    ''' <summary>
    ''' The clock labels are refreshed twice a second.
    ''' </summary>
    Private WithEvents Timer1 As New Timer With {.Interval = 500}
    Public Sub New()
        Controls.AddRange({Label1, Label2})
        ClientSize = New Size(500, 120)
    End Sub
    Private Sub Frm_DateTime_1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The flag asks the work loop to read monitor data, which keeps RealTimeData current. It
        ' is cleared on close so that the loop stops.
        ComCmd.RMonitorConfig = True
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' "---" is shown whenever either error flag is set, rather than stale clock words.
        Dim t As String = "---"
        ' The year word is two digits with "20" in front, and word 103 is printed unpadded in
        ' parentheses. For example, words 24, 5, 3, 2, 9, 7, 5 give "2024-05-03(2) 09:07:05".
        If Not (ComData_Err Or Com_Err) Then t = "20" & Format(RealTimeData(100), "00") & "-" & Format(RealTimeData(101), "00") & "-" & Format(RealTimeData(102), "00") & "(" & RealTimeData(103) & ") " & Format(RealTimeData(104), "00") & ":" & Format(RealTimeData(105), "00") & ":" & Format(RealTimeData(106), "00")
        Label1.Text = Common_660.GetDisplayStr({"控制器时间: "}, {"控制器時間: "}, {"Controller time: "}, 0) & t
        Label2.Text = Common_660.GetDisplayStr({"电脑时间: "}, {"電腦時間: "}, {"Computer time: "}, 0) & Now.ToString("yyyy-MM-dd HH:mm:ss")
    End Sub
    Private Sub Frm_DateTime_1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The timer is stopped before the request flag is dropped, so no tick reads data after the
        ' monitoring request ends.
        Timer1.Enabled = False
        ComCmd.RMonitorConfig = False
    End Sub
End Class
