Imports System.IO
Imports System.Windows.Forms

''' <summary>The program (HAT600P): its main window's start, model choice, tree, languages, status bar and detection.</summary>
Public Class HAT600PTests
    Implements IDisposable

    ''' <summary>
    ''' The window under test; xUnit builds a new instance of this class for each test, so every
    ''' test gets a window of its own, and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly Main As HAT600P.FrmMain
    ''' <summary>
    ''' Set only by ConnectStandIn, so it stays Nothing in tests that talk to no device, and Dispose
    ''' checks for that.
    ''' </summary>
    Private StandIn As Process

    ''' <summary>
    ''' Fills the shared Common state before building the window, so the window and work loop pick
    ''' up the language and the USB link as they start. Then it points Common's window, top label
    ''' and progress bar at this window, so that pages opened from the tree report into it.
    ''' </summary>
    Public Sub New()
        Common.Language = Common._Language.Simpfied_C
        Common.ComPort = "USB" : Common.USB_Com = True : Common.TCP_IP = False
        ' Works prepares the work loop before the window exists; the serial-port test below shows
        ' it builds Common.COM from Common._BaudRate, so the settings above must come first.
        HAT600P.Main_Work.Works()
        Main = New HAT600P.FrmMain
        Main.TimerMain.Enabled = False ' the tests run the polling themselves
        ' Pages opened from the tree become MDI children of Common.Frm_MDI, and the chosen node's
        ' text goes to Common.TopLable; the tree-node test checks both against this window.
        Common.Frm_MDI = Main : Common.TopLable = Main.Label1 : Common.ProgressBar = Main.ToolStripProgressBar1
        ' No page from an earlier test may count as open, because the page tests read Common.fr
        ' right after selecting a node.
        Common.fr = Nothing
    End Sub

    ''' <summary>
    ''' Runs after each test: the window goes first, then the device process of tests that started
    ''' one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close() : Main.Dispose()
        If StandIn IsNot Nothing Then StandIn.Kill() : StandIn.Dispose()
    End Sub

    <Fact>
    Public Sub NewContr_builds_the_tree_of_the_chosen_model()
        ' Nodes.Find with True searches every level by node Name, so each check works whatever
        ' language the texts are in; Label2 shows the name passed in.
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        Assert.Single(Main.TreeView1.Nodes.Find("同步", True))
        Assert.Equal("HAT600PS", Main.Label2.Text)
        ' Switching to HAT600P rebuilds the tree without the 同步 and 网络设置 nodes that HAT600PS
        ' showed, so the same window reflects each model in turn.
        Main.NewContr(HAT600P.Enum_ContrName.HAT600P, "HAT600P", False)
        Assert.Empty(Main.TreeView1.Nodes.Find("同步", True))
        Assert.Empty(Main.TreeView1.Nodes.Find("网络设置", True))
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PT, "HAT600PT", False)
        ' Choosing HAT600PT replaces Define.CurrentContr with a HAT600PT controller and sets the
        ' configuration name that the status bar compares with the connected model.
        Assert.IsType(Of HAT600PT.HAT600PT)(HAT600P.Define.CurrentContr)
        Assert.Equal("HAT600PT", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub Language_items_translate_the_menus_and_the_tree()
        ' Known serial settings go in first, so the last two asserts show that three language
        ' switches leave the port settings as they were.
        Common._BaudRate = 9600 : Common._Parity = 0
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        ' PerformClick runs the same handler as a user's click: English renames the menu and the
        ' root node, traditional Chinese gives 模塊配置, and simplified Chinese restores 文件(&F) and
        ' 模块配置.
        Main.英文EnglishToolStripMenuItem.PerformClick()
        Assert.Equal("&File", Main.FileMenu.Text)
        Assert.Equal("Module", Main.TreeView1.Nodes(0).Text)
        Main.繁体中文ToolStripMenuItem.PerformClick()
        Assert.Equal("模塊配置", Main.TreeView1.Nodes(0).Text)
        Main.简体中文CHSToolStripMenuItem.PerformClick()
        Assert.Equal("文件(&F)", Main.FileMenu.Text)
        Assert.Equal("模块配置", Main.TreeView1.Nodes(0).Text)
        Assert.Equal(9600, Common._BaudRate)
        Assert.Equal(0, Common._Parity)
    End Sub

    <Fact>
    Public Sub A_tree_node_opens_its_page_inside_the_main_window()
        ' NewContr must come after Show, because Load picks the model from the settings and would
        ' otherwise replace the one chosen here.
        Main.Show() ' Load takes the model of the settings
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        ' Setting SelectedNode raises AfterSelect, which opens the node's page into Common.fr as a
        ' child of Main and copies the node text into Label1.
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find("发电机组设置", True)(0)
        Assert.IsType(Of HAT600P.Frm_Gen)(Common.fr)
        Assert.Same(Main, Common.fr.MdiParent)
        Assert.Equal(Main.TreeView1.SelectedNode.Text, Main.Label1.Text)
    End Sub

    <Fact>
    Public Sub The_genset_page_loads_and_keeps_its_values_beside_a_start_mode_it_does_not_list()
        Main.Show()
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        ' 7 is a start mode that the genset page does not list, so the test shows the page neither
        ' rejects nor overwrites it.
        HAT600P.Define.IndataConfig(72) = 33 : HAT600P.Define.IndataConfig(74) = 7 ' start delay, start mode
        ' A Windows Forms timer still ticks while a modal dialog runs its own message loop, so
        ' this handler can close the dialog that would otherwise block the test on the UI thread.
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}   ' closes a "ReadValue() Error!"
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList.ForEach(Sub(f) f.Close())
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find("发电机组设置", True)(0)
        ' Find with True also searches nested containers; EditConfig_1 is the editor bound to
        ' index 72, as its value of 33 shows.
        Dim delay = CType(Common.fr.Controls.Find("EditConfig_1", True)(0), EditConfig_)
        Assert.Equal(33, CInt(delay.CValue))
        delay.CValue = 34
        ' Closing the page writes its editors back into IndataConfig: the 34 typed lands at index
        ' 72, and index 74 still holds 7 though the page had no entry for it.
        Common.fr.Close()
        closer.Dispose()
        Assert.Equal(34, CInt(HAT600P.Define.IndataConfig(72)))
        Assert.Equal(7, CInt(HAT600P.Define.IndataConfig(74)))
    End Sub

    <Fact>
    Public Sub A_register_page_edits_the_configuration_that_Write_sends()
        Main.Show() ' Load takes the model of the settings
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        ' The load page is a register grid: column 0 holds the register number and column 1 the
        ' value. Row 3 shows 2803, and the 77 typed there reaches IndataConfig at PY_Load + 3 when
        ' the page closes.
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find("负载设置", True)(0)
        Dim grid As DataGridView = Common.fr.Controls.OfType(Of DataGridView).Single
        Assert.Equal("2803", CStr(grid.Item(0, 3).Value))
        grid.Item(1, 3).Value = "77"
        Common.fr.Close()
        Assert.Equal(77, CInt(HAT600P.Define.IndataConfig(HAT600P.Define.PY_Load + 3)))
    End Sub

    <Fact>
    Public Sub getContrType_maps_the_model_code_at_9916()
        ' The model codes map 200 to HAT600PBI, 205 to HAT600PT and 210 to HAT880; 199 and 211,
        ' just outside that range, both give an empty string.
        Assert.Equal("HAT600PBI", HAT600P.Common.getContrType(200))
        Assert.Equal("HAT600PT", HAT600P.Common.getContrType(205))
        Assert.Equal("HAT880", HAT600P.Common.getContrType(210))
        Assert.Equal("", HAT600P.Common.getContrType(199))
        Assert.Equal("", HAT600P.Common.getContrType(211))
    End Sub

    <Fact>
    Public Sub The_serial_port_of_the_work_loop_is_the_one_the_toolbar_sets()
        ' Works reads _BaudRate when it builds Common.COM, so the rate must be set first; it is
        ' put back to 9600 because Common is shared by the other tests.
        Common._BaudRate = 19200
        HAT600P.Main_Work.Works()
        Assert.Equal(19200, Common.COM.BaudRate)
        Common._BaudRate = 9600
    End Sub

    <Fact>
    Public Sub The_status_bar_shows_the_link_the_model_and_blinks_on_a_mismatch()
        ' With Com_Err set, a single tick shows the not-connected text and disables Read, since
        ' nothing can be read from the device.
        Common.Com_Err = True
        Main.TmrWork_Tick(Nothing, Nothing)
        Assert.Equal(HAT600P.Common.Info(HAT600P.ParaSet_HAT600PT.info_Text.未连接), Main.TXTConnToolStripStatusLabel.Text)
        Assert.False(Main.ReadToolStripButton.Enabled)

        Common.Com_Err = False : Common.ComData_Err = False
        ' FirstConnect True keeps the tick from asking whether to read the configuration. The
        ' configured HAT600PS and the reported HAT600P differ, which is the mismatch the model
        ' label shows.
        Main.FirstConnect = True
        Common.ContrConfigName = "HAT600PS" : Common.ContrMonitorName = "HAT600P"
        Common.公共故障报警 = True
        ' Five ticks are run; after them the model label shows the connected model on yellow, and
        ' Warn1 shows the serious-fault text because 公共故障报警 is set.
        For i = 1 To 5
            Main.TmrWork_Tick(Nothing, Nothing)
        Next
        Assert.Equal("HAT600P", Main.ModConnToolStripStatusLabel.Text)
        Assert.Equal(Color.Yellow, Main.ModConnToolStripStatusLabel.BackColor)
        Assert.Equal(HAT600P.Common.Info(HAT600P.ParaSet_HAT600PT.info_Text.严重故障), Main.Warn1.Text)
        Assert.True(Main.ReadToolStripButton.Enabled)
        ' The fault flag is cleared and TmrAlarm stopped, so neither carries the alarm into later
        ' tests.
        Common.公共故障报警 = False
        Main.TmrAlarm.Stop()
    End Sub

    <Fact>
    Public Sub Reading_on_first_connection_or_from_the_menu_switches_to_the_connected_model()
        ' The controller is a HAT660S while the device reports HAT600PT, and FirstConnect False
        ' lets the tick ask whether to read the configuration.
        HAT600P.Define.CurrentContr = New HAT660.HAT660("HAT660S")
        Common.ContrConfigName = "HAT660S" : Common.ContrMonitorName = "HAT600PT"
        Common.Com_Err = False : Common.ComData_Err = False : Main.FirstConnect = False
        Dim ok As New Timer With {.Interval = 200, .Enabled = True}      ' answers OK to "通讯已连接，是否读取配置?"
        ' Setting DialogResult on a modal form closes it with that answer, so OK goes back to the
        ' prompt.
        AddHandler ok.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList.ForEach(Sub(f) f.DialogResult = DialogResult.OK)
        Main.TmrWork_Tick(Nothing, Nothing)
        ok.Dispose()
        Main.TmrAlarm.Stop()
        Assert.IsType(Of HAT600PT.HAT600PT)(HAT600P.Define.CurrentContr)
        Assert.Equal("HAT600PT", Common.ContrConfigName)
        ' Answering OK switches the controller to the connected model, renames the configuration
        ' and raises RConfig for the work loop to read.
        Assert.True(Common.ComCmd.RConfig)

        HAT600P.Define.CurrentContr = New HAT660.HAT660("HAT660S")
        Common.ContrConfigName = "HAT660S" : Common.ContrMonitorName = "HAT600PT"
        ' The Read menu item also switches to the connected model, starting from the same mismatch
        ' as the tick did.
        Main.ReadToolStripMenuItem.PerformClick()
        Assert.IsType(Of HAT600PT.HAT600PT)(HAT600P.Define.CurrentContr)
    End Sub

    ''' <summary>The value typed on the open page reaches the data before the write's first dialog, which toggles the page.</summary>
    <Fact>
    Public Sub Write_takes_the_value_typed_on_the_open_page_before_its_dialog()
        ' The window is shown first so its Load runs. ChangeLanguage then brings up the tree of
        ' the HAT660 controller just set, whose 电压 node the next line looks for.
        Main.Show()
        HAT600P.Define.CurrentContr = New HAT660.HAT660("HAT660S")
        Main.ChangeLanguage()
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find("电压", True)(0)
        ' The value is raised by one, so that only a value taken from the editor can match the
        ' final assert. EditConfig_13 writes to ConfigList(10) of BigConfig_2000.
        Dim edit = CType(Common.fr.Controls.Find("EditConfig_13", True)(0), EditConfig_)
        Dim typed As Integer = edit.CValue + 1
        edit.CValue = typed
        ' ReadValueFlag marks the configuration as read, and a monitor name equal to the model
        ' leaves no mismatch to stop the write.
        Common.ReadValueFlag = True : Common.ContrMonitorName = "HAT660S"
        Dim closer As New Timer With {.Interval = 300, .Enabled = True} ' cancels the write's dialog
        ' The handler closes every top-level form except Main, which cancels the write; yet
        ' ConfigList(10) already holds the typed value, because it was taken before the dialog.
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot Main AndAlso f.MdiParent Is Nothing).ToList.ForEach(Sub(f) f.Close())
        Main.WriteToolStripButton.PerformClick()
        closer.Dispose()
        Assert.Equal(typed, CInt(HAT660.Define_660.BigConfig_2000.ConfigList(10).IndataValue))
    End Sub

    <Fact>
    Public Sub The_language_pack_typed_for_a_HAT600PT_reaches_its_flash_through_its_own_work_loop()
        Main.Show()
        ' Like ShowOnStandIn, the test also stops the polling of the default FrmMain instance, so
        ' no timer runs between the steps driven by hand.
        Main.FirstConnect = True ' no "read the configuration?" prompt from the status timer
        HAT600P.My.MyProject.Forms.FrmMain.TimerMain.Enabled = False
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PT, "HAT600PT", False)
        ConnectStandIn("HAT600PT", 16400)
        ' Main_Cycle runs the step after WorkNum, so 12 makes it read the character table that the
        ' pack's encoding needs.
        Common.ComCmd.ReadUcode = True : Common.WorkNum = 12
        HAT600P.Define.CurrentContr.Main_Cycle()                            ' step 13: the device's character table
        ' The TCP client is dropped and the link switched, so the flash write below goes over the
        ' USB link port.
        Common.TCPClient.DisConnect() : Common.TCPClient = Nothing
        Environment.SetEnvironmentVariable("USB_LINK_PORT", "16401")
        Common.TCP_IP = False : Common.USB_Com = True                       ' the flash is written over USB
        Main.写入语言包ToolStripMenuItem.PerformClick()
        ' The page has a single text box and a single button: the two lines go in, and the button
        ' queues the pack for the work loop.
        Common.fr.Controls.OfType(Of TextBox).Single.Lines = {"Mains OK", "Gen Run"}
        Common.fr.Controls.OfType(Of Button).Single.PerformClick()
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}   ' closes "模块配置写入完成"
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList.ForEach(Sub(f) f.Close())
        ' WorkNum 9 plus three cycles runs steps 10, 11 and 12; WriteLangString reads False after
        ' them.
        Common.WorkNum = 9
        For i = 1 To 3
            HAT600P.Define.CurrentContr.Main_Cycle()                        ' steps 10 to 12
        Next
        closer.Dispose()
        Assert.False(Common.ComCmd.WriteLangString)
        Assert.True(HAT600P.Mod_RWWord.ReadWriteZiKu(0, 9, &H8038000, 2)) ' the lock: the stand-in tells what was flashed
        Dim line = StandIn.StandardOutput.ReadLineAsync()
        Assert.True(line.Wait(5000))
        Assert.Equal("flash: 40 bytes written FA-2D-FA-41-FA-49-FA-4E-FA-53-FA-00-FA-2F-FA-2B-FA-00-FA-00-" &
                     "FA-27-FA-45-FA-4E-FA-00-FA-32-FA-55-FA-4E-FA-00-FA-00-FA-00", line.Result)
    End Sub

    ''' <summary>Prints to the PDF printer that .ci/run makes the default (cups-pdf, into /tmp/cups-pdf).</summary>
    <Fact>
    Public Sub Print_puts_every_line_of_the_configuration_on_a_page()
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        ' The start time filters out PDFs from earlier runs, and CreateDirectory also returns an
        ' existing folder, so GetFiles cannot fail before the first file appears.
        Dim started = Date.Now, folder = Directory.CreateDirectory("/tmp/cups-pdf")
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}   ' closes "打印完毕"
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Text = HAT600P.Common.Info(HAT600P.ParaSet_HAT600PT.info_Text.提示)).ToList.ForEach(Sub(f) f.Close())
        HAT600P.PrintConfig.Print()
        closer.Dispose()
        Dim text As String = ""
        ' The loop polls up to 100 times at 200 ms, about 20 seconds. A file one second older than
        ' the start still counts, which allows for coarse file timestamps.
        For i = 1 To 100                                                    ' cups-pdf writes the file a moment later
            Threading.Thread.Sleep(200)
            Dim pdf = folder.GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= started.AddSeconds(-1)).FirstOrDefault
            If pdf Is Nothing Then Continue For
            ' The "-" argument makes pdftotext write the text to standard output, which is read to
            ' the end before the exit code is checked.
            Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            text = p.StandardOutput.ReadToEnd() : p.WaitForExit()
            ' A non-zero exit is taken as a file still being written, and the loop tries again on
            ' its next pass.
            If p.ExitCode = 0 Then Exit For
        Next
        ' Form feeds, which pdftotext puts between pages, are removed so that a page's first line
        ' still matches. The Like pattern keeps lines such as "2400 = 33", and CInt of their first
        ' word gives 2400.
        Dim registers = text.Replace(vbFormFeed, "").Split({vbLf}, StringSplitOptions.None).Where(Function(l) l Like "#* = #*").Select(Function(l) CInt(l.Split(" "c)(0))).ToArray
        ' One line per configuration word, in ascending order, shows that no register was lost or
        ' repeated across page breaks.
        Assert.Equal(HAT600P.Define.PY_Total, registers.Length)
        Assert.Equal(registers.OrderBy(Function(r) r), registers)
    End Sub

    ''' <summary>Starts the device stand-in for a model on test ports and talks to it over Modbus TCP.</summary>
    Private Sub ConnectStandIn(ByVal model As String, ByVal port As Integer)
        ' CodeBase is a URI, so it goes through Uri.LocalPath to get the folder of the test
        ' assembly, where DeviceStandIn.exe is built.
        Dim dir = Path.GetDirectoryName(New Uri(GetType(HAT600PTests).Assembly.CodeBase).LocalPath)
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(dir, "DeviceStandIn.exe") & """ --model " & model) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' Modbus TCP listens on the given port and the USB link on the next one; tests that switch
        ' to USB rely on that pairing.
        info.EnvironmentVariables("MODBUS_TCP_PORT") = CStr(port)
        info.EnvironmentVariables("USB_LINK_PORT") = CStr(port + 1)
        StandIn = Process.Start(info)
        Do : Loop Until StandIn.StandardOutput.ReadLine().EndsWith("ready")
        ' The link is switched to TCP and the error and test flags cleared, so the next reads are
        ' not refused as a failed connection.
        Common.USB_Com = False : Common.TCP_IP = True : Common.Com_Err = False : Common.TestConnect = False
        Common.TCPClient = New ModbusTCP("127.0.0.1", port)
        Common.TCPClient.Connect()
        ' Connect may finish in the background, so AsynConnecting is polled every 20 ms before any
        ' request goes out.
        Do While Common.TCPClient.AsynConnecting : Threading.Thread.Sleep(20) : Loop
    End Sub

    ''' <summary>The window shown on HAT600PS, connected to its stand-in, which holds the device password.</summary>
    Private Sub ShowOnStandIn(ByVal port As Integer)
        Main.Show() ' Load takes the model of the settings
        HAT600P.My.MyProject.Forms.FrmMain.TimerMain.Enabled = False ' Load's SysInit made the default window, whose polling would run between the steps
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        ' FirstConnect True keeps the status tick from asking to read the configuration while the
        ' test drives the loop.
        Main.FirstConnect = True
        ConnectStandIn("HAT600PS", port)
        Assert.True(HAT600P.Common.ReadWriteData(1, 6, 3403, 318))
    End Sub

    ''' <summary>Raises a command of the family's work loop and runs the loop from its step until the command is done, closing the message it ends with.</summary>
    Private Sub RunUntilDone(ByRef command As Boolean, ByVal [step] As Integer)
        ' Setting the table lets steps that need the device's characters run without reading it
        ' first.
        HAT600P.Mod_RWWord.ZK.StrWord = "中"                              ' the font table as read from the device
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}
        ' This handler closes every form except Main, including open pages, which is why it must
        ' not outlive the call.
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot Main).ToList.ForEach(Sub(f) f.Close())
        ' Main_Cycle advances WorkNum before running it, so step - 1 makes the next cycle run the
        ' wanted step. Up to 40 cycles follow, stopping once the loop has cleared the command.
        command = True : Common.WorkNum = [step] - 1
        For i = 1 To 40
            If Not command Then Exit For
            HAT600P.Main_Work.Main_Cycle()
        Next
        closer.Dispose() ' it would close the windows of the next tests
    End Sub

    <Fact>
    Public Sub Read_config_fills_the_HAT600P_family_configuration_from_the_device()
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        ConnectStandIn("HAT600PS", 15712)
        ' The start delay written to 2400 turns up at IndataConfig(PY_Gens), so register 2400 maps
        ' to the first genset word.
        Assert.True(HAT600P.Common.ReadWriteData(1, 6, 2400, 33))      ' genset start delay
        Assert.True(HAT600P.Common.ReadWriteData(1, 6, 3424, &HFA41))  ' description 1 ends "A" and half a two-byte code
        ' The command runs from step 3 until RConfig is cleared.
        RunUntilDone(Common.ComCmd.RConfig, 3)
        Assert.False(Common.ComCmd.RConfig)
        Assert.Equal(33, CInt(HAT600P.Define.IndataConfig(HAT600P.Define.PY_Gens)))
        Assert.Equal(1234, CInt(HAT600P.Define.IndataConfig(234)))     ' the device password stays hidden
        ' Description 1 reads back as "A": the half of a two-byte code at the end is left out.
        Assert.Equal("A", HAT600P.Define.Config_string.控制器描述1)
        Common.TCPClient.DisConnect() : Common.TCPClient = Nothing
    End Sub

    <Fact>
    Public Sub Write_config_puts_the_module_block_at_3400()
        ConnectStandIn("HAT600PS", 16000)
        ' ModConfig is made equal to IndataConfig, then one word at PY_Module + 10 is changed.
        ' Register 3410 reads back 55, so PY_Module + n goes to 3400 + n.
        HAT600P.Define.IndataConfig.CopyTo(HAT600P.Define.ModConfig, 0)
        HAT600P.Define.IndataConfig(HAT600P.Define.PY_Module + 10) = 55
        Assert.True(HAT600P.Main_Work.WriteConfig())
        ' An FC3 read of one word puts the register's value into InData(0).
        Assert.True(HAT600P.Common.ReadWriteData(1, 3, 3410, 1))
        Assert.Equal(55, CInt(HAT600P.Define.InData(0)))
        Common.TCPClient.DisConnect() : Common.TCPClient = Nothing
    End Sub

    <Fact>
    Public Sub The_black_box_node_lists_the_records_read_from_the_device_and_clears_them()
        ShowOnStandIn(16010)
        Assert.True(HAT600P.Common.ReadWriteData(1, 6, 30000, 1))      ' one record: automatic S1 close
        Assert.True(HAT600P.Common.ReadWriteData(1, 6, 30002, 1))
        ' Opening the data analysis page gives the grid that the work loop fills.
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find("数据分析", True)(0)
        Dim grid As DataGridView = Common.fr.Controls.OfType(Of DataGridView).Single
        Dim closer As New Timer With {.Interval = 200, .Enabled = True} ' closes the "read/cleared" messages
        ' Top-level forms other than Main are closed, which leaves the MDI page open for the grid
        ' asserts.
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot Main AndAlso Not f.IsMdiChild).ToList.ForEach(Sub(f) f.Close())
        ' WorkNum 13 runs step 14, which reads the records; WorkNum 14 then runs step 15, which
        ' clears them and empties the grid.
        Common.ComCmd.ReadMoreEventLog_Big = True : Common.WorkNum = 13
        HAT600P.Main_Work.Main_Cycle()
        Assert.Equal("自动执行S1合闸", grid.Item(0, 0).Value)
        Common.ComCmd.ClrMoreEventLog = True : Common.WorkNum = 14
        HAT600P.Main_Work.Main_Cycle()
        Assert.Equal(0, grid.Rows.Count)
        closer.Dispose()
        Common.TCPClient.DisConnect() : Common.TCPClient = Nothing
    End Sub

    <Fact>
    Public Sub The_communication_page_sends_a_changed_module_address_through_the_work_loop()
        ShowOnStandIn(16020)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find("通讯设置", True)(0)
        ' Opening the communication page raises OnCommunicationSet, which lets the work loop send
        ' the page's changes.
        Assert.True(Common.ComCmd.OnCommunicationSet)
        Common.fr.Controls.OfType(Of DataGridView).Single.Item(1, 1).Value = "5" ' 3401
        ' WorkNum 1 runs step 2, which sends the changed address; reading 3401 back gives the 5
        ' typed in row 1.
        Common.WorkNum = 1
        HAT600P.Main_Work.Main_Cycle()
        Assert.True(HAT600P.Common.ReadWriteData(1, 3, 3401, 1))
        Assert.Equal(5, CInt(HAT600P.Define.InData(0)))
        Common.TCPClient.DisConnect() : Common.TCPClient = Nothing
    End Sub

    <Fact>
    Public Sub A_picture_opened_from_a_file_is_written_when_its_box_is_ticked()
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        ConnectStandIn("HAT600PS", 16300)
        ' The software password goes to 3403 before the picture is written.
        Assert.True(HAT600P.Common.ReadWriteData(1, 6, 3403, HAT600P.Define.SoftPassword))
        ' 1056 bytes of (i * 7) And &HFF, for example 3 at i = 37 (259 And 255), so a byte put in
        ' the wrong place would change the reported hex.
        Dim picture = Enumerable.Range(0, 1056).Select(Function(i) CByte(i * 7 And &HFF)).ToArray
        ' The bytes become UInteger entries of ListPicDataStr. Saving and loading a .hgm file
        ' makes the picture count as one opened from a file.
        PicDefine.ListPicDataStr.Clear() : PicDefine.ListPicDataStr.AddRange(picture.Select(Function(b) CUInt(b)))
        Dim file = Path.Combine(Path.GetTempPath(), "picture16300.hgm")
        Assert.True(HAT600P.Common.SaveFile(file))
        Assert.True(HAT600P.Common.LoadConfigs(file))
        Dim warning As New HAT600P.FrmWarning
        warning.Show()
        ' The warning's box is enabled because a picture was loaded; ticking it and accepting
        ' chooses to write the picture along with the configuration.
        Assert.True(warning.CheckBox1.Enabled)
        warning.CheckBox1.Checked = True
        warning.AcceptButton.PerformClick()
        warning.Close()
        ' The configuration write, from step 4, carries the picture to the device.
        RunUntilDone(Common.ComCmd.WConfig, 4)
        Dim line = StandIn.StandardOutput.ReadLineAsync() ' the stand-in tells what it flashed
        Assert.True(line.Wait(5000))
        Assert.Equal("flash: 1056 bytes written " & BitConverter.ToString(picture), line.Result)
        Common.TCPClient.DisConnect() : Common.TCPClient = Nothing
    End Sub

    <Fact>
    Public Sub The_model_read_from_the_device_creates_its_controller()
        Main.NewContr(HAT600P.Enum_ContrName.HAT600PS, "HAT600PS", False)
        ConnectStandIn("HAT660S", 15702)

        ' One call of the status handler reads the model, creates its controller and rebuilds the
        ' tree.
        Main.ComTimer_Handler()
        Assert.Equal("HAT660S", Common.ContrMonitorName)
        Assert.IsType(Of HAT660.HAT660)(HAT600P.Define.CurrentContr)
        Assert.Equal("HAT660S", HAT600P.Define.InitValue(0))                  ' Save and 写入语言包 choose by it
        Assert.Single(Main.TreeView1.Nodes.Find("选项", True))               ' HAT660's tree (the family's key is 交流设置选项)
        Common.TCPClient.DisConnect() : Common.TCPClient = Nothing
    End Sub

    <Fact>
    Public Sub Exit_closes_the_window_and_keeps_the_settings()
        Main.Show()
        Main.NewContr(HAT600P.Enum_ContrName.HAT600P, "HAT600P", False)
        ' ModAddr 7 shows that Exit saves the address along with the model name; it is reset to 1
        ' afterwards for the other tests.
        Common.ModAddr = 7
        Main.ExitToolStripMenuItem.PerformClick()
        Assert.True(Main.IsDisposed)
        Assert.Equal("HAT600P", HAT600P.My.MySettings.Default.ModName)
        Assert.Equal(7, CInt(HAT600P.My.MySettings.Default.ModAddr))
        Common.ModAddr = 1
    End Sub
End Class
