''' <summary>
''' The plainest page of a tree node whose layout no file gives: one row per register, named by its
''' address. A configuration page edits entries First..Last of its block (ReadValue/WriteValue as the
''' other pages do); a monitoring page shows the live registers the work loop reads and asks for them
''' (RMonitorConfig) while it is open.
''' </summary>
Public Class Frm_Registers
    Inherits Form

    ''' <summary>
    ''' A configuration page sets Block and a monitoring page sets Live; whichever is set decides
    ''' row addresses, the value source and editability.
    ''' </summary>
    Protected Block As Func(Of BigConfig)
    Protected First As Integer = 0, Last As Integer = -1
    Protected Live As Func(Of UShort())
    Protected LiveAddr As Integer

    Protected ReadOnly DataGridView1 As New DataGridView With {.Location = New Drawing.Point(10, 10), .Size = New Drawing.Size(300, 700), .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False}
    Private WithEvents Timer1 As New Timer With {.Interval = 1000}

    Private Sub Frm_Registers_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DataGridView1.Columns.Add("Address", "")
        DataGridView1.Columns.Add("Value", "")
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = Block Is Nothing
        ' A negative Last means through the end; for example, a 20-entry block gives Last 19, and
        ' a 50-value live array gives rows 1000 to 1049 when LiveAddr is 1000.
        If Last < 0 Then Last = If(Block IsNot Nothing, Block().ConfigList.Count, Live().Length) - 1
        For i As Integer = First To Last
            DataGridView1.Rows.Add(If(Block IsNot Nothing, Block().ConfigList(i).Address, LiveAddr + i), "")
        Next
        Controls.Add(DataGridView1)
        If Live IsNot Nothing Then
            ' The live read is requested only while a monitoring page is open; FormClosing lowers
            ' the flag again.
            ComCmd.RMonitorConfig = True
            Timer1.Enabled = True
        End If
        Linguister()
        ReadValue()
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            DataGridView1.Columns(0).HeaderText = "寄存器" : DataGridView1.Columns(1).HeaderText = "数值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            DataGridView1.Columns(0).HeaderText = "暫存器" : DataGridView1.Columns(1).HeaderText = "數值"
        Else
            DataGridView1.Columns(0).HeaderText = "Register" : DataGridView1.Columns(1).HeaderText = "Value"
        End If
    End Sub

    Protected Sub ReadValue()
        Try
            For k As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Row k shows entry First + k, so rows and entries stay aligned for any First.
                DataGridView1.Item(1, k).Value = If(Block IsNot Nothing, Block().ConfigList(First + k).IndataValue, Live()(First + k))
            Next
        Catch ex As Exception
            MsgBox(Me.Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Protected Sub WriteValue()
        If Block Is Nothing Then Exit Sub
        Try
            For k As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Val turns non-numeric text into 0; a value outside 0 to 65535 makes CUShort
                ' throw, which the catch reports, and entries after it are not written.
                Block().ConfigList(First + k).IndataValue = CUShort(Val(DataGridView1.Item(1, k).Value))
            Next
        Catch ex As Exception
            MsgBox(Me.Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ReadValue()
    End Sub

    Private Sub Frm_Registers_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ' Each time the page is shown, ReadValueFlag decides the direction: it refreshes the grid
        ' from the data, or it stores the edited grid into the block.
        If Me.Visible And DataGridView1.Rows.Count > 0 Then
            If NorleNix.Common.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Registers_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Live IsNot Nothing Then ComCmd.RMonitorConfig = False
        ' Edits are saved on closing; for a monitoring page WriteValue returns at once.
        WriteValue()
    End Sub
End Class
