Imports System.Windows.Forms
Imports System.Xml

''' <summary>The HAT660 controller part (HAT660): its tree and pages, its .hgm files, its work loop and its rules.</summary>
Public Class HAT660Tests

    <Fact>
    Public Sub LoadTree_builds_the_HAT660_tree_in_the_current_language()
        ' The view is reused across both loads, which also shows that LoadTree replaces the
        ' earlier nodes instead of adding to them.
        Dim tv As New TreeView
        Common.Language = Common._Language.English
        Dim contr As New HAT660.HAT660("HAT660S")
        contr.LoadTree(tv)
        ' Nodes keep Chinese names as keys in every language, and only their texts are translated,
        ' so lookups by key work whatever the language.
        Assert.Equal({"Module", "Module Monitoring", "Module Calibrate"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
        Assert.Equal("Network Settings", tv.Nodes("模块配置").Nodes("网络设置").Text)
        Assert.Equal("Sync", tv.Nodes("模块配置").Nodes("开关设置").Nodes("同步").Text)
        Common.Language = Common._Language.Chinese
        contr = New HAT660.HAT660("HAT660B")
        ' HAT660B loads the same tree without the 网络设置 node that HAT660S has.
        contr.LoadTree(tv)
        Assert.Equal("模块配置", tv.Nodes(0).Text)
        Assert.False(tv.Nodes("模块配置").Nodes.ContainsKey("网络设置"))
    End Sub

    <Fact>
    Public Sub The_traditional_branch_of_LoadTree_gives_traditional_texts()
        Dim tv As New TreeView
        ' Common.Language is shared by all tests, so the Finally sets Chinese again even when an
        ' assert fails.
        Common.Language = Common._Language.TW
        Try
            Call New HAT660.HAT660("HAT660S").LoadTree(tv)
            Assert.Equal("模塊配置", tv.Nodes("模块配置").Text)
            Assert.Equal("開關設置", tv.Nodes("模块配置").Nodes("开关设置").Text)
        Finally
            Common.Language = Common._Language.Chinese
        End Try
    End Sub

    ''' <summary>A node opens its page inside the main window, maximised, as FrmMain's AfterSelect asks; the genset page keeps its values beside a start mode it does not list.</summary>
    <Fact>
    Public Sub TreeViewEvents_opens_the_page_of_a_node_inside_the_main_window()
        ' A plain MDI container takes the place of FrmMain, so TreeViewEvents can be tested
        ' without the whole program.
        Dim main As New Form With {.IsMdiContainer = True}
        Common.Frm_MDI = main : Common.TopLable = New Label : Common.fr = Nothing
        Dim contr As New HAT660.HAT660("HAT660S")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        main.Show()
        Try
            Dim node As TreeNode = tv.Nodes("模块配置").Nodes("交流设置").Nodes("电压")
            ' TreeViewEventArgs built by hand calls the controller as AfterSelect would; the page
            ' opens maximised as a child of the container.
            contr.TreeViewEvents(New TreeViewEventArgs(node))
            Assert.IsType(Of HAT660.Frm_ACVolt)(Common.fr)
            Assert.Same(main, Common.fr.MdiParent)
            Assert.Equal(FormWindowState.Maximized, Common.fr.WindowState)
            Dim first As Form = Common.fr
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("模块监控").Nodes("历史记录")))
            Assert.IsType(Of HAT660.Frm_Event)(Common.fr)
            ' Opening another node disposes the previous page, so only one page is open at a time.
            Assert.True(first.IsDisposed)
            ' the genset page beside a start mode it does not list
            HAT660.Define_660.BigConfig_2400.ConfigList(0).IndataValue = 33 : HAT660.Define_660.BigConfig_2400.ConfigList(2).IndataValue = 7
            ' With ReadValueFlag set, the genset page loads the device values as it opens.
            Common.ReadValueFlag = True                                       ' as after a read from the device
            Dim errors As Integer
            Dim closer As New Timer With {.Interval = 200, .Enabled = True}   ' counts and closes a "ReadValue() Error!"; a listed mode ends the reads each dialog's Enabled toggle starts
            AddHandler closer.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
                                            errors += 1 : HAT660.Define_660.BigConfig_2400.ConfigList(2).IndataValue = 0 : f.Close()
                                        Next
                                    End Sub
            ' No error dialog may come up: the page loads 33 and keeps the unlisted mode 7.
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("模块配置").Nodes("发电机设置")))
            Assert.Equal(0, errors)
            Dim delay = CType(Common.fr.Controls.Find("EditConfig_1", True)(0), EditConfig_)
            Assert.Equal(33, CInt(delay.CValue))
            delay.CValue = 34
            ' Closing writes 34 back into ConfigList(0), while ConfigList(2) keeps 7 as the page
            ' had no entry for it.
            Common.fr.Close()
            closer.Dispose()
            Assert.Equal(34, CInt(HAT660.Define_660.BigConfig_2400.ConfigList(0).IndataValue))
            Assert.Equal(7, CInt(HAT660.Define_660.BigConfig_2400.ConfigList(2).IndataValue))
        Finally
            Common.fr = Nothing
            main.Close()
        End Try
    End Sub

    ''' <summary>The hidden calibration node opens frmAdjust, which asks the work loop for the calibration data.</summary>
    <Fact>
    Public Sub The_calibration_node_opens_frmAdjust_and_asks_for_the_calibration_data()
        Dim main As New Form With {.IsMdiContainer = True}
        Common.Frm_MDI = main : Common.TopLable = New Label : Common.fr = Nothing
        Common.ComCmd.ReadJZData = False
        Dim contr As New HAT660.HAT660("HAT660S")
        main.Show()
        Try
            ' The calibration node is made by hand because TreeViewEvents picks the page by the
            ' node's Name.
            contr.TreeViewEvents(New TreeViewEventArgs(New TreeNode("数据校准") With {.Name = "数据校准"}))
            Assert.IsType(Of HAT660.frmAdjust)(Common.fr)
            Assert.True(Common.ComCmd.ReadJZData)
            ' 230 V entered against a live reading of 1 V: the factor is far out of band, so it is refused and nothing is queued
            Dim page = CType(Common.fr, HAT660.frmAdjust)
            HAT660.Define_660.RealTimeData(3) = 1 : HAT660.Define_660.JZCSData(7) = 1000 : Common.JZCSFlag = True : Common.ComCmd.WriteJZData = 0
            page.NumericUpDown1.Value = 230
            Dim closer As New Timer With {.Interval = 200, .Enabled = True}   ' closes "误差太大"
            AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList.ForEach(Sub(f) f.Close())
            page.Button1.PerformClick()
            closer.Dispose()
            ' A refused factor leaves WriteJZData at 0, so nothing is queued for the work loop.
            Assert.Equal(0, CInt(Common.ComCmd.WriteJZData))
        Finally
            Common.fr.Close()
            Common.fr = Nothing
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SaveFile_then_LoadFile_round_trips_a_changed_value()
        Dim contr As New HAT660.HAT660("HAT660S")
        ' Empty descriptions give SaveFile known strings to write.
        HAT660.Define_660.Config_string = New HAT660.Define_660._Config_string With {.控制器描述1 = "", .控制器描述2 = "", .控制器描述3 = ""}
        Common.fr = New HAT660.Frm_ACVolt
        Common.fr.Show()
        Try
            Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "hat660_test.hgm")
            Assert.True(contr.SaveFile(path))
            Dim doc As New XmlDocument
            doc.Load(path)
            ' Entry N0013 under Config_2000 is ConfigList(12), so the numbers in the file start at
            ' 1 while the list starts at 0.
            Dim rated As XmlAttribute = doc.SelectSingleNode("//Config_2000/N0013").Attributes("Value")
            Assert.Equal("220", rated.Value)
            rated.Value = "230"
            doc.SelectSingleNode("//Description1").Attributes("Value").Value = "ATS-1"
            doc.Save(path)

            Assert.True(contr.LoadFile(path))
            Assert.Equal(230, CInt(HAT660.Define_660.BigConfig_2000.ConfigList(12).IndataValue))
            Assert.Equal("ATS-1", HAT660.Define_660.Config_string.控制器描述1)
            Assert.True(contr.SaveFile(path)) ' the open page now holds 230 and writes it back
            doc.Load(path)
            Assert.Equal("230", doc.SelectSingleNode("//Config_2000/N0013").Attributes("Value").Value)
            ' A path ending in .xml is refused, and SaveFile returns False.
            Assert.False(contr.SaveFile(IO.Path.ChangeExtension(path, ".xml")))
        Finally
            Common.fr.Close()
            Common.fr = Nothing
        End Try
    End Sub

    ''' <summary>Main_Cycle runs one step of WorkMain_660.Main_BigCycle: after a failure (WorkNum 0) step 1 drops the pending commands.</summary>
    <Fact>
    Public Sub Main_Cycle_runs_a_step_of_the_work_loop()
        Dim contr As New HAT660.HAT660("HAT660S")
        Common.ComCmd.RConfig = True : Common.ComCmd.ReadUcode = False
        ' WorkNum 0 is where a failure leaves the loop; step 1 drops RConfig and raises ReadUcode,
        ' so the character table is read again.
        Common.WorkNum = 0
        contr.Main_Cycle()
        Assert.Equal(1, Common.WorkNum)
        Assert.False(Common.ComCmd.RConfig)
        Assert.True(Common.ComCmd.ReadUcode)
    End Sub

    ''' <summary>"Read" on the event log page: step 7 reads the records from the device (here the stand-in over Modbus TCP).</summary>
    <Fact>
    Public Sub The_event_log_is_read_from_the_device_and_shown()
        Dim port As Integer = 15602
        Using p As Process = StartStandIn(port)
            Try
                Common.USB_Com = False : Common.TCP_IP = True : Common.Com_Err = False : Common.TestConnect = False
                Common.TCPClient = New ModbusTCP("127.0.0.1", port)
                Assert.True(Common.TCPClient.Connect())
                Do While Common.TCPClient.AsynConnecting : Threading.Thread.Sleep(20) : Loop
                Common.ProgressBar = New ToolStripProgressBar
                ' two records of 19 words, oldest first: an operation (3, 11: 遥控操作MS1合闸), then fault 3 (S2 open
                ' failure) on 2026-12-15 08:30:45 with UA1 = 230 V
                Dim words(25) As UShort
                ' Each word packs two numbers: (3 << 8) Or 11 is 779, with 3 in the high byte and
                ' 11 in the low.
                words(0) = 2 : words(1) = 1 : words(2) = (3 << 8) Or 11
                Array.Copy(New UShort() {(2 << 8) Or 3, (12 << 8) Or 26, (8 << 8) Or 15, (45 << 8) Or 30, 230}, 0, words, 21, 5)
                ' The 26 words go to the device from register 10000, where step 7 reads the log.
                Assert.True(New BigConfig(words, 10000, words.Length, "log").WriteConfig(0, 0))
                Dim contr As New HAT660.HAT660("HAT660S")
                Dim page As New HAT660.Frm_Event
                Common.fr = page
                page.Show()
                ' The work loop tells the outcome in a message box; close it as it comes up.
                Dim closer As New Timer With {.Interval = 200, .Enabled = True}
                AddHandler closer.Tick, Sub()
                                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                                If f.Modal Then f.Close()
                                            Next
                                        End Sub
                Common.ComCmd.ReadEventLog = True
                ' WorkNum 6 runs step 7.
                Common.WorkNum = 6
                contr.Main_Cycle()
                closer.Dispose()
                Assert.False(Common.ComCmd.ReadEventLog)
                ' EventRecord(0) is the fault, which was stored second, so the records come out
                ' newest first.
                Dim r = HAT660.Mod_Event.EventRecord(0)
                Assert.Equal("故障事件", r.EventType)
                Assert.Equal("S2分闸失败", r.EventItem)
                Assert.Equal("2026-12-15 08:30:45", r.EventTime)
                Assert.Equal("230", r.VA1)
                Assert.Equal("遥控操作MS1合闸", HAT660.Mod_Event.EventRecord(1).EventItem)
                Dim grid = page.Controls.OfType(Of DataGridView).Single
                Assert.Equal("S2分闸失败", grid.Rows(0).Cells(1).Value)
                page.Close()
            Finally
                Common.fr = Nothing
                Common.TCPClient.DisConnect()
                Common.TCP_IP = False
                p.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>Starts the device stand-in for HAT660S (stubs/DeviceStandIn, built beside the tests) on Modbus TCP port and USB link port + 1.</summary>
    Private Shared Function StartStandIn(ByVal port As Integer, Optional ByVal serial As String = "") As Process
        Dim dir = IO.Path.GetDirectoryName(New Uri(GetType(HAT660Tests).Assembly.CodeBase).LocalPath)
        Dim info As New ProcessStartInfo("mono", """" & IO.Path.Combine(dir, "DeviceStandIn.exe") & """ --model HAT660S" & If(serial = "", "", " --serial " & serial)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("MODBUS_TCP_PORT") = CStr(port)
        info.EnvironmentVariables("USB_LINK_PORT") = CStr(port + 1)
        Dim p As Process = Process.Start(info)
        Dim line As String
        Do
            line = p.StandardOutput.ReadLine()
        Loop Until line Is Nothing OrElse line.EndsWith("ready")
        ' The flags are cleared so that requests are not refused after a failure left by an
        ' earlier test.
        Common.Com_Err = False : Common.TestConnect = False
        Return p
    End Function

    ''' <summary>HAT660's own transport (Common_660.ReadWriteData; USB through USB_HID_660): a register written with FC6 reads back with FC3.</summary>
    <Fact>
    Public Sub ReadWriteData_over_USB_reaches_the_device()
        Environment.SetEnvironmentVariable("USB_LINK_PORT", "15611")
        Using p As Process = StartStandIn(15610)
            Try
                Common.USB_Com = True : Common.TCP_IP = False
                ' FC6 writes 4660 to 3000, and an FC3 read of one word brings it back into
                ' InData(0).
                Assert.True(HAT660.Common_660.ReadWriteData(1, 6, 3000, 4660))
                Assert.True(HAT660.Common_660.ReadWriteData(1, 3, 3000, 1))
                Assert.Equal(4660, CInt(HAT660.Define_660.InData(0)))
            Finally
                Common.USB_Com = False
                p.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ReadWriteData_over_a_serial_port_reaches_the_device()
        ' socat links two pseudo-terminals, with paths ending in a and b; the process id keeps
        ' parallel runs from sharing a pair.
        Dim pair = IO.Path.Combine(IO.Path.GetTempPath(), "HAT660Tests" & Process.GetCurrentProcess().Id)
        Using socat = Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link={pair}a pty,raw,echo=0,link={pair}b") With {.UseShellExecute = False})
            ' The loop waits up to 50 × 100 ms, five seconds, for the b link to appear before the
            ' port is opened.
            For i = 1 To 50
                If IO.File.Exists(pair & "b") Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Using p As Process = StartStandIn(15620, pair & "a")
                Try
                    Common.USB_Com = False : Common.TCP_IP = False
                    Common.COM.PortName = pair & "b"
                    Common.COM.Open()
                    Assert.True(HAT660.Common_660.ReadWriteData(1, 6, 3001, 1234))
                    ' Reading two words from 3000 puts 3001's value at InData(1), which shows the
                    ' request starts at the right register.
                    Assert.True(HAT660.Common_660.ReadWriteData(1, 3, 3000, 2))
                    Assert.Equal(1234, CInt(HAT660.Define_660.InData(1)))
                Finally
                    ' The port is closed before the processes are killed, so the next test can
                    ' open a serial port again.
                    Common.COM.Close()
                    p.Kill()
                    socat.Kill()
                End Try
            End Using
        End Using
    End Sub


    ''' <summary>With the stand-in on Modbus TCP: before, then one work-loop step (closing the message box it ends with), then after.</summary>
    Private Shared Sub RunStepOverTcp(ByVal port As Integer, ByVal before As Action, ByVal [step] As Integer, ByVal after As Action)
        Dim contr As New HAT660.HAT660("HAT660S")
        ' Setting the table lets the steps run without reading it first.
        HAT660.Mod_RWWord.ZK.StrWord = "中" ' the character table was read (step 13)
        Using p As Process = StartStandIn(port)
            Try
                Common.USB_Com = False : Common.TCP_IP = True
                Common.TCPClient = New ModbusTCP("127.0.0.1", port)
                Assert.True(Common.TCPClient.Connect())
                Do While Common.TCPClient.AsynConnecting : Threading.Thread.Sleep(20) : Loop
                Common.ProgressBar = New ToolStripProgressBar
                before()
                Dim closer As New Timer With {.Interval = 200, .Enabled = True}
                AddHandler closer.Tick, Sub()
                                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                                If f.Modal Then f.Close()
                                            Next
                                        End Sub
                ' WorkNum is set one below the step because Main_Cycle advances it before running.
                Common.WorkNum = [step] - 1
                contr.Main_Cycle()
                closer.Dispose()
                after()
            Finally
                Common.TCPClient.DisConnect()
                Common.TCP_IP = False
                p.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>Reading the configuration (step 3) fills the blocks with what the device holds.</summary>
    <Fact>
    Public Sub Reading_the_configuration_fills_the_blocks_from_the_device()
        RunStepOverTcp(15630, Sub()
                                  ' 230 written straight to device register 2012 turns up at
                                  ' ConfigList(12) of BigConfig_2000: 2000 + 12.
                                  Assert.True(New BigConfig({230}, 2012, 1, "rated").WriteConfig(0, 0))
                                  Common.ComCmd.RConfig = True
                              End Sub, 3,
                       Sub()
                           Assert.False(Common.ComCmd.RConfig)
                           Assert.Equal(230, CInt(HAT660.Define_660.BigConfig_2000.ConfigList(12).IndataValue))
                           Assert.True(Common.ReadValueFlag)
                       End Sub)
    End Sub

    ''' <summary>Writing the configuration (step 4) puts the changed values into the device.</summary>
    <Fact>
    Public Sub Writing_the_configuration_puts_the_blocks_into_the_device()
        ' Passing Nothing as data gives a one-word view of 2012 that only reads back what the
        ' device holds.
        Dim rated As New BigConfig(Nothing, 2012, 1, "rated")
        RunStepOverTcp(15640, Sub()
                                  HAT660.Define_660.BigConfig_2000.ConfigList(12).IndataValue = 240
                                  ' OperatePower 1 allows the write; the next test uses 3, where
                                  ' the request is dropped.
                                  Common.OperatePower = 1
                                  Common.ComCmd.WConfig = True
                              End Sub, 4,
                       Sub()
                           Assert.False(Common.ComCmd.WConfig)
                           Assert.True(rated.ReadModValue())
                           Assert.Equal(240, CInt(rated.ConfigList(0).ModValue))
                       End Sub)
    End Sub

    ''' <summary>Without configuration rights (OperatePower 3) the write request is dropped and the device keeps its value.</summary>
    <Fact>
    Public Sub Writing_the_configuration_needs_configuration_rights()
        Dim rated As New BigConfig(Nothing, 2012, 1, "rated")
        RunStepOverTcp(15650, Sub()
                                  HAT660.Define_660.BigConfig_2000.ConfigList(12).IndataValue = 240
                                  Common.OperatePower = 3
                                  Common.ComCmd.WConfig = True
                              End Sub, 4,
                       Sub()
                           Assert.False(Common.ComCmd.WConfig)
                           Assert.True(rated.ReadModValue())
                           Assert.Equal(0, CInt(rated.ConfigList(0).ModValue))
                       End Sub)
        ' It is reset only when the asserts pass, since it is not in a Finally.
        Common.OperatePower = 0
    End Sub

    ''' <summary>"Read" on the data analysis page: step 14 reads the recorded transfers from the device and lists them.</summary>
    <Fact>
    Public Sub Data_analysis_lists_the_recorded_transfers_of_the_device()
        Dim page As New HAT660.Frm_DataAnalysis
        RunStepOverTcp(15660, Sub()
                                  ' one record: MS2 closed automatically on 2026-12-15 08:30:45
                                  Assert.True(New BigConfig({1, 0, 1, (12 << 8) Or 26, (8 << 8) Or 15, (45 << 8) Or 30}, 30000, 6, "analysis").WriteConfig(0, 0))
                                  Common.fr = page
                                  page.Show()
                                  Common.ComCmd.ReadMoreEventLog_Big = True
                              End Sub, 14,
                       Sub()
                           ' DoEvents runs pending window messages, so the grid shows what step 14
                           ' listed before it is read.
                           Application.DoEvents()
                           Dim grid = page.Controls.OfType(Of DataGridView).Single
                           Assert.Equal(1, grid.Rows.Count)
                           Assert.Equal("自动执行MS2合闸", grid.Rows(0).Cells(0).Value)
                           Assert.Equal("2026-12-15", grid.Rows(0).Cells(1).Value)
                           Assert.Equal("08:30:45", grid.Rows(0).Cells(2).Value)
                       End Sub)
        page.Close()
        Common.fr = Nothing
    End Sub

    ''' <summary>Curve analysis (Frm_Data's button): the chosen rows become curves and the left axis spans them with margin.</summary>
    <Fact>
    Public Sub Frm_ReadLog_draws_the_chosen_rows_as_curves()
        Dim s = HAT660.My.MySettings.Default
        ' Rows 0 and 1 are chosen, and -1 leaves the third slot empty.
        s.Series0 = 0 : s.Series1 = 1 : s.Series2 = -1
        Dim d(12, 19) As Double
        ' Point j of row i is 100 + 10i + j, so row 1's point 19 is 100 + 10 + 19 = 129.
        For i = 0 To 12 : For j = 0 To 19 : d(i, j) = 100 + i * 10 + j : Next : Next
        Using f As New HAT660.Frm_ReadLog With {.Tag = d}
            f.Show()
            Dim chart = f.Controls.OfType(Of AxTeeChart.AxTChart).Single
            Assert.Equal("UB1", chart.Series(1).Title)
            Assert.Equal(129.0, chart.Series(1).PointValue(19))
            Assert.Equal(-1, s.Series2)                         ' ticking a saved row on load takes no second slot
            Assert.Equal(-22.0, chart.Axis.Left.Minimum, 3)
            Assert.Equal(330.0, chart.Axis.Left.Maximum, 3)
        End Using
    End Sub

    <Fact>
    Public Sub BitState_reads_one_bit_and_wraps_past_15()
        ' Bit 15 of &H8000 is set and bit 14 is not. Index 17 acts as bit 1, which is set in 2.
        Assert.True(HAT660.Common_660.BitState(&H8000US, 15))
        Assert.False(HAT660.Common_660.BitState(&H8000US, 14))
        Assert.True(HAT660.Common_660.BitState(2, 17))
    End Sub

    <Fact>
    Public Sub Info_gives_the_message_in_the_current_language()
        Try
            Common.Language = Common._Language.Chinese
            ' The same code gives each language's text, so callers pass only the number.
            Assert.Equal("通讯失败!", HAT660.Common_660.Info(0))
            Common.Language = Common._Language.TW
            Assert.Equal("通訊失敗!", HAT660.Common_660.Info(0))
            Common.Language = Common._Language.English
            Assert.Equal("The communication failure!", HAT660.Common_660.Info(0))
        Finally
            Common.Language = Common._Language.Chinese
        End Try
    End Sub

    ''' <summary>Only HAT660S gets the input/output functions with synchronising.</summary>
    <Fact>
    Public Sub The_sync_function_lists_belong_to_HAT660S_only()
        Dim s As New HAT660.HAT660("HAT660S")
        ' Creating a HAT660S sets the shared Input_C to the same object as the sync list; creating
        ' a HAT660BI sets Output_E to the no-sync list, so the last model created decides both.
        Assert.Same(HAT660.ParaSet_660.Input_Sync_C, HAT660.ParaSet_660.Input_C)
        Dim bi As New HAT660.HAT660("HAT660BI")
        Assert.Same(HAT660.ParaSet_660.Output_NoSync_E, HAT660.ParaSet_660.Output_E)
    End Sub
End Class
