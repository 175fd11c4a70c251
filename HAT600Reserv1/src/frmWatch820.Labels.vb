' Holds the display labels for frmWatch820 in three string tables: Simplified Chinese, Traditional
' Chinese and English. It also holds the form's constructor and its disposal. The tables are field
' initializers, so they are filled before the constructor body calls InitializeComponent. Each
' table has 94 entries in rows of ten. The same index names the same item in all three, so
' switching language means swapping tables while keeping every index.
Option Strict Off
Option Explicit On


Partial Public Class frmWatch820
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Simplified Chinese labels. Index 0 is 主用, matching "Master" at index 0 of the English table,
    ''' and index 93 is 自投不自复. Position is the only key, so inserting or removing an entry shifts
    ''' every later index.
    ''' </summary>
    Dim UseStr_C() As String = {"主用", "备用", "警告报警", "S1电压状态", "S1合闸指示", "S2电压状态", "S2合闸指示", "市电", "交流油机", "直流油机", _
                                "1#油机运行异常", "2#油机运行异常", "开关转换失败", "开关量1严重故障输入", "开关量2严重故障输入", "开关量3严重故障输入", "一路电压不平衡", "一路电压异常", "二路电压不平衡", "二路电压异常", _
                                "油机1故障", "油机2故障", "油机1停机失败", "油机2停机失败", "开关量1告警输入", "开关量2告警输入", "开关量3告警输入", "可编程输入口1", "可编程输入口2", "可编程输入口3", _
                                "可编程输入口4", "可编程输入口5", "可编程输入口6", "可编程输入口7", "可编程输入口8", "可编程输入口9", "开关脱扣", "故障报警", "S1负载过流警告", "S2负载过流警告", _
                                " 强制分断警告报警", "电池欠压警告", "电池过压警告", "同步失败警告", "S1合闸失败", "S1分闸失败", "S2合闸失败", "S2分闸失败", "S1负载过流跳闸", "S2负载过流跳闸", _
                                "强制分断故障报警", "S1发电机组故障", "S2发电机组故障", "S1开关脱扣报警", "S2开关脱扣报警", "同步失败故障", "S1开关合闸状态", "S2开关合闸状态", "可编程输出口1", "可编程输出口2", _
                                "可编程输出口3", "可编程输出口4", "可编程输出口5", "可编程输出口6", "可编程输出口7", "可编程输出口8", "可编程输出口9", "可编程输出口10", "可编程输出口11", "可编程输出口12", _
                                "LO输出", "NO输出", "手动", "自动", "S1合闸", "S1分闸", "S1主用", "报警复位", "发电机组1开机", "发电机组1待机", _
                                "发电机组2开机", "发电机组2待机", "S2合闸", "S2分闸", "S2主用", "温度传感器开路警告", "BPS1开关合闸状态", "BPS2开关合闸状态", "旁路S1合闸控制输出", "旁路S2合闸控制输出", _
                                "分闸", "主旁路开关选择", "自投自复", "自投不自复"}

    ''' <summary>
    ''' Traditional Chinese labels in the same order and count as the Simplified table. Any change
    ''' to one table must be repeated at the same position in the other two, or the languages fall
    ''' out of step.
    ''' </summary>
    Dim UseStr_TW() As String = {"主用", "備用", "警告報警", "S1電壓狀態", "S1合閘指示", "S2電壓狀態", "S2合閘指示", "市電", "交流油機", "直流油機", _
                                 "1#油機運行异常", "2#油機運行异常", "開關轉換失敗", "開關量1嚴重故障輸入", "開關量2嚴重故障輸入", "開關量3嚴重故障輸入", "一路電壓不平衡", "一路電壓异常", "二路電壓不平衡", "二路電壓异常", _
                                 "油機1故障", "油機2故障", "油機1停機失敗", "油機2停機失敗", "開關量1告警輸入", "開關量2告警輸入", "開關量3告警輸入", "可編程輸入口1", "可編程輸入口2", "可編程輸入口3", _
                                 "可編程輸入口4", "可編程輸入口5", "可編程輸入口6", "可編程輸入口7", "可編程輸入口8", "可編程輸入口9", "開關脫扣", "故障報警", "S1負載過流警告", "S2負載過流警告", _
                                 "强制分斷警告報警", "電池欠壓警告", "電池過壓警告", "同步失敗警告", "S1合閘失敗", "S1分閘失敗", "S2合閘失敗", "S2分閘失敗", "S1負載過流跳閘", "S2負載過流跳閘", _
                                 "强制分斷故障", "S1發電機組故障", "S2發電機組故障", "S1開關脫扣報警", "S2開關脫扣報警", "同步失敗故障", "S1開關合閘狀態", "S2開關合閘狀態", "可編程輸出口1", "可編程輸出口2", _
                                 "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "可編程輸出口6", "可編程輸出口7", "可編程輸出口8", "可編程輸出口9", "可編程輸出口10", "可編程輸出口11", "可編程輸出口12", _
                                "LO輸出", "NO輸出", "手動", "自動", "S1合閘", "S1分閘", "S1主用", "報警複位", "發電機組1開機", "發電機組1待機", _
                                "發電機組2開機", "發電機組2待機", "S2合閘", "S2分閘", "S2主用", "溫度傳感器開路警告", "BPS1开关合闸状态", "BPS2开关合闸状态", "旁路S1合闸控制输出", "旁路S2合闸控制输出", _
                                "分閘", "主旁路開關選擇", "自投自復", "自投不自復"}
    ''' <summary>
    ''' English labels on the same index scheme. Several entries keep trailing or doubled spaces,
    ''' such as "S1 Failed to Closed ", so an exact comparison against trimmed text would not match
    ''' them.
    ''' </summary>
    Dim UseStr_E() As String = {"Master", "Slave", "Warn Alarm", "S1 Voltage Status", "S1 Close Indication", "S2 Voltage Status", "S2 Close Indication", "Mains", "AC Gen", "DC Gen", _
                               "1# Gen Abnormal", "2# Gen Abnormal", "ATS Transfer Fail", "Input 1 Critical Failure", "Input 2 Critical Failure", "Input 3 Critical Failure", "1# Voltage Imbalance ", "1# Voltage Abnormal", "2# Voltage Imbalance ", "2# Voltage Abnormal", _
                               "1# Gen Fault", "2# Gen Fault", "1# Gen Fail to Stop", "2# Gen Fail to Stop", "Input 1 Warning", "Input 2 Warning", "Input 3 Warning", "Digital Input 1", "Digital Input 2", "Digital Input 3", _
                               "Digital Input 4", "Digital Input 5", "Digital Input 6", "Digital Input 7", "Digital Input 8", "Digital Input 9", "Trip", "Fault Alarm", "S1 Over Current Alarm", "S2 Over Current Alarm", _
                               "Forced Open Alarm", "Under Volt Alarm", "Over Volt Alarm", "Sync Fail Warn", "S1 Failed to Closed ", "S1 Failed to Open ", "S2 Failed to Closed ", "S2 Failed to Open ", "S1 Over Current Trip", "S2 Over Current Trip", _
                               "Forced Open Fault", "S1 Genset Fault", "S2 Genset Fault", "S1 BreakerTrip Alarm", "S2 BreakerTrip Alarm", "Sync Fail Fault", "S1 Close Status", "S2 Close Status", "Relay Output 1", "Relay Output 2", _
                               "Relay Output 3", "Relay Output 4", "Relay Output 5", "Relay Output 6", "Relay Output 7", "Relay Output 8", "Relay Output 9", "Relay Output 10", "Relay Output 11", "Relay Output 12", _
                               "LO", "NO", "Manual", "Auto", "S1 Close", "S1 Open", "S1 Master", "Alarm Reset", "Genset 1 Start", "Genset 1 Stop", _
                               "Genset 2 Start", "Genset 2 Stop", "S2 Close", "S2 Open", "S2 Master", "Temp Sensor Open", "BPS1 Close Status", "BPS2 Close Status", "S1 Bypass Close  Control", "S2 Bypass Close  Control", _
                               "Open", "Main/Bypass Switch", "AutoTrans/Restore", "AutoTrans/NonRes"}

    ''' <summary>
    ''' Only builds the designer controls. The three label tables are already populated by their
    ''' field initializers when this runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base-class disposal run even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects may already be gone, so the container is released only on an explicit
            ' Dispose. The null check covers forms whose designer code created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Releases the form's window handle and child controls. It always runs last, after the
            ' form's own container has been handled.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
