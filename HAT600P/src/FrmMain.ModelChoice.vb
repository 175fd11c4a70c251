' Lets the user switch the form to another controller model and start it fresh, either from
' ComboBox1 or from per-model menu items. The combo handler maps the chosen model name either to
' NewContr, for the HAT600P family, or to the matching menu click handler. It then resets the
' combo to Label2.Text, which holds the active model name. Each menu handler asks for
' confirmation, closes fr if it is open and builds a new CurrentContr. It then reloads TreeView1
' from it, runs ComCheck and resets the shared InitValue(0), ComCmd.ReadUcode and WorkNum.
Imports NorleNix
Imports NorleNix.Common
Imports HAT600P.Definition
Imports HAT660
Imports HAT600PT
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Until isLoad is True, combo selection changes are ignored, so changes made to ComboBox1
    ''' before then create no controller.
    ''' </summary>
    Dim isLoad As Boolean

    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        CheckBox1.Focus()
        If Not isLoad Then Exit Sub
        ' Tag acts as a reentrancy flag that is True only while this handler writes ComboBox1.Text
        ' below; CBool on an unset (Nothing) Tag gives False.
        If CBool(ComboBox1.Tag) Then Exit Sub
        ' A name not listed here creates nothing and only resyncs the combo.
        Select Case ComboBox1.Text
            Case "HAT600PBI"
                NewContr(Enum_ContrName.HAT600PBI, "HAT600PBI", True)
            Case "HAT600PI"
                NewContr(Enum_ContrName.HAT600PI, "HAT600PI", True)
            Case "HAT600PB"
                NewContr(Enum_ContrName.HAT600PB, "HAT600PB", True)
            Case "HAT600P"
                NewContr(Enum_ContrName.HAT600P, "HAT600P", True)
            Case "HAT600PS"
                NewContr(Enum_ContrName.HAT600PS, "HAT600PS", True)
            Case "HAT660B"
                ' Passing Nothing for sender and e works because the menu handlers use neither,
                ' and they still show their confirmation box.
                HAT660BToolStripMenuItem_Click(Nothing, Nothing)
            Case "HAT660BI"
                HAT660BIToolStripMenuItem_Click(Nothing, Nothing)
            Case "HAT660S"
                HAT660SToolStripMenuItem_Click(Nothing, Nothing)
            Case "HAT600PT"
                HAT600PTToolStripMenuItem_Click(Nothing, Nothing)
        End Select
        ' Label2 holds the model in use, so after a cancelled confirmation the combo snaps back to
        ' the old name; for example, with HAT660B active, picking HAT660S and pressing Cancel
        ' shows HAT660B again. Tag makes the SelectedIndexChanged raised by this assignment exit
        ' early.
        ComboBox1.Tag = True
        ComboBox1.Text = Label2.Text
        ComboBox1.Tag = False
    End Sub
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' Reuses the selection logic on the model shown in the combo, which starts a new
        ' controller of the current model once isLoad is True.
        ComboBox1_SelectedIndexChanged(ComboBox1, Nothing)
    End Sub

    Private Sub HAT660BToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HAT660BToolStripMenuItem.Click
        If (MsgBox(Common.Info(Parameter.info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(Parameter.info_Text.警告)) = MsgBoxResult.Ok) Then
            打印PToolStripMenuItem.Visible = False
            ' An open fr is closed before the model switch, and a Nothing fr is skipped.
            If fr IsNot Nothing Then
                fr.Close()
            End If
            ' InitValue(0) carries the model name into the HAT660 constructor, which serves the B,
            ' BI and S variants alike.
            InitValue(0) = "HAT660B"
            CurrentContr = New HAT660.HAT660(InitValue(0), True)  ' *************************************************************生成对象
            CurrentContr.LoadTree(Me.TreeView1)
            ComCheck()
            ' The ToolStripTextBox4 input and its label are hidden and cleared for this model.
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""
            Label2.Text = "HAT660B"
            ' Resets shared state for the new controller by turning ReadUcode on and setting
            ' WorkNum back to 0.
            ComCmd.ReadUcode = True
            WorkNum = 0
        End If
    End Sub

    Private Sub HAT660BIToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HAT660BIToolStripMenuItem.Click
        If (MsgBox(Common.Info(Parameter.info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(Parameter.info_Text.警告)) = MsgBoxResult.Ok) Then
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then
                fr.Close()
            End If
            InitValue(0) = "HAT660BI"
            CurrentContr = New HAT660.HAT660(InitValue(0), True)  ' *************************************************************生成对象
            CurrentContr.LoadTree(Me.TreeView1)
            ComCheck()
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""
            Label2.Text = "HAT660BI"
            ComCmd.ReadUcode = True
            WorkNum = 0
        End If
    End Sub

    Private Sub HAT660SToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HAT660SToolStripMenuItem.Click
        If (MsgBox(Common.Info(Parameter.info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(Parameter.info_Text.警告)) = MsgBoxResult.Ok) Then
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then
                fr.Close()
            End If
            InitValue(0) = "HAT660S"
            CurrentContr = New HAT660.HAT660(InitValue(0), True)  ' *************************************************************生成对象
            CurrentContr.LoadTree(Me.TreeView1)
            ComCheck()
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""
            Label2.Text = "HAT660S"
            ComCmd.ReadUcode = True
            WorkNum = 0
        End If
    End Sub

    Private Sub HAT600PTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HAT600PTToolStripMenuItem.Click, HAT600PTToolStripMenuItem1.Click
        If (MsgBox(Common.Info(Parameter.info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(Parameter.info_Text.警告)) = MsgBoxResult.Ok) Then
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then
                fr.Close()
            End If
            InitValue(0) = "HAT600PT"
            ' Unlike the three HAT660 handlers, this one builds a HAT600PT controller, and it is
            ' wired to two menu items.
            CurrentContr = New HAT600PT.HAT600PT(InitValue(0), True)  ' *************************************************************生成对象
            CurrentContr.LoadTree(Me.TreeView1)
            ComCheck()
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""
            Label2.Text = "HAT600PT"
            ComCmd.ReadUcode = True
            WorkNum = 0
        End If
    End Sub

End Class
