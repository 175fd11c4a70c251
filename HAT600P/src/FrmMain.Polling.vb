' Localizes the main MDI form's menus, toolbar, port option boxes and navigation tree into
' Simplified Chinese, Traditional Chinese or English, and runs one polling pass of the connected
' controller per timer tick. ChangeLanguage refills the captions and then calls LoadTree. LoadTree
' builds the tree itself for the five HAT600P family names and hands it to the current controller
' object for other models. ComTimer_Handler applies the toolbar's baud rate and parity to the
' port, reads the device model and runs one Main_Cycle, either the family's Main_Work or a
' controller object built by SetContrClass. State is shared through NorleNix.Common and Define
' fields: language, model names, port settings and the open child form in Common.fr.
Imports System.IO
Imports System.Data.OleDb
Imports System.Math
Imports NorleNix
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any Language value other than Simplified or Traditional Chinese falls to English. Each
    ''' branch puts that language's list in the parity box and the same baud list in the rate box,
    ''' then restores both boxes' texts from the stored _Parity and _BaudRate, so switching language
    ''' keeps the port settings. It ends by rebuilding the tree, so a caller that changes the
    ''' language only needs to call this.
    ''' </summary>
    Public Sub ChangeLanguage()
        If NorleNix.Common.Language = NorleNix.Common._Language.Simpfied_C Then
            ToolStripComboBox2.Items.Clear()
            ToolStripComboBox2.Items.AddRange(Parameter.Partial_C)
            ' GetDisplayStr is given all three language lists plus the stored _Parity, so the
            ' shown text comes from the saved parity and not from the cleared selection.
            ToolStripComboBox2.Text = Common.GetDisplayStr(Parameter.Partial_C, Parameter.Partial_TW, Parameter.Partial_E, NorleNix.Common._Parity)
            ToolStripComboBox1.Items.Clear()
            ToolStripComboBox1.Items.AddRange(Parameter.Bit_C)
            ' The text is the stored rate plus "bps", e.g. 9600 gives "9600bps", which
            ' ToolStripComboBox1_SelectedIndexChanged turns back into 9600 with Val.
            ToolStripComboBox1.Text = NorleNix.Common._BaudRate & "bps"

            Me.FileMenu.Text = "文件(&F)"
            Me.NewToolStripMenuItem.Text = "新建配置(&N)"
            Me.OpenToolStripMenuItem.Text = "打开配置(&O)"
            Me.SaveToolStripMenuItem.Text = "保存配置(&S)"
            Me.SaveAsToolStripMenuItem.Text = "配置另存为(&A)"
            Me.打印PToolStripMenuItem.Text = "打印配置(&P)"
            Me.ExitToolStripMenuItem.Text = "退出(&X)"
            Me.ConnectMenu.Text = "连接(&E)"
            Me.PortToolStripMenuItem.Text = "端口(&U)"
            Me.ReadToolStripMenuItem.Text = "读取配置(&R)"
            Me.WriteToolStripMenuItem.Text = "写入配置(&W)"
            Me.写入语言包ToolStripMenuItem.Text = "写入语言包"
            Me.修改密码ToolStripMenuItem.Text = "修改密码"
            Me.HelpMenu.Text = "帮助(&H)"
            Me.IndexToolStripMenuItem.Text = "目录"
            Me.AboutToolStripMenuItem.Text = "关于(&A) ..."

            Me.NewToolStripButton.ToolTipText = "新建配置"
            Me.OpenToolStripButton.ToolTipText = "打开配置"
            Me.SaveToolStripButton.ToolTipText = "保存配置"
            Me.ReadToolStripButton.ToolTipText = "读取配置"
            Me.WriteToolStripButton.ToolTipText = "写入配置"
            Me.RefreshToolStripButton.Text = "刷新端口 "
            Me.RefreshToolStripButton.ToolTipText = "刷新端口"
            Me.ModAddrToolStripLabel.Text = "模块地址:"
            Me.PortToolStripLabel.Text = "端口:"

            Me.ToolStripLabel4.Text = "配置文件"
            Me.StateToolStripStatusLabel.Text = "通讯状态"

            Me.BtnCancel.Text = "取消"
            Me.Label3.Text = "型号"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Traditional_C Then
            Me.ToolStripComboBox2.Items.Clear()
            Me.ToolStripComboBox2.Items.AddRange(Parameter.Partial_TW)
            Me.ToolStripComboBox2.Text = Common.GetDisplayStr(Parameter.Partial_C, Parameter.Partial_TW, Parameter.Partial_E, NorleNix.Common._Parity)
            Me.ToolStripComboBox1.Items.Clear()
            Me.ToolStripComboBox1.Items.AddRange(Parameter.Bit_C)
            Me.ToolStripComboBox1.Text = NorleNix.Common._BaudRate & "bps"

            Me.FileMenu.Text = "文件(&F)"
            Me.NewToolStripMenuItem.Text = "新建配置(&N)"
            Me.OpenToolStripMenuItem.Text = "打開配置(&O)"
            Me.SaveToolStripMenuItem.Text = "保存配置(&S)"
            Me.SaveAsToolStripMenuItem.Text = "配置另存爲(&A)"
            Me.打印PToolStripMenuItem.Text = "打印配置(&P)"
            Me.ExitToolStripMenuItem.Text = "退出(&X)"
            Me.ConnectMenu.Text = "連接(&E)"
            Me.PortToolStripMenuItem.Text = "端口(&U)"
            Me.ReadToolStripMenuItem.Text = "讀取配置(&R)"
            Me.WriteToolStripMenuItem.Text = "寫入配置(&W)"
            Me.写入语言包ToolStripMenuItem.Text = "寫入語言包"
            Me.修改密码ToolStripMenuItem.Text = "修改密碼"
            Me.HelpMenu.Text = "幫助(&H)"
            Me.IndexToolStripMenuItem.Text = "目錄"
            Me.AboutToolStripMenuItem.Text = "關于(&A) ..."

            Me.NewToolStripButton.ToolTipText = "新建配置"
            Me.OpenToolStripButton.ToolTipText = "打開配置"
            Me.SaveToolStripButton.ToolTipText = "保存配置"
            Me.ReadToolStripButton.ToolTipText = "讀取配置"
            Me.WriteToolStripButton.ToolTipText = "寫入配置"
            Me.RefreshToolStripButton.Text = "刷新端口 "
            Me.RefreshToolStripButton.ToolTipText = "刷新端口"
            Me.ModAddrToolStripLabel.Text = "模塊地址:"
            Me.PortToolStripLabel.Text = "端口:"

            Me.ToolStripLabel4.Text = "配置文件"
            Me.StateToolStripStatusLabel.Text = "通訊狀態"

            Me.BtnCancel.Text = "取消"
            Me.Label3.Text = "型號"
        Else
            Me.ToolStripComboBox2.Items.Clear()
            Me.ToolStripComboBox2.Items.AddRange(Parameter.Partial_E)
            Me.ToolStripComboBox2.Text = Common.GetDisplayStr(Parameter.Partial_C, Parameter.Partial_TW, Parameter.Partial_E, NorleNix.Common._Parity)
            Me.ToolStripComboBox1.Items.Clear()
            Me.ToolStripComboBox1.Items.AddRange(Parameter.Bit_C)
            Me.ToolStripComboBox1.Text = NorleNix.Common._BaudRate & "bps"

            Me.FileMenu.Text = "&File"
            Me.NewToolStripMenuItem.Text = "&New"
            Me.OpenToolStripMenuItem.Text = "&Open"
            Me.SaveToolStripMenuItem.Text = "&Save"
            Me.SaveAsToolStripMenuItem.Text = "Save As(&A)"
            Me.打印PToolStripMenuItem.Text = "&Print"
            Me.ExitToolStripMenuItem.Text = "&Exit"
            Me.ConnectMenu.Text = "&Connection"
            Me.PortToolStripMenuItem.Text = "&COM"
            Me.ReadToolStripMenuItem.Text = "&Read Config"
            Me.WriteToolStripMenuItem.Text = "&Write Config"
            Me.写入语言包ToolStripMenuItem.Text = "Language pack"
            Me.修改密码ToolStripMenuItem.Text = "Change password"
            Me.HelpMenu.Text = "&Help"
            Me.IndexToolStripMenuItem.Text = "&Content"
            Me.AboutToolStripMenuItem.Text = "&About ..."

            Me.NewToolStripButton.ToolTipText = "New"
            Me.OpenToolStripButton.ToolTipText = "Open"
            Me.SaveToolStripButton.ToolTipText = "Save"
            Me.ReadToolStripButton.ToolTipText = "Read Config"
            Me.WriteToolStripButton.ToolTipText = "Write Config"
            Me.RefreshToolStripButton.Text = "Refurbish"
            Me.RefreshToolStripButton.ToolTipText = "Refurbish COM"
            Me.ModAddrToolStripLabel.Text = "Module Addr:"
            Me.PortToolStripLabel.Text = "COM:"

            Me.ToolStripLabel4.Text = "Config File:"
            Me.StateToolStripStatusLabel.Text = "COM State "

            Me.BtnCancel.Text = "Cancel"
            Me.Label3.Text = "Model"
        End If

        LoadTree()
    End Sub
    ''' <summary>
    ''' For the five HAT600P family names the tree is built here; for every other model
    ''' Define.CurrentContr fills it, and while that is Nothing the old nodes are left as they are.
    ''' Keys are always the Simplified Chinese names in every language, so lookups by key work
    ''' whatever text is shown.
    ''' </summary>
    Private Sub LoadTree()
        If NorleNix.Common.ContrConfigName = "HAT600PBI" Or NorleNix.Common.ContrConfigName = "HAT600PI" Or NorleNix.Common.ContrConfigName = "HAT600PB" Or NorleNix.Common.ContrConfigName = "HAT600P" Or NorleNix.Common.ContrConfigName = "HAT600PS" Then
            If NorleNix.Common.Language = NorleNix.Common._Language.Simpfied_C Then
                Me.TreeView1.Nodes.Clear()
                Me.TreeView1.BeginUpdate()
                Me.TreeView1.Nodes.Add("模块配置", "模块配置")
                ' Roots are reached by index afterwards: 0 is configuration, 1 monitoring, 2
                ' calibration, so the order of the three root Adds must not change.
                With Me.TreeView1.Nodes(0).Nodes
                    .Add("交流设置", "交流设置")
                    .Add("开关设置", "开关设置")
                    .Add("发电机组设置", "发电机组设置")
                    .Add("定时开停机设置", "定时开停机设置")
                    .Add("负载设置", "负载设置")
                    .Add("输入口", "可编程输入设置")
                    .Add("输出口", "可编程输出设置")
                    .Add("模块设置", "模块设置")
                    ' The network node is added only for HAT600PS and HAT600PBI. The sync node
                    ' under the switch node is added only for HAT600PS.
                    If NorleNix.Common.ContrConfigName = "HAT600PS" Or NorleNix.Common.ContrConfigName = "HAT600PBI" Then
                        .Add("网络设置", "网络设置")
                    End If
                End With
                ' This lookup uses the key given in the Add above, not the visible text, which
                ' differs per branch.
                With Me.TreeView1.Nodes(0).Nodes("交流设置").Nodes
                    .Add("交流设置选项", "选项")
                    .Add("交流设置延时", "延时")
                    .Add("交流设置电压", "电压")
                    .Add("交流设置频率", "频率")
                End With
                With Me.TreeView1.Nodes(0).Nodes("开关设置").Nodes
                    .Add("开关", "开关")
                    If NorleNix.Common.ContrConfigName = "HAT600PS" Then
                        .Add("同步", "同步")
                    End If
                End With
                With Me.TreeView1.Nodes(0).Nodes("输出口").Nodes
                    .Add("输出口设置", "输出口设置")
                    .Add("自定义组合输出1-2", "自定义组合输出1-2")
                    .Add("自定义组合输出3-4", "自定义组合输出3-4")
                    .Add("自定义组合输出5-6", "自定义组合输出5-6")
                End With
                Me.TreeView1.Nodes.Add("模块监控", "模块监控")

                With Me.TreeView1.Nodes(1).Nodes
                    .Add("实时监控", "实时监控")
                    .Add("电力监控1", "电力监控1")
                    .Add("电力监控2", "电力监控2")
                    .Add("谐波分析", "谐波分析")
                    .Add("历史记录", "历史记录")
                    ' The key and the text differ here: the node keyed 数据分析 is displayed as the
                    ' black box page.
                    .Add("数据分析", "黑匣子")
                End With
                Me.TreeView1.Nodes.Add("模块校准", "模块校准")
                With Me.TreeView1.Nodes(2).Nodes
                    .Add("日期/时间及累计数据", "日期/时间及累计数据")
                    .Add("通讯设置", "通讯设置")
                End With

                ' Pairs with BeginUpdate above, so the tree repaints once after every node exists.
                Me.TreeView1.EndUpdate()
            ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Traditional_C Then
                Me.TreeView1.Nodes.Clear()
                Me.TreeView1.BeginUpdate()
                Me.TreeView1.Nodes.Add("模块配置", "模塊配置")

                With Me.TreeView1.Nodes(0).Nodes
                    .Add("交流设置", "交流設置")
                    .Add("开关设置", "開關設置")
                    .Add("发电机组设置", "發電機組設置")
                    .Add("定时开停机设置", "定時開停機設置")
                    .Add("负载设置", "負載設置")
                    .Add("输入口", "可程式Aux輸入設定")
                    .Add("输出口", "可程式Aux輸出設定")
                    .Add("模块设置", "模組設定")
                    If NorleNix.Common.ContrConfigName = "HAT600PS" Or NorleNix.Common.ContrConfigName = "HAT600PBI" Then
                        .Add("网络设置", "網絡設置")
                    End If
                End With
                With Me.TreeView1.Nodes(0).Nodes("交流设置").Nodes
                    .Add("交流设置选项", "選項")
                    .Add("交流设置延时", "延時")
                    .Add("交流设置电压", "電壓")
                    .Add("交流设置频率", "頻率")
                End With
                With Me.TreeView1.Nodes(0).Nodes("开关设置").Nodes
                    .Add("开关", "開關")
                    If NorleNix.Common.ContrConfigName = "HAT600PS" Then
                        .Add("同步", "同步")
                    End If
                End With
                With Me.TreeView1.Nodes(0).Nodes("输出口").Nodes
                    .Add("输出口设置", "輸出口設置")
                    .Add("自定义组合输出1-2", "自定義組合輸出1-2")
                    .Add("自定义组合输出3-4", "自定義組合輸出3-4")
                    .Add("自定义组合输出5-6", "自定義組合輸出5-6")
                End With
                Me.TreeView1.Nodes.Add("模块监控", "模塊監控")

                With Me.TreeView1.Nodes(1).Nodes
                    .Add("实时监控", "實時監控")
                    .Add("电力监控1", "電力監控1")
                    .Add("电力监控2", "電力監控2")
                    .Add("谐波分析", "諧波分析")
                    .Add("历史记录", "歷史記錄")
                    .Add("数据分析", "黑匣子")
                End With
                Me.TreeView1.Nodes.Add("模块校准", "模塊校準")
                With Me.TreeView1.Nodes(2).Nodes
                    .Add("日期/时间及累计数据", "日期/時間及累計數據")
                    .Add("通讯设置", "通訊設置")
                End With
                Me.TreeView1.EndUpdate()
            Else
                ' Same keys and structure as the two Chinese branches, so a node added to one
                ' branch must be added to all three.
                Me.TreeView1.Nodes.Clear()
                Me.TreeView1.BeginUpdate()
                Me.TreeView1.Nodes.Add("模块配置", "Module")

                With Me.TreeView1.Nodes(0).Nodes
                    .Add("交流设置", "AC Config")
                    .Add("开关设置", "Switch Config")
                    .Add("发电机组设置", "Genset Config")
                    .Add("定时开停机设置", "Scheduler Config")
                    .Add("负载设置", "Load Config")
                    .Add("输入口", "Digital Inputs Config")
                    .Add("输出口", "Relay Outputs Config")
                    .Add("模块设置", "Module  Config")
                    If NorleNix.Common.ContrConfigName = "HAT600PS" Or NorleNix.Common.ContrConfigName = "HAT600PBI" Then
                        .Add("网络设置", "Network Settings")
                    End If
                End With
                With Me.TreeView1.Nodes(0).Nodes("交流设置").Nodes
                    .Add("交流设置选项", "Options")
                    .Add("交流设置延时", "Delay")
                    .Add("交流设置电压", "Voltage")
                    .Add("交流设置频率", "Frequency")
                End With
                With Me.TreeView1.Nodes(0).Nodes("开关设置").Nodes
                    .Add("开关", "Switch")
                    If NorleNix.Common.ContrConfigName = "HAT600PS" Then
                        .Add("同步", "Sync")
                    End If
                End With
                With Me.TreeView1.Nodes(0).Nodes("输出口").Nodes
                    .Add("输出口设置", "Relay Outputs")
                    .Add("自定义组合输出1-2", "Combined Output 1-2")
                    .Add("自定义组合输出3-4", "Combined Output 3-4")
                    .Add("自定义组合输出5-6", "Combined Output 5-6")
                End With
                Me.TreeView1.Nodes.Add("模块监控", "Module Monitoring")

                With Me.TreeView1.Nodes(1).Nodes
                    .Add("实时监控", "Monitoring")
                    .Add("电力监控1", "Electricity Display 1")
                    .Add("电力监控2", "Electricity Display 2")
                    .Add("谐波分析", "Harmonics Analysis")
                    .Add("历史记录", "Historical  Records")
                    .Add("数据分析", "Black Box")
                End With
                Me.TreeView1.Nodes.Add("模块校准", "Module Calibrate")
                With Me.TreeView1.Nodes(2).Nodes
                    .Add("日期/时间及累计数据", "Date/Time and Accumulation")
                    .Add("通讯设置", "Communication")
                End With
                Me.TreeView1.EndUpdate()
            End If
        Else
            ' Before the first controller object exists, nothing is rebuilt here.
            If Not Define.CurrentContr Is Nothing Then
                Define.CurrentContr.LoadTree(Me.TreeView1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hidden toggle for the calibration node. Ctrl+J (character 10) then Ctrl+Z (character 26)
    ''' builds KeyName "JZ", and any other key empties it. The match is exact: Ctrl+J, Ctrl+J,
    ''' Ctrl+Z gives "JJZ", which does not match until another key clears the buffer.
    ''' </summary>
    Private Sub FrmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(10) Then
            KeyName = KeyName & "J"
        ElseIf e.KeyChar = Chr(26) Then
            KeyName = KeyName & "Z"
        Else
            KeyName = ""
        End If

        If KeyName = "JZ" Then
            ' The same AdjustNode object is removed or re-added, so each completed sequence flips
            ' it. When it is added it is relabelled in the current language and selected. Nodes(2)
            ' must exist, which holds for the tree LoadTree builds.
            If Me.TreeView1.Nodes(2).Nodes.Contains(AdjustNode) Then
                AdjustNode.Remove()
            Else
                If NorleNix.Common.Language = NorleNix.Common._Language.Simpfied_C Then
                    AdjustNode.Text = "数据校准"
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Traditional_C Then
                    AdjustNode.Text = "數據校準"
                Else
                    AdjustNode.Text = "Module Adjust"
                End If
                Me.TreeView1.Nodes(2).Nodes.Add(AdjustNode)
                Me.TreeView1.SelectedNode = AdjustNode
            End If
            ' Cleared after a match, so the next toggle needs the full sequence again.
            KeyName = ""
        End If
    End Sub

    ''' <summary>
    ''' These three wrappers let code off the UI thread reach the shared UI helpers in Common.
    ''' Invoke blocks the caller until the form's thread has run the helper; on the UI thread the
    ''' helper is called directly.
    ''' </summary>
    Private Sub _MsgboxShow(ByVal str As String)
        If Me.InvokeRequired Then
            Me.Invoke(New NorleNix.Common.De_MsgboxShow(AddressOf NorleNix.Common.UI_MsgboxShow), str)
        Else
            NorleNix.Common.UI_MsgboxShow(str)
        End If
    End Sub
    Private Sub _Set_fr_Form()
        If Me.InvokeRequired Then
            Me.Invoke(New NorleNix.Common.De_Set_fr_From(AddressOf NorleNix.Common.UI_Set_fr_From))
        Else
            NorleNix.Common.UI_Set_fr_From()
        End If
    End Sub
    Private Sub _ProgressBarShow(ByVal value As Integer)
        If Me.InvokeRequired Then
            Me.Invoke(New NorleNix.Common.De_ProgressBarShow(AddressOf NorleNix.Common.UI_ProgressBarShow), value)
        Else
            NorleNix.Common.UI_ProgressBarShow(value)
        End If
    End Sub

    ''' <summary>
    ''' The form is chosen by the model in Define.InitValue(0): the 880, 820, 660 and 600PT names
    ''' get their own project's form, and anything else gets the default instance. The previous
    ''' child page is closed first so only one is open. The new one is shown maximized inside this
    ''' MDI window without a control box, and its title goes to Label1.
    ''' </summary>
    Private Sub 写入语言包ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 写入语言包ToolStripMenuItem.Click
        If NorleNix.Common.fr IsNot Nothing Then NorleNix.Common.fr.Close()
        If Define.InitValue(0) = "HAT880" Or Define.InitValue(0) = "HAT880S" Then
            NorleNix.Common.fr = New HAT600Reserv2.Frm_WriteLanguage880
        ElseIf Define.InitValue(0) = "HAT820" Or Define.InitValue(0) = "HAT820S" Then
            NorleNix.Common.fr = New HAT600Reserv1.Frm_WriteLanguage820
        ElseIf Define.InitValue(0) = "HAT660S" Or Define.InitValue(0) = "HAT660B" Or Define.InitValue(0) = "HAT660BI" Then
            NorleNix.Common.fr = New HAT660.Frm_WriteLanguage
        ElseIf Define.InitValue(0) = "HAT600PT" Then
            NorleNix.Common.fr = New HAT600PT.Frm_WriteLanguage
        Else
            NorleNix.Common.fr = Frm_WriteLanguage
        End If
        NorleNix.Common.fr.AutoScroll = True
        NorleNix.Common.fr.MdiParent = Me
        NorleNix.Common.fr.ControlBox = False
        NorleNix.Common.fr.WindowState = System.Windows.Forms.FormWindowState.Maximized
        NorleNix.Common.fr.BackColor = Color.White
        NorleNix.Common.fr.Show()
        Me.Label1.Text = NorleNix.Common.fr.Text
    End Sub

    ''' <summary>
    ''' Calls itself through Invoke when on another thread, so the rebuild always runs on the UI
    ''' thread. Selecting Nodes(0) needs the rebuilt tree to have at least one root.
    ''' </summary>
    Public Sub _ChangeTreeview()
        If Me.InvokeRequired Then
            Me.Invoke(New NorleNix.Common.De_ChangeTreeview(AddressOf _ChangeTreeview))
        Else
            ChangeLanguage()
            Me.TreeView1.SelectedNode = Me.TreeView1.Nodes(0)
        End If
    End Sub

    ''' <summary>
    ''' Besides rebuilding captions and tree, it opens and selects the first root and empties the
    ''' three controller description strings.
    ''' </summary>
    Private Sub 繁体中文ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 繁体中文ToolStripMenuItem.Click
        NorleNix.Common.Language = NorleNix.Common._Language.Traditional_C
        ChangeLanguage()

        Me.TreeView1.Nodes(0).Expand()
        Me.TreeView1.SelectedNode = Me.TreeView1.Nodes(0)

        Define.Config_string.控制器描述1 = ""
        Define.Config_string.控制器描述2 = ""
        Define.Config_string.控制器描述3 = ""
    End Sub
    Private Sub FrmMain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
    End Sub

    ''' <summary>
    ''' One polling pass. TimerMain is disabled during the pass and re-enabled at the end or in the
    ''' Catch, so passes never overlap and an exception does not stop polling. After an error flag
    ''' the next interval is 50 ms; otherwise it is 1 ms.
    ''' </summary>
    Public Sub ComTimer_Handler()
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            TimerMain.Interval = 50
            times = -1
        Else
            TimerMain.Interval = 1
        End If
        Try
            TimerMain.Enabled = False
            ' Com_Refresh is a one-shot request: it is cleared before the port is reopened, and
            ' the result of OpenCom is not acted on here.
            If NorleNix.Common.Com_Refresh Then
                NorleNix.Common.Com_Refresh = False
                If Not Common.OpenCom() Then
                End If
            End If

            ' The toolbar boxes only store the baud rate and parity in Common. They reach the port
            ' here on the next pass, and only when they differ from the port's current values.
            If Not NorleNix.Common.COM.BaudRate = NorleNix.Common._BaudRate Then
                NorleNix.Common.debugPrint("开始切换_BaudRate @@@@@@@@@@@@@@@@ .COM.BaudRate" & NorleNix.Common.COM.BaudRate & "_BaudRate" & NorleNix.Common._BaudRate, False)
                NorleNix.Common.COM.BaudRate = NorleNix.Common._BaudRate
            End If
            If Not NorleNix.Common.COM.Parity = NorleNix.Common._Parity Then
                NorleNix.Common.COM.Parity = NorleNix.Common._Parity
                NorleNix.Common.debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If

            ' After a port error, the countdown base tempInterval goes back to 0.
            If NorleNix.Common.Com_Err Then
                tempInterval = 0   '这个是定值 拿来给times用的，需要重置
            End If
            times = tempInterval '每次读取都会修改td，en，

            NorleNix.Common.debugPrint("主程序读取型号", False)
            ' A failed model read sets WorkNum to 0, and the pass still continues to the work
            ' cycle.
            If Not Common.ReadMoudleInfo() Then  '读取型号 
                NorleNix.Common.WorkNum = 0
            Else

            End If
            ' Counts times down by one per pass and reloads it from tempInterval at 0 or below.
            ' E.g. with tempInterval 3, times is 3 before the read and 2 after this line; with
            ' tempInterval 0 it stays 0.
            times = IIf(times <= 0, tempInterval, times - 1)
            ' Family models run the project's own Main_Work cycle; every other model runs through
            ' a controller object.
            If NorleNix.Common.ContrMonitorName = "HAT600PBI" Or NorleNix.Common.ContrMonitorName = "HAT600PI" Or NorleNix.Common.ContrMonitorName = "HAT600PB" Or NorleNix.Common.ContrMonitorName = "HAT600P" Or NorleNix.Common.ContrMonitorName = "HAT600PS" Then
                Main_Work.Main_Cycle()
            Else
                If Define.CurrentContr Is Nothing Then
                    ' On the first pass for another model, the controller is built from
                    ' ContrMonitorName. If SetContrClass does not know the name, CurrentContr
                    ' stays Nothing, no cycle runs this pass, and the next pass tries again.
                    SetContrClass(Define.CurrentContr, True)
                    ' The device's model is now the configured one: its data, the label and the tree follow it.
                    If Define.CurrentContr IsNot Nothing Then
                        ' Any open page belongs to the previous model, so it is closed and
                        ' Common.fr cleared before the captions and tree are rebuilt from the new
                        ' controller.
                        If NorleNix.Common.fr IsNot Nothing Then NorleNix.Common.fr.Close() : NorleNix.Common.fr = Nothing
                        InitValue(0) = NorleNix.Common.ContrConfigName
                        打印PToolStripMenuItem.Visible = False ' Print is the family's (PrintConfig)
                        ChangeLanguage()
                        ComboBox1.Tag = True : Label2.Text = NorleNix.Common.ContrConfigName : ComboBox1.Tag = False
                    End If
                Else
                    ' When the configured model differs from the one the device reports, a monitor
                    ' controller is built with ifSetContrName False and cycled instead of
                    ' CurrentContr. SetContrClass runs on every such pass, so a new object is made
                    ' each time. With an unknown name the previous CurrentMonitorContr is cycled;
                    ' if that is Nothing, the call throws and the Catch logs it.
                    If NorleNix.Common.ContrConfigName <> NorleNix.Common.ContrMonitorName Then '只在切换机型的时候初始化调用一次
                        SetContrClass(Define.CurrentMonitorContr, False)
                        Define.CurrentMonitorContr.Main_Cycle()
                    Else
                        Define.CurrentContr.Main_Cycle()
                    End If
                End If
            End If

            TimerMain.Enabled = True

        Catch ex As Exception
            ' Re-enabled first so one failed pass leaves polling running; the error is only
            ' logged, with a millisecond timestamp.
            TimerMain.Enabled = True
            NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ComTimer_Handler,异常 重启啦！！！！！！！！！！！！！！！！！！！！！！！！！！！！！！" & ex.ToString, False)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the reported model name to its controller class and assigns it through the ByRef
    ''' parameter, which is why callers pass the Define field itself. The S and B/BI variants share
    ''' one class and receive the exact name. For any other name, contr keeps its previous value.
    ''' </summary>
    Private Sub SetContrClass(ByRef contr As NorleNix.Common, Optional ifSetContrName As Boolean = True)
        Select Case NorleNix.Common.ContrMonitorName
            Case "HAT880S"
                contr = New HAT600Reserv2.HAT880(NorleNix.Common.ContrMonitorName, ifSetContrName)
            Case "HAT880"
                contr = New HAT600Reserv2.HAT880(NorleNix.Common.ContrMonitorName, ifSetContrName)
            Case "HAT820"
                contr = New HAT600Reserv1.HAT820(NorleNix.Common.ContrMonitorName, ifSetContrName)
            Case "HAT820S"
                contr = New HAT600Reserv1.HAT820(NorleNix.Common.ContrMonitorName, ifSetContrName)
            Case "HAT660S"
                contr = New HAT660.HAT660(NorleNix.Common.ContrMonitorName, ifSetContrName)
            Case "HAT660B"
                contr = New HAT660.HAT660(NorleNix.Common.ContrMonitorName, ifSetContrName)
            Case "HAT660BI"
                contr = New HAT660.HAT660(NorleNix.Common.ContrMonitorName, ifSetContrName)
            Case "HAT600PT"
                contr = New HAT600PT.HAT600PT(NorleNix.Common.ContrMonitorName, ifSetContrName)
        End Select
    End Sub
    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Val reads the leading number, so "9600bps" gives 9600. The port itself changes on the
        ' next polling pass.
        NorleNix.Common._BaudRate = CInt(Val(ToolStripComboBox1.Text))
        NorleNix.Common.debugPrint("ToolStripComboBox1.SelectedItem:" & NorleNix.Common._BaudRate, False)
    End Sub

    Private Sub ToolStripComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        ' The index is stored directly as the parity value, so the items of Partial_C, Partial_TW
        ' and Partial_E must be in the order of the values COM.Parity takes.
        NorleNix.Common._Parity = ToolStripComboBox2.SelectedIndex
        NorleNix.Common.debugPrint("@@@@@@@@@@@@切换Parity为" & NorleNix.Common._Parity, False)
    End Sub

    Private Sub ToolStripLabel1_LocationChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripLabel1.LocationChanged

    End Sub

    ''' <summary>
    ''' All four octets are stored on every change. A reconnect happens only in TCP mode with a live
    ''' client: that client is disconnected and dropped, then OpenCom runs after the fields hold the
    ''' new address.
    ''' </summary>
    Private Sub IpAddr1_IpAddr_ValueChange(sender As System.Object, e As System.EventArgs) Handles IpAddr1.IpAddr_ValueChange
        NorleNix.Common.ip1 = IpAddr1.Addr1
        NorleNix.Common.ip2 = IpAddr1.Addr2
        NorleNix.Common.ip3 = IpAddr1.Addr3
        NorleNix.Common.ip4 = IpAddr1.Addr4
        If NorleNix.Common.TCP_IP Then '已经是TCP_IP的话，切换ip号时候重连。
            If Not NorleNix.Common.TCPClient Is Nothing Then
                NorleNix.Common.TCPClient.DisConnect()
                NorleNix.Common.TCPClient = Nothing
                Common.OpenCom()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reuses the model box handler with Nothing for the event arguments, so that handler must not
    ''' read e.
    ''' </summary>
    Private Sub NewToolStripButton_ButtonClick(sender As System.Object, e As System.EventArgs) Handles NewToolStripButton.ButtonClick
        ComboBox1_SelectedIndexChanged(ComboBox1, Nothing)
    End Sub
End Class
