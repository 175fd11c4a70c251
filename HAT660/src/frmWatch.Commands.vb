Imports NorleNix.Common
Imports HAT660.Define_660
Imports HAT660.Mod_Enum_660

Partial Public Class frmWatch
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Member order is the index into UseStr_C, UseStr_TW and UseStr_E.</summary>
    Private Enum UseStr
        警告报警
        故障报警
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        可编程输入口6
        可编程输入口7
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        可编程输出口6
        可编程输出口7
        QS1开关合闸状态
        QS2开关合闸状态
        S1负载过流警告
        S2负载过流警告
        强制分断警告报警
        电池欠压警告
        电池过压警告
        同步失败警告
        母线电压异常警告
        开关输出电压异常警告
        ''' <summary>
        ''' The members from S1合闸失败 through S2开关脱扣报警 are the texts of the fault list. The eight
        ''' members above them are the texts of the warning list.
        ''' </summary>
        S1合闸失败
        S1分闸失败
        S2合闸失败
        S2分闸失败
        S1负载过流跳闸
        S2负载过流跳闸
        强制分断故障
        S1发电机组故障
        S2发电机组故障
        开关脱扣报警
        同步失败故障
        两路同时合闸故障
        开关输出电压异常故障
        S1开关脱扣报警
        S2开关脱扣报警
        自投自复
        自投不自复
        互为备用_有效
        互为备用_无效
    End Enum
    ''' <summary>
    ''' The three tables must keep the same 45 entries in UseStr order, because GetStr passes the
    ''' enum value on as the index. A new message needs a member here and a string at the same
    ''' position in all three tables. The underscore in the 互为备用 members stands where the tables
    ''' show a colon.
    ''' </summary>
    Private ReadOnly UseStr_C As String() = {"警告报警", "故障报警",
        "可编程输入口1", "可编程输入口2", "可编程输入口3", "可编程输入口4", "可编程输入口5", "可编程输入口6", "可编程输入口7",
        "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "可编程输出口6", "可编程输出口7",
        "QS1开关合闸状态", "QS2开关合闸状态",
        "S1负载过流警告", "S2负载过流警告", "强制分断警告报警", "电池欠压警告", "电池过压警告", "同步失败警告", "母线电压异常警告", "开关输出电压异常警告",
        "S1合闸失败", "S1分闸失败", "S2合闸失败", "S2分闸失败", "S1负载过流跳闸", "S2负载过流跳闸", "强制分断故障", "S1发电机组故障", "S2发电机组故障",
        "开关脱扣报警", "同步失败故障", "两路同时合闸故障", "开关输出电压异常故障", "S1开关脱扣报警", "S2开关脱扣报警",
        "自投自复", "自投不自复", "互为备用:有效", "互为备用:无效"}
    Private ReadOnly UseStr_TW As String() = {"警告報警", "故障報警",
        "可編程輸入口1", "可編程輸入口2", "可編程輸入口3", "可編程輸入口4", "可編程輸入口5", "可編程輸入口6", "可編程輸入口7",
        "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "可編程輸出口6", "可編程輸出口7",
        "QS1開關合閘狀態", "QS2開關合閘狀態",
        "S1負載過流警告", "S2負載過流警告", "強制分斷警告報警", "電池欠壓警告", "電池過壓警告", "同步失敗警告", "母線電壓異常警告", "開關輸出電壓異常警告",
        "S1合閘失敗", "S1分閘失敗", "S2合閘失敗", "S2分閘失敗", "S1負載過流跳閘", "S2負載過流跳閘", "強制分斷故障", "S1發電機組故障", "S2發電機組故障",
        "開關脫扣報警", "同步失敗故障", "兩路同時合閘故障", "開關輸出電壓異常故障", "S1開關脫扣報警", "S2開關脫扣報警",
        "自投自復", "自投不自復", "互為備用:有效", "互為備用:無效"}
    Private ReadOnly UseStr_E As String() = {"Warning", "Fault",
        "Input 1", "Input 2", "Input 3", "Input 4", "Input 5", "Input 6", "Input 7",
        "Output 1", "Output 2", "Output 3", "Output 4", "Output 5", "Output 6", "Output 7",
        "QS1 Closed", "QS2 Closed",
        "S1 Load Overcurrent Warn", "S2 Load Overcurrent Warn", "Forced Open Warn", "Battery Under Volt", "Battery Over Volt", "Sync Failure Warn", "Bus Volt Abnormal Warn", "SW Out Volt Abnormal Warn",
        "S1 Close Failure", "S1 Open Failure", "S2 Close Failure", "S2 Open Failure", "S1 Load Overcurrent Trip", "S2 Load Overcurrent Trip", "Forced Open Fault", "S1 Genset Fault", "S2 Genset Fault",
        "Breaker Trip Alarm", "Sync Failure Fault", "Simult. Dual Close", "SW Out Volt Abnormal Fault", "S1 Breaker Trip", "S2 Breaker Trip",
        "AutoTrans/Restore", "AutoTrans/Non-Res.", "Mutual Backup: On", "Mutual Backup: Off"}

    ''' <summary>
    ''' The enum value is passed together with all three tables, so which text is returned is
    ''' decided inside Common_660.GetDisplayStr.
    ''' </summary>
    Private Function GetStr(ByVal _UseStr As UseStr) As String
        Return Common_660.GetDisplayStr(UseStr_C, UseStr_TW, UseStr_E, _UseStr)
    End Function

    ''' <summary>An output's ON/OFF pair shows only while its function is 53 (remote control).</summary>
    Private Sub RemoteOutput(ByVal Index As Config_3200, ByVal btn1 As Button, ByVal btn2 As Button)
        ' Both buttons are hidden for any function value other than 53, so remote commands can be
        ' sent only for outputs set to remote control. The timer re-evaluates this on every tick,
        ' so a configuration change shows or hides the pair without reopening the page.
        btn1.Visible = BigConfig_3200.ConfigList(Index).ModValue = 53
        btn2.Visible = btn1.Visible
    End Sub

    ''' <summary>The monitor block is read only while this page is open.</summary>
    Private Sub frmWatch_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        ' The timer is started before the read flag is set, so early ticks may find no monitor
        ' data yet.
        ComCmd.RMonitorConfig = True
    End Sub
    Private Sub frmWatch_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>Outputs 1 to 7 are remote commands 13 to 19; the first button of a pair switches on (flag 1), the second off (flag 0).</summary>
    Private Sub OutputButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_11.Click, Btn_12.Click, Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click
        ' The order of this array defines the pairing: even positions are ON buttons and odd
        ' positions are OFF buttons. For example, Button4 is at position 5, so 5 Mod 2 gives flag
        ' 0 and 13 + 5 \ 2 gives command 15, which switches output 3 off.
        Dim pairs() As Button = {Btn_11, Btn_12, Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12}
        Dim i As Integer = Array.IndexOf(pairs, sender)
        RemoteContorlFlag = IIf(i Mod 2 = 0, 1, 0)
        ' Integer division maps both buttons of a pair to the same command number. Only the flag
        ' set above tells ON from OFF.
        ComCmd.RemoteControl = 13 + i \ 2
        WorkNum = 8
    End Sub
End Class
