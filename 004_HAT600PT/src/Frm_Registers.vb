''' <summary>
''' The plainest page of a tree node whose layout no file gives: one field per register, named by its
''' address. A configuration page edits entries First..Last of its block (ReadValue/WriteValue as the
''' other pages do); a monitoring page shows the live registers the work loop reads and asks for them
''' (RMonitorConfig) while it is open.
''' </summary>
Public Class Frm_Registers
    Inherits Form

    Protected Block As Func(Of BigConfig)
    Protected First As Integer = 0, Last As Integer = -1
    Protected Live As Func(Of UShort())
    Protected LiveAddr As Integer

    Private ReadOnly Panel1 As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
    Private ReadOnly Fields As New List(Of Control)
    Private WithEvents Timer1 As New Timer With {.Interval = 1000}

    Public Sub New()
        Controls.Add(Panel1)
    End Sub

    Private Sub Frm_Registers_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Block IsNot Nothing Then
            If Last < 0 Then Last = Block().ConfigList.Count - 1
            For i As Integer = First To Last
                Dim ed As New NorleNix.EditConfig_ With {.CNumMin = 0, .CNumMax = 65535, .CNumIncrement = 1}
                Fields.Add(ed)
            Next
        Else
            If Last < 0 Then Last = Live().Length - 1
            For i As Integer = First To Last
                Fields.Add(New Label With {.AutoSize = True, .Margin = New Padding(8)})
            Next
            ComCmd.RMonitorConfig = True
            Timer1.Enabled = True
        End If
        Panel1.Controls.AddRange(Fields.ToArray)
        Linguister()
        ReadValue()
    End Sub

    Private Sub Linguister()
        Dim word As String
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            word = "寄存器 "
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            word = "暫存器 "
        Else
            word = "Register "
        End If
        For k As Integer = 0 To Fields.Count - 1
            If Block IsNot Nothing Then
                CType(Fields(k), NorleNix.EditConfig_).CName = word & Block().ConfigList(First + k).Address
            End If
        Next
    End Sub

    Protected Sub ReadValue()
        Try
            For k As Integer = 0 To Fields.Count - 1
                If Block IsNot Nothing Then
                    CType(Fields(k), NorleNix.EditConfig_).CValue = Block().ConfigList(First + k).IndataValue
                Else
                    Fields(k).Text = (LiveAddr + First + k) & ": " & Live()(First + k)
                End If
            Next
        Catch ex As Exception
            MsgBox(Me.Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Protected Sub WriteValue()
        If Block Is Nothing Then Exit Sub
        Try
            For k As Integer = 0 To Fields.Count - 1
                Block().ConfigList(First + k).IndataValue = CUShort(CType(Fields(k), NorleNix.EditConfig_).CValue)
            Next
        Catch ex As Exception
            MsgBox(Me.Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ReadValue()
    End Sub

    Private Sub Frm_Registers_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible And Fields.Count > 0 Then
            If NorleNix.Common.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Registers_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Live IsNot Nothing Then ComCmd.RMonitorConfig = False
        WriteValue()
    End Sub
End Class
