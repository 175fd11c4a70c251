Imports NorleNix.Common
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>Keys typed so far of the Ctrl+J, Ctrl+Z sequence (FrmMain_KeyPress).</summary>
    Dim KeyName As String = ""
    ''' <summary>The hidden calibration node; its key is the one the pages dispatch on.</summary>
    Dim AdjustNode As New TreeNode With {.Name = "数据校准"}
    ''' <summary>Poll countdown of ComTimer_Handler.</summary>
    Dim times, tempInterval As Integer
    ''' <summary>Set once the "connected, read the configuration?" prompt has been shown.</summary>
    Friend FirstConnect As Boolean

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SysInit()
        Main_Work.Works()
        ReDim JZDataBuf(41)
        Frm_MDI = Me
        TopLable = Label1
        LableModeName = Label2
        NorleNix.Common.ProgressBar = ToolStripProgressBar1
        ExitButton = BtnCancel
        NorleNix.Common.inPw = New NorleNix.Frm_InputPassword
        AddHandler Main_Work.Ev_MsgboxShow, AddressOf _MsgboxShow
        AddHandler Main_Work.Ev_ProgressBarShow, AddressOf _ProgressBarShow
        AddHandler Main_Work.Ev_Set_fr_From, AddressOf _Set_fr_Form
        AddHandler Main_Work.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        AddHandler HAT660.WorkMain_660.Ev_Set_fr_From, AddressOf _Set_fr_Form
        AddHandler HAT660.WorkMain_660.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        AddHandler HAT600PT.WorkMain_HAT600PT.Ev_Set_fr_From, AddressOf _Set_fr_Form
        AddHandler HAT600PT.WorkMain_HAT600PT.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        AddHandler HAT600Reserv2.WorkMain_880.Ev_Set_fr_From, AddressOf _Set_fr_Form
        AddHandler HAT600Reserv2.WorkMain_880.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        AddHandler HAT600Reserv1.WorkMain_820.Ev_Set_fr_From, AddressOf _Set_fr_Form
        AddHandler HAT600Reserv1.WorkMain_820.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        InitValue(0) = ContrConfigName
        ' SetContrClass builds the controller of ContrMonitorName; here the configured model's.
        Dim monitorName As String = ContrMonitorName
        ContrMonitorName = ContrConfigName
        SetContrClass(Define.CurrentContr, True)
        ContrMonitorName = monitorName
        打印PToolStripMenuItem.Visible = CurrentContr Is Nothing
        ChangeLanguage()
        ComboBox1.Tag = True
        Label2.Text = ContrConfigName
        ComboBox1.Tag = False
        ' Read all four first: setting Addr1 raises IpAddr_ValueChange, which copies the box back.
        Dim ip() As Integer = {ip1, ip2, ip3, ip4}
        IpAddr1.Addr1 = ip(0) : IpAddr1.Addr2 = ip(1) : IpAddr1.Addr3 = ip(2) : IpAddr1.Addr4 = ip(3)
        ModAddrToolStripComboBox.SelectedItem = CShort(ModAddr)
        ComCheck()
        TmrAlarm.Start()
        isLoad = True
    End Sub

    ''' <summary>The first tree node opens its page once the window is there to hold it.</summary>
    Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If TreeView1.Nodes.Count > 0 Then TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.ModName = ContrConfigName
        My.Settings.ModAddr = ModAddr
        My.Settings.Language = Language
        My.Settings.ComPort = ComPort
        My.Settings.User1 = OperatePW(0, 0)
        My.Settings.User2 = OperatePW(0, 1)
        My.Settings.Admin = OperatePW(1, 0)
        My.Settings.BaudRate = _BaudRate
        My.Settings.Parity = _Parity
        My.Settings.ip1 = ip1 : My.Settings.ip2 = ip2 : My.Settings.ip3 = ip3 : My.Settings.ip4 = ip4
    End Sub

    ''' <summary>The work loops outlive the window: a closed window is no longer called from them.</summary>
    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Main_Work.Ev_MsgboxShow, AddressOf _MsgboxShow
        RemoveHandler Main_Work.Ev_ProgressBarShow, AddressOf _ProgressBarShow
        RemoveHandler Main_Work.Ev_Set_fr_From, AddressOf _Set_fr_Form
        RemoveHandler Main_Work.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        RemoveHandler HAT660.WorkMain_660.Ev_Set_fr_From, AddressOf _Set_fr_Form
        RemoveHandler HAT660.WorkMain_660.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        RemoveHandler HAT600PT.WorkMain_HAT600PT.Ev_Set_fr_From, AddressOf _Set_fr_Form
        RemoveHandler HAT600PT.WorkMain_HAT600PT.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        RemoveHandler HAT600Reserv2.WorkMain_880.Ev_Set_fr_From, AddressOf _Set_fr_Form
        RemoveHandler HAT600Reserv2.WorkMain_880.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        RemoveHandler HAT600Reserv1.WorkMain_820.Ev_Set_fr_From, AddressOf _Set_fr_Form
        RemoveHandler HAT600Reserv1.WorkMain_820.Ev_ChangeTreeview, AddressOf _ChangeTreeview
        ' Mono's DoEvents (the work loop's waits) swallows the quit message of the closing main window, so
        ' the program (when it runs as itself) would keep running without it: it ends here, keeping the settings as on exit.
        If Reflection.Assembly.GetEntryAssembly() Is GetType(FrmMain).Assembly Then
            My.Settings.Save()
            ' The tool strips' hosted boxes and the forms are disposed first: one left to the finalizer thread at
            ' exit kills the program there (Mono disposes neither with the window).
            For Each host As ToolStripItem In {PortToolStripComboBox, ModAddrToolStripComboBox, ToolStripComboBox1, ToolStripComboBox2, ToolStripTextBox4, ToolStripProgressBar1}
                host.Dispose()
            Next
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                f.Dispose()
            Next
            Environment.Exit(0)
        End If
    End Sub

    ''' <summary>
    ''' Makes name the configured model of the HAT600P family (HAT600PT through its controller), as
    ''' the HAT660 menu handlers do for theirs; ask shows the "new" confirmation first.
    ''' </summary>
    Friend Sub NewContr(ByVal id As Enum_ContrName, ByVal name As String, ByVal ask As Boolean)
        If ask AndAlso MsgBox(Common.Info(Parameter.info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(Parameter.info_Text.警告)) <> MsgBoxResult.Ok Then Exit Sub
        If fr IsNot Nothing Then fr.Close()
        InitValue(0) = name
        ContrConfigName = name
        If id = Enum_ContrName.HAT600PT Then
            CurrentContr = New HAT600PT.HAT600PT(name, True)
        Else
            CurrentContr = Nothing
            InitConfig.CopyTo(IndataConfig, 0)
        End If
        打印PToolStripMenuItem.Visible = CurrentContr Is Nothing ' Print is the family's (PrintConfig)
        ChangeLanguage()
        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        ' Label2_TextChanged copies the name into the model box; the Tag keeps that from asking again.
        ComboBox1.Tag = True
        Label2.Text = name
        ComboBox1.Tag = False
        ComCmd.ReadUcode = True
        WorkNum = 0
    End Sub

    Private Sub HAT600PFamilyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HAT600PBIToolStripMenuItem.Click, HAT600PIToolStripMenuItem.Click, HAT600PBToolStripMenuItem.Click, HAT600PToolStripMenuItem.Click, HAT600PSToolStripMenuItem.Click, HAT600PBIToolStripMenuItem1.Click, HAT600PIToolStripMenuItem1.Click, HAT600PBToolStripMenuItem1.Click, HAT600PToolStripMenuItem1.Click, HAT600PSToolStripMenuItem1.Click
        NewContr([Enum].Parse(GetType(Enum_ContrName), sender.Text), sender.Text, True)
    End Sub

    ''' <summary>
    ''' Opens the page of the selected node inside the main window: the HAT600P family's pages by
    ''' their keys (as HAT600PT.TreeViewEvents does), every other model through its controller.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        If Array.IndexOf(New String() {"HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS"}, ContrConfigName) < 0 Then
            If CurrentContr IsNot Nothing Then CurrentContr.TreeViewEvents(e)
            Exit Sub
        End If
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "同步"
                fr = Frm_Sync
            Case "发电机组设置"
                fr = Frm_Gen
            Case "模块监控", "实时监控"
                fr = frmWatch
            Case "模块配置", "交流设置", "交流设置选项", "交流设置延时", "交流设置电压", "交流设置频率"
                fr = New Frm_Config(PY_ACVolt, PY_ATS - PY_ACVolt)
            Case "开关设置", "开关"
                fr = New Frm_Config(PY_ATS, PY_Gens - PY_ATS)
            Case "定时开停机设置"
                fr = New Frm_Config(PY_Timer, PY_Load - PY_Timer)
            Case "负载设置"
                fr = New Frm_Config(PY_Load, PY_Input - PY_Load)
            Case "输入口"
                fr = New Frm_Config(PY_Input, PY_Output - PY_Input)
            Case "输出口", "输出口设置", "自定义组合输出1-2", "自定义组合输出3-4", "自定义组合输出5-6"
                fr = New Frm_Config(PY_Output, PY_Module - PY_Output)
            Case "模块设置"
                fr = New Frm_Config(PY_Module, PY_Net - PY_Module)
            Case "通讯设置"
                fr = New Frm_Config(PY_Module, PY_Net - PY_Module, False, True)
            Case "网络设置"
                fr = New Frm_Config(PY_Net, PY_Reserved - PY_Net)
            Case "历史记录"
                fr = New Frm_Event
            Case "数据分析"
                fr = New Frm_DataAnalysis
            Case "数据校准"
                fr = New frmAdjust
            Case "电力监控1", "电力监控2", "谐波分析"
                fr = New Frm_Config(0, RealTimeData.Length, True)
            Case "模块校准", "日期/时间及累计数据"
                fr = New Frm_Config(100, 7, True) ' the controller's clock, 1100-1106
        End Select
        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>Opens a .hgm file: the file's model becomes the configured one, then its values load.</summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Using FileDialog As New OpenFileDialog With {.Filter = "Config Files (*.hgm)|*.hgm"} ' disposed at End Using: a dropped dialog dies on Mono's finalizer thread
        If FileDialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        Dim conName As String = LoadConfigsName(FileDialog.FileName)
        If conName Is Nothing Then Exit Sub
        If conName <> ContrConfigName Then
            ComboBox1.Tag = True
            Select Case conName
                Case "HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS", "HAT600PT"
                    NewContr([Enum].Parse(GetType(Enum_ContrName), conName), conName, False)
                Case Else
                    Dim monitorName As String = ContrMonitorName
                    ContrMonitorName = conName
                    SetContrClass(Define.CurrentContr, True)
                    ContrMonitorName = monitorName
                    InitValue(0) = conName
                    打印PToolStripMenuItem.Visible = False ' Print is the family's (PrintConfig)
                    ChangeLanguage()
                    Label2.Text = conName
            End Select
            ComboBox1.Tag = False
        End If
        Dim loaded As Boolean
        If CurrentContr Is Nothing Then
            loaded = LoadConfigs(FileDialog.FileName)
        Else
            loaded = CurrentContr.LoadFile(FileDialog.FileName)
        End If
        If Not loaded Then Exit Sub
        ToolStripTextBox4.Text = FileDialog.FileName
        ToolStripLabel4.Visible = True
        ToolStripTextBox4.Visible = True
        ReadValueFlag = True
        UI_Set_fr_From()
        End Using
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ModAddrToolStripComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModAddrToolStripComboBox.SelectedIndexChanged
        ModAddr = CByte(ModAddrToolStripComboBox.Text)
    End Sub
End Class
