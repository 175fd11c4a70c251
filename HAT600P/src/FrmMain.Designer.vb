<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PBIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT660BIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT660BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT660SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 写入语言包ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改密码ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统工具TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 简体中文CHSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 繁体中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 英文EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents HAT600PBIToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PIToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PBToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PSToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT600PTToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PortToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents RefreshToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StateToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TimerMain As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("模块设置")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("定时器")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("输入口")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("输出口")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("选项")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("电压")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("频率")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("市电电源", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode6, TreeNode7})
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("选项")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("电压")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("频率")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("交流油机", New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode10, TreeNode11})
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("选项")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("电压")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("频率")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("直流油机", New System.Windows.Forms.TreeNode() {TreeNode13, TreeNode14, TreeNode15})
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("模块配置", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode8, TreeNode12, TreeNode16})
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("模块监控")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("模块校准")
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PBIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT660BIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT660BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT660SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.修改密码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写入语言包ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.系统工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.简体中文CHSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.英文EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripSplitButton()
        Me.HAT600PBIToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PIToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PBToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT600PTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReadToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.WriteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ModAddrToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ModAddrToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.PortToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.PortToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.RefreshToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StateToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PicConnToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TXTConnToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ModConnToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Warn1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Warn2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TmrAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMain = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.IpAddr1 = New UserControl.IpAddr()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ConnectMenu, Me.写入语言包ToolStripMenuItem, Me.系统工具TToolStripMenuItem, Me.HelpMenu, Me.ToolStripComboBox1, Me.ToolStripComboBox2})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1108, 26)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.打印PToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintPreviewToolStripMenuItem, Me.PrintSetupToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(68, 22)
        Me.FileMenu.Text = "文件(&F)"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HAT600PBIToolStripMenuItem, Me.HAT600PIToolStripMenuItem, Me.HAT600PBToolStripMenuItem, Me.HAT600PToolStripMenuItem, Me.HAT600PSToolStripMenuItem, Me.HAT660BIToolStripMenuItem, Me.HAT660BToolStripMenuItem, Me.HAT660SToolStripMenuItem, Me.HAT600PTToolStripMenuItem})
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.NewToolStripMenuItem.Text = "新建配置(&N)"
        '
        'HAT600PBIToolStripMenuItem
        '
        Me.HAT600PBIToolStripMenuItem.Name = "HAT600PBIToolStripMenuItem"
        Me.HAT600PBIToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PBIToolStripMenuItem.Text = "HAT600PBI"
        Me.HAT600PBIToolStripMenuItem.Visible = False
        '
        'HAT600PIToolStripMenuItem
        '
        Me.HAT600PIToolStripMenuItem.Name = "HAT600PIToolStripMenuItem"
        Me.HAT600PIToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PIToolStripMenuItem.Text = "HAT600PI"
        Me.HAT600PIToolStripMenuItem.Visible = False
        '
        'HAT600PBToolStripMenuItem
        '
        Me.HAT600PBToolStripMenuItem.Name = "HAT600PBToolStripMenuItem"
        Me.HAT600PBToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PBToolStripMenuItem.Text = "HAT600PB"
        Me.HAT600PBToolStripMenuItem.Visible = False
        '
        'HAT600PToolStripMenuItem
        '
        Me.HAT600PToolStripMenuItem.Name = "HAT600PToolStripMenuItem"
        Me.HAT600PToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PToolStripMenuItem.Text = "HAT600P"
        Me.HAT600PToolStripMenuItem.Visible = False
        '
        'HAT600PSToolStripMenuItem
        '
        Me.HAT600PSToolStripMenuItem.Name = "HAT600PSToolStripMenuItem"
        Me.HAT600PSToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PSToolStripMenuItem.Text = "HAT600PS"
        Me.HAT600PSToolStripMenuItem.Visible = False
        '
        'HAT660BIToolStripMenuItem
        '
        Me.HAT660BIToolStripMenuItem.Name = "HAT660BIToolStripMenuItem"
        Me.HAT660BIToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HAT660BIToolStripMenuItem.Text = "HAT660BI"
        Me.HAT660BIToolStripMenuItem.Visible = False
        '
        'HAT660BToolStripMenuItem
        '
        Me.HAT660BToolStripMenuItem.Name = "HAT660BToolStripMenuItem"
        Me.HAT660BToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HAT660BToolStripMenuItem.Text = "HAT660B"
        Me.HAT660BToolStripMenuItem.Visible = False
        '
        'HAT660SToolStripMenuItem
        '
        Me.HAT660SToolStripMenuItem.Name = "HAT660SToolStripMenuItem"
        Me.HAT660SToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HAT660SToolStripMenuItem.Text = "HAT660S"
        Me.HAT660SToolStripMenuItem.Visible = False
        '
        'HAT600PTToolStripMenuItem
        '
        Me.HAT600PTToolStripMenuItem.Name = "HAT600PTToolStripMenuItem"
        Me.HAT600PTToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PTToolStripMenuItem.Text = "HAT600PT"
        Me.HAT600PTToolStripMenuItem.Visible = False
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OpenToolStripMenuItem.Text = "打开配置(&O)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(197, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SaveToolStripMenuItem.Text = "保存配置(&S)"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SaveAsToolStripMenuItem.Text = "配置另存为(&A)"
        '
        '打印PToolStripMenuItem
        '
        Me.打印PToolStripMenuItem.Image = CType(resources.GetObject("打印PToolStripMenuItem.Image"), System.Drawing.Image)
        Me.打印PToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        Me.打印PToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.打印PToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.打印PToolStripMenuItem.Text = "打印配置(&P)"
        Me.打印PToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(197, 6)
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "打印预览(&V)"
        Me.PrintPreviewToolStripMenuItem.Visible = False
        '
        'PrintSetupToolStripMenuItem
        '
        Me.PrintSetupToolStripMenuItem.Name = "PrintSetupToolStripMenuItem"
        Me.PrintSetupToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PrintSetupToolStripMenuItem.Text = "打印设置"
        Me.PrintSetupToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(197, 6)
        Me.ToolStripSeparator5.Visible = False
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ExitToolStripMenuItem.Text = "退出(&X)"
        '
        'ConnectMenu
        '
        Me.ConnectMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PortToolStripMenuItem, Me.ToolStripSeparator6, Me.ReadToolStripMenuItem, Me.WriteToolStripMenuItem, Me.修改密码ToolStripMenuItem})
        Me.ConnectMenu.Name = "ConnectMenu"
        Me.ConnectMenu.Size = New System.Drawing.Size(68, 22)
        Me.ConnectMenu.Text = "连接(&E)"
        '
        'PortToolStripMenuItem
        '
        Me.PortToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PortToolStripMenuItem.Name = "PortToolStripMenuItem"
        Me.PortToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.PortToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PortToolStripMenuItem.Text = "端口(&U)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(197, 6)
        '
        'ReadToolStripMenuItem
        '
        Me.ReadToolStripMenuItem.Enabled = False
        Me.ReadToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ReadToolStripMenuItem.Image = CType(resources.GetObject("ReadToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReadToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.ReadToolStripMenuItem.Name = "ReadToolStripMenuItem"
        Me.ReadToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReadToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ReadToolStripMenuItem.Text = "读取配置(&R)"
        '
        'WriteToolStripMenuItem
        '
        Me.WriteToolStripMenuItem.Enabled = False
        Me.WriteToolStripMenuItem.Image = CType(resources.GetObject("WriteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WriteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.WriteToolStripMenuItem.Name = "WriteToolStripMenuItem"
        Me.WriteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WriteToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.WriteToolStripMenuItem.Text = "写入配置(&W)"
        '
        '修改密码ToolStripMenuItem
        '
        Me.修改密码ToolStripMenuItem.Name = "修改密码ToolStripMenuItem"
        Me.修改密码ToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.修改密码ToolStripMenuItem.Text = "修改密码"
        '
        '写入语言包ToolStripMenuItem
        '
        Me.写入语言包ToolStripMenuItem.Name = "写入语言包ToolStripMenuItem"
        Me.写入语言包ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.写入语言包ToolStripMenuItem.Text = "写入语言包(&W)"
        '
        '系统工具TToolStripMenuItem
        '
        Me.系统工具TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.简体中文CHSToolStripMenuItem, Me.繁体中文ToolStripMenuItem, Me.英文EnglishToolStripMenuItem})
        Me.系统工具TToolStripMenuItem.Name = "系统工具TToolStripMenuItem"
        Me.系统工具TToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.系统工具TToolStripMenuItem.Text = "语言/Language(&L)"
        '
        '简体中文CHSToolStripMenuItem
        '
        Me.简体中文CHSToolStripMenuItem.Name = "简体中文CHSToolStripMenuItem"
        Me.简体中文CHSToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.简体中文CHSToolStripMenuItem.Text = "简体中文(CHS)"
        '
        '繁体中文ToolStripMenuItem
        '
        Me.繁体中文ToolStripMenuItem.Name = "繁体中文ToolStripMenuItem"
        Me.繁体中文ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.繁体中文ToolStripMenuItem.Text = "繁体中文(CHT)"
        '
        '英文EnglishToolStripMenuItem
        '
        Me.英文EnglishToolStripMenuItem.Name = "英文EnglishToolStripMenuItem"
        Me.英文EnglishToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.英文EnglishToolStripMenuItem.Text = "English"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndexToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(68, 22)
        Me.HelpMenu.Text = "帮助(&H)"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.IndexToolStripMenuItem.Text = "目录"
        Me.IndexToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(148, 6)
        Me.ToolStripSeparator8.Visible = False
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.AboutToolStripMenuItem.Text = "关于(&A) ..."
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.DropDownWidth = 60
        Me.ToolStripComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ToolStripComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(80, 22)
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox2.DropDownWidth = 60
        Me.ToolStripComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ToolStripComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(100, 22)
        '
        'ToolStrip
        '
        Me.ToolStrip.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.ReadToolStripButton, Me.WriteToolStripButton, Me.ToolStripSeparator2, Me.ModAddrToolStripLabel, Me.ModAddrToolStripComboBox, Me.PortToolStripLabel, Me.PortToolStripComboBox, Me.RefreshToolStripButton, Me.ToolStripLabel1, Me.ToolStripLabel4, Me.ToolStripTextBox4})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1108, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.AutoSize = False
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.DropDownButtonWidth = 0
        Me.NewToolStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HAT600PBIToolStripMenuItem1, Me.HAT600PIToolStripMenuItem1, Me.HAT600PBToolStripMenuItem1, Me.HAT600PToolStripMenuItem1, Me.HAT600PSToolStripMenuItem1, Me.HAT600PTToolStripMenuItem1})
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(21, 22)
        Me.NewToolStripButton.Text = "新建"
        Me.NewToolStripButton.ToolTipText = "新建配置"
        '
        'HAT600PBIToolStripMenuItem1
        '
        Me.HAT600PBIToolStripMenuItem1.Name = "HAT600PBIToolStripMenuItem1"
        Me.HAT600PBIToolStripMenuItem1.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PBIToolStripMenuItem1.Text = "HAT600PBI"
        Me.HAT600PBIToolStripMenuItem1.Visible = False
        '
        'HAT600PIToolStripMenuItem1
        '
        Me.HAT600PIToolStripMenuItem1.Name = "HAT600PIToolStripMenuItem1"
        Me.HAT600PIToolStripMenuItem1.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PIToolStripMenuItem1.Text = "HAT600PI"
        Me.HAT600PIToolStripMenuItem1.Visible = False
        '
        'HAT600PBToolStripMenuItem1
        '
        Me.HAT600PBToolStripMenuItem1.Name = "HAT600PBToolStripMenuItem1"
        Me.HAT600PBToolStripMenuItem1.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PBToolStripMenuItem1.Text = "HAT600PB"
        Me.HAT600PBToolStripMenuItem1.Visible = False
        '
        'HAT600PToolStripMenuItem1
        '
        Me.HAT600PToolStripMenuItem1.Name = "HAT600PToolStripMenuItem1"
        Me.HAT600PToolStripMenuItem1.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PToolStripMenuItem1.Text = "HAT600P"
        Me.HAT600PToolStripMenuItem1.Visible = False
        '
        'HAT600PSToolStripMenuItem1
        '
        Me.HAT600PSToolStripMenuItem1.Name = "HAT600PSToolStripMenuItem1"
        Me.HAT600PSToolStripMenuItem1.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PSToolStripMenuItem1.Text = "HAT600PS"
        Me.HAT600PSToolStripMenuItem1.Visible = False
        '
        'HAT600PTToolStripMenuItem1
        '
        Me.HAT600PTToolStripMenuItem1.Name = "HAT600PTToolStripMenuItem1"
        Me.HAT600PTToolStripMenuItem1.Size = New System.Drawing.Size(137, 22)
        Me.HAT600PTToolStripMenuItem1.Text = "HAT600PT"
        Me.HAT600PTToolStripMenuItem1.Visible = False
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "打开"
        Me.OpenToolStripButton.ToolTipText = "打开配置"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "保存"
        Me.SaveToolStripButton.ToolTipText = "保存配置"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ReadToolStripButton
        '
        Me.ReadToolStripButton.BackColor = System.Drawing.Color.Transparent
        Me.ReadToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReadToolStripButton.Enabled = False
        Me.ReadToolStripButton.Image = CType(resources.GetObject("ReadToolStripButton.Image"), System.Drawing.Image)
        Me.ReadToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.ReadToolStripButton.Name = "ReadToolStripButton"
        Me.ReadToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ReadToolStripButton.Text = "读配置(&R)"
        Me.ReadToolStripButton.ToolTipText = "读配置"
        '
        'WriteToolStripButton
        '
        Me.WriteToolStripButton.BackColor = System.Drawing.Color.Transparent
        Me.WriteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WriteToolStripButton.Enabled = False
        Me.WriteToolStripButton.Image = CType(resources.GetObject("WriteToolStripButton.Image"), System.Drawing.Image)
        Me.WriteToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.WriteToolStripButton.Name = "WriteToolStripButton"
        Me.WriteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.WriteToolStripButton.Text = "写配置(&W)"
        Me.WriteToolStripButton.ToolTipText = "写配置"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ModAddrToolStripLabel
        '
        Me.ModAddrToolStripLabel.BackColor = System.Drawing.Color.Transparent
        Me.ModAddrToolStripLabel.Name = "ModAddrToolStripLabel"
        Me.ModAddrToolStripLabel.Size = New System.Drawing.Size(70, 22)
        Me.ModAddrToolStripLabel.Text = "模块地址:"
        '
        'ModAddrToolStripComboBox
        '
        Me.ModAddrToolStripComboBox.AutoSize = False
        Me.ModAddrToolStripComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ModAddrToolStripComboBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ModAddrToolStripComboBox.ForeColor = System.Drawing.Color.Red
        Me.ModAddrToolStripComboBox.Name = "ModAddrToolStripComboBox"
        Me.ModAddrToolStripComboBox.Size = New System.Drawing.Size(75, 23)
        '
        'PortToolStripLabel
        '
        Me.PortToolStripLabel.Name = "PortToolStripLabel"
        Me.PortToolStripLabel.Size = New System.Drawing.Size(42, 22)
        Me.PortToolStripLabel.Text = "端口:"
        '
        'PortToolStripComboBox
        '
        Me.PortToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortToolStripComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.PortToolStripComboBox.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.PortToolStripComboBox.Name = "PortToolStripComboBox"
        Me.PortToolStripComboBox.Size = New System.Drawing.Size(75, 25)
        '
        'RefreshToolStripButton
        '
        Me.RefreshToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RefreshToolStripButton.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.RefreshToolStripButton.Name = "RefreshToolStripButton"
        Me.RefreshToolStripButton.Size = New System.Drawing.Size(67, 22)
        Me.RefreshToolStripButton.Text = "刷新端口"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripLabel1.Text = "  IP:"
        Me.ToolStripLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripLabel4.Text = "配置文件:"
        Me.ToolStripLabel4.Visible = False
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ToolStripTextBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.ReadOnly = True
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(350, 25)
        Me.ToolStripTextBox4.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StateToolStripStatusLabel, Me.PicConnToolStripStatusLabel, Me.TXTConnToolStripStatusLabel, Me.ModConnToolStripStatusLabel, Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2, Me.Warn1, Me.ToolStripStatusLabel4, Me.Warn2})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 738)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1108, 24)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'StateToolStripStatusLabel
        '
        Me.StateToolStripStatusLabel.Margin = New System.Windows.Forms.Padding(6, 3, 0, 2)
        Me.StateToolStripStatusLabel.Name = "StateToolStripStatusLabel"
        Me.StateToolStripStatusLabel.Size = New System.Drawing.Size(56, 19)
        Me.StateToolStripStatusLabel.Text = "通讯状态"
        '
        'PicConnToolStripStatusLabel
        '
        Me.PicConnToolStripStatusLabel.AutoSize = False
        Me.PicConnToolStripStatusLabel.Image = My.Resources.Resources.通讯故障
        Me.PicConnToolStripStatusLabel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PicConnToolStripStatusLabel.Name = "PicConnToolStripStatusLabel"
        Me.PicConnToolStripStatusLabel.Size = New System.Drawing.Size(36, 19)
        Me.PicConnToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXTConnToolStripStatusLabel
        '
        Me.TXTConnToolStripStatusLabel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TXTConnToolStripStatusLabel.Name = "TXTConnToolStripStatusLabel"
        Me.TXTConnToolStripStatusLabel.Size = New System.Drawing.Size(28, 19)
        Me.TXTConnToolStripStatusLabel.Text = "     "
        '
        'ModConnToolStripStatusLabel
        '
        Me.ModConnToolStripStatusLabel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModConnToolStripStatusLabel.Name = "ModConnToolStripStatusLabel"
        Me.ModConnToolStripStatusLabel.Size = New System.Drawing.Size(28, 19)
        Me.ModConnToolStripStatusLabel.Text = "     "
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(159, 19)
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(160, 18)
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(90, 19)
        '
        'Warn1
        '
        Me.Warn1.ActiveLinkColor = System.Drawing.Color.WhiteSmoke
        Me.Warn1.BackColor = System.Drawing.Color.Red
        Me.Warn1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Warn1.ForeColor = System.Drawing.Color.White
        Me.Warn1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Warn1.Name = "Warn1"
        Me.Warn1.Size = New System.Drawing.Size(96, 19)
        Me.Warn1.Text = "  严 重 故 障  "
        Me.Warn1.Visible = False
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(12, 19)
        Me.ToolStripStatusLabel4.Text = " "
        '
        'Warn2
        '
        Me.Warn2.BackColor = System.Drawing.Color.Yellow
        Me.Warn2.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Warn2.ForeColor = System.Drawing.Color.Black
        Me.Warn2.Name = "Warn2"
        Me.Warn2.Size = New System.Drawing.Size(88, 19)
        Me.Warn2.Text = " 一 般 告 警 "
        Me.Warn2.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(185, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(923, 32)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoSize = True
        Me.BtnCancel.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.BtnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnCancel.Location = New System.Drawing.Point(546, 738)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(49, 24)
        Me.BtnCancel.TabIndex = 19
        Me.BtnCancel.Text = "取消"
        Me.BtnCancel.UseVisualStyleBackColor = True
        Me.BtnCancel.Visible = False
        '
        'TmrAlarm
        '
        Me.TmrAlarm.Interval = 600
        '
        'TimerMain
        '
        Me.TimerMain.Enabled = True
        Me.TimerMain.Interval = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(185, 32)
        Me.Panel2.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("宋体", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 25)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "型号"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS", "HAT600PT"})
        Me.ComboBox1.Location = New System.Drawing.Point(70, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(109, 23)
        Me.ComboBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(242, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 25)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "型号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel1.Controls.Add(Me.TreeView1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(185, 687)
        Me.Panel1.TabIndex = 15
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Indent = 30
        Me.TreeView1.ItemHeight = 21
        Me.TreeView1.Location = New System.Drawing.Point(0, 32)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "模块设置"
        TreeNode1.Text = "模块设置"
        TreeNode2.Name = "定时器"
        TreeNode2.Text = "定时器"
        TreeNode3.Name = "输入口"
        TreeNode3.Text = "输入口"
        TreeNode4.Name = "输出口"
        TreeNode4.Text = "输出口"
        TreeNode5.Name = "市电电源选项"
        TreeNode5.Text = "选项"
        TreeNode6.Name = "市电电源电压"
        TreeNode6.Text = "电压"
        TreeNode7.Name = "市电电源频率"
        TreeNode7.Text = "频率"
        TreeNode8.Name = "市电电源"
        TreeNode8.Text = "市电电源"
        TreeNode9.Name = "交流油机选项"
        TreeNode9.Text = "选项"
        TreeNode10.Name = "交流油机电压"
        TreeNode10.Text = "电压"
        TreeNode11.Name = "交流油机频率"
        TreeNode11.Text = "频率"
        TreeNode12.Name = "交流油机"
        TreeNode12.Text = "交流油机"
        TreeNode13.Name = "直流油机选项"
        TreeNode13.Text = "选项"
        TreeNode14.Name = "直流油机电压"
        TreeNode14.Text = "电压"
        TreeNode15.Name = "直流油机频率"
        TreeNode15.Text = "频率"
        TreeNode16.Name = "直流油机"
        TreeNode16.Text = "直流油机"
        TreeNode17.Name = "模块配置"
        TreeNode17.Text = "模块配置"
        TreeNode18.Name = "模块监控"
        TreeNode18.Text = "模块监控"
        TreeNode19.Name = "模块校准"
        TreeNode19.Text = "模块校准"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode17, TreeNode18, TreeNode19})
        Me.TreeView1.ShowNodeToolTips = True
        Me.TreeView1.Size = New System.Drawing.Size(185, 655)
        Me.TreeView1.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Splitter1.Location = New System.Drawing.Point(185, 83)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(10, 655)
        Me.Splitter1.TabIndex = 17
        Me.Splitter1.TabStop = False
        '
        'IpAddr1
        '
        Me.IpAddr1.Addr1 = CType(192, Long)
        Me.IpAddr1.Addr2 = CType(168, Long)
        Me.IpAddr1.Addr3 = CType(10, Long)
        Me.IpAddr1.Addr4 = CType(76, Long)
        Me.IpAddr1.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr1.IpAddress = "192.168.10.76"
        Me.IpAddr1.Location = New System.Drawing.Point(380, 26)
        Me.IpAddr1.Name = "IpAddr1"
        Me.IpAddr1.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr1.TabIndex = 21
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(347, 60)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(78, 16)
        Me.CheckBox1.TabIndex = 23
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(1108, 762)
        Me.Controls.Add(Me.IpAddr1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.CheckBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmMain"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
