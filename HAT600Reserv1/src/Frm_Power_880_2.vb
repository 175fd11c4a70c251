' Shows a live power-supply summary (supply times, energy totals and switching counts) read from
' the shared real-time register array, and translates its captions. On load the form sets the
' shared monitor flag, clears the communication-set flag, starts a timer and runs one tick at
' once, so values appear before the first interval passes. Each tick either hides every value
' label, when communication fails or the monitored and configured controllers differ, or rewrites
' them from the registers. Closing the form clears the monitor flag again.
Imports NorleNix
Imports NorleNix.SharedFun
Public Class Frm_Power_880_2
    Private Sub Frm_ModuleInfo_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Undoes the flag set on load, so it is only true while this form is open.
        Common.ComCmd.RMonitorConfig = False
    End Sub

    Private Sub Frm_ModuleInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common.ComCmd.RMonitorConfig = True
        Common.ComCmd.OnCommunicationSet = False
        Timer1.Enabled = True
        ' Calling the handler directly fills the labels now instead of waiting one timer interval.
        Timer1_Tick(sender, e)
        Linguister()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Hides the values rather than show stale data whenever either error flag is set or the
        ' monitored controller is not the configured one.
        If Common.ComData_Err Or Common.Com_Err Or Common.ContrMonitorName <> Common.ContrConfigName Then
            Label85.Visible = False
            Label88.Visible = False
            Label90.Visible = False
            Label92.Visible = False
            Label94.Visible = False
            Label96.Visible = False
            Label98.Visible = False
            Label100.Visible = False
            Label109.Visible = False
            Label110.Visible = False
            Label7.Visible = False
            Label4.Visible = False
            Label31.Visible = False
        Else
            Label85.Visible = True
            Label88.Visible = True
            Label90.Visible = True
            Label92.Visible = True
            Label94.Visible = True
            Label96.Visible = True
            Label98.Visible = True
            Label100.Visible = True
            Label109.Visible = True
            Label110.Visible = True
            Label7.Visible = True
            Label4.Visible = True
            Label31.Visible = True

            ' Builds h:mm:ss from three registers; Format "00" pads minutes and seconds, so 7
            ' becomes "07", while hours are printed unpadded.
            Label85.Text = CStr(Define_820.RealTimeData(111)) & ":" & CStr(Format(Define_820.RealTimeData(112), "00")) & ":" & CStr(Format(Define_820.RealTimeData(113), "00"))
            Label88.Text = CStr(Define_820.RealTimeData(114)) & ":" & CStr(Format(Define_820.RealTimeData(115), "00")) & ":" & CStr(Format(Define_820.RealTimeData(116), "00"))
            ' Hours here span two 16-bit registers, high word times 65536 plus low word; high 1
            ' and low 500 give 66036 hours.
            Label90.Text = CStr((Define_820.RealTimeData(118) * 65536.0 + Define_820.RealTimeData(117))) & ":" & CStr(Format(Define_820.RealTimeData(119), "00")) & ":" & CStr(Format(Define_820.RealTimeData(120), "00"))
            Label92.Text = CStr((Define_820.RealTimeData(122) * 65536.0 + Define_820.RealTimeData(121))) & ":" & CStr(Format(Define_820.RealTimeData(123), "00")) & ":" & CStr(Format(Define_820.RealTimeData(124), "00"))
            ' The combined 32-bit value goes through CUInt and Cint32 and is then divided by 10,
            ' so a result of 12345 shows as "1234.5". Energy registers are read in pairs, 126/125,
            ' 132/131, 128/127, 134/133.
            Label94.Text = Format(Cint32(CUInt(Define_820.RealTimeData(126) * 65536.0 + Define_820.RealTimeData(125))) / 10.0, "0.0")
            Label96.Text = Format(Cint32(CUInt(Define_820.RealTimeData(132) * 65536.0 + Define_820.RealTimeData(131))) / 10.0, "0.0")
            Label98.Text = Format(Cint32(CUInt(Define_820.RealTimeData(128) * 65536.0 + Define_820.RealTimeData(127))) / 10.0, "0.0")
            Label100.Text = Format(Cint32(CUInt(Define_820.RealTimeData(134) * 65536.0 + Define_820.RealTimeData(133))) / 10.0, "0.0")
            ' Count values are combined the same way but shown as whole numbers without scaling.
            Label109.Text = CStr(Define_820.RealTimeData(130) * 65536.0 + Define_820.RealTimeData(129))
            Label110.Text = CStr(Define_820.RealTimeData(136) * 65536.0 + Define_820.RealTimeData(135))
            Label7.Text = CStr(Define_820.RealTimeData(138) * 65536.0 + Define_820.RealTimeData(137))
            Label4.Text = CStr(Define_820.RealTimeData(140) * 65536.0 + Define_820.RealTimeData(139))
            Label31.Text = CStr((Define_820.RealTimeData(142) * 65536.0 + Define_820.RealTimeData(141))) & ":" & CStr(Format(Define_820.RealTimeData(143), "00")) & ":" & CStr(Format(Define_820.RealTimeData(144), "00"))
        End If
    End Sub

    ''' <summary>
    ''' Returns "++++°" for 32767 and "####°" for 32766. Any other value is passed through Cint16,
    ''' divided by 10 and formatted with at most one decimal, then given a degree sign.
    ''' </summary>
    Private Function GetValuePh(ByVal value As UInt16) As String
        If value = 32767 Then
            Return "++++°"
        ElseIf value = 32766 Then
            Return "####°"
        Else
            Return Format(Cint16(value) / 10.0, "0.#") & "°"
        End If
    End Function

    Private Sub Linguister()
        ' Simplified and Traditional Chinese get their own captions; any other language setting
        ' falls through to English.
        If Common.Language = Common._Language.语言中文 Then
            GroupBox2.Text = "电参量显示"
            GroupBox5.Text = "累计"
            Label86.Text = "当前已连续供电时间"
            Label87.Text = "上次连续供电时间"
            Label89.Text = "累计供电时间"
            Label93.Text = "累计有功电能(kWh)"
            Label97.Text = "累计无功电能(kvarh)"
            Label101.Text = "累计合闸次数"
            Label3.Text = "累计自动转换次数"
            Label25.Text = "市电停電转换次数"
            Label30.Text = "累计自动转换运行时间"
        ElseIf Common.Language = Common._Language.语言繁体 Then
            GroupBox2.Text = "電參量顯示"
            GroupBox5.Text = "累計 "
            Label86.Text = "當前已連續供電時間"
            Label87.Text = "上次連續供電時間"
            Label89.Text = "累計供電時間"
            Label93.Text = "累計有功電能(kWh)"
            Label97.Text = "累計無功電能(kvarh)"
            Label101.Text = "累計合閘次數"
            Label3.Text = "累計自動轉換次數"
            Label25.Text = "市電停電轉換次數"
            Label30.Text = "累計自動轉換運行時間"
        Else
            GroupBox2.Text = "Electricity quantity"
            GroupBox5.Text = "Total "
            Label86.Text = "Cont. PowerSupply Time"
            Label87.Text = "Last Cont. PowerSupply"
            Label89.Text = "Total Supply Time"
            Label93.Text = "Total kWh"
            Label97.Text = "Total kvarh"
            Label101.Text = "Total Close Nums"
            Label3.Text = "Total AutoCloseNums"
            Label25.Text = "Mains No-trans Nums"
            Label30.Text = "Total Auto Run Time"
        End If
    End Sub
End Class
