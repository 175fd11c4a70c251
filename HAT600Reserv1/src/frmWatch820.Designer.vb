Partial Class frmWatch820
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWatch820))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.ButtonM1 = New System.Windows.Forms.Button()
        Me.ButtonM2 = New System.Windows.Forms.Button()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.ButtonMO = New System.Windows.Forms.Button()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox56 = New System.Windows.Forms.PictureBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.PM2 = New System.Windows.Forms.PictureBox()
        Me.ButtonG2Stop = New System.Windows.Forms.Button()
        Me.ButtonG1Stop = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.PM1 = New System.Windows.Forms.PictureBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.ButtonG2Start = New System.Windows.Forms.Button()
        Me.ButtonG1Start = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PicLed3 = New System.Windows.Forms.PictureBox()
        Me.PicLed1 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Led2 = New System.Windows.Forms.PictureBox()
        Me.Led1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lbl_Status_ATS = New System.Windows.Forms.Label()
        Me.lbl_Status_Gen = New System.Windows.Forms.Label()
        Me.lbl_Status_S2 = New System.Windows.Forms.Label()
        Me.lbl_Status_S1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.BtnB_12 = New System.Windows.Forms.Button()
        Me.BtnB_11 = New System.Windows.Forms.Button()
        Me.BtnB_10 = New System.Windows.Forms.Button()
        Me.BtnB_6 = New System.Windows.Forms.Button()
        Me.BtnA_12 = New System.Windows.Forms.Button()
        Me.BtnA_11 = New System.Windows.Forms.Button()
        Me.BtnA_10 = New System.Windows.Forms.Button()
        Me.BtnA_6 = New System.Windows.Forms.Button()
        Me.BtnB_9 = New System.Windows.Forms.Button()
        Me.BtnB_5 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBoxOut1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut12 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut11 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut10 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut6 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut9 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut5 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut8 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut7 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOut4 = New System.Windows.Forms.PictureBox()
        Me.BtnA_9 = New System.Windows.Forms.Button()
        Me.BtnA_5 = New System.Windows.Forms.Button()
        Me.BtnB_8 = New System.Windows.Forms.Button()
        Me.BtnB_4 = New System.Windows.Forms.Button()
        Me.BtnA_8 = New System.Windows.Forms.Button()
        Me.BtnA_4 = New System.Windows.Forms.Button()
        Me.BtnB_7 = New System.Windows.Forms.Button()
        Me.BtnB_3 = New System.Windows.Forms.Button()
        Me.BtnA_7 = New System.Windows.Forms.Button()
        Me.BtnA_3 = New System.Windows.Forms.Button()
        Me.BtnB_2 = New System.Windows.Forms.Button()
        Me.BtnA_2 = New System.Windows.Forms.Button()
        Me.BtnB_1 = New System.Windows.Forms.Button()
        Me.BtnA_1 = New System.Windows.Forms.Button()
        Me.LabelOut12 = New System.Windows.Forms.Label()
        Me.LabelOut11 = New System.Windows.Forms.Label()
        Me.LabelOut10 = New System.Windows.Forms.Label()
        Me.LabelOut6 = New System.Windows.Forms.Label()
        Me.LabelOut9 = New System.Windows.Forms.Label()
        Me.LabelOut5 = New System.Windows.Forms.Label()
        Me.LabelOut8 = New System.Windows.Forms.Label()
        Me.LabelOut4 = New System.Windows.Forms.Label()
        Me.LabelOut7 = New System.Windows.Forms.Label()
        Me.LabelOut3 = New System.Windows.Forms.Label()
        Me.LabelOut2 = New System.Windows.Forms.Label()
        Me.LabelOut1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBoxInS2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIn1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxInS1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIn2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIn7 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIn6 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIn4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIn3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIn9 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIn8 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIn5 = New System.Windows.Forms.PictureBox()
        Me.LabelIn9 = New System.Windows.Forms.Label()
        Me.LabelIn8 = New System.Windows.Forms.Label()
        Me.LabelIn1 = New System.Windows.Forms.Label()
        Me.LabelInS2 = New System.Windows.Forms.Label()
        Me.LabelInS1 = New System.Windows.Forms.Label()
        Me.LabelIn7 = New System.Windows.Forms.Label()
        Me.LabelIn4 = New System.Windows.Forms.Label()
        Me.LabelIn6 = New System.Windows.Forms.Label()
        Me.LabelIn5 = New System.Windows.Forms.Label()
        Me.LabelIn3 = New System.Windows.Forms.Label()
        Me.LabelIn2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLed3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLed1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBoxOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBoxInS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxInS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Panel1
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.Panel1.Controls.Add(Me.Panel11)
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(17, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(758, 751)
        Me.Panel1.TabIndex = 0
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(300, 483)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(194, 60)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "控制器时间"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(36, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(26, 12)
        Me.Label21.TabIndex = 10000
        Me.Label21.Text = "---"
        'GroupBox9
        Me.GroupBox9.Controls.Add(Me.Panel10)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(507, 589)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(245, 137)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "版本信息"
        'Panel10
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Controls.Add(Me.Label20)
        Me.Panel10.Controls.Add(Me.Label53)
        Me.Panel10.Controls.Add(Me.Label54)
        Me.Panel10.Controls.Add(Me.Label58)
        Me.Panel10.Controls.Add(Me.Label59)
        Me.Panel10.Controls.Add(Me.Label66)
        Me.Panel10.Controls.Add(Me.Label75)
        Me.Panel10.Controls.Add(Me.Label76)
        Me.Panel10.Controls.Add(Me.Label77)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel10.Location = New System.Drawing.Point(3, 19)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(239, 115)
        Me.Panel10.TabIndex = 0
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "硬件发布日期："
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "软件发布日期："
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label53.Location = New System.Drawing.Point(8, 77)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 12)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "硬件版本："
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Red
        Me.Label54.Location = New System.Drawing.Point(134, 98)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(26, 12)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "---"
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(134, 77)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(26, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "---"
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Red
        Me.Label59.Location = New System.Drawing.Point(134, 56)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(26, 12)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "---"
        'Label66
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Red
        Me.Label66.Location = New System.Drawing.Point(134, 34)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(26, 12)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "---"
        'Label75
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(134, 12)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(26, 12)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "---"
        'Label76
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label76.Location = New System.Drawing.Point(8, 12)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(65, 12)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "产品型号："
        'Label77
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 34)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(65, 12)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "软件版本："
        'GroupBox8
        Me.GroupBox8.Controls.Add(Me.Panel9)
        Me.GroupBox8.Controls.Add(Me.Panel7)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(4, 554)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(490, 172)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "报警"
        'Panel9
        Me.Panel9.Controls.Add(Me.ListBox2)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Location = New System.Drawing.Point(246, 21)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(234, 148)
        Me.Panel9.TabIndex = 0
        'ListBox2
        Me.ListBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.HorizontalScrollbar = True
        Me.ListBox2.ItemHeight = 14
        Me.ListBox2.Location = New System.Drawing.Point(3, 27)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(227, 116)
        Me.ListBox2.TabIndex = 1
        'Label10
        Me.Label10.BackColor = System.Drawing.Color.Red
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(227, 24)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "故障报警"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel7
        Me.Panel7.Controls.Add(Me.ListBox1)
        Me.Panel7.Controls.Add(Me.Label57)
        Me.Panel7.Location = New System.Drawing.Point(7, 21)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(233, 149)
        Me.Panel7.TabIndex = 0
        'ListBox1
        Me.ListBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(3, 27)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(227, 116)
        Me.ListBox1.TabIndex = 1
        'Label57
        Me.Label57.BackColor = System.Drawing.Color.Yellow
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 2)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(227, 24)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "警告报警"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel11
        Me.Panel11.BackColor = System.Drawing.Color.Silver
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label22)
        Me.Panel11.Controls.Add(Me.Label95)
        Me.Panel11.Controls.Add(Me.ButtonM1)
        Me.Panel11.Controls.Add(Me.ButtonM2)
        Me.Panel11.Controls.Add(Me.PictureBox18)
        Me.Panel11.Controls.Add(Me.ButtonMO)
        Me.Panel11.Controls.Add(Me.PictureBox20)
        Me.Panel11.Controls.Add(Me.Label18)
        Me.Panel11.Controls.Add(Me.PictureBox19)
        Me.Panel11.Controls.Add(Me.PictureBox9)
        Me.Panel11.Controls.Add(Me.PictureBox17)
        Me.Panel11.Controls.Add(Me.PictureBox56)
        Me.Panel11.Controls.Add(Me.Button12)
        Me.Panel11.Controls.Add(Me.Button18)
        Me.Panel11.Controls.Add(Me.PM2)
        Me.Panel11.Controls.Add(Me.ButtonG2Stop)
        Me.Panel11.Controls.Add(Me.ButtonG1Stop)
        Me.Panel11.Controls.Add(Me.Button14)
        Me.Panel11.Controls.Add(Me.PM1)
        Me.Panel11.Controls.Add(Me.Button21)
        Me.Panel11.Controls.Add(Me.ButtonG2Start)
        Me.Panel11.Controls.Add(Me.ButtonG1Start)
        Me.Panel11.Controls.Add(Me.Button11)
        Me.Panel11.Controls.Add(Me.PictureBox30)
        Me.Panel11.Controls.Add(Me.PicLed3)
        Me.Panel11.Controls.Add(Me.PicLed1)
        Me.Panel11.Controls.Add(Me.Label17)
        Me.Panel11.Controls.Add(Me.Label19)
        Me.Panel11.Controls.Add(Me.Label52)
        Me.Panel11.Controls.Add(Me.Led2)
        Me.Panel11.Controls.Add(Me.Led1)
        Me.Panel11.Controls.Add(Me.PictureBox29)
        Me.Panel11.Controls.Add(Me.Label51)
        Me.Panel11.Location = New System.Drawing.Point(4, 10)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(489, 312)
        Me.Panel11.TabIndex = 1
        'Label22
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.Location = New System.Drawing.Point(324, 211)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(82, 18)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "   温度     "
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label22.Visible = False
        'Label95
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Location = New System.Drawing.Point(148, 211)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(101, 18)
        Me.Label95.TabIndex = 27
        Me.Label95.Text = "自投自复"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label95.Visible = False
        'ButtonM1
        Me.ButtonM1.Location = New System.Drawing.Point(152, 247)
        Me.ButtonM1.Name = "ButtonM1"
        Me.ButtonM1.Size = New System.Drawing.Size(55, 41)
        Me.ButtonM1.TabIndex = 3
        Me.ButtonM1.Text = "S1合闸"
        Me.ButtonM1.UseVisualStyleBackColor = True
        'ButtonM2
        Me.ButtonM2.Location = New System.Drawing.Point(341, 247)
        Me.ButtonM2.Name = "ButtonM2"
        Me.ButtonM2.Size = New System.Drawing.Size(58, 41)
        Me.ButtonM2.TabIndex = 3
        Me.ButtonM2.Text = "S2合闸"
        Me.ButtonM2.UseVisualStyleBackColor = True
        'PictureBox18
        Me.PictureBox18.Image = My.Resources.Resources.L1
        Me.PictureBox18.Location = New System.Drawing.Point(378, 157)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(5, 41)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 21
        Me.PictureBox18.TabStop = False
        'ButtonMO
        Me.ButtonMO.Location = New System.Drawing.Point(247, 247)
        Me.ButtonMO.Name = "ButtonMO"
        Me.ButtonMO.Size = New System.Drawing.Size(58, 41)
        Me.ButtonMO.TabIndex = 3
        Me.ButtonMO.Text = "分闸"
        Me.ButtonMO.UseVisualStyleBackColor = True
        'PictureBox20
        Me.PictureBox20.Image = My.Resources.Resources.L1
        Me.PictureBox20.Location = New System.Drawing.Point(276, 198)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(5, 13)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 22
        Me.PictureBox20.TabStop = False
        'Label18
        Me.Label18.BackColor = System.Drawing.Color.Tan
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(260, 211)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 18)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "负载"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'PictureBox19
        Me.PictureBox19.Image = My.Resources.Resources.L2
        Me.PictureBox19.Location = New System.Drawing.Point(170, 195)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(212, 5)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 20
        Me.PictureBox19.TabStop = False
        'PictureBox9
        Me.PictureBox9.Image = My.Resources.Resources.L1
        Me.PictureBox9.Location = New System.Drawing.Point(378, 97)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(5, 38)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 21
        Me.PictureBox9.TabStop = False
        'PictureBox17
        Me.PictureBox17.Image = My.Resources.Resources.L1
        Me.PictureBox17.Location = New System.Drawing.Point(170, 157)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(5, 41)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 21
        Me.PictureBox17.TabStop = False
        'PictureBox56
        Me.PictureBox56.Image = My.Resources.Resources.L1
        Me.PictureBox56.Location = New System.Drawing.Point(170, 97)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(5, 38)
        Me.PictureBox56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox56.TabIndex = 21
        Me.PictureBox56.TabStop = False
        'Button12
        Me.Button12.Location = New System.Drawing.Point(4, 60)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(97, 23)
        Me.Button12.TabIndex = 3
        Me.Button12.Text = "自动"
        Me.Button12.UseVisualStyleBackColor = True
        'Button18
        Me.Button18.Location = New System.Drawing.Point(325, 25)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(79, 23)
        Me.Button18.TabIndex = 3
        Me.Button18.Text = "S2主用"
        Me.Button18.UseVisualStyleBackColor = True
        'PM2
        Me.PM2.Image = CType(resources.GetObject("PM2.Image"), System.Drawing.Image)
        Me.PM2.Location = New System.Drawing.Point(378, 133)
        Me.PM2.Name = "PM2"
        Me.PM2.Size = New System.Drawing.Size(17, 25)
        Me.PM2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PM2.TabIndex = 15
        Me.PM2.TabStop = False
        'ButtonG2Stop
        Me.ButtonG2Stop.Location = New System.Drawing.Point(4, 265)
        Me.ButtonG2Stop.Name = "ButtonG2Stop"
        Me.ButtonG2Stop.Size = New System.Drawing.Size(98, 23)
        Me.ButtonG2Stop.TabIndex = 3
        Me.ButtonG2Stop.Text = "发电机组2停机"
        Me.ButtonG2Stop.UseVisualStyleBackColor = True
        'ButtonG1Stop
        Me.ButtonG1Stop.Location = New System.Drawing.Point(3, 184)
        Me.ButtonG1Stop.Name = "ButtonG1Stop"
        Me.ButtonG1Stop.Size = New System.Drawing.Size(98, 23)
        Me.ButtonG1Stop.TabIndex = 3
        Me.ButtonG1Stop.Text = "发电机组1停机"
        Me.ButtonG1Stop.UseVisualStyleBackColor = True
        'Button14
        Me.Button14.Location = New System.Drawing.Point(147, 24)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(79, 23)
        Me.Button14.TabIndex = 3
        Me.Button14.Text = "S1主用"
        Me.Button14.UseVisualStyleBackColor = True
        'PM1
        Me.PM1.Image = CType(resources.GetObject("PM1.Image"), System.Drawing.Image)
        Me.PM1.Location = New System.Drawing.Point(158, 133)
        Me.PM1.Name = "PM1"
        Me.PM1.Size = New System.Drawing.Size(17, 25)
        Me.PM1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PM1.TabIndex = 15
        Me.PM1.TabStop = False
        'Button21
        Me.Button21.Location = New System.Drawing.Point(4, 98)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(97, 25)
        Me.Button21.TabIndex = 3
        Me.Button21.Text = "报警复位"
        Me.Button21.UseVisualStyleBackColor = True
        'ButtonG2Start
        Me.ButtonG2Start.Location = New System.Drawing.Point(3, 224)
        Me.ButtonG2Start.Name = "ButtonG2Start"
        Me.ButtonG2Start.Size = New System.Drawing.Size(98, 23)
        Me.ButtonG2Start.TabIndex = 3
        Me.ButtonG2Start.Text = "发电机组2开机"
        Me.ButtonG2Start.UseVisualStyleBackColor = True
        'ButtonG1Start
        Me.ButtonG1Start.Location = New System.Drawing.Point(3, 143)
        Me.ButtonG1Start.Name = "ButtonG1Start"
        Me.ButtonG1Start.Size = New System.Drawing.Size(98, 23)
        Me.ButtonG1Start.TabIndex = 3
        Me.ButtonG1Start.Text = "发电机组1开机"
        Me.ButtonG1Start.UseVisualStyleBackColor = True
        'Button11
        Me.Button11.Location = New System.Drawing.Point(4, 23)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(97, 23)
        Me.Button11.TabIndex = 3
        Me.Button11.Text = "手动"
        Me.Button11.UseVisualStyleBackColor = True
        'PictureBox30
        Me.PictureBox30.Image = My.Resources.Resources.LED_Gray
        Me.PictureBox30.Location = New System.Drawing.Point(101, 65)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox30.TabIndex = 1
        Me.PictureBox30.TabStop = False
        'PicLed3
        Me.PicLed3.Image = My.Resources.Resources.c1
        Me.PicLed3.Location = New System.Drawing.Point(365, 67)
        Me.PicLed3.Name = "PicLed3"
        Me.PicLed3.Size = New System.Drawing.Size(30, 30)
        Me.PicLed3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLed3.TabIndex = 0
        Me.PicLed3.TabStop = False
        'PicLed1
        Me.PicLed1.Image = My.Resources.Resources.c1
        Me.PicLed1.Location = New System.Drawing.Point(157, 67)
        Me.PicLed1.Name = "PicLed1"
        Me.PicLed1.Size = New System.Drawing.Size(30, 30)
        Me.PicLed1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLed1.TabIndex = 0
        Me.PicLed1.TabStop = False
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(163, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 14)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "S1"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.Location = New System.Drawing.Point(370, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 14)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "S2"
        'Label52
        Me.Label52.BackColor = System.Drawing.Color.Orange
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(188, 67)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(38, 20)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "主用"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Led2
        Me.Led2.Image = My.Resources.Resources.c3
        Me.Led2.Location = New System.Drawing.Point(392, 139)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(14, 14)
        Me.Led2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Led2.TabIndex = 1
        Me.Led2.TabStop = False
        Me.Led2.Visible = False
        'Led1
        Me.Led1.Image = My.Resources.Resources.c3
        Me.Led1.Location = New System.Drawing.Point(146, 139)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(14, 14)
        Me.Led1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Led1.TabIndex = 1
        Me.Led1.TabStop = False
        Me.Led1.Visible = False
        'PictureBox29
        Me.PictureBox29.Image = My.Resources.Resources.LED_Gray
        Me.PictureBox29.Location = New System.Drawing.Point(101, 27)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox29.TabIndex = 1
        Me.PictureBox29.TabStop = False
        'Label51
        Me.Label51.BackColor = System.Drawing.Color.Orange
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(326, 68)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(38, 20)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "备用"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.Panel8)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(299, 344)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(197, 127)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "状态"
        'Panel8
        Me.Panel8.Controls.Add(Me.lbl_Status_ATS)
        Me.Panel8.Controls.Add(Me.lbl_Status_Gen)
        Me.Panel8.Controls.Add(Me.lbl_Status_S2)
        Me.Panel8.Controls.Add(Me.lbl_Status_S1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 19)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(191, 105)
        Me.Panel8.TabIndex = 0
        'lbl_Status_ATS
        Me.lbl_Status_ATS.AutoSize = True
        Me.lbl_Status_ATS.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl_Status_ATS.Location = New System.Drawing.Point(5, 73)
        Me.lbl_Status_ATS.Name = "lbl_Status_ATS"
        Me.lbl_Status_ATS.Size = New System.Drawing.Size(63, 14)
        Me.lbl_Status_ATS.TabIndex = 1
        Me.lbl_Status_ATS.Text = "开关状态"
        'lbl_Status_Gen
        Me.lbl_Status_Gen.AutoSize = True
        Me.lbl_Status_Gen.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl_Status_Gen.Location = New System.Drawing.Point(5, 50)
        Me.lbl_Status_Gen.Name = "lbl_Status_Gen"
        Me.lbl_Status_Gen.Size = New System.Drawing.Size(91, 14)
        Me.lbl_Status_Gen.TabIndex = 1
        Me.lbl_Status_Gen.Text = "发电机组开机"
        'lbl_Status_S2
        Me.lbl_Status_S2.AutoSize = True
        Me.lbl_Status_S2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl_Status_S2.Location = New System.Drawing.Point(5, 28)
        Me.lbl_Status_S2.Name = "lbl_Status_S2"
        Me.lbl_Status_S2.Size = New System.Drawing.Size(77, 14)
        Me.lbl_Status_S2.TabIndex = 1
        Me.lbl_Status_S2.Text = "S2电压正常"
        'lbl_Status_S1
        Me.lbl_Status_S1.AutoSize = True
        Me.lbl_Status_S1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl_Status_S1.Location = New System.Drawing.Point(5, 6)
        Me.lbl_Status_S1.Name = "lbl_Status_S1"
        Me.lbl_Status_S1.Size = New System.Drawing.Size(77, 14)
        Me.lbl_Status_S1.TabIndex = 1
        Me.lbl_Status_S1.Text = "S1电压正常"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(157, 342)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(137, 202)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "S2"
        'Panel4
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.PictureBox10)
        Me.Panel4.Controls.Add(Me.PictureBox28)
        Me.Panel4.Controls.Add(Me.PictureBox16)
        Me.Panel4.Controls.Add(Me.PictureBox11)
        Me.Panel4.Controls.Add(Me.PictureBox15)
        Me.Panel4.Controls.Add(Me.PictureBox14)
        Me.Panel4.Controls.Add(Me.PictureBox12)
        Me.Panel4.Controls.Add(Me.PictureBox13)
        Me.Panel4.Location = New System.Drawing.Point(107, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(22, 178)
        Me.Panel4.TabIndex = 2
        'PictureBox10
        Me.PictureBox10.Image = My.Resources.Resources.LED亮
        Me.PictureBox10.Location = New System.Drawing.Point(3, 157)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 1
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Visible = False
        'PictureBox28
        Me.PictureBox28.Image = My.Resources.Resources.LED亮
        Me.PictureBox28.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox28.TabIndex = 1
        Me.PictureBox28.TabStop = False
        Me.PictureBox28.Visible = False
        'PictureBox16
        Me.PictureBox16.Image = My.Resources.Resources.LED亮
        Me.PictureBox16.Location = New System.Drawing.Point(3, 26)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox16.TabIndex = 1
        Me.PictureBox16.TabStop = False
        Me.PictureBox16.Visible = False
        'PictureBox11
        Me.PictureBox11.Image = My.Resources.Resources.LED亮
        Me.PictureBox11.Location = New System.Drawing.Point(3, 136)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 1
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        'PictureBox15
        Me.PictureBox15.Image = My.Resources.Resources.LED亮
        Me.PictureBox15.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox15.TabIndex = 1
        Me.PictureBox15.TabStop = False
        Me.PictureBox15.Visible = False
        'PictureBox14
        Me.PictureBox14.Image = My.Resources.Resources.LED亮
        Me.PictureBox14.Location = New System.Drawing.Point(3, 70)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox14.TabIndex = 1
        Me.PictureBox14.TabStop = False
        Me.PictureBox14.Visible = False
        'PictureBox12
        Me.PictureBox12.Image = My.Resources.Resources.LED亮
        Me.PictureBox12.Location = New System.Drawing.Point(3, 114)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox12.TabIndex = 1
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        'PictureBox13
        Me.PictureBox13.Image = My.Resources.Resources.LED亮
        Me.PictureBox13.Location = New System.Drawing.Point(3, 92)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox13.TabIndex = 1
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Visible = False
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label56.Location = New System.Drawing.Point(8, 22)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(53, 12)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "电压过高"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "分闸失败"
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label55.Location = New System.Drawing.Point(8, 44)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "电压欠压"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 66)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "缺相"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 154)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "合闸失败"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Phase SeqWrong"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 132)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "欠频"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "过频"
        'GroupBox7
        Me.GroupBox7.Controls.Add(Me.BtnB_12)
        Me.GroupBox7.Controls.Add(Me.BtnB_11)
        Me.GroupBox7.Controls.Add(Me.BtnB_10)
        Me.GroupBox7.Controls.Add(Me.BtnB_6)
        Me.GroupBox7.Controls.Add(Me.BtnA_12)
        Me.GroupBox7.Controls.Add(Me.BtnA_11)
        Me.GroupBox7.Controls.Add(Me.BtnA_10)
        Me.GroupBox7.Controls.Add(Me.BtnA_6)
        Me.GroupBox7.Controls.Add(Me.BtnB_9)
        Me.GroupBox7.Controls.Add(Me.BtnB_5)
        Me.GroupBox7.Controls.Add(Me.Panel6)
        Me.GroupBox7.Controls.Add(Me.BtnA_9)
        Me.GroupBox7.Controls.Add(Me.BtnA_5)
        Me.GroupBox7.Controls.Add(Me.BtnB_8)
        Me.GroupBox7.Controls.Add(Me.BtnB_4)
        Me.GroupBox7.Controls.Add(Me.BtnA_8)
        Me.GroupBox7.Controls.Add(Me.BtnA_4)
        Me.GroupBox7.Controls.Add(Me.BtnB_7)
        Me.GroupBox7.Controls.Add(Me.BtnB_3)
        Me.GroupBox7.Controls.Add(Me.BtnA_7)
        Me.GroupBox7.Controls.Add(Me.BtnA_3)
        Me.GroupBox7.Controls.Add(Me.BtnB_2)
        Me.GroupBox7.Controls.Add(Me.BtnA_2)
        Me.GroupBox7.Controls.Add(Me.BtnB_1)
        Me.GroupBox7.Controls.Add(Me.BtnA_1)
        Me.GroupBox7.Controls.Add(Me.LabelOut12)
        Me.GroupBox7.Controls.Add(Me.LabelOut11)
        Me.GroupBox7.Controls.Add(Me.LabelOut10)
        Me.GroupBox7.Controls.Add(Me.LabelOut6)
        Me.GroupBox7.Controls.Add(Me.LabelOut9)
        Me.GroupBox7.Controls.Add(Me.LabelOut5)
        Me.GroupBox7.Controls.Add(Me.LabelOut8)
        Me.GroupBox7.Controls.Add(Me.LabelOut4)
        Me.GroupBox7.Controls.Add(Me.LabelOut7)
        Me.GroupBox7.Controls.Add(Me.LabelOut3)
        Me.GroupBox7.Controls.Add(Me.LabelOut2)
        Me.GroupBox7.Controls.Add(Me.LabelOut1)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(507, 265)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(243, 276)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "输出口"
        'BtnB_12
        Me.BtnB_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_12.ForeColor = System.Drawing.Color.Black
        Me.BtnB_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_12.Location = New System.Drawing.Point(174, 246)
        Me.BtnB_12.Name = "BtnB_12"
        Me.BtnB_12.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_12.TabIndex = 45
        Me.BtnB_12.Text = "不输出"
        Me.BtnB_12.UseVisualStyleBackColor = True
        Me.BtnB_12.Visible = False
        'BtnB_11
        Me.BtnB_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_11.ForeColor = System.Drawing.Color.Black
        Me.BtnB_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_11.Location = New System.Drawing.Point(174, 226)
        Me.BtnB_11.Name = "BtnB_11"
        Me.BtnB_11.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_11.TabIndex = 45
        Me.BtnB_11.Text = "不输出"
        Me.BtnB_11.UseVisualStyleBackColor = True
        Me.BtnB_11.Visible = False
        'BtnB_10
        Me.BtnB_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_10.ForeColor = System.Drawing.Color.Black
        Me.BtnB_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_10.Location = New System.Drawing.Point(174, 205)
        Me.BtnB_10.Name = "BtnB_10"
        Me.BtnB_10.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_10.TabIndex = 45
        Me.BtnB_10.Text = "不输出"
        Me.BtnB_10.UseVisualStyleBackColor = True
        Me.BtnB_10.Visible = False
        'BtnB_6
        Me.BtnB_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_6.ForeColor = System.Drawing.Color.Black
        Me.BtnB_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_6.Location = New System.Drawing.Point(174, 121)
        Me.BtnB_6.Name = "BtnB_6"
        Me.BtnB_6.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_6.TabIndex = 45
        Me.BtnB_6.Text = "不输出"
        Me.BtnB_6.UseVisualStyleBackColor = True
        Me.BtnB_6.Visible = False
        'BtnA_12
        Me.BtnA_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_12.ForeColor = System.Drawing.Color.Black
        Me.BtnA_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_12.Location = New System.Drawing.Point(137, 246)
        Me.BtnA_12.Name = "BtnA_12"
        Me.BtnA_12.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_12.TabIndex = 44
        Me.BtnA_12.Text = "输出"
        Me.BtnA_12.UseVisualStyleBackColor = True
        Me.BtnA_12.Visible = False
        'BtnA_11
        Me.BtnA_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_11.ForeColor = System.Drawing.Color.Black
        Me.BtnA_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_11.Location = New System.Drawing.Point(137, 226)
        Me.BtnA_11.Name = "BtnA_11"
        Me.BtnA_11.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_11.TabIndex = 44
        Me.BtnA_11.Text = "输出"
        Me.BtnA_11.UseVisualStyleBackColor = True
        Me.BtnA_11.Visible = False
        'BtnA_10
        Me.BtnA_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_10.ForeColor = System.Drawing.Color.Black
        Me.BtnA_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_10.Location = New System.Drawing.Point(137, 205)
        Me.BtnA_10.Name = "BtnA_10"
        Me.BtnA_10.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_10.TabIndex = 44
        Me.BtnA_10.Text = "输出"
        Me.BtnA_10.UseVisualStyleBackColor = True
        Me.BtnA_10.Visible = False
        'BtnA_6
        Me.BtnA_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_6.ForeColor = System.Drawing.Color.Black
        Me.BtnA_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_6.Location = New System.Drawing.Point(137, 121)
        Me.BtnA_6.Name = "BtnA_6"
        Me.BtnA_6.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_6.TabIndex = 44
        Me.BtnA_6.Text = "输出"
        Me.BtnA_6.UseVisualStyleBackColor = True
        Me.BtnA_6.Visible = False
        'BtnB_9
        Me.BtnB_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_9.ForeColor = System.Drawing.Color.Black
        Me.BtnB_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_9.Location = New System.Drawing.Point(174, 184)
        Me.BtnB_9.Name = "BtnB_9"
        Me.BtnB_9.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_9.TabIndex = 45
        Me.BtnB_9.Text = "不输出"
        Me.BtnB_9.UseVisualStyleBackColor = True
        Me.BtnB_9.Visible = False
        'BtnB_5
        Me.BtnB_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_5.ForeColor = System.Drawing.Color.Black
        Me.BtnB_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_5.Location = New System.Drawing.Point(174, 100)
        Me.BtnB_5.Name = "BtnB_5"
        Me.BtnB_5.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_5.TabIndex = 45
        Me.BtnB_5.Text = "不输出"
        Me.BtnB_5.UseVisualStyleBackColor = True
        Me.BtnB_5.Visible = False
        'Panel6
        Me.Panel6.Controls.Add(Me.PictureBoxOut1)
        Me.Panel6.Controls.Add(Me.PictureBoxOut12)
        Me.Panel6.Controls.Add(Me.PictureBoxOut11)
        Me.Panel6.Controls.Add(Me.PictureBoxOut10)
        Me.Panel6.Controls.Add(Me.PictureBoxOut6)
        Me.Panel6.Controls.Add(Me.PictureBoxOut2)
        Me.Panel6.Controls.Add(Me.PictureBoxOut9)
        Me.Panel6.Controls.Add(Me.PictureBoxOut5)
        Me.Panel6.Controls.Add(Me.PictureBoxOut3)
        Me.Panel6.Controls.Add(Me.PictureBoxOut8)
        Me.Panel6.Controls.Add(Me.PictureBoxOut7)
        Me.Panel6.Controls.Add(Me.PictureBoxOut4)
        Me.Panel6.Location = New System.Drawing.Point(213, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(24, 254)
        Me.Panel6.TabIndex = 2
        'PictureBoxOut1
        Me.PictureBoxOut1.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut1.Location = New System.Drawing.Point(4, 3)
        Me.PictureBoxOut1.Name = "PictureBoxOut1"
        Me.PictureBoxOut1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut1.TabIndex = 1
        Me.PictureBoxOut1.TabStop = False
        'PictureBoxOut12
        Me.PictureBoxOut12.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut12.Location = New System.Drawing.Point(4, 232)
        Me.PictureBoxOut12.Name = "PictureBoxOut12"
        Me.PictureBoxOut12.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut12.TabIndex = 1
        Me.PictureBoxOut12.TabStop = False
        'PictureBoxOut11
        Me.PictureBoxOut11.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut11.Location = New System.Drawing.Point(4, 212)
        Me.PictureBoxOut11.Name = "PictureBoxOut11"
        Me.PictureBoxOut11.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut11.TabIndex = 1
        Me.PictureBoxOut11.TabStop = False
        'PictureBoxOut10
        Me.PictureBoxOut10.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut10.Location = New System.Drawing.Point(4, 192)
        Me.PictureBoxOut10.Name = "PictureBoxOut10"
        Me.PictureBoxOut10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut10.TabIndex = 1
        Me.PictureBoxOut10.TabStop = False
        'PictureBoxOut6
        Me.PictureBoxOut6.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut6.Location = New System.Drawing.Point(4, 108)
        Me.PictureBoxOut6.Name = "PictureBoxOut6"
        Me.PictureBoxOut6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut6.TabIndex = 1
        Me.PictureBoxOut6.TabStop = False
        'PictureBoxOut2
        Me.PictureBoxOut2.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut2.Location = New System.Drawing.Point(4, 24)
        Me.PictureBoxOut2.Name = "PictureBoxOut2"
        Me.PictureBoxOut2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut2.TabIndex = 1
        Me.PictureBoxOut2.TabStop = False
        'PictureBoxOut9
        Me.PictureBoxOut9.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut9.Location = New System.Drawing.Point(4, 171)
        Me.PictureBoxOut9.Name = "PictureBoxOut9"
        Me.PictureBoxOut9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut9.TabIndex = 1
        Me.PictureBoxOut9.TabStop = False
        'PictureBoxOut5
        Me.PictureBoxOut5.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut5.Location = New System.Drawing.Point(4, 87)
        Me.PictureBoxOut5.Name = "PictureBoxOut5"
        Me.PictureBoxOut5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut5.TabIndex = 1
        Me.PictureBoxOut5.TabStop = False
        'PictureBoxOut3
        Me.PictureBoxOut3.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut3.Location = New System.Drawing.Point(4, 45)
        Me.PictureBoxOut3.Name = "PictureBoxOut3"
        Me.PictureBoxOut3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut3.TabIndex = 1
        Me.PictureBoxOut3.TabStop = False
        'PictureBoxOut8
        Me.PictureBoxOut8.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut8.Location = New System.Drawing.Point(4, 150)
        Me.PictureBoxOut8.Name = "PictureBoxOut8"
        Me.PictureBoxOut8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut8.TabIndex = 1
        Me.PictureBoxOut8.TabStop = False
        'PictureBoxOut7
        Me.PictureBoxOut7.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut7.Location = New System.Drawing.Point(4, 129)
        Me.PictureBoxOut7.Name = "PictureBoxOut7"
        Me.PictureBoxOut7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut7.TabIndex = 1
        Me.PictureBoxOut7.TabStop = False
        'PictureBoxOut4
        Me.PictureBoxOut4.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut4.Location = New System.Drawing.Point(4, 66)
        Me.PictureBoxOut4.Name = "PictureBoxOut4"
        Me.PictureBoxOut4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut4.TabIndex = 1
        Me.PictureBoxOut4.TabStop = False
        'BtnA_9
        Me.BtnA_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_9.ForeColor = System.Drawing.Color.Black
        Me.BtnA_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_9.Location = New System.Drawing.Point(137, 184)
        Me.BtnA_9.Name = "BtnA_9"
        Me.BtnA_9.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_9.TabIndex = 44
        Me.BtnA_9.Text = "输出"
        Me.BtnA_9.UseVisualStyleBackColor = True
        Me.BtnA_9.Visible = False
        'BtnA_5
        Me.BtnA_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_5.ForeColor = System.Drawing.Color.Black
        Me.BtnA_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_5.Location = New System.Drawing.Point(137, 100)
        Me.BtnA_5.Name = "BtnA_5"
        Me.BtnA_5.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_5.TabIndex = 44
        Me.BtnA_5.Text = "输出"
        Me.BtnA_5.UseVisualStyleBackColor = True
        Me.BtnA_5.Visible = False
        'BtnB_8
        Me.BtnB_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_8.ForeColor = System.Drawing.Color.Black
        Me.BtnB_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_8.Location = New System.Drawing.Point(174, 163)
        Me.BtnB_8.Name = "BtnB_8"
        Me.BtnB_8.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_8.TabIndex = 45
        Me.BtnB_8.Text = "不输出"
        Me.BtnB_8.UseVisualStyleBackColor = True
        Me.BtnB_8.Visible = False
        'BtnB_4
        Me.BtnB_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_4.ForeColor = System.Drawing.Color.Black
        Me.BtnB_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_4.Location = New System.Drawing.Point(174, 79)
        Me.BtnB_4.Name = "BtnB_4"
        Me.BtnB_4.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_4.TabIndex = 45
        Me.BtnB_4.Text = "不输出"
        Me.BtnB_4.UseVisualStyleBackColor = True
        Me.BtnB_4.Visible = False
        'BtnA_8
        Me.BtnA_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_8.ForeColor = System.Drawing.Color.Black
        Me.BtnA_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_8.Location = New System.Drawing.Point(137, 163)
        Me.BtnA_8.Name = "BtnA_8"
        Me.BtnA_8.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_8.TabIndex = 44
        Me.BtnA_8.Text = "输出"
        Me.BtnA_8.UseVisualStyleBackColor = True
        Me.BtnA_8.Visible = False
        'BtnA_4
        Me.BtnA_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_4.ForeColor = System.Drawing.Color.Black
        Me.BtnA_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_4.Location = New System.Drawing.Point(137, 79)
        Me.BtnA_4.Name = "BtnA_4"
        Me.BtnA_4.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_4.TabIndex = 44
        Me.BtnA_4.Text = "输出"
        Me.BtnA_4.UseVisualStyleBackColor = True
        Me.BtnA_4.Visible = False
        'BtnB_7
        Me.BtnB_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_7.ForeColor = System.Drawing.Color.Black
        Me.BtnB_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_7.Location = New System.Drawing.Point(174, 142)
        Me.BtnB_7.Name = "BtnB_7"
        Me.BtnB_7.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_7.TabIndex = 45
        Me.BtnB_7.Text = "不输出"
        Me.BtnB_7.UseVisualStyleBackColor = True
        Me.BtnB_7.Visible = False
        'BtnB_3
        Me.BtnB_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_3.ForeColor = System.Drawing.Color.Black
        Me.BtnB_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_3.Location = New System.Drawing.Point(174, 58)
        Me.BtnB_3.Name = "BtnB_3"
        Me.BtnB_3.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_3.TabIndex = 45
        Me.BtnB_3.Text = "不输出"
        Me.BtnB_3.UseVisualStyleBackColor = True
        Me.BtnB_3.Visible = False
        'BtnA_7
        Me.BtnA_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_7.ForeColor = System.Drawing.Color.Black
        Me.BtnA_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_7.Location = New System.Drawing.Point(137, 142)
        Me.BtnA_7.Name = "BtnA_7"
        Me.BtnA_7.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_7.TabIndex = 44
        Me.BtnA_7.Text = "输出"
        Me.BtnA_7.UseVisualStyleBackColor = True
        Me.BtnA_7.Visible = False
        'BtnA_3
        Me.BtnA_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_3.ForeColor = System.Drawing.Color.Black
        Me.BtnA_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_3.Location = New System.Drawing.Point(137, 58)
        Me.BtnA_3.Name = "BtnA_3"
        Me.BtnA_3.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_3.TabIndex = 44
        Me.BtnA_3.Text = "输出"
        Me.BtnA_3.UseVisualStyleBackColor = True
        Me.BtnA_3.Visible = False
        'BtnB_2
        Me.BtnB_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_2.ForeColor = System.Drawing.Color.Black
        Me.BtnB_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_2.Location = New System.Drawing.Point(174, 37)
        Me.BtnB_2.Name = "BtnB_2"
        Me.BtnB_2.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_2.TabIndex = 45
        Me.BtnB_2.Text = "不输出"
        Me.BtnB_2.UseVisualStyleBackColor = True
        Me.BtnB_2.Visible = False
        'BtnA_2
        Me.BtnA_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_2.ForeColor = System.Drawing.Color.Black
        Me.BtnA_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_2.Location = New System.Drawing.Point(137, 37)
        Me.BtnA_2.Name = "BtnA_2"
        Me.BtnA_2.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_2.TabIndex = 44
        Me.BtnA_2.Text = "输出"
        Me.BtnA_2.UseVisualStyleBackColor = True
        Me.BtnA_2.Visible = False
        'BtnB_1
        Me.BtnB_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_1.ForeColor = System.Drawing.Color.Black
        Me.BtnB_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_1.Location = New System.Drawing.Point(174, 16)
        Me.BtnB_1.Name = "BtnB_1"
        Me.BtnB_1.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_1.TabIndex = 45
        Me.BtnB_1.Text = "不输出"
        Me.BtnB_1.UseVisualStyleBackColor = True
        Me.BtnB_1.Visible = False
        'BtnA_1
        Me.BtnA_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_1.ForeColor = System.Drawing.Color.Black
        Me.BtnA_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_1.Location = New System.Drawing.Point(137, 16)
        Me.BtnA_1.Name = "BtnA_1"
        Me.BtnA_1.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_1.TabIndex = 44
        Me.BtnA_1.Text = "输出"
        Me.BtnA_1.UseVisualStyleBackColor = True
        Me.BtnA_1.Visible = False
        'LabelOut12
        Me.LabelOut12.AutoSize = True
        Me.LabelOut12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut12.Location = New System.Drawing.Point(7, 252)
        Me.LabelOut12.Name = "LabelOut12"
        Me.LabelOut12.Size = New System.Drawing.Size(89, 12)
        Me.LabelOut12.TabIndex = 0
        Me.LabelOut12.Text = "可编程输出口12"
        'LabelOut11
        Me.LabelOut11.AutoSize = True
        Me.LabelOut11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut11.Location = New System.Drawing.Point(7, 232)
        Me.LabelOut11.Name = "LabelOut11"
        Me.LabelOut11.Size = New System.Drawing.Size(89, 12)
        Me.LabelOut11.TabIndex = 0
        Me.LabelOut11.Text = "可编程输出口11"
        'LabelOut10
        Me.LabelOut10.AutoSize = True
        Me.LabelOut10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut10.Location = New System.Drawing.Point(7, 211)
        Me.LabelOut10.Name = "LabelOut10"
        Me.LabelOut10.Size = New System.Drawing.Size(89, 12)
        Me.LabelOut10.TabIndex = 0
        Me.LabelOut10.Text = "可编程输出口10"
        'LabelOut6
        Me.LabelOut6.AutoSize = True
        Me.LabelOut6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut6.Location = New System.Drawing.Point(7, 127)
        Me.LabelOut6.Name = "LabelOut6"
        Me.LabelOut6.Size = New System.Drawing.Size(83, 12)
        Me.LabelOut6.TabIndex = 0
        Me.LabelOut6.Text = "可编程输出口6"
        'LabelOut9
        Me.LabelOut9.AutoSize = True
        Me.LabelOut9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut9.Location = New System.Drawing.Point(7, 190)
        Me.LabelOut9.Name = "LabelOut9"
        Me.LabelOut9.Size = New System.Drawing.Size(83, 12)
        Me.LabelOut9.TabIndex = 0
        Me.LabelOut9.Text = "可编程输出口9"
        'LabelOut5
        Me.LabelOut5.AutoSize = True
        Me.LabelOut5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut5.Location = New System.Drawing.Point(7, 106)
        Me.LabelOut5.Name = "LabelOut5"
        Me.LabelOut5.Size = New System.Drawing.Size(83, 12)
        Me.LabelOut5.TabIndex = 0
        Me.LabelOut5.Text = "可编程输出口5"
        'LabelOut8
        Me.LabelOut8.AutoSize = True
        Me.LabelOut8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut8.Location = New System.Drawing.Point(7, 169)
        Me.LabelOut8.Name = "LabelOut8"
        Me.LabelOut8.Size = New System.Drawing.Size(83, 12)
        Me.LabelOut8.TabIndex = 0
        Me.LabelOut8.Text = "可编程输出口8"
        'LabelOut4
        Me.LabelOut4.AutoSize = True
        Me.LabelOut4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut4.Location = New System.Drawing.Point(7, 85)
        Me.LabelOut4.Name = "LabelOut4"
        Me.LabelOut4.Size = New System.Drawing.Size(83, 12)
        Me.LabelOut4.TabIndex = 0
        Me.LabelOut4.Text = "可编程输出口4"
        'LabelOut7
        Me.LabelOut7.AutoSize = True
        Me.LabelOut7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut7.Location = New System.Drawing.Point(7, 148)
        Me.LabelOut7.Name = "LabelOut7"
        Me.LabelOut7.Size = New System.Drawing.Size(83, 12)
        Me.LabelOut7.TabIndex = 0
        Me.LabelOut7.Text = "可编程输出口7"
        'LabelOut3
        Me.LabelOut3.AutoSize = True
        Me.LabelOut3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut3.Location = New System.Drawing.Point(7, 64)
        Me.LabelOut3.Name = "LabelOut3"
        Me.LabelOut3.Size = New System.Drawing.Size(83, 12)
        Me.LabelOut3.TabIndex = 0
        Me.LabelOut3.Text = "可编程输出口3"
        'LabelOut2
        Me.LabelOut2.AutoSize = True
        Me.LabelOut2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut2.Location = New System.Drawing.Point(7, 43)
        Me.LabelOut2.Name = "LabelOut2"
        Me.LabelOut2.Size = New System.Drawing.Size(83, 12)
        Me.LabelOut2.TabIndex = 0
        Me.LabelOut2.Text = "可编程输出口2"
        'LabelOut1
        Me.LabelOut1.AutoSize = True
        Me.LabelOut1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut1.Location = New System.Drawing.Point(6, 22)
        Me.LabelOut1.Name = "LabelOut1"
        Me.LabelOut1.Size = New System.Drawing.Size(83, 12)
        Me.LabelOut1.TabIndex = 0
        Me.LabelOut1.Text = "可编程输出口1"
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.Panel5)
        Me.GroupBox3.Controls.Add(Me.LabelIn9)
        Me.GroupBox3.Controls.Add(Me.LabelIn8)
        Me.GroupBox3.Controls.Add(Me.LabelIn1)
        Me.GroupBox3.Controls.Add(Me.LabelInS2)
        Me.GroupBox3.Controls.Add(Me.LabelInS1)
        Me.GroupBox3.Controls.Add(Me.LabelIn7)
        Me.GroupBox3.Controls.Add(Me.LabelIn4)
        Me.GroupBox3.Controls.Add(Me.LabelIn6)
        Me.GroupBox3.Controls.Add(Me.LabelIn5)
        Me.GroupBox3.Controls.Add(Me.LabelIn3)
        Me.GroupBox3.Controls.Add(Me.LabelIn2)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(507, 3)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(243, 246)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "输入口"
        'Panel5
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Controls.Add(Me.PictureBoxInS2)
        Me.Panel5.Controls.Add(Me.PictureBoxIn1)
        Me.Panel5.Controls.Add(Me.PictureBoxInS1)
        Me.Panel5.Controls.Add(Me.PictureBoxIn2)
        Me.Panel5.Controls.Add(Me.PictureBoxIn7)
        Me.Panel5.Controls.Add(Me.PictureBoxIn6)
        Me.Panel5.Controls.Add(Me.PictureBoxIn4)
        Me.Panel5.Controls.Add(Me.PictureBoxIn3)
        Me.Panel5.Controls.Add(Me.PictureBoxIn9)
        Me.Panel5.Controls.Add(Me.PictureBoxIn8)
        Me.Panel5.Controls.Add(Me.PictureBoxIn5)
        Me.Panel5.Location = New System.Drawing.Point(200, 17)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(41, 227)
        Me.Panel5.TabIndex = 2
        'PictureBoxInS2
        Me.PictureBoxInS2.Image = My.Resources.Resources.开关_断
        Me.PictureBoxInS2.Location = New System.Drawing.Point(4, 204)
        Me.PictureBoxInS2.Name = "PictureBoxInS2"
        Me.PictureBoxInS2.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxInS2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxInS2.TabIndex = 1
        Me.PictureBoxInS2.TabStop = False
        'PictureBoxIn1
        Me.PictureBoxIn1.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn1.Location = New System.Drawing.Point(4, 2)
        Me.PictureBoxIn1.Name = "PictureBoxIn1"
        Me.PictureBoxIn1.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn1.TabIndex = 1
        Me.PictureBoxIn1.TabStop = False
        'PictureBoxInS1
        Me.PictureBoxInS1.Image = My.Resources.Resources.开关_断
        Me.PictureBoxInS1.Location = New System.Drawing.Point(4, 184)
        Me.PictureBoxInS1.Name = "PictureBoxInS1"
        Me.PictureBoxInS1.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxInS1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxInS1.TabIndex = 1
        Me.PictureBoxInS1.TabStop = False
        'PictureBoxIn2
        Me.PictureBoxIn2.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn2.Location = New System.Drawing.Point(4, 22)
        Me.PictureBoxIn2.Name = "PictureBoxIn2"
        Me.PictureBoxIn2.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn2.TabIndex = 1
        Me.PictureBoxIn2.TabStop = False
        'PictureBoxIn7
        Me.PictureBoxIn7.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn7.Location = New System.Drawing.Point(5, 122)
        Me.PictureBoxIn7.Name = "PictureBoxIn7"
        Me.PictureBoxIn7.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn7.TabIndex = 1
        Me.PictureBoxIn7.TabStop = False
        'PictureBoxIn6
        Me.PictureBoxIn6.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn6.Location = New System.Drawing.Point(5, 102)
        Me.PictureBoxIn6.Name = "PictureBoxIn6"
        Me.PictureBoxIn6.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn6.TabIndex = 1
        Me.PictureBoxIn6.TabStop = False
        'PictureBoxIn4
        Me.PictureBoxIn4.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn4.Location = New System.Drawing.Point(4, 62)
        Me.PictureBoxIn4.Name = "PictureBoxIn4"
        Me.PictureBoxIn4.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn4.TabIndex = 1
        Me.PictureBoxIn4.TabStop = False
        'PictureBoxIn3
        Me.PictureBoxIn3.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn3.Location = New System.Drawing.Point(4, 42)
        Me.PictureBoxIn3.Name = "PictureBoxIn3"
        Me.PictureBoxIn3.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn3.TabIndex = 1
        Me.PictureBoxIn3.TabStop = False
        'PictureBoxIn9
        Me.PictureBoxIn9.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn9.Location = New System.Drawing.Point(5, 163)
        Me.PictureBoxIn9.Name = "PictureBoxIn9"
        Me.PictureBoxIn9.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn9.TabIndex = 1
        Me.PictureBoxIn9.TabStop = False
        'PictureBoxIn8
        Me.PictureBoxIn8.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn8.Location = New System.Drawing.Point(5, 142)
        Me.PictureBoxIn8.Name = "PictureBoxIn8"
        Me.PictureBoxIn8.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn8.TabIndex = 1
        Me.PictureBoxIn8.TabStop = False
        'PictureBoxIn5
        Me.PictureBoxIn5.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn5.Location = New System.Drawing.Point(5, 82)
        Me.PictureBoxIn5.Name = "PictureBoxIn5"
        Me.PictureBoxIn5.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn5.TabIndex = 1
        Me.PictureBoxIn5.TabStop = False
        'LabelIn9
        Me.LabelIn9.AutoSize = True
        Me.LabelIn9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn9.Location = New System.Drawing.Point(4, 180)
        Me.LabelIn9.Name = "LabelIn9"
        Me.LabelIn9.Size = New System.Drawing.Size(83, 12)
        Me.LabelIn9.TabIndex = 0
        Me.LabelIn9.Text = "可编程输入口9"
        'LabelIn8
        Me.LabelIn8.AutoSize = True
        Me.LabelIn8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn8.Location = New System.Drawing.Point(4, 162)
        Me.LabelIn8.Name = "LabelIn8"
        Me.LabelIn8.Size = New System.Drawing.Size(83, 12)
        Me.LabelIn8.TabIndex = 0
        Me.LabelIn8.Text = "可编程输入口8"
        'LabelIn1
        Me.LabelIn1.AutoSize = True
        Me.LabelIn1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn1.Location = New System.Drawing.Point(4, 22)
        Me.LabelIn1.Name = "LabelIn1"
        Me.LabelIn1.Size = New System.Drawing.Size(83, 12)
        Me.LabelIn1.TabIndex = 0
        Me.LabelIn1.Text = "可编程输入口1"
        'LabelInS2
        Me.LabelInS2.AutoSize = True
        Me.LabelInS2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelInS2.Location = New System.Drawing.Point(4, 220)
        Me.LabelInS2.Name = "LabelInS2"
        Me.LabelInS2.Size = New System.Drawing.Size(89, 12)
        Me.LabelInS2.TabIndex = 0
        Me.LabelInS2.Text = "S2开关合闸状态"
        'LabelInS1
        Me.LabelInS1.AutoSize = True
        Me.LabelInS1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelInS1.Location = New System.Drawing.Point(4, 200)
        Me.LabelInS1.Name = "LabelInS1"
        Me.LabelInS1.Size = New System.Drawing.Size(89, 12)
        Me.LabelInS1.TabIndex = 0
        Me.LabelInS1.Text = "S1开关合闸状态"
        'LabelIn7
        Me.LabelIn7.AutoSize = True
        Me.LabelIn7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn7.Location = New System.Drawing.Point(4, 142)
        Me.LabelIn7.Name = "LabelIn7"
        Me.LabelIn7.Size = New System.Drawing.Size(83, 12)
        Me.LabelIn7.TabIndex = 0
        Me.LabelIn7.Text = "可编程输入口7"
        'LabelIn4
        Me.LabelIn4.AutoSize = True
        Me.LabelIn4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn4.Location = New System.Drawing.Point(4, 82)
        Me.LabelIn4.Name = "LabelIn4"
        Me.LabelIn4.Size = New System.Drawing.Size(83, 12)
        Me.LabelIn4.TabIndex = 0
        Me.LabelIn4.Text = "可编程输入口4"
        'LabelIn6
        Me.LabelIn6.AutoSize = True
        Me.LabelIn6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn6.Location = New System.Drawing.Point(4, 122)
        Me.LabelIn6.Name = "LabelIn6"
        Me.LabelIn6.Size = New System.Drawing.Size(83, 12)
        Me.LabelIn6.TabIndex = 0
        Me.LabelIn6.Text = "可编程输入口6"
        'LabelIn5
        Me.LabelIn5.AutoSize = True
        Me.LabelIn5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn5.Location = New System.Drawing.Point(4, 102)
        Me.LabelIn5.Name = "LabelIn5"
        Me.LabelIn5.Size = New System.Drawing.Size(83, 12)
        Me.LabelIn5.TabIndex = 0
        Me.LabelIn5.Text = "可编程输入口5"
        'LabelIn3
        Me.LabelIn3.AutoSize = True
        Me.LabelIn3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn3.Location = New System.Drawing.Point(4, 62)
        Me.LabelIn3.Name = "LabelIn3"
        Me.LabelIn3.Size = New System.Drawing.Size(83, 12)
        Me.LabelIn3.TabIndex = 0
        Me.LabelIn3.Text = "可编程输入口3"
        'LabelIn2
        Me.LabelIn2.AutoSize = True
        Me.LabelIn2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn2.Location = New System.Drawing.Point(4, 42)
        Me.LabelIn2.Name = "LabelIn2"
        Me.LabelIn2.Size = New System.Drawing.Size(83, 12)
        Me.LabelIn2.TabIndex = 0
        Me.LabelIn2.Text = "可编程输入口2"
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 341)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(137, 202)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "S1"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "电压过高"
        'Panel3
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.PictureBox8)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.PictureBox7)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Controls.Add(Me.PictureBox6)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Location = New System.Drawing.Point(107, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(22, 178)
        Me.Panel3.TabIndex = 2
        'PictureBox8
        Me.PictureBox8.Image = My.Resources.Resources.LED亮
        Me.PictureBox8.Location = New System.Drawing.Point(3, 158)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 1
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Visible = False
        'PictureBox1
        Me.PictureBox1.Image = My.Resources.Resources.LED亮
        Me.PictureBox1.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        'PictureBox2
        Me.PictureBox2.Image = My.Resources.Resources.LED亮
        Me.PictureBox2.Location = New System.Drawing.Point(3, 26)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        'PictureBox7
        Me.PictureBox7.Image = My.Resources.Resources.LED亮
        Me.PictureBox7.Location = New System.Drawing.Point(3, 136)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 1
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        'PictureBox3
        Me.PictureBox3.Image = My.Resources.Resources.LED亮
        Me.PictureBox3.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        'PictureBox4
        Me.PictureBox4.Image = My.Resources.Resources.LED亮
        Me.PictureBox4.Location = New System.Drawing.Point(3, 70)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 1
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        'PictureBox6
        Me.PictureBox6.Image = My.Resources.Resources.LED亮
        Me.PictureBox6.Location = New System.Drawing.Point(3, 114)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        'PictureBox5
        Me.PictureBox5.Image = My.Resources.Resources.LED亮
        Me.PictureBox5.Location = New System.Drawing.Point(3, 92)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 1
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "电压欠压"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "缺相"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "逆相序"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "过频"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "分闸失败"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "欠频"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "合闸失败"
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(265, -14)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(78, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        'frmWatch820
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 838)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmWatch820"
        Me.Text = "frmWatch"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLed3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLed1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBoxOut1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBoxInS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxInS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
