<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Network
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
        Me.MAC5 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.MAC4 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MAC6 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.MAC3 = New System.Windows.Forms.TextBox
        Me.MAC2 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MAC1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.IpAddr2 = New UserControl.IpAddr
        Me.IpAddr3 = New UserControl.IpAddr
        Me.IpAddr1 = New UserControl.IpAddr
        Me.IpAddr4 = New UserControl.IpAddr
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MAC5
        '
        Me.MAC5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC5.Location = New System.Drawing.Point(159, 5)
        Me.MAC5.MaxLength = 2
        Me.MAC5.Name = "MAC5"
        Me.MAC5.Size = New System.Drawing.Size(27, 16)
        Me.MAC5.TabIndex = 15
        Me.MAC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(313, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 19)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "子网掩码"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MAC4
        '
        Me.MAC4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC4.Location = New System.Drawing.Point(120, 5)
        Me.MAC4.MaxLength = 2
        Me.MAC4.Name = "MAC4"
        Me.MAC4.Size = New System.Drawing.Size(27, 16)
        Me.MAC4.TabIndex = 15
        Me.MAC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 19)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "MAC地址"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 19)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "默认网关"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MAC6
        '
        Me.MAC6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC6.Location = New System.Drawing.Point(199, 5)
        Me.MAC6.MaxLength = 2
        Me.MAC6.Name = "MAC6"
        Me.MAC6.Size = New System.Drawing.Size(27, 16)
        Me.MAC6.TabIndex = 15
        Me.MAC6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(16, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 19)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "IP地址"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MAC3
        '
        Me.MAC3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC3.Location = New System.Drawing.Point(81, 5)
        Me.MAC3.MaxLength = 2
        Me.MAC3.Name = "MAC3"
        Me.MAC3.Size = New System.Drawing.Size(27, 16)
        Me.MAC3.TabIndex = 15
        Me.MAC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAC2
        '
        Me.MAC2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC2.Location = New System.Drawing.Point(42, 5)
        Me.MAC2.MaxLength = 2
        Me.MAC2.Name = "MAC2"
        Me.MAC2.Size = New System.Drawing.Size(27, 16)
        Me.MAC2.TabIndex = 15
        Me.MAC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(611, 313)
        Me.Panel1.TabIndex = 1
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(24, 9)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "网络通信"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(583, 148)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.IpAddr2)
        Me.Panel2.Controls.Add(Me.IpAddr3)
        Me.Panel2.Controls.Add(Me.IpAddr1)
        Me.Panel2.Controls.Add(Me.IpAddr4)
        Me.Panel2.Location = New System.Drawing.Point(6, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(571, 121)
        Me.Panel2.TabIndex = 52
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MAC6)
        Me.Panel3.Controls.Add(Me.MAC5)
        Me.Panel3.Controls.Add(Me.MAC4)
        Me.Panel3.Controls.Add(Me.MAC3)
        Me.Panel3.Controls.Add(Me.MAC2)
        Me.Panel3.Controls.Add(Me.MAC1)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.TextBox8)
        Me.Panel3.Controls.Add(Me.TextBox10)
        Me.Panel3.Controls.Add(Me.TextBox7)
        Me.Panel3.Controls.Add(Me.TextBox6)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Location = New System.Drawing.Point(104, 79)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(239, 25)
        Me.Panel3.TabIndex = 51
        '
        'MAC1
        '
        Me.MAC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MAC1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.MAC1.Location = New System.Drawing.Point(3, 5)
        Me.MAC1.MaxLength = 2
        Me.MAC1.Name = "MAC1"
        Me.MAC1.Size = New System.Drawing.Size(27, 16)
        Me.MAC1.TabIndex = 15
        Me.MAC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(190, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(6, 14)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.Text = "-"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Location = New System.Drawing.Point(111, 7)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(6, 14)
        Me.TextBox8.TabIndex = 14
        Me.TextBox8.Text = "-"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Location = New System.Drawing.Point(150, 7)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(6, 14)
        Me.TextBox10.TabIndex = 13
        Me.TextBox10.Text = "-"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Location = New System.Drawing.Point(73, 7)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(6, 14)
        Me.TextBox7.TabIndex = 13
        Me.TextBox7.Text = "-"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Location = New System.Drawing.Point(34, 7)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(6, 14)
        Me.TextBox6.TabIndex = 12
        Me.TextBox6.Text = "-"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox1.Location = New System.Drawing.Point(2, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(226, 21)
        Me.TextBox1.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(313, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 19)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "DNS地址"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IpAddr2
        '
        Me.IpAddr2.Addr1 = CType(192, Long)
        Me.IpAddr2.Addr2 = CType(168, Long)
        Me.IpAddr2.Addr3 = CType(0, Long)
        Me.IpAddr2.Addr4 = CType(1, Long)
        Me.IpAddr2.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr2.IpAddress = "192.168.0.1"
        Me.IpAddr2.Location = New System.Drawing.Point(409, 21)
        Me.IpAddr2.Name = "IpAddr2"
        Me.IpAddr2.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr2.TabIndex = 52
        '
        'IpAddr3
        '
        Me.IpAddr3.Addr1 = CType(192, Long)
        Me.IpAddr3.Addr2 = CType(168, Long)
        Me.IpAddr3.Addr3 = CType(0, Long)
        Me.IpAddr3.Addr4 = CType(1, Long)
        Me.IpAddr3.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr3.IpAddress = "192.168.0.1"
        Me.IpAddr3.Location = New System.Drawing.Point(104, 49)
        Me.IpAddr3.Name = "IpAddr3"
        Me.IpAddr3.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr3.TabIndex = 52
        '
        'IpAddr1
        '
        Me.IpAddr1.Addr1 = CType(192, Long)
        Me.IpAddr1.Addr2 = CType(168, Long)
        Me.IpAddr1.Addr3 = CType(0, Long)
        Me.IpAddr1.Addr4 = CType(1, Long)
        Me.IpAddr1.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr1.IpAddress = "192.168.0.1"
        Me.IpAddr1.Location = New System.Drawing.Point(104, 21)
        Me.IpAddr1.Name = "IpAddr1"
        Me.IpAddr1.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr1.TabIndex = 52
        '
        'IpAddr4
        '
        Me.IpAddr4.Addr1 = CType(192, Long)
        Me.IpAddr4.Addr2 = CType(168, Long)
        Me.IpAddr4.Addr3 = CType(0, Long)
        Me.IpAddr4.Addr4 = CType(1, Long)
        Me.IpAddr4.BackColor = System.Drawing.SystemColors.Control
        Me.IpAddr4.IpAddress = "192.168.0.1"
        Me.IpAddr4.Location = New System.Drawing.Point(409, 51)
        Me.IpAddr4.Name = "IpAddr4"
        Me.IpAddr4.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr4.TabIndex = 52
        '
        'Frm_Network
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(629, 327)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Network"
        Me.Text = "Frm_Network"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MAC5 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MAC4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MAC6 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MAC3 As System.Windows.Forms.TextBox
    Friend WithEvents MAC2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MAC1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents IpAddr2 As UserControl.IpAddr
    Friend WithEvents IpAddr4 As UserControl.IpAddr
    Friend WithEvents IpAddr3 As UserControl.IpAddr
    Friend WithEvents IpAddr1 As UserControl.IpAddr
End Class
