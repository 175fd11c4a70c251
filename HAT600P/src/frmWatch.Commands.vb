' Builds the localized command panel of the monitor form. Three parallel string tables and a
' matching enum give alarm and I/O captions in simplified Chinese, traditional Chinese or English.
' Linguister writes every caption for the current language when the form loads. Load also sets
' ComCmd.RMonitorConfig, starts Timer1 and fills the version fields from ModuleData, and closing
' the form clears the flag again. Each command handler does no I/O itself: it only writes an
' on/off value to RemoteContorlFlag, a command code to ComCmd.RemoteControl, and 8 to WorkNum, all
' of it shared state outside this form.
Imports System.ComponentModel.Design
Imports Microsoft.VisualBasic.ControlChars
Imports System.Math
Imports System.Threading
Imports NorleNix.Common

Partial Public Class frmWatch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Simplified Chinese captions, indexed by the integer value of a UseStr member. Entry n must
    ''' describe enum member n, so all three tables and the enum must gain, lose or reorder entries
    ''' together. Each holds 51 entries, indices 0 to 50.
    ''' </summary>
    Dim UseStr_C As String() = {"警告报警", "一路电压正常", "二路电压正常", "可编程输入口1", "可编程输入口2", "可编程输入口3", "可编程输入口4", "故障报警", "S1负载过流警告", "S2负载过流警告", _
                                "强制分断警告报警", "电池欠压警告", "电池过压警告", "同步失败警告", "开关输出电压异常故障", "S1合闸失败", "S1分闸失败", "S2合闸失败", "S2分闸失败", "S1负载过流跳闸", _
                                "S2负载过流跳闸", "强制分断故障", "S1发电机组故障", "S2发电机组故障", "开关脱扣报警", "同步失败故障", "两路同时合闸故障", "S1负载端无电故障", "S2负载端无电故障", "开关输出电压异常警告", _
                                "母线电压异常警告", "QS1开关合闸状态", "QS2开关合闸状态", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "可编程输出口6", "自投自复", _
                                "自投不自复", "互为备用有效", "互为备用无效", "S1开关脱扣故障", "S2开关脱扣故障", "市电电压不平衡警告", "发电电压不平衡警告", "电流不平衡警告", "市电电压不平衡故障", "发电电压不平衡故障", _
                                "电流不平衡故障"}
    ''' <summary>
    ''' Traditional Chinese table, with the same order and length as UseStr_C. GetStr reads it when
    ''' language is Taiwan.
    ''' </summary>
    Dim UseStr_TW As String() = {"警告報警", "一路電壓正常", "二路電壓正常", "可編程輸入口1", "可編程輸入口2", "可編程輸入口3", "可編程輸入口4", "故障報警", "S1負載過流警告", "S2負載過流警告", _
                                "强制分斷警告報警", "電池欠壓警告", "電池過壓警告", "同步失敗警告", "開關輸出電壓異常故障", "S1合閘失敗", "S1分閘失敗", "S2合閘失敗", "S2分閘失敗", "S1負載過流跳閘", _
                                "S2負載過流跳閘", "强制分斷故障", "S1發電機組故障", "S2發電機組故障", "開關脫扣報警", "同步失敗故障", "兩路同時合閘故障", "S1負載端無電故障", "S2負載端無電故障", "開關輸出電壓異常警告", _
                                "母線電壓異常警告", "QS1開關合閘狀態", "QS2開關合閘狀態", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "可編程輸出口6", "自投自復", _
                                "自投不自復", "互為備用有效", "互為備用無效", "S1開關脫扣故障", "S2開關脫扣故障", "市電電壓不平衡警告", "發電電壓不平衡警告", "電流不平衡警告", "市電電壓不平衡故障", "發電電壓不平衡故障", _
                                "電流不平衡故障"}
    ''' <summary>
    ''' English table, used for every language other than Chinese and Taiwan. For example,
    ''' UseStr.QS1开关合闸状态 has value 31, which picks "QS1 Closed" here.
    ''' </summary>
    Dim UseStr_E As String() = {"Warn Alarm", "S1 Voltage Normal", "S2 Voltage Normal", "Digital Input 1", "Digital Input 2", "Digital Input 3", "Digital Input 4", "Fault Alarm", "S1 Over Current Alarm", "S2 Over Current Alarm", _
                                "Force Open Warning", "Battery Under Voltage", "Battery Over Voltage", "Sync Fail Warning", "SW Out Volt Fault", "S1 Close Fail", "S1 Open Fail", "S2 Close Fail", "S2 Open Fail", "S1 Over Current Trip", _
                                "S2 Over Current Trip", "Force Open Fault", "S1 Genset Fault", "S2 Genset Fault", "Breaker Trip Alarm", "Sync Fail Fault", "Both Closed Fault", "S1 Load No Power", "S2 Load No Power", "SW Out Volt Warning", _
                                "Bus Volt Abnormal", "QS1 Closed", "QS2 Closed", "Digital Output 1", "Digital Output 2", "Digital Output 3", "Digital Output 4", "Digital Output 5", "Digital Output 6", "Auto Trans/Restore", _
                                "Auto Trans/No Restore", "Mutual Backup On", "Mutual Backup Off", "S1 Breaker Trip", "S2 Breaker Trip", "Mains Volt Imbalance Warning", "Gen Volt Imbalance Warning", "Current Imbalance Warning", "Mains Volt Imbalance Fault", "Gen Volt Imbalance Fault", _
                                "Current Imbalance Fault"}

    ''' <summary>
    ''' Control fields are declared WithEvents so the Handles clauses in this file can bind to their
    ''' events.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label57 As Label
    Friend WithEvents lbl_Status_S1 As Label
    Friend WithEvents lbl_Status_ATS As Label
    Friend WithEvents lbl_Status_Gen As Label
    Friend WithEvents lbl_Status_S2 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Button11 As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label

    ''' <summary>
    ''' Names the slots of the caption tables; members take the default values 0 to 50 in
    ''' declaration order. The two mutual-backup members carry an underscore that the table text
    ''' lacks, so only position links a member to its caption.
    ''' </summary>
    Private Enum UseStr
        警告报警
        一路电压正常
        二路电压正常
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        故障报警
        S1负载过流警告
        S2负载过流警告
        强制分断警告报警
        电池欠压警告
        电池过压警告
        同步失败警告
        开关输出电压异常故障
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
        S1负载端无电故障
        S2负载端无电故障
        开关输出电压异常警告
        母线电压异常警告
        QS1开关合闸状态
        QS2开关合闸状态
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        可编程输出口6
        自投自复
        自投不自复
        互为备用_有效
        互为备用_无效
        S1开关脱扣故障
        S2开关脱扣故障
        市电电压不平衡警告
        发电电压不平衡警告
        电流不平衡警告
        市电电压不平衡故障
        发电电压不平衡故障
        电流不平衡故障
    End Enum

    ''' <summary>
    ''' Any sender other than PicLed1 or PicLed2 gets an empty tooltip.
    ''' </summary>
    Private Sub PicLed2_MouseEnter(sender As Object, e As EventArgs) Handles PicLed1.MouseEnter, PicLed2.MouseEnter
        Dim ts As String = ""
        ' sender.name is resolved by late binding, so this needs Option Strict Off and a sender
        ' that has a Name property. The match is by control name, not by reference.
        Select Case sender.name
            Case PicLed1.Name
                ts = GetStr(UseStr.一路电压正常)
            Case PicLed2.Name
                ts = GetStr(UseStr.二路电压正常)
        End Select
        ' The text is set again on every entry, so the tooltip follows the language in force when
        ' hovered rather than the one at load.
        ToolTip1.SetToolTip(CType(sender, System.Windows.Forms.Control), ts)
    End Sub

    Private Sub PicLed4_MouseLeave(sender As Object, e As EventArgs) Handles PicLed1.MouseLeave, PicLed2.MouseLeave
        ' Hides the tooltip of whichever LED was left; the cast works because every Control
        ' implements IWin32Window.
        ToolTip1.Hide(CType(sender, System.Windows.Forms.IWin32Window))
    End Sub
    ''' <summary>
    ''' Clears the RMonitorConfig flag that frmWatch_Load sets to True, so the flag this form raised
    ''' does not outlive it.
    ''' </summary>
    Private Sub frmWatch_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>
    ''' Captions come from Linguister before the version fields are written. ModuleData must already
    ''' hold the module's values when the form loads, because they are read only once here.
    ''' </summary>
    Private Sub frmWatch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Timer1 is enabled first, but a Windows Forms timer ticks through the UI message loop and
        ' cannot fire before this handler returns. The values set below are therefore in place for
        ' the first tick.
        Timer1.Enabled = True
        ComCmd.RMonitorConfig = True
        Define.ReadModdataCount = -1

        Linguister()
        Label75.Text = ContrConfigName
        ' ModuleData(5) is read in tenths: a raw 12 is divided by 10 and formatted "0.0", giving
        ' "V1.2". ModuleData(10) below is shown the same way.
        Label66.Text = "V" + Format(ModuleData(5) / 10, "0.0")
        ' Three values are joined with dashes, each padded to two digits by the "00" format, so 1,
        ' 2 and 3 become "01-02-03". Values of 100 or more keep all their digits. ModuleData(12)
        ' to ModuleData(14) below follow the same rule.
        Label59.Text = Format(ModuleData(7), "00") + "-" + Format(ModuleData(8), "00") + "-" + Format(ModuleData(9), "00")
        Label58.Text = "V" + Format(ModuleData(10) / 10, "0.0")
        Label54.Text = Format(ModuleData(12), "00") + "-" + Format(ModuleData(13), "00") + "-" + Format(ModuleData(14), "00")
        Label87.Tag = True
        Label88.Tag = True
    End Sub

    ''' <summary>
    ''' Writes the visible captions for the current language in one pass. Any language value other
    ''' than Chinese or Taiwan takes the English branch. Captions that have a table entry go through
    ''' GetStr, and the rest are literals repeated in each branch.
    ''' </summary>
    Private Sub Linguister()

        If language = _Language.Chinese Then
            ButtonS1Main.Text = "S1主用"
            ButtonS2Main.Text = "S2主用"
            ButtonManual.Text = "手动"
            ButtonAuto.Text = "自动"
            ButtonReset.Text = "报警复位"
            ButtonGenStart.Text = "机组开机"
            ButtonGenStop.Text = "机组停机"
            Button11.Text = "机组2开机"
            Button12.Text = "机组2停机"
            ButtonS1.Text = "S1合闸"
            ButtonS2.Text = "S2合闸"
            ButtonOpen.Text = "分闸"
            LabelLoad.Text = "负载"
            Btn_11.Text = "输出"
            Button1.Text = "输出"
            Button3.Text = "输出"
            Button5.Text = "输出"
            Button7.Text = "输出"
            Button9.Text = "输出"
            Btn_12.Text = "不输出"
            Button2.Text = "不输出"
            Button4.Text = "不输出"
            Button6.Text = "不输出"
            Button8.Text = "不输出"
            Button10.Text = "不输出"
            Label1.Text = "电压过高"
            Label2.Text = "电压过低"
            Label3.Text = "缺相"
            Label4.Text = "逆相序"
            Label5.Text = "过频"
            Label6.Text = "欠频"

            Label56.Text = "电压过高"
            Label55.Text = "电压过低"
            Label16.Text = "缺相"
            Label15.Text = "逆相序"
            Label14.Text = "过频"
            Label13.Text = "欠频"

            GroupBox10.Text = "状态"

            ' Initial status captions come from fixed slots of the per-language status tables:
            ' slot 2 for S1 and S2, and slot 8 for the generator. The other two branches use the
            ' same slots.
            lbl_Status_S1.Text = Status_S1_C(2)
            lbl_Status_S2.Text = Status_S2_C(2)
            lbl_Status_Gen.Text = Status_Gen_C(8)
            lbl_Status_ATS.Text = "开关状态"

            GroupBox3.Text = "输入口"
            ' Input captions 1 to 4 are literals here and in the other branches. Editing the input
            ' entries of the caption tables therefore does not change these four labels.
            Label65.Text = "可编程输入口1"
            Label64.Text = "可编程输入口2"
            Label63.Text = "可编程输入口3"
            Label62.Text = "可编程输入口4"
            ' The QS captions go through GetStr, which picks its table by the same language value
            ' tested in this method.
            Label61.Text = GetStr(UseStr.QS1开关合闸状态)
            Label60.Text = GetStr(UseStr.QS2开关合闸状态)


            GroupBox7.Text = "输出口"
            Label74.Text = GetStr(UseStr.可编程输出口1)
            Label73.Text = GetStr(UseStr.可编程输出口2)
            Label72.Text = GetStr(UseStr.可编程输出口3)
            Label71.Text = GetStr(UseStr.可编程输出口4)
            Label70.Text = GetStr(UseStr.可编程输出口5)
            Label69.Text = GetStr(UseStr.可编程输出口6)
            Label18.Text = "S1合闸控制输出"
            Label19.Text = "S2合闸控制输出"

            GroupBox4.Text = "控制器时间"

            GroupBox9.Text = "版本信息"
            Label76.Text = "产品型号："
            Label77.Text = "软件版本："
            Label20.Text = "软件发布日期："
            Label53.Text = "硬件版本："
            Label9.Text = "硬件发布日期："

            GroupBox8.Text = "报警"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)
            ' Label87 and Label88 carry the master caption and, when clicked, also send the S1 and
            ' S2 master commands.
            Label87.Text = "主用"
            Label88.Text = "主用"
            Label17.Text = "互为备用"
            Label24.Text = "S1三相电压不平衡"
            Label27.Text = "S2三相电压不平衡"
            Label28.Text = "三相电流不平衡"
        ElseIf language = _Language.Taiwan Then
            ButtonS1Main.Text = "S1主用"
            ButtonS2Main.Text = "S2主用"
            ButtonManual.Text = "手動"
            ButtonAuto.Text = "自動"
            ButtonReset.Text = "報警複位"
            ButtonGenStart.Text = "機組開機"
            ButtonGenStop.Text = "機組停機"
            Button11.Text = "機組2開機"
            Button12.Text = "機組2停機"
            ButtonS1.Text = "S1合閘"
            ButtonS2.Text = "S2合閘"
            ButtonOpen.Text = "分閘"
            LabelLoad.Text = "負載"
            Btn_11.Text = "輸出"
            Button1.Text = "輸出"
            Button3.Text = "輸出"
            Button5.Text = "輸出"
            Button7.Text = "輸出"
            Button9.Text = "輸出"
            Btn_12.Text = "不輸出"
            Button2.Text = "不輸出"
            Button4.Text = "不輸出"
            Button6.Text = "不輸出"
            Button8.Text = "不輸出"
            Button10.Text = "不輸出"

            GroupBox2.Text = "第一路"
            Label1.Text = "電壓過高"
            Label2.Text = "電壓過低"
            Label3.Text = "缺相"
            Label4.Text = "逆相序"
            Label5.Text = "過頻"
            Label6.Text = "欠頻"


            GroupBox1.Text = "第二路"
            Label56.Text = "電壓過高"
            Label55.Text = "電壓過低"
            Label16.Text = "缺相"
            Label15.Text = "逆相序"
            Label14.Text = "過頻"
            Label13.Text = "欠頻"

            GroupBox10.Text = "狀態"

            lbl_Status_S1.Text = Status_S1_TW(2)
            lbl_Status_S2.Text = Status_S2_TW(2)
            lbl_Status_Gen.Text = Status_Gen_TW(8)
            lbl_Status_ATS.Text = "開關狀態"

            GroupBox3.Text = "輸入口"
            Label65.Text = "可編程輸入口1"
            Label64.Text = "可編程輸入口2"
            Label63.Text = "可編程輸入口3"
            Label62.Text = "可編程輸入口4"
            Label61.Text = GetStr(UseStr.QS1开关合闸状态)
            Label60.Text = GetStr(UseStr.QS2开关合闸状态)

            GroupBox7.Text = "輸出口"
            Label74.Text = GetStr(UseStr.可编程输出口1)
            Label73.Text = GetStr(UseStr.可编程输出口2)
            Label72.Text = GetStr(UseStr.可编程输出口3)
            Label71.Text = GetStr(UseStr.可编程输出口4)
            Label70.Text = GetStr(UseStr.可编程输出口5)
            Label69.Text = GetStr(UseStr.可编程输出口6)
            Label18.Text = "S1合閘控制輸出"
            Label19.Text = "S2合閘控制輸出"

            GroupBox4.Text = "控制器時間"

            GroupBox9.Text = "版本信息"
            Label76.Text = "産品型號："
            Label77.Text = "軟件版本："
            Label20.Text = "軟件發布日期："
            Label53.Text = "硬件版本："
            Label9.Text = "硬件發布日期："

            GroupBox8.Text = "報警"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)
            Label87.Text = "主用"
            Label88.Text = "主用"
            Label17.Text = "互為備用"
            Label24.Text = "S1電壓不平衡警告"
            Label27.Text = "S2電壓不平衡警告"
            Label28.Text = "電流不平衡警告"

        Else
            ButtonS1Main.Text = "S1 Master"
            ButtonS2Main.Text = "S2 Master"
            ButtonManual.Text = "Manual"
            ButtonAuto.Text = "Auto"
            ButtonReset.Text = "Reset"
            ButtonGenStart.Text = "GenSet Start"
            ButtonGenStop.Text = "GenSet Stop"
            Button11.Text = "GenSet 2 Start"
            Button12.Text = "GenSet 2 Stop"
            ButtonS1.Text = "S1 Close"
            ButtonS2.Text = "S2 Close"
            ButtonOpen.Text = "Open"
            LabelLoad.Text = "Load"
            Btn_11.Text = "ON"
            Button1.Text = "ON"
            Button3.Text = "ON"
            Button5.Text = "ON"
            Button7.Text = "ON"
            Button9.Text = "ON"
            Btn_12.Text = "OFF"
            Button2.Text = "OFF"
            Button4.Text = "OFF"
            Button6.Text = "OFF"
            Button8.Text = "OFF"
            Button10.Text = "OFF"

            GroupBox2.Text = "S1"
            Label1.Text = "Over Volt"
            Label2.Text = "Under Volt"
            Label3.Text = "Loss of Phase"
            Label4.Text = "Phase Sequence Wrong"
            Label5.Text = "Over Freq"
            Label6.Text = "Under Freq"

            GroupBox1.Text = "S2"
            Label56.Text = "Over Volt"
            Label55.Text = "Under Volt"
            Label16.Text = "Loss of Phase"
            Label15.Text = "Phase Sequence Wrong"
            Label14.Text = "Over Freq"
            Label13.Text = "Under Freq"

            GroupBox10.Text = "Status"
            lbl_Status_S1.Text = Status_S1_E(2)
            lbl_Status_S2.Text = Status_S2_E(2)
            lbl_Status_Gen.Text = Status_Gen_E(8)
            lbl_Status_ATS.Text = "ATS Status"

            GroupBox3.Text = "Inputs"
            Label65.Text = "Digital Input 1"
            Label64.Text = "Digital Input 2"
            Label63.Text = "Digital Input 3"
            Label62.Text = "Digital Input 4"
            Label61.Text = GetStr(UseStr.QS1开关合闸状态)
            Label60.Text = GetStr(UseStr.QS2开关合闸状态)

            GroupBox7.Text = "Outputs"
            Label74.Text = GetStr(UseStr.可编程输出口1)
            Label73.Text = GetStr(UseStr.可编程输出口2)
            Label72.Text = GetStr(UseStr.可编程输出口3)
            Label71.Text = GetStr(UseStr.可编程输出口4)
            Label70.Text = GetStr(UseStr.可编程输出口5)
            Label69.Text = GetStr(UseStr.可编程输出口6)
            Label18.Text = "S1 Close Control"
            Label19.Text = "S2 Close Control"

            GroupBox4.Text = "Module Date and Time"

            GroupBox9.Text = "Version Information"
            Label76.Text = "Module Name:"
            Label77.Text = "Software Version:"
            Label20.Text = "Software Issue Date:"
            Label53.Text = "Hardware Version:"
            Label9.Text = "Hardware Issue Date:"

            GroupBox8.Text = "Alarms"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)
            Label87.Text = "Master"
            Label88.Text = "Master"
            Label17.Text = "Each Backup Active"
            Label24.Text = "S1 Unbal.Volt"
            Label27.Text = "S2 Unbal.Volt"
            Label28.Text = "Unbal.Current"
        End If
    End Sub

    ''' <summary>
    ''' Picks the table by language and indexes it with the enum's integer value. An enum value
    ''' outside 0 to 50 would throw IndexOutOfRangeException, which is why the table and enum
    ''' lengths must match.
    ''' </summary>
    Private Function GetStr(_UseStr As UseStr) As String
        If language = _Language.Chinese Then
            Return UseStr_C(_UseStr)
        ElseIf language = _Language.Taiwan Then
            Return UseStr_TW(_UseStr)
        Else
            Return UseStr_E(_UseStr)
        End If

    End Function

    ''' <summary>
    ''' The ON and OFF buttons of the six outputs come in pairs, each pair sharing one command code,
    ''' 13 to 18 in order. ON writes flag 1 and OFF writes flag 0. Every handler writes WorkNum = 8
    ''' only after the code and flag are written.
    ''' </summary>
    Private Sub Btn_11_Click(sender As Object, e As EventArgs) Handles Btn_11.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 13
        WorkNum = 8
    End Sub


    ''' <summary>
    ''' OFF partner of Btn_11: same code 13, flag 0.
    ''' </summary>
    Private Sub Btn_12_Click(sender As Object, e As EventArgs) Handles Btn_12.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 13
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Second output pair, code 14: Button1 sends flag 1 and Button2 below sends flag 0.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 14
        WorkNum = 8
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 14
        WorkNum = 8
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 15
        WorkNum = 8
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 15
        WorkNum = 8
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 16
        WorkNum = 8
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 16
        WorkNum = 8
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 17
        WorkNum = 8
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 17
        WorkNum = 8
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 18
        WorkNum = 8
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 18
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Shows both buttons of an output pair only when that output's ModConfig entry equals 53. Any
    ''' other value, for example 0, hides both, so the ON and OFF buttons are always visible or
    ''' hidden together.
    ''' </summary>
    Private Sub RemoteOutput(Index As Enums.Config_Output, btn1 As Button, btn2 As Button)
        If ModConfig(Index) = 53 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Manual and Auto share command code 5 and differ only by flag: 0 here for Manual, 1 for Auto
    ''' below.
    ''' </summary>
    Private Sub PictureBox68_Click(sender As Object, e As EventArgs) Handles ButtonManual.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 5
        WorkNum = 8
    End Sub

    Private Sub PictureBox69_Click(sender As Object, e As EventArgs) Handles ButtonAuto.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 5
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Alarm reset sends code 8 with flag 1.
    ''' </summary>
    Private Sub PictureBox70_Click(sender As Object, e As EventArgs) Handles ButtonReset.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 8
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached with AddHandler. When it runs, it tints
    ''' the box purple at alpha 50 of 255 and sets Tag to True, which MouseLeave reverses.
    ''' </summary>
    Private Sub PictureBox7_MouseEnter(sender As Object, e As EventArgs)
        With CType(sender, PictureBox)
            .BackColor = Color.FromArgb(50, 172, 0, 247)
            .Tag = True
            Select Case .Name
                Case ""
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Restores a transparent background and sets Tag to False, undoing the MouseEnter tint.
    ''' </summary>
    Private Sub PictureBox7_MouseLeave(sender As Object, e As EventArgs)
        With CType(sender, PictureBox)
            .BackColor = Color.Transparent
            .Tag = False
            Select Case .Name
                Case ""
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The S1 master command, code 6, is sent from both the Label87 caption and ButtonS1Main.
    ''' </summary>
    Private Sub Label87_Click(sender As Object, e As EventArgs) Handles Label87.Click, ButtonS1Main.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 6

        WorkNum = 8
    End Sub

    ''' <summary>
    ''' The S2 master command, code 7, is sent from both the Label88 caption and ButtonS2Main.
    ''' </summary>
    Private Sub Label88_Click(sender As Object, e As EventArgs) Handles Label88.Click, ButtonS2Main.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 7
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Runs on visibility changes and when the pointer enters the form, Panel11 or group boxes 1,
    ''' 2, 3, 4, 7, 8 and 9. Each time it moves focus to CheckBox1, so a command button does not
    ''' keep keyboard focus after the pointer passes over these areas.
    ''' </summary>
    Private Sub frmWatch_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged, Me.MouseEnter, GroupBox2.MouseEnter, GroupBox1.MouseEnter, GroupBox3.MouseEnter, GroupBox7.MouseEnter, GroupBox8.MouseEnter, GroupBox9.MouseEnter, GroupBox4.MouseEnter, Panel11.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' Close S1 sends code 1 with flag 1. Close S2 below uses code 3 and Open uses code 2, also
    ''' with flag 1.
    ''' </summary>
    Private Sub PictureBox67_Click(sender As Object, e As EventArgs) Handles ButtonS1.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 1
        WorkNum = 8
    End Sub

    Private Sub PictureBox17_Click(sender As Object, e As EventArgs) Handles ButtonS2.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 3

        WorkNum = 8
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles ButtonOpen.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 2
        WorkNum = 8
    End Sub

    Private Sub PictureBox68_MouseDown(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Handles ButtonGenStart, not Button11: generator start sends code 9, and the stop handler
    ''' below sends code 10.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles ButtonGenStart.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 9
        WorkNum = 8
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles ButtonGenStop.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 10
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' This handler is the one wired to Button11, the generator 2 start button, and sends code 11.
    ''' </summary>
    Private Sub Button11_Click_1(sender As Object, e As EventArgs) Handles Button11.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 11
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Wired to Button12, the generator 2 stop button: code 12 with flag 1.
    ''' </summary>
    Private Sub Button12_Click_1(sender As Object, e As EventArgs) Handles Button12.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 12

        WorkNum = 8
    End Sub
End Class
