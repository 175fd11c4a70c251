<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Load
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.EditConfig_9 = New NorleNix.EditConfig_
        Me.EditConfig_10 = New NorleNix.EditConfig_
        Me.EditConfig_12 = New NorleNix.EditConfig_
        Me.EditConfig_11 = New NorleNix.EditConfig_
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.EditConfig_6 = New NorleNix.EditConfig_
        Me.EditConfig_8 = New NorleNix.EditConfig_
        Me.EditConfig_7 = New NorleNix.EditConfig_
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.EditConfig_5 = New NorleNix.EditConfig_
        Me.EditConfig_4 = New NorleNix.EditConfig_
        Me.EditConfig_3 = New NorleNix.EditConfig_
        Me.EditConfig_2 = New NorleNix.EditConfig_
        Me.EditConfig_1 = New NorleNix.EditConfig_
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.EditConfig_13 = New NorleNix.EditConfig_
        Me.EditConfig_14 = New NorleNix.EditConfig_
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.EditConfig_16 = New NorleNix.EditConfig_
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Location = New System.Drawing.Point(6, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(768, 718)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(755, 653)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Location = New System.Drawing.Point(7, -2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox1.TabIndex = 30
        Me.CheckBox1.Text = "电流监测"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CheckBox5)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.ComboBox3)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.EditConfig_5)
        Me.Panel2.Controls.Add(Me.EditConfig_4)
        Me.Panel2.Controls.Add(Me.EditConfig_3)
        Me.Panel2.Controls.Add(Me.EditConfig_2)
        Me.Panel2.Controls.Add(Me.EditConfig_1)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(749, 633)
        Me.Panel2.TabIndex = 0
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(483, 541)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(155, 18)
        Me.CheckBox5.TabIndex = 30
        Me.CheckBox5.Text = "市电带载时NEL使能"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(12, 301)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(725, 144)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_9)
        Me.Panel3.Controls.Add(Me.EditConfig_10)
        Me.Panel3.Controls.Add(Me.EditConfig_12)
        Me.Panel3.Controls.Add(Me.EditConfig_11)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(719, 122)
        Me.Panel3.TabIndex = 2
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "跳闸1阈值"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 200
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = CType(35, Long)
        Me.EditConfig_9.CRange = "(0-200)%"
        Me.EditConfig_9.CRangeRightMove = CType(0, Long)
        Me.EditConfig_9.CTrackMax = 200
        Me.EditConfig_9.CTrackMin = 0
        Me.EditConfig_9.CUnit = "%"
        Me.EditConfig_9.CValue = CType(5, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(8, 3)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_9.TabIndex = 1
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "跳闸1延时"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 3600
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CNumRightMove = CType(35, Long)
        Me.EditConfig_10.CRange = "(0-3600)s"
        Me.EditConfig_10.CRangeRightMove = CType(0, Long)
        Me.EditConfig_10.CTrackMax = 3600
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.CUnit = "s"
        Me.EditConfig_10.CValue = CType(5, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = NorleNix.EditConfig_.CVType.CInputTime
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(7, 32)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_10.TabIndex = 1
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "跳闸2延时"
        Me.EditConfig_12.CNTScale = CType(1, Long)
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 3600
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CNumRightMove = CType(35, Long)
        Me.EditConfig_12.CRange = "(0-3600)s"
        Me.EditConfig_12.CRangeRightMove = CType(0, Long)
        Me.EditConfig_12.CTrackMax = 3600
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = "s"
        Me.EditConfig_12.CValue = CType(5, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = NorleNix.EditConfig_.CVType.CInputTime
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(8, 90)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_12.TabIndex = 1
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "跳闸2阈值"
        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = 200
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CNumRightMove = CType(35, Long)
        Me.EditConfig_11.CRange = "(0-200)%"
        Me.EditConfig_11.CRangeRightMove = CType(0, Long)
        Me.EditConfig_11.CTrackMax = 200
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = "%"
        Me.EditConfig_11.CValue = CType(5, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(7, 61)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_11.TabIndex = 1
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(13, 1)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(155, 18)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "非重要负载NEL跳闸"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"1", "2", "3"})
        Me.ComboBox3.Location = New System.Drawing.Point(182, 540)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(205, 22)
        Me.ComboBox3.TabIndex = 29
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(21, 542)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 14)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "非重要负载NEL个数"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(725, 138)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ComboBox2)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.ComboBox1)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.EditConfig_6)
        Me.Panel4.Controls.Add(Me.EditConfig_8)
        Me.Panel4.Controls.Add(Me.EditConfig_7)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(719, 116)
        Me.Panel4.TabIndex = 2
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(167, 60)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(205, 22)
        Me.ComboBox2.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(9, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 14)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "过流延时类型选择"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(167, 32)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(205, 22)
        Me.ComboBox1.TabIndex = 29
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(9, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 14)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "过流保护动作"
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "过载电流"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 200
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CNumRightMove = CType(35, Long)
        Me.EditConfig_6.CRange = "(0-200)%"
        Me.EditConfig_6.CRangeRightMove = CType(0, Long)
        Me.EditConfig_6.CTrackMax = 200
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.CUnit = "%"
        Me.EditConfig_6.CValue = CType(5, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(8, 2)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_6.TabIndex = 1
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "延时倍率"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 36
        Me.EditConfig_8.CNumMin = 1
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = CType(35, Long)
        Me.EditConfig_8.CRange = "(1-36)"
        Me.EditConfig_8.CRangeRightMove = CType(0, Long)
        Me.EditConfig_8.CTrackMax = 36
        Me.EditConfig_8.CTrackMin = 1
        Me.EditConfig_8.CUnit = ""
        Me.EditConfig_8.CValue = CType(5, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_8.Location = New System.Drawing.Point(7, 85)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_8.TabIndex = 1
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "延时值"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 3600
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = CType(35, Long)
        Me.EditConfig_7.CRange = "(0-3600)s"
        Me.EditConfig_7.CRangeRightMove = CType(0, Long)
        Me.EditConfig_7.CTrackMax = 3600
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = "s"
        Me.EditConfig_7.CValue = CType(5, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(7, 85)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_7.TabIndex = 1
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(13, 1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(86, 18)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "过流保护"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "S2最大有功功率"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 20000
        Me.EditConfig_5.CNumMin = 1
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CNumRightMove = CType(35, Long)
        Me.EditConfig_5.CRange = "(1-20000)kW"
        Me.EditConfig_5.CRangeRightMove = CType(0, Long)
        Me.EditConfig_5.CTrackMax = 20000
        Me.EditConfig_5.CTrackMin = 1
        Me.EditConfig_5.CUnit = "kW"
        Me.EditConfig_5.CValue = CType(5, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(22, 121)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_5.TabIndex = 1
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "S1最大有功功率"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 20000
        Me.EditConfig_4.CNumMin = 1
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = CType(35, Long)
        Me.EditConfig_4.CRange = "(1-20000)kW"
        Me.EditConfig_4.CRangeRightMove = CType(0, Long)
        Me.EditConfig_4.CTrackMax = 20000
        Me.EditConfig_4.CTrackMin = 1
        Me.EditConfig_4.CUnit = "kW"
        Me.EditConfig_4.CValue = CType(5, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(22, 91)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_4.TabIndex = 1
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "S2满载电流"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 6000
        Me.EditConfig_3.CNumMin = 5
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = CType(35, Long)
        Me.EditConfig_3.CRange = "(5-6000)A"
        Me.EditConfig_3.CRangeRightMove = CType(0, Long)
        Me.EditConfig_3.CTrackMax = 6000
        Me.EditConfig_3.CTrackMin = 5
        Me.EditConfig_3.CUnit = "A"
        Me.EditConfig_3.CValue = CType(5, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(22, 61)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_3.TabIndex = 1
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "S1满载电流"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 6000
        Me.EditConfig_2.CNumMin = 5
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = CType(35, Long)
        Me.EditConfig_2.CRange = "(5-6000)A"
        Me.EditConfig_2.CRangeRightMove = CType(0, Long)
        Me.EditConfig_2.CTrackMax = 6000
        Me.EditConfig_2.CTrackMin = 5
        Me.EditConfig_2.CUnit = "A"
        Me.EditConfig_2.CValue = CType(5, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(22, 32)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_2.TabIndex = 1
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "电流互感器变比"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 6000
        Me.EditConfig_1.CNumMin = 5
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(35, Long)
        Me.EditConfig_1.CRange = "(5-6000)/5"
        Me.EditConfig_1.CRangeRightMove = CType(0, Long)
        Me.EditConfig_1.CTrackMax = 6000
        Me.EditConfig_1.CTrackMin = 5
        Me.EditConfig_1.CUnit = "/5"
        Me.EditConfig_1.CValue = CType(5, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(22, 3)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_1.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Controls.Add(Me.CheckBox4)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(12, 446)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(725, 88)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.EditConfig_13)
        Me.Panel5.Controls.Add(Me.EditConfig_14)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(719, 66)
        Me.Panel5.TabIndex = 2
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "阈值"
        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 200
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CNumRightMove = CType(35, Long)
        Me.EditConfig_13.CRange = "(0-200)%"
        Me.EditConfig_13.CRangeRightMove = CType(0, Long)
        Me.EditConfig_13.CTrackMax = 200
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = CType(5, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = NorleNix.EditConfig_.CVType.CInputNum
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(8, 3)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_13.TabIndex = 1
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "延时"
        Me.EditConfig_14.CNTScale = CType(1, Long)
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 3600
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CNumRightMove = CType(35, Long)
        Me.EditConfig_14.CRange = "(0-3600)s"
        Me.EditConfig_14.CRangeRightMove = CType(0, Long)
        Me.EditConfig_14.CTrackMax = 3600
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = "s"
        Me.EditConfig_14.CValue = CType(5, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = NorleNix.EditConfig_.CVType.CInputTime
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(7, 32)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_14.TabIndex = 1
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(13, 1)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(125, 18)
        Me.CheckBox4.TabIndex = 1
        Me.CheckBox4.Text = "NEL过功率返回"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel6)
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(7, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(755, 59)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.EditConfig_16)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 19)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(749, 37)
        Me.Panel6.TabIndex = 2
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "电梯延时"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 300
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CNumRightMove = CType(35, Long)
        Me.EditConfig_16.CRange = "(0-300)s"
        Me.EditConfig_16.CRangeRightMove = CType(0, Long)
        Me.EditConfig_16.CTrackMax = 300
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = "s"
        Me.EditConfig_16.CValue = CType(5, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = NorleNix.EditConfig_.CVType.CInputTime
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(23, 4)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_16.TabIndex = 1
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(7, 1)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "电梯控制"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Frm_Load
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(779, 734)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Load830"
        Me.Text = "Frm_Load"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_2 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_4 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_3 As NorleNix.EditConfig_
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_7 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_8 As NorleNix.EditConfig_
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_9 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_10 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_11 As NorleNix.EditConfig_
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_12 As NorleNix.EditConfig_
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_13 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_14 As NorleNix.EditConfig_
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_16 As NorleNix.EditConfig_
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
End Class
