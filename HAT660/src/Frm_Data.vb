' Shows a set of event data records in a grid, exports the visible columns to a fixed-width text
' file, and hands the numeric readings to a curve form. On load the form localizes its texts and
' reads the record array from its Tag to size the grid. It then fills each row and a 13-by-n
' Points matrix from MoreEventRecord_Small, and hides columns by device model and wiring mode.
' Export walks the grid's visible cells, and the curve form receives Points through its own Tag,
' so both buttons depend on the load having run.
Imports NorleNix
Imports NorleNix.Common

Public Class Frm_Data
    ''' <summary>
    ''' Record array handed in through the form's Tag; only its length is used, to size the grid,
    ''' the caption count and Points.
    ''' </summary>
    Dim tempData() As _MoreEventRecord_Small
    ''' <summary>
    ''' Numeric series for the curve form. The first index is the quantity (0-8 voltages and
    ''' currents, 9-10 frequencies, 11 power, 12 power factor) and the second is the row.
    ''' </summary>
    Dim Points(,) As Double
    Private Sub Frm_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fixed flags ANDed with each current column's model-based visibility below, so a wiring
        ' mode can hide a phase but never show a column the model hid.
        Dim Bol_True As Boolean = True
        Dim Bol_False As Boolean = False
        ' Must run before the caption line below, because Linguister replaces GroupBox18.Text and
        ' the record count is then appended to that localized text, e.g. "Data Log(120)".
        Linguister()
        ' The caller must set Tag to a _MoreEventRecord_Small array before showing the form; if
        ' Tag is Nothing, the Length read below throws.
        tempData = CType(Me.Tag, _MoreEventRecord_Small())
        '
        DataGridView1.RowCount = tempData.Length
        GroupBox18.Text = GroupBox18.Text & "(" & tempData.Length & ")"
        ' The header label shows the type, date and time of the big record selected by the shared
        ' selectID.
        Label1.Text = MoreEventRecord_Big(selectID).EventType & "   " & MoreEventRecord_Big(selectID).EventDate & " " & MoreEventRecord_Big(selectID).EventTime
        '
        ReDim Points(12, tempData.Length - 1)

        ' Points is sized to 13 quantities by one column per record, so with an empty array the
        ' upper bound is -1 and the loop body never runs.
        Dim curRow As Integer
        ' Layout stays suspended while every cell is written and resumes only after column
        ' visibility is settled.
        DataGridView1.SuspendLayout()
        Try
            For curRow = 0 To tempData.Length - 1
                ' Column 0 holds a 1-based row number; the export later treats a blank value here
                ' as no data.
                DataGridView1.Item(0, curRow).Value = curRow + 1
                DataGridView1.Item(ColumnVA1.Index, curRow).Value = MoreEventRecord_Small(curRow).VA1
                DataGridView1.Item(ColumnVB1.Index, curRow).Value = MoreEventRecord_Small(curRow).VB1
                DataGridView1.Item(ColumnVC1.Index, curRow).Value = MoreEventRecord_Small(curRow).VC1
                DataGridView1.Item(ColumnVA2.Index, curRow).Value = MoreEventRecord_Small(curRow).VA2
                DataGridView1.Item(ColumnVB2.Index, curRow).Value = MoreEventRecord_Small(curRow).VB2
                DataGridView1.Item(ColumnVC2.Index, curRow).Value = MoreEventRecord_Small(curRow).VC2
                DataGridView1.Item(ColumnIA.Index, curRow).Value = MoreEventRecord_Small(curRow).IA
                DataGridView1.Item(ColumnIB.Index, curRow).Value = MoreEventRecord_Small(curRow).IB
                DataGridView1.Item(ColumnIC.Index, curRow).Value = MoreEventRecord_Small(curRow).IC
                DataGridView1.Item(Column频率1.Index, curRow).Value = MoreEventRecord_Small(curRow).频率1
                DataGridView1.Item(Column频率2.Index, curRow).Value = MoreEventRecord_Small(curRow).频率2
                DataGridView1.Item(Column功率因数.Index, curRow).Value = MoreEventRecord_Small(curRow).功率因数
                DataGridView1.Item(Column功率.Index, curRow).Value = MoreEventRecord_Small(curRow).功率
                DataGridView1.Item(ColumnS1电压情况.Index, curRow).Value = MoreEventRecord_Small(curRow).S1电压情况
                DataGridView1.Item(ColumnS2电压情况.Index, curRow).Value = MoreEventRecord_Small(curRow).S2电压情况
                '
                Points(0, curRow) = Val(MoreEventRecord_Small(curRow).VA1)
                ' Val parses the leading number of each text field and yields 0 for text that does
                ' not start with one. Power goes to index 11 and power factor to 12, the reverse
                ' of their grid column order.
                Points(1, curRow) = Val(MoreEventRecord_Small(curRow).VB1)
                Points(2, curRow) = Val(MoreEventRecord_Small(curRow).VC1)
                Points(3, curRow) = Val(MoreEventRecord_Small(curRow).VA2)
                Points(4, curRow) = Val(MoreEventRecord_Small(curRow).VB2)
                Points(5, curRow) = Val(MoreEventRecord_Small(curRow).VC2)
                Points(6, curRow) = Val(MoreEventRecord_Small(curRow).IA)
                Points(7, curRow) = Val(MoreEventRecord_Small(curRow).IB)
                Points(8, curRow) = Val(MoreEventRecord_Small(curRow).IC)
                Points(9, curRow) = Val(MoreEventRecord_Small(curRow).频率1)
                Points(10, curRow) = Val(MoreEventRecord_Small(curRow).频率2)
                Points(11, curRow) = Val(MoreEventRecord_Small(curRow).功率)
                Points(12, curRow) = Val(MoreEventRecord_Small(curRow).功率因数)
                '
            Next
            '
            If ContrConfigName = "HAT660S" Or ContrConfigName = "HAT660BI" Or ContrConfigName = "HAT660B" Then
                ' Current, power and power-factor columns are shown only for the HAT660S, HAT660BI
                ' and HAT660B configurations.
                ColumnIA.Visible = True
                ColumnIB.Visible = True
                ColumnIC.Visible = True
                Column功率.Visible = True
                Column功率因数.Visible = True
            Else
                ColumnIA.Visible = False
                ColumnIB.Visible = False
                ColumnIC.Visible = False
                Column功率.Visible = False
                Column功率因数.Visible = False
            End If
            ' Each column's Tag keeps that model-based visibility as a Boolean, so the wiring
            ' switch below can combine with it instead of overwriting it.
            ColumnIA.Tag = ColumnIA.Visible
            ColumnIB.Tag = ColumnIB.Visible
            ColumnIC.Tag = ColumnIC.Visible
            Column功率.Tag = Column功率.Visible
            Column功率因数.Tag = Column功率因数.Visible
            '
            Select Case BigConfig_2000.ConfigList(8).ModValue '系统功能配置参数，序号为8
                ' Hides both C-phase voltages and current IC; the power columns keep their
                ' model-based visibility in every case.
                Case 2 '两相三线
                    ColumnVA1.Visible = True
                    ColumnVB1.Visible = True
                    ColumnVC1.Visible = False
                    ColumnVA2.Visible = True
                    ColumnVB2.Visible = True
                    ColumnVC2.Visible = False
                    ColumnIA.Visible = CBool(ColumnIA.Tag) And Bol_True
                    ColumnIB.Visible = CBool(ColumnIB.Tag) And Bol_True
                    ColumnIC.Visible = CBool(ColumnIC.Tag) And Bol_False
                Case 3 '单相二线
                    ' Only the A phase stays: VA1, VA2 and, if the model allows, IA.
                    ColumnVA1.Visible = True      '电
                    ColumnVB1.Visible = False
                    ColumnVC1.Visible = False
                    ColumnVA2.Visible = True
                    ColumnVB2.Visible = False
                    ColumnVC2.Visible = False
                    ColumnIA.Visible = CBool(ColumnIA.Tag) And Bol_True                     '流
                    ColumnIB.Visible = CBool(ColumnIB.Tag) And Bol_False
                    ColumnIC.Visible = CBool(ColumnIC.Tag) And Bol_False
                Case Else '默认是三相四线
                    ' Any other configuration value shows all three phases, with currents still
                    ' limited by the model.
                    ColumnVA1.Visible = True        '电
                    ColumnVB1.Visible = True
                    ColumnVC1.Visible = True
                    ColumnVA2.Visible = True
                    ColumnVB2.Visible = True
                    ColumnVC2.Visible = True
                    ColumnIA.Visible = CBool(ColumnIA.Tag) And Bol_True        '流
                    ColumnIB.Visible = CBool(ColumnIB.Tag) And Bol_True
                    ColumnIC.Visible = CBool(ColumnIC.Tag) And Bol_True
            End Select
            '
            DataGridView1.ResumeLayout()
            '
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Writes the grid's visible columns to a user-chosen text file, one header line then one line
    ''' per row. Each field is padded to a fixed width measured in bytes of the system default
    ''' encoding: 8 for the number column, 18 for the two status columns and 10 for the rest.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer = 0, Writer As Integer
        Dim FullName As String
        Dim savefiledialog As SaveFileDialog
        Try
            ' Only the first row's number cell is checked; a blank there aborts with a message
            ' before any dialog opens.
            If Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Info(info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            savefiledialog = New SaveFileDialog
            If Language = _Language.Chinese Then
                savefiledialog.Filter = "文本文件(.txt)|*.txt"
            ElseIf Language = _Language.TraditionalChinese Then
                savefiledialog.Filter = "文本文件(.txt)|*.txt"
            Else
                savefiledialog.Filter = "File(.txt)|*.txt"
            End If
            If savefiledialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub '确定文件名和路径
            FullName = savefiledialog.FileName
            '
            '将指定的文本写入文件,文件的标题 
            Writer = FreeFile()
            ' FreeFile supplies an unused file number, and Output mode creates the file or
            ' truncates an existing one. Print writes text without a line end, so vbCrLf closes
            ' each line.
            FileOpen(Writer, FullName, OpenMode.Output)

            '开始写每一列的标题，把不显示的列跳过
            For i = 0 To DataGridView1.Columns.Count - 1
                If DataGridView1.Columns(i).Visible = False Then Continue For
                Dim s As String = DataGridView1.Columns(i).HeaderText.Replace(vbLf, "")
                ' Width is counted in encoded bytes so wide characters line up. If each Chinese
                ' character encodes to two bytes, "序号" gives len2 4 and Len 2, so PadRight(8 - 4 +
                ' 2) adds four spaces to fill eight byte columns.
                Dim len2 As Integer = System.Text.Encoding.Default.GetBytes(s).Length
                If i = 0 Then
                    Print(Writer, s.PadRight(8 - len2 + Len(s)))
                Else
                    If i = ColumnS1电压情况.Index Or i = ColumnS2电压情况.Index Then
                        Print(Writer, s.PadRight(18 - len2 + Len(s)))
                    Else
                        Print(Writer, s.PadRight(10 - len2 + Len(s)))
                    End If
                End If
            Next
            Print(Writer, vbCrLf)
            '
            '开始写数据
            Dim point As DataGridViewCell
            For i = 0 To DataGridView1.Rows.Count - 1
                For j = 0 To DataGridView1.Columns.Count - 1
                    point = DataGridView1.Item(j, i)
                    ' A cell's visibility follows its column, so the same columns are skipped here
                    ' as in the header.
                    If point.Visible = False Then Continue For
                    If point.Value Is Nothing Then
                        NorleNix.Common.debugPrint("空引用", False)
                        Continue For
                    End If
                    Dim s As String = point.Value.ToString
                    Dim len2 As Integer = System.Text.Encoding.Default.GetBytes(s).Length
                    ' The two leading spaces are added after len2 is measured, and the extra -2
                    ' cancels them, so the field still totals 8. For example, "5" gives len2 1 and
                    ' s "  5", and PadRight(8 - 1 + 3 - 2) pads it to 8 characters.
                    If j = 0 Then
                        s = "  " & s
                        Print(Writer, s.PadRight(8 - len2 + Len(s) - 2))
                    ElseIf j = ColumnS1电压情况.Index Or j = ColumnS2电压情况.Index Then
                        Print(Writer, s.PadRight(18 - len2 + Len(s)))
                    Else
                        Print(Writer, s.PadRight(10 - len2 + Len(s)))
                    End If
                Next
                Print(Writer, vbCrLf)
            Next
            '关闭文件
            FileClose(Writer)
            MsgBox(Info(info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The curve form receives the 13-row Points matrix through its Tag. ShowDialog blocks
        ' until that form closes, and then it is disposed.
        Dim frm As New Frm_ReadLog
        frm.Tag = Points
        frm.ShowDialog()
        frm.Dispose()
    End Sub
    ''' <summary>
    ''' Sets texts for Chinese, Traditional Chinese, or English for any other language: the form
    ''' title, group caption, number-column header, the two status headers and the button captions.
    ''' All other column headers keep their designer text.
    ''' </summary>
    Private Sub Linguister()
        '
        If Language = _Language.Chinese Then
            Me.Text = "数据记录"
            GroupBox18.Text = "数据记录"
            With DataGridView1
                .Columns(0).HeaderText = "序号"
            End With
            Me.ColumnS1电压情况.HeaderText = "S1电压情况"
            Me.ColumnS2电压情况.HeaderText = "S2电压情况"
            Me.Button1.Text = "曲线分析"
            Me.Button2.Text = "导出到文本"
            Me.Button3.Text = "退出"
        ElseIf Language = _Language.TraditionalChinese Then
            Me.Text = "數據記錄"
            GroupBox18.Text = "數據記錄"
            With DataGridView1
                .Columns(0).HeaderText = "序號"
            End With
            Me.ColumnS1电压情况.HeaderText = "S1電壓情況"
            Me.ColumnS2电压情况.HeaderText = "S2電壓情況"
            Me.Button1.Text = "曲線分析"
            Me.Button2.Text = "導出到文本"
            Me.Button3.Text = "退出"
        Else
            Me.Text = "Data Log"
            GroupBox18.Text = "Data Log"
            With DataGridView1
                .Columns(0).HeaderText = "No."
            End With
            Me.ColumnS1电压情况.HeaderText = "State of S1 voltage"
            Me.ColumnS2电压情况.HeaderText = "State of S2 voltage"
            Me.Button1.Text = "Curve"
            Me.Button2.Text = "Export"
            Me.Button3.Text = "Exit"
        End If
        '
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

End Class
