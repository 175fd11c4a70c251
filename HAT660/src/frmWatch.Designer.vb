<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWatch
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

    Private components As System.ComponentModel.IContainer

    ''' <summary>Places c in parent at (x, y) with width w and height h.</summary>
    Private Shared Function Put(Of T As Control)(ByVal parent As Control, ByVal c As T, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As T
        c.SetBounds(x, y, w, h)
        parent.Controls.Add(c)
        Return c
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1.Interval = 500
        Me.Panel11 = New Panel With {.Size = New Size(1100, 440)}
        Me.Controls.Add(Me.Panel11)
        Dim p As Panel = Me.Panel11
        'S1 / S2 sources, switches and mode
        Me.PicLed1 = Put(p, New PictureBox, 10, 10, 24, 24)
        Me.Label87 = Put(p, New Label, 40, 14, 60, 20)
        Me.PM1 = Put(p, New PictureBox, 110, 10, 40, 60)
        Me.PM2 = Put(p, New PictureBox, 160, 10, 40, 60)
        Me.PicLed2 = Put(p, New PictureBox, 210, 10, 24, 24)
        Me.Label88 = Put(p, New Label, 240, 14, 60, 20)
        Me.PictureBox57 = Put(p, New PictureBox, 310, 10, 24, 24)
        Me.PictureBox61 = Put(p, New PictureBox, 340, 10, 24, 24)
        Me.Label89 = Put(p, New Label, 380, 14, 150, 20)
        Me.Label17 = Put(p, New Label, 380, 40, 150, 20)
        Me.Panel3 = Put(p, New Panel, 10, 76, 150, 24)
        Me.Panel4 = Put(p, New Panel, 210, 76, 150, 24)
        Me.PictureBox1 = Put(Panel3, New PictureBox, 0, 0, 22, 22) : Me.PictureBox2 = Put(Panel3, New PictureBox, 24, 0, 22, 22)
        Me.PictureBox3 = Put(Panel3, New PictureBox, 48, 0, 22, 22) : Me.PictureBox4 = Put(Panel3, New PictureBox, 72, 0, 22, 22)
        Me.PictureBox5 = Put(Panel3, New PictureBox, 96, 0, 22, 22) : Me.PictureBox6 = Put(Panel3, New PictureBox, 120, 0, 22, 22)
        Me.PictureBox28 = Put(Panel4, New PictureBox, 0, 0, 22, 22) : Me.PictureBox16 = Put(Panel4, New PictureBox, 24, 0, 22, 22)
        Me.PictureBox15 = Put(Panel4, New PictureBox, 48, 0, 22, 22) : Me.PictureBox14 = Put(Panel4, New PictureBox, 72, 0, 22, 22)
        Me.PictureBox13 = Put(Panel4, New PictureBox, 96, 0, 22, 22) : Me.PictureBox12 = Put(Panel4, New PictureBox, 120, 0, 22, 22)
        'states, date and time
        Me.lbl_Status_S1 = Put(p, New Label, 10, 110, 520, 20)
        Me.lbl_Status_S2 = Put(p, New Label, 10, 134, 520, 20)
        Me.lbl_Status_Gen = Put(p, New Label, 10, 158, 520, 20)
        Me.lbl_Status_ATS = Put(p, New Label, 10, 182, 520, 20)
        Me.Label21 = Put(p, New Label, 10, 210, 300, 20)
        'warnings and faults
        Me.Label57 = Put(p, New Label, 10, 240, 250, 20)
        Me.ListBox1 = Put(p, New ListBox, 10, 262, 250, 120)
        Me.Label10 = Put(p, New Label, 280, 240, 250, 20)
        Me.ListBox2 = Put(p, New ListBox, 280, 262, 250, 120)
        'inputs (Panel5 holds only their pictures)
        Me.Panel5 = Put(p, New Panel, 550, 10, 24, 182)
        Me.PictureBox37 = Put(Panel5, New PictureBox, 0, 0, 24, 24) : Me.PictureBox36 = Put(Panel5, New PictureBox, 0, 26, 24, 24)
        Me.PictureBox35 = Put(Panel5, New PictureBox, 0, 52, 24, 24) : Me.PictureBox21 = Put(Panel5, New PictureBox, 0, 78, 24, 24)
        Me.PictureBox22 = Put(Panel5, New PictureBox, 0, 104, 24, 24) : Me.PictureBox23 = Put(Panel5, New PictureBox, 0, 130, 24, 24)
        Me.PictureBox24 = Put(Panel5, New PictureBox, 0, 156, 24, 24)
        Me.Label65 = Put(p, New Label, 580, 14, 170, 20) : Me.Label64 = Put(p, New Label, 580, 40, 170, 20)
        Me.Label63 = Put(p, New Label, 580, 66, 170, 20) : Me.Label24 = Put(p, New Label, 580, 92, 170, 20)
        Me.Label27 = Put(p, New Label, 580, 118, 170, 20) : Me.Label28 = Put(p, New Label, 580, 144, 170, 20)
        Me.Label29 = Put(p, New Label, 580, 170, 170, 20)
        Me.Label61 = Put(p, New Label, 580, 200, 170, 20) : Me.Label60 = Put(p, New Label, 580, 226, 170, 20)
        'outputs (Panel2 holds only their lamps) and their remote ON/OFF pairs
        Me.Panel2 = Put(p, New Panel, 760, 10, 24, 208)
        Me.PictureBox79 = Put(Panel2, New PictureBox, 0, 0, 24, 24) : Me.PictureBox78 = Put(Panel2, New PictureBox, 0, 26, 24, 24)
        Me.PictureBox77 = Put(Panel2, New PictureBox, 0, 52, 24, 24) : Me.PictureBox76 = Put(Panel2, New PictureBox, 0, 78, 24, 24)
        Me.PictureBox75 = Put(Panel2, New PictureBox, 0, 104, 24, 24) : Me.PictureBox74 = Put(Panel2, New PictureBox, 0, 130, 24, 24)
        Me.PictureBox10 = Put(Panel2, New PictureBox, 0, 156, 24, 24) : Me.PictureBox11 = Put(Panel2, New PictureBox, 0, 182, 24, 24)
        Me.Label74 = Put(p, New Label, 790, 14, 170, 20) : Me.Label73 = Put(p, New Label, 790, 40, 170, 20)
        Me.Label72 = Put(p, New Label, 790, 66, 170, 20) : Me.Label71 = Put(p, New Label, 790, 92, 170, 20)
        Me.Label70 = Put(p, New Label, 790, 118, 170, 20) : Me.Label69 = Put(p, New Label, 790, 144, 170, 20)
        Me.Label18 = Put(p, New Label, 790, 170, 170, 20)
        Me.Btn_11 = Put(p, New Button, 965, 10, 60, 24) : Me.Btn_12 = Put(p, New Button, 1030, 10, 60, 24)
        Me.Button1 = Put(p, New Button, 965, 36, 60, 24) : Me.Button2 = Put(p, New Button, 1030, 36, 60, 24)
        Me.Button3 = Put(p, New Button, 965, 62, 60, 24) : Me.Button4 = Put(p, New Button, 1030, 62, 60, 24)
        Me.Button5 = Put(p, New Button, 965, 88, 60, 24) : Me.Button6 = Put(p, New Button, 1030, 88, 60, 24)
        Me.Button7 = Put(p, New Button, 965, 114, 60, 24) : Me.Button8 = Put(p, New Button, 1030, 114, 60, 24)
        Me.Button9 = Put(p, New Button, 965, 140, 60, 24) : Me.Button10 = Put(p, New Button, 1030, 140, 60, 24)
        Me.Button11 = Put(p, New Button, 965, 166, 60, 24) : Me.Button12 = Put(p, New Button, 1030, 166, 60, 24)
        For Each b As Button In New Button() {Btn_11, Button1, Button3, Button5, Button7, Button9, Button11}
            b.Text = "输出"
        Next
        For Each b As Button In New Button() {Btn_12, Button2, Button4, Button6, Button8, Button10, Button12}
            b.Text = "不输出"
        Next
        'model and versions
        Me.Label75 = Put(p, New Label, 10, 400, 110, 20) : Me.Label66 = Put(p, New Label, 130, 400, 110, 20)
        Me.Label59 = Put(p, New Label, 250, 400, 110, 20) : Me.Label58 = Put(p, New Label, 370, 400, 110, 20)
        Me.Label54 = Put(p, New Label, 490, 400, 110, 20)
        For Each c As Control In p.Controls
            If TypeOf c Is PictureBox Then CType(c, PictureBox).SizeMode = PictureBoxSizeMode.Zoom
        Next
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 440)
        Me.Name = "frmWatch"
        Me.Text = "frmWatch"
    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2, Panel3, Panel4, Panel5, Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PicLed1, PicLed2, PM1, PM2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10, PictureBox11, PictureBox12, PictureBox13, PictureBox14, PictureBox15, PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21, PictureBox22, PictureBox23, PictureBox24, PictureBox28, PictureBox35, PictureBox36, PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox57, PictureBox61, PictureBox74, PictureBox75, PictureBox76, PictureBox77, PictureBox78, PictureBox79 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10, Label17, Label18, Label21, Label24, Label27, Label28, Label29, Label54, Label57, Label58, Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60, Label61, Label63, Label64, Label65, Label66, Label69, Label70, Label71, Label72, Label73, Label74, Label75 As System.Windows.Forms.Label
    Friend WithEvents Label87, Label88, Label89 As System.Windows.Forms.Label
    Friend WithEvents lbl_Status_S1, lbl_Status_S2, lbl_Status_Gen, lbl_Status_ATS As System.Windows.Forms.Label
    Friend WithEvents ListBox1, ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Btn_11, Btn_12, Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12 As System.Windows.Forms.Button
End Class
