''' <summary>File > Print: prints the configuration (IndataConfig) as "register = value" lines.</summary>
NotInheritable Class PrintConfig
    ''' <summary>
    ''' Each config value becomes one "register = value" line, laid out on as many pages as it
    ''' needs.
    ''' </summary>
    Shared Sub Print()
        Dim lines As New List(Of String)
        ' Each block b spans IndataConfig(offsets(b)) to offsets(b + 1) - 1, and its register
        ' number is starts(b) plus the position within the block, so the first value of the second
        ' block prints as 2200.
        Dim starts() As Integer = {2000, 2200, 2400, 2600, 2800, 3000, 3200, 3400, 3600, 5000}
        Dim offsets() As Integer = {PY_ACVolt, PY_ATS, PY_Gens, PY_Timer, PY_Load, PY_Input, PY_Output, PY_Module, PY_Net, PY_Reserved, PY_Total}
        lines.Add(ContrConfigName)
        ' Block b reads offsets(b) and offsets(b + 1), so ten starts need eleven offsets.
        For b = 0 To 9
            For i = offsets(b) To offsets(b + 1) - 1
                lines.Add((starts(b) + i - offsets(b)) & " = " & IndataConfig(i))
            Next
        Next
        ' The handler captures n and keeps it across PrintPage calls, so each page resumes at the
        ' first line not yet drawn.
        Dim n As Integer = 0
        Dim doc As New Printing.PrintDocument
        AddHandler doc.PrintPage, Sub(s As Object, e As Printing.PrintPageEventArgs)
                                      ' The page is drawn in points (Mono's printing draws in points whatever the unit);
                                      ' the margins are in hundredths of an inch.
                                      e.Graphics.PageUnit = GraphicsUnit.Point
                                      ' Multiplying by 0.72 turns hundredths of an inch into
                                      ' points, so a margin of 100 becomes 72 points.
                                      Dim y As Single = e.MarginBounds.Top * 0.72F
                                      Using f As New Font("宋体", 10)
                                          ' A line is drawn only if its full height fits above the
                                          ' bottom margin.
                                          While n < lines.Count And y + f.GetHeight(e.Graphics) < e.MarginBounds.Bottom * 0.72F
                                              e.Graphics.DrawString(lines(n), f, Brushes.Black, e.MarginBounds.Left * 0.72F, y)
                                              y += f.GetHeight(e.Graphics)
                                              n += 1
                                          End While
                                      End Using
                                      ' Another PrintPage call is requested until every line has
                                      ' been drawn.
                                      e.HasMorePages = n < lines.Count
                                  End Sub
        Try
            doc.Print()
            MsgBox(Info(Parameter.info_Text.打印完毕), MsgBoxStyle.Information, Info(Parameter.info_Text.提示))
        Catch ex As Exception
            MsgBox(Info(Parameter.info_Text.打印发生错误), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.错误))
        End Try
    End Sub
End Class
