Partial Public Class frmWatch820
    ' Indexes into UseStr_C / UseStr_TW / UseStr_E, in their order.
    Private Enum UseStr
        主用
        备用
        警告报警
        ''' <summary>
        ''' Enum members are numbered from 0 in declaration order, so this one is index 3 in each of
        ''' the three string arrays.
        ''' </summary>
        S1电压状态
        S1合闸指示
        S2电压状态
        S2合闸指示
        市电
        交流油机
        直流油机
        ''' <summary>
        ''' An enum member name can't start with a digit, hence the leading underscore.
        ''' </summary>
        _1_油机运行异常
        _2_油机运行异常
        开关转换失败
        开关量1严重故障输入
        开关量2严重故障输入
        开关量3严重故障输入
        一路电压不平衡
        一路电压异常
        二路电压不平衡
        二路电压异常
        油机1故障
        油机2故障
        油机1停机失败
        油机2停机失败
        开关量1告警输入
        开关量2告警输入
        开关量3告警输入
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        可编程输入口6
        可编程输入口7
        可编程输入口8
        可编程输入口9
        开关脱扣
        故障报警
        S1负载过流警告
        S2负载过流警告
        强制分断警告报警
        电池欠压警告
        电池过压警告
        同步失败警告
        S1合闸失败
        S1分闸失败
        S2合闸失败
        S2分闸失败
        S1负载过流跳闸
        S2负载过流跳闸
        强制分断故障报警
        S1发电机组故障
        S2发电机组故障
        S1开关脱扣报警
        S2开关脱扣报警
        同步失败故障
        MS1开关合闸状态
        MS2开关合闸状态
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        可编程输出口6
        可编程输出口7
        可编程输出口8
        可编程输出口9
        可编程输出口10
        可编程输出口11
        可编程输出口12
        LO输出
        NO输出
        手动
        自动
        S1合闸
        S1分闸
        S1主用
        报警复位
        发电机组1开机
        发电机组1待机
        发电机组2开机
        发电机组2待机
        S2合闸
        S2分闸
        S2主用
        温度传感器开路警告
        BPS1开关合闸状态
        BPS2开关合闸状态
        旁路S1合闸控制输出
        旁路S2合闸控制输出
        分闸
        主旁路开关选择
        自投自复
        自投不自复
    End Enum

    ''' <summary>
    ''' Any language setting other than Chinese or TW falls through to the English array, so a new
    ''' language gets English strings until it has its own branch.
    ''' </summary>
    Private Function GetStr(ByVal _UseStr As UseStr) As String
        If Language = _Language.Chinese Then
            Return UseStr_C(_UseStr)
        ElseIf Language = _Language.TW Then
            Return UseStr_TW(_UseStr)
        Else
            Return UseStr_E(_UseStr)
        End If
    End Function

    ' A pair of remote buttons shows only for an output set to function 53 (remote control).
    Private Sub RemoteOutput(ByVal value As UShort, ByVal btn1 As Button, ByVal btn2 As Button)
        ' Both buttons are shown only for 53 and hidden for any other value, so calling this on
        ' every refresh keeps them in step with the output's configured function.
        btn1.Visible = (value = 53)
        btn2.Visible = (value = 53)
    End Sub

    ' A signed reading times 10^point; 32767 and 32766 are the sensor's open/short markers.
    Private Function GetMonitorValue(ByVal value As UShort, ByVal point As Integer) As String
        ' The markers are checked before the signed conversion, because as signed numbers they
        ' would otherwise print as ordinary readings.
        If value = 32767 Then Return "++++"
        If value = 32766 Then Return "####"
        ' The power is a Double, so with point = -1 a raw 235 shows as 23.5, and with point = 0 it
        ' stays 235.
        Return CStr(Cint16(value) * 10 ^ point)
    End Function

    Private Sub frmWatch820_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A 500 ms tick drives the form's periodic work.
        Timer1.Interval = 500
        Timer1.Enabled = True
        ' Set on load and cleared again in FormClosed, so the flag is true only while this form is
        ' open.
        ComCmd.RMonitorConfig = True
        ComCmd.OnCommunicationSet = False
        ' Reset to -1 on every load, so each opening starts from the same count.
        ReadModdataCount = -1
    End Sub

    Private Sub frmWatch820_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
    End Sub

    ' Queues remote command n for the work loop's RemoteControl step (flag 1: coil on, 0: coil off).
    Private Sub SendRemote(ByVal flag As Integer, ByVal n As Integer)
        ' The flag and command number are stored before WorkNum is moved, so the RemoteControl
        ' step finds both already in place when it runs.
        RemoteContorlFlag = flag
        ComCmd.RemoteControl = n
        WorkNum = WorkNumEnum.RemoteControl - 1
    End Sub

    Private Sub ButtonM1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM1.Click
        SendRemote(1, 1)
    End Sub
    Private Sub ButtonMO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMO.Click
        SendRemote(1, 2)
    End Sub
    Private Sub ButtonM2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM2.Click
        SendRemote(1, 3)
    End Sub
    ''' <summary>
    ''' Button11 and Button12 both send command 5 and differ only in the flag: 0 here, 1 there.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        SendRemote(0, 5)
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        SendRemote(1, 5)
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        SendRemote(1, 6)
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        SendRemote(1, 7)
    End Sub
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        SendRemote(1, 8)
    End Sub
    Private Sub ButtonG1Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonG1Start.Click
        SendRemote(1, 9)
    End Sub
    Private Sub ButtonG1Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonG1Stop.Click
        SendRemote(1, 10)
    End Sub
    Private Sub ButtonG2Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonG2Start.Click
        SendRemote(1, 11)
    End Sub
    Private Sub ButtonG2Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonG2Stop.Click
        SendRemote(1, 12)
    End Sub

    ' Output n on (BtnA_n) or off (BtnB_n): command 12 + n, as HAT600P's frmWatch numbers its outputs.
    Private Sub BtnOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            BtnA_1.Click, BtnA_2.Click, BtnA_3.Click, BtnA_4.Click, BtnA_5.Click, BtnA_6.Click, BtnA_7.Click, BtnA_8.Click, BtnA_9.Click, BtnA_10.Click, BtnA_11.Click, BtnA_12.Click, _
            BtnB_1.Click, BtnB_2.Click, BtnB_3.Click, BtnB_4.Click, BtnB_5.Click, BtnB_6.Click, BtnB_7.Click, BtnB_8.Click, BtnB_9.Click, BtnB_10.Click, BtnB_11.Click, BtnB_12.Click
        ' CType throws if the sender is not a Button, but only button Click events are wired to
        ' this handler.
        Dim name As String = CType(sender, Button).Name
        ' Both prefixes are five characters long ("BtnA_" and "BtnB_"), so Substring(5) leaves
        ' only the number: BtnA_10 sends command 22 with flag 1, and BtnB_3 sends 15 with flag 0.
        ' A renamed button whose suffix is not numeric makes CInt throw.
        SendRemote(If(name.StartsWith("BtnA"), 1, 0), 12 + CInt(name.Substring(5)))
    End Sub
End Class
