' Runs the main window's connection and configuration commands: port selection, a status timer,
' and read, write and save actions. ComCheck fills the combo box and the Port menu in the same
' order (TCP/IP, USB, then serial ports), so one SelectedIndex points at the matching entry in
' both. Picking a port sets the TCP_IP and USB_Com flags, shows the matching address controls and
' calls OpenCom. TmrAlarm reads shared state (Com_Err, ComData_Err, ContrMonitorName,
' ContrConfigName) to refresh the status bar and enable Read and Write. The Read, Write and Save
' handlers do not talk to the module here; they set ComCmd.RConfig or WConfig and WorkNum, or save
' to a file.
Imports System.IO.Ports
Imports NorleNix.Common
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that the Handles clauses below can bind to their
    ''' events.
    ''' </summary>
    Friend WithEvents PortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents WriteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ModAddrToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PortToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents PicConnToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Warn1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ModAddrToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TmrAlarm As System.Windows.Forms.Timer
    Friend WithEvents Warn2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ModConnToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TXTConnToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents IpAddr1 As Global.UserControl.IpAddr
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

#Region "定义"
    ''' <summary>
    ''' Counts alarm ticks between flips of the model label's yellow highlight. It climbs from 0 to
    ''' 4 and resets on the fifth tick, so at 500 ms per tick the colour flips every 2.5 s.
    ''' </summary>
    Dim ModNameflash As UInt16

    Public Sub ComCheck()
        ' Any failing statement is skipped and the next one runs, so OpenCom at the end is still
        ' reached when a step fails.
        On Error Resume Next
        PortToolStripMenuItem.DropDownItems.Clear()
        PortToolStripComboBox.Items.Clear()
        ' The order added here must match the menu order below, because the menu item is later
        ' found by the combo's SelectedIndex.
        PortToolStripComboBox.Items.Add("TCP/IP")
        PortToolStripComboBox.Items.Add("USB")
        PortToolStripComboBox.Items.AddRange(SerialPort.GetPortNames)

        PortToolStripMenuItem.DropDownItems.Add("TCP/IP")
        PortToolStripMenuItem.DropDownItems.Add("USB")
        Dim i As Byte = 0
        For i = 0 To SerialPort.GetPortNames.GetLength(0) - 1
            PortToolStripMenuItem.DropDownItems.Add(SerialPort.GetPortNames()(i))
        Next
        Dim checkedItem As ToolStripMenuItem
        ' An empty ComPort selects entry 0, which is TCP/IP.
        If ComPort = "" Then
            PortToolStripComboBox.SelectedIndex = 0
            checkedItem = PortToolStripMenuItem.DropDownItems.Item(0)
        Else
            ' A saved port that is no longer listed, for example an unplugged COMx, leaves
            ' SelectedItem as Nothing, so the choice falls back to TCP/IP.
            PortToolStripComboBox.SelectedItem = ComPort
            If PortToolStripComboBox.SelectedItem = Nothing Then
                PortToolStripComboBox.SelectedIndex = 0
            End If
            ' Changing the selection raises PortToolStripComboBox_SelectedIndexChanged, which also
            ' sets the mode flags and calls OpenCom. The OpenCom call below covers the case where
            ' the index did not change and no event fired.
            checkedItem = PortToolStripMenuItem.DropDownItems.Item(PortToolStripComboBox.SelectedIndex)
        End If
        Dim item As ToolStripMenuItem
        ' Clears every check first so that only one port is ever shown as checked, which makes the
        ' menu act like a radio group.
        For Each item In PortToolStripMenuItem.DropDownItems
            item.Checked = False
        Next
        checkedItem.Checked = True
        OpenCom()
    End Sub

    Private Sub RefreshToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripButton.Click
        ' Clears the stale error so the status timer can leave its disconnected branch. It still
        ' stays there while ComData_Err is set.
        Com_Err = False
        ComCheck()
    End Sub

    ''' <summary>
    ''' Runs on user selection, on the menu click below and on ComCheck's selection. It records the
    ''' choice in ComPort and sets the flags before the port is opened.
    ''' </summary>
    Private Sub PortToolStripComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortToolStripComboBox.SelectedIndexChanged
        '把菜单标为勾选
        Dim item As ToolStripMenuItem
        For Each item In PortToolStripMenuItem.DropDownItems
            item.Checked = False
        Next
        Dim checkedItem As ToolStripMenuItem
        checkedItem = PortToolStripMenuItem.DropDownItems.Item(PortToolStripComboBox.SelectedIndex)
        checkedItem.Checked = True
        ' ComPort keeps the entry's text, so ComCheck can reselect it after a rescan.
        ComPort = PortToolStripComboBox.Text
        If ComPort = "TCP/IP" Then
            TCP_IP = True
            USB_Com = False
            ToolStripLabel1.Visible = True
            IpAddr1.Visible = True
            ModAddrToolStripLabel.Visible = False
            ModAddrToolStripComboBox.Visible = False
            ToolStripComboBox1.Visible = False
            ToolStripComboBox2.Visible = False
        ElseIf ComPort = "USB" Then
            TCP_IP = False
            USB_Com = True
            ToolStripLabel1.Visible = False
            IpAddr1.Visible = False
            ModAddrToolStripLabel.Visible = False
            ModAddrToolStripComboBox.Visible = False
            ToolStripComboBox1.Visible = False
            ToolStripComboBox2.Visible = False
        Else
            TCP_IP = False
            USB_Com = False
            ToolStripLabel1.Visible = False
            IpAddr1.Visible = False
            ModAddrToolStripLabel.Visible = True
            ModAddrToolStripComboBox.Visible = True
            ToolStripComboBox1.Visible = True
            ToolStripComboBox2.Visible = True
        End If
        debugPrint("切换了通讯方式@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
        ' Reopens the link with the mode just selected.
        OpenCom()
    End Sub
    ''' <summary>
    ''' A menu click is routed through the combo box. Setting SelectedItem raises the combo's change
    ''' handler, which sets the flags and reopens the port. Clicking the entry that is already
    ''' selected raises no change, so the port is not reopened.
    ''' </summary>
    Private Sub PortToolStripMenuItem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles PortToolStripMenuItem.DropDownItemClicked
        '把菜单标为勾选
        Dim item As ToolStripMenuItem
        For Each item In PortToolStripMenuItem.DropDownItems
            item.Checked = False
        Next
        CType(e.ClickedItem, ToolStripMenuItem).Checked = True
        PortToolStripComboBox.SelectedItem = e.ClickedItem.Text
    End Sub

    Public Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMain.Tick
        ' Any exception from ComTimer_Handler is swallowed so that it does not escape the timer
        ' event; the next tick calls it again.
        Try
            ComTimer_Handler()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub TmrWork_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrAlarm.Tick
        ' The timer is stopped for the whole tick and restarted at the end. The modal MsgBox below
        ' pumps messages, and this keeps it from re-entering the tick.
        TmrAlarm.Stop()
        If ComData_Err Or Com_Err Then
            TmrAlarm.Interval = 500
            ModConnToolStripStatusLabel.BackColor = Color.Transparent
            TXTConnToolStripStatusLabel.Text = Info(info_Text.未连接)
            ' Tag alternates between 0 and 1, so the connect and fault images swap every 500 ms
            ' tick. Whenever Tag is not 1, the fault image is shown next.
            If PicConnToolStripStatusLabel.Tag = 1 Then
                PicConnToolStripStatusLabel.Image = My.Resources.通讯连接
                PicConnToolStripStatusLabel.Tag = 0
            Else
                PicConnToolStripStatusLabel.Image = My.Resources.通讯故障
                PicConnToolStripStatusLabel.Tag = 1
            End If
            ' Read and Write stay disabled while the link or its data is in error, and the alarm
            ' labels are hidden.
            ReadToolStripButton.Enabled = False
            ReadToolStripMenuItem.Enabled = False
            WriteToolStripButton.Enabled = False
            WriteToolStripMenuItem.Enabled = False
            Warn1.Visible = False
            Warn2.Visible = False
        Else
            TmrAlarm.Interval = 500
            TXTConnToolStripStatusLabel.Text = Info(info_Text.已连接) + "-"
            ModConnToolStripStatusLabel.Text = ContrMonitorName
            ' The model label flashes yellow while the connected model differs from the configured
            ' one, paced by ModNameflash.
            If ContrMonitorName <> ContrConfigName Then
                If ModNameflash >= 4 Then
                    ModNameflash = 0
                    If ModConnToolStripStatusLabel.BackColor = Color.Yellow Then
                        ModConnToolStripStatusLabel.BackColor = Color.Transparent
                    Else
                        ModConnToolStripStatusLabel.BackColor = Color.Yellow
                    End If
                Else
                    ModNameflash += 1
                End If
            Else
                ModConnToolStripStatusLabel.BackColor = Color.Transparent
            End If
            PicConnToolStripStatusLabel.Image = My.Resources.通讯正常
            ReadToolStripButton.Enabled = True
            ReadToolStripMenuItem.Enabled = True
            WriteToolStripButton.Enabled = True
            WriteToolStripMenuItem.Enabled = True
            ' The two alarm labels show the 公共故障报警 and 公共警告报警 flags.
            If 公共故障报警 Then
                Warn1.Text = Info(info_Text.严重故障)
                Warn1.Visible = True
            Else
                Warn1.Visible = False
            End If
            If 公共警告报警 Then
                Warn2.Text = Info(info_Text.一般告警)
                Warn2.Visible = True
            Else
                Warn2.Visible = False
            End If

            Dim contrName As String
            ' The prompt appears only once. FirstConnect is set below whatever the user answers,
            ' so cancelling suppresses it from then on.
            If Not FirstConnect Then
                If MsgBox(Info(info_Text.通讯已连接是否读取配置), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    ' Switches to the connected model before reading. Unlike the Read button, an
                    ' unknown name falls through without a switch and the read is still requested.
                    If ContrConfigName <> ContrMonitorName Then
                        ComboBox1.Tag = True
                        contrName = ContrMonitorName
                        If contrName = "HAT600PBI" Then
                            NewContr(Enum_ContrName.HAT600PBI, "HAT600PBI", False)
                        ElseIf contrName = "HAT600PI" Then
                            NewContr(Enum_ContrName.HAT600PI, "HAT600PI", False)
                        ElseIf contrName = "HAT600PB" Then
                            NewContr(Enum_ContrName.HAT600PB, "HAT600PB", False)
                        ElseIf contrName = "HAT600P" Then
                            NewContr(Enum_ContrName.HAT600P, "HAT600P", False)
                        ElseIf contrName = "HAT600PS" Then
                            NewContr(Enum_ContrName.HAT600PS, "HAT600PS", False)
                        ElseIf contrName = "HAT600PT" Then
                            NewContr(Enum_ContrName.HAT600PT, "HAT600PT", False)
                        End If
                        ComboBox1.Tag = False
                    End If
                    ' Raising RConfig and setting WorkNum to 2 queue the read, and the tree is
                    ' rebuilt for the current model.
                    ComCmd.RConfig = True
                    WorkNum = 2
                    _ChangeTreeview()
                End If
                ' ComboBox1.Tag is True while Label2_TextChanged copies the name into
                ' ComboBox1.Text.
                ComboBox1.Tag = True
                Label2.Text = ContrConfigName
                ComboBox1.Tag = False
                FirstConnect = True
            End If


        End If
        TmrAlarm.Start()
    End Sub

    ''' <summary>
    ''' When the connected model differs, it is adopted first. An unknown model name exits before
    ''' any read is requested.
    ''' </summary>
    Private Sub ReadToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadToolStripButton.Click
        '切换控制器
        Dim contrName As String
        If ContrConfigName <> ContrMonitorName Then
            ComboBox1.Tag = True
            contrName = ContrMonitorName
            If contrName = "HAT600PBI" Then
                NewContr(Enum_ContrName.HAT600PBI, "HAT600PBI", False)
            ElseIf contrName = "HAT600PB" Then
                NewContr(Enum_ContrName.HAT600PB, "HAT600PB", False)
            ElseIf contrName = "HAT600PI" Then
                NewContr(Enum_ContrName.HAT600PI, "HAT600PI", False)
            ElseIf contrName = "HAT600P" Then
                NewContr(Enum_ContrName.HAT600P, "HAT600P", False)
            ElseIf contrName = "HAT600PS" Then
                NewContr(Enum_ContrName.HAT600PS, "HAT600PS", False)
            ElseIf contrName = "HAT600PT" Then
                NewContr(Enum_ContrName.HAT600PT, "HAT600PT", False)
            Else
                Exit Sub
            End If
            ComboBox1.Tag = False
            _ChangeTreeview()
            ' After a model switch, ReadUcode is also raised and the tree is rebuilt.
            ComCmd.ReadUcode = True
        End If
        ' The file path is cleared and hidden because the data about to load comes from the
        ' module, not from that file.
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        ComCmd.RConfig = True
        ComboBox1.Tag = True
        Label2.Text = ContrConfigName
        ComboBox1.Tag = False
        If WorkNum <> 2 Then
            WorkNum = 2
        End If
    End Sub

    Private Sub Label2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.TextChanged
        ' Mirrors the label into ComboBox1, so every change of Label2 above also sets the combo's
        ' text.
        ComboBox1.Text = Label2.Text
    End Sub


    Private Sub ReadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadToolStripMenuItem.Click
        ' RConfig is raised here too, so it stays set even when the button handler exits early on
        ' an unknown model.
        ComCmd.RConfig = True
        ReadToolStripButton_Click(sender, e) ' as the button: the connected model first
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Only resets CancelFlag to 0.
        CancelFlag = 0
    End Sub


    Private Sub WriteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteToolStripButton.Click, WriteToolStripMenuItem.Click
        ' The value typed on the open page reaches the data first: a modal dialog toggles the page, which
        ' would read the stored values back over it while ReadValueFlag is set. WConfig is raised last.
        ReadValueFlag = False
        UI_Set_fr_From()
        ' A write is refused while the configured model differs from the connected one.
        If ContrConfigName <> ContrMonitorName Then
            MsgBox(Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        ' With writePicFunc, the warning form must return OK. Without it, a confirmation box must
        ' return OK.
        If writePicFunc Then
            Using Frm As New FrmWarning() ' disposed here: a dropped form dies on Mono's finalizer thread
                If Frm.ShowDialog() <> DialogResult.OK Then Exit Sub
            End Using
            ' The password dialog appears only for OperatePower 0 or 3 and a configured name that
            ' is none of the six listed models. And and Or are not short-circuit operators, so
            ' every test is evaluated.
            If (OperatePower = 0 Or OperatePower = 3) And _
            ContrConfigName <> "HAT600PBI" And _
            ContrConfigName <> "HAT600PI" And ContrConfigName <> "HAT600PB" And _
            ContrConfigName <> "HAT600P" And ContrConfigName <> "HAT600PS" And _
            ContrConfigName <> "HAT600PT" Then '如果是厂家
                ' TopMost and the Frm_MDI owner keep the password dialog above the main window.
                NorleNix.Common.inPw.TopMost = True
                NorleNix.Common.inPw.ShowDialog(Frm_MDI)
            End If
        Else
            If MsgBox(Info(info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, Info(info_Text.警告)) = MsgBoxResult.Ok Then
            Else
                Exit Sub
            End If
        End If
        ' The write is only queued through the WConfig flag and WorkNum 3.
        ComCmd.WConfig = True
        If WorkNum <> 3 Then
            WorkNum = 3
        End If
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        ReadValueFlag = False : UI_Set_fr_From() ' the open page's edit reaches the data before any dialog
        Dim isSaveSuc As Boolean = False

        ' The model in InitValue(0) picks the save routine. The five names listed use this form's
        ' SaveFile; any other value, including HAT600PT, uses CurrentContr.SaveFile.
        Select Case InitValue(0)
            Case "HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS"

                If SaveFile(ToolStripTextBox4.Text) = True Then
                    MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Information, Info(info_Text.保存))
                    isSaveSuc = True
                End If

            Case Else
                If CurrentContr.SaveFile(ToolStripTextBox4.Text) = True Then
                    MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(info_Text.保存))
                    isSaveSuc = True
                End If
        End Select

        ' A failed save, for example after a read has cleared the path, falls back to Save As so
        ' the user can pick a file.
        If isSaveSuc Then
        Else
            SaveAsToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        ReadValueFlag = False : UI_Set_fr_From() ' the open page's edit reaches the data before any dialog
        ' Saves to a user-chosen .hgm file, and the chosen path becomes the one that Save reuses.
        Dim FileDialog As New SaveFileDialog
        Dim str As String
        FileDialog.FileName = ""
        FileDialog.Filter = "Config Files (*.hgm)|*.hgm"
        Try
            If FileDialog.ShowDialog(Me) = DialogResult.OK Then
                str = FileDialog.FileName
                ToolStripTextBox4.Text = str
                ToolStripLabel4.Visible = True
                ToolStripTextBox4.Visible = True

                Select Case InitValue(0)
                    Case "HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS"
                        If SaveFile(ToolStripTextBox4.Text) Then
                            MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Information, Info(info_Text.保存))
                        Else
                            ' On failure the path is cleared and hidden, so a later Save does not
                            ' reuse a path that failed.
                            ToolStripTextBox4.Text = ""
                            ToolStripLabel4.Visible = False
                            ToolStripTextBox4.Visible = False
                            MsgBox(Info(info_Text.文件保存失败), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                        End If

                    Case Else
                        If CurrentContr.SaveFile(ToolStripTextBox4.Text) Then
                            MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(info_Text.保存))
                        Else
                            ToolStripTextBox4.Text = ""
                            ToolStripLabel4.Visible = False
                            ToolStripTextBox4.Visible = False
                            MsgBox(Info(info_Text.文件保存失败), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                        End If
                End Select

            End If

        Catch ex As Exception
            ToolStripTextBox4.Text = ""
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Visible = False
        End Try
        FileDialog.Dispose()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveToolStripButton_Click(sender, e)
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub
    Private Sub 修改密码ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改密码ToolStripMenuItem.Click
        OperateSet.ShowDialog()
    End Sub
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        Dim HelpFile As String = ""
        ' The help file is expected next to the executable.
        HelpFile = Application.StartupPath & "\Help_CN.chm"
        Help.ShowHelp(Me, HelpFile)
    End Sub
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        PrintConfig.Print()
    End Sub
    Private Sub 英文EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 英文EnglishToolStripMenuItem.Click
        ' Applies the language, then reselects the root node, which requires TreeView1 to hold at
        ' least one node. The three controller descriptions are then emptied.
        Language = _Language.English
        ChangeLanguage()
        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)
        Config_string.控制器描述1 = ""
        Config_string.控制器描述2 = ""
        Config_string.控制器描述3 = ""
    End Sub
    Private Sub 简体中文CHSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 简体中文CHSToolStripMenuItem.Click
        ' Same steps as the English handler, with the other language value.
        Language = _Language.简体中文
        ChangeLanguage()
        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)
        Config_string.控制器描述1 = ""
        Config_string.控制器描述2 = ""
        Config_string.控制器描述3 = ""
    End Sub

#End Region

End Class
