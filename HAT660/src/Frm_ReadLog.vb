' Shows up to three rows of a two-dimensional log array as curves on a chart, chosen by ticking
' entries in a list. The load handler fills the list and then restores three chart slots from the
' saved settings Series0 to Series2. Each slot holds a row index, or -1 when it is empty. Ticking
' or unticking an item takes or frees a slot, saves the settings at once and redraws that series.
' Changes end in SetTChart_MaxMin, which rescales the left axis over the filled slots. The
' Restoring flag holds back both the tick handler and that rescale while saved state is reapplied.
Imports LANG = NorleNix.Common
Imports NorleNix.Common

Public Class Frm_ReadLog
    Dim FileName As String
    Dim MinY, MaxY As Integer
    ''' <summary>
    ''' Rows match the list items in list order and columns are sample points. LoadCurve uses an
    ''' item's index as the row index, so the two must line up.
    ''' </summary>
    Dim DisplayData(,) As Double
    ''' <summary>
    ''' True only while Frm_ReadLog_Load reapplies saved slots. Ticks set in code then skip the tick
    ''' handler, and axis scaling waits until all series are loaded.
    ''' </summary>
    Dim Restoring As Boolean
    Private Sub Frm_ReadLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The opener must put a Double(,) array in Tag before the form loads; everything below
        ' reads it from here.
        DisplayData = CType(Me.Tag, Double(,))
        Call Add_Item(Me.ListView1)
        If LANG.Language = _Language.简体中文 Then
            Me.Text = "曲线分析"
        ElseIf LANG.Language = _Language.繁體中文 Then
            Me.Text = "曲線分析"
        Else
            Me.Text = "Curve Anlysis"
        End If

        ' A row may sit in only one slot, and the lower slot keeps it: saved slots 2, 2, 4 become
        ' 2, -1, 4. Two empty slots also compare equal here, which only rewrites -1.
        If My.Settings.Series0 = My.Settings.Series1 Then
            My.Settings.Series1 = -1
            My.Settings.Save()
        End If

        If My.Settings.Series0 = My.Settings.Series2 Then
            My.Settings.Series2 = -1
            My.Settings.Save()
        End If

        If My.Settings.Series1 = My.Settings.Series2 Then
            My.Settings.Series2 = -1
            My.Settings.Save()
        End If

        Restoring = True
        Try
            If My.Settings.Series0 <> -1 Then '线程0有数据
                ' Ticking in code would otherwise fire ListView1_ItemChecked and put the same row
                ' into another free slot; Restoring stops that.
                Me.ListView1.Items(My.Settings.Series0).Checked = True
                Call LoadCurve(Me.AxTChart1.Series(0), My.Settings.Series0)
                Me.AxTChart1.Series(0).Active = True
                Me.AxTChart1.Series(0).Title = Me.ListView1.Items(My.Settings.Series0).Text
            Else
                Me.AxTChart1.Series(0).Active = False
                Me.AxTChart1.Series(0).Clear()
            End If

            If My.Settings.Series1 <> -1 Then '线程1有数据
                Me.ListView1.Items(My.Settings.Series1).Checked = True
                Call LoadCurve(Me.AxTChart1.Series(1), My.Settings.Series1)
                Me.AxTChart1.Series(1).Active = True
                Me.AxTChart1.Series(1).Title = Me.ListView1.Items(My.Settings.Series1).Text
            Else
                Me.AxTChart1.Series(1).Active = False
                Me.AxTChart1.Series(1).Clear()
            End If

            If My.Settings.Series2 <> -1 Then '线程2有数据
                Me.ListView1.Items(My.Settings.Series2).Checked = True
                Call LoadCurve(Me.AxTChart1.Series(2), My.Settings.Series2)
                Me.AxTChart1.Series(2).Active = True
                Me.AxTChart1.Series(2).Title = Me.ListView1.Items(My.Settings.Series2).Text
            Else
                Me.AxTChart1.Series(2).Active = False
                Me.AxTChart1.Series(2).Clear()
            End If
        Catch ex As Exception
            ' A saved index past the end of the list throws here. The slots are then emptied and
            ' saved, every item is unticked and every series is cleared.
            My.Settings.Series0 = -1
            My.Settings.Series1 = -1
            My.Settings.Series2 = -1
            My.Settings.Save()
            For Each ResetItem As ListViewItem In Me.ListView1.Items
                ResetItem.Checked = False
            Next
            For SeriesIndex As Integer = 0 To 2
                Me.AxTChart1.Series(SeriesIndex).Active = False
                Me.AxTChart1.Series(SeriesIndex).Clear()
            Next
        End Try
        Restoring = False
        ' Scaling runs once here, after Restoring is cleared, because the LoadCurve calls above
        ' skipped it.
        SetTChart_MaxMin()


        ' With nothing chosen, series 0 is left active but empty so the chart still draws its
        ' frame, using fixed default axes.
        If My.Settings.Series0 = -1 And My.Settings.Series1 = -1 And My.Settings.Series2 = -1 Then
            Me.AxTChart1.Series(0).Active = True
            Me.AxTChart1.Series(0).Clear()
            With Me.AxTChart1
                .Axis.Left.SetMinMax(0, 3000)
                .Axis.Bottom.SetMinMax(0, 100)
            End With
            Me.AxTChart1.Legend.Visible = False
        End If

    End Sub
#Region "ListView1"
    Private Sub ListView1_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView1.ItemChecked
        If Restoring Then Exit Sub
        ' The changed item becomes the only selected and focused one.
        Me.ListView1.SelectedItems.Clear()

        e.Item.Selected = True
        e.Item.Focused = True
        ' The count already includes the item just ticked, so a fourth tick is undone. Unticking
        ' it raises this handler again with Checked False, and that pass finds no slot holding the
        ' item, so all three slots stay as they are.
        If Me.ListView1.CheckedItems.Count >= 4 Then
            e.Item.Checked = False
            If LANG.Language = _Language.简体中文 Then
                MsgBox("最多选择3项", MsgBoxStyle.Information, "提示")
            ElseIf LANG.Language = _Language.繁體中文 Then
                MsgBox("最多選擇3項", MsgBoxStyle.Information, "提示")
            Else
                MsgBox("Choose no more than 3 options", MsgBoxStyle.Information, "Information")
            End If
            Exit Sub
        End If

        ' The first free slot in the order 0, 1, 2 takes the item: with slots 3, -1, 5, ticking
        ' item 7 gives 3, 7, 5. The empty Else leaves the tick without a slot when all three are
        ' taken.
        If e.Item.Checked Then '选中
            If My.Settings.Series0 = -1 Then
                My.Settings.Series0 = e.Item.Index
                My.Settings.Save()
                Call LoadCurve(Me.AxTChart1.Series(0), e.Item.Index)
                Me.AxTChart1.Series(0).Active = True
                Me.AxTChart1.Series(0).Title = e.Item.Text
            ElseIf My.Settings.Series1 = -1 Then
                My.Settings.Series1 = e.Item.Index
                My.Settings.Save()
                Call LoadCurve(Me.AxTChart1.Series(1), e.Item.Index)
                Me.AxTChart1.Series(1).Active = True
                Me.AxTChart1.Series(1).Title = e.Item.Text
            ElseIf My.Settings.Series2 = -1 Then
                My.Settings.Series2 = e.Item.Index
                My.Settings.Save()
                Call LoadCurve(Me.AxTChart1.Series(2), e.Item.Index)
                Me.AxTChart1.Series(2).Active = True
                Me.AxTChart1.Series(2).Title = e.Item.Text
            Else
            End If

        Else                    '未选中时
            ' Each slot is tested on its own. Freeing a slot only hides its series and keeps its
            ' points, and the rescale reads only slots that are not -1.
            If My.Settings.Series0 = e.Item.Index Then
                My.Settings.Series0 = -1
                My.Settings.Save()
                Me.AxTChart1.Series(0).Active = False
                SetTChart_MaxMin()
            End If
            If My.Settings.Series1 = e.Item.Index Then
                My.Settings.Series1 = -1
                My.Settings.Save()
                Me.AxTChart1.Series(1).Active = False
                SetTChart_MaxMin()
            End If
            If My.Settings.Series2 = e.Item.Index Then
                My.Settings.Series2 = -1
                My.Settings.Save()
                Me.AxTChart1.Series(2).Active = False
                SetTChart_MaxMin()
            End If

            ' Once the last slot is freed, the chart falls back to the same empty frame as at
            ' load.
            If My.Settings.Series0 = -1 And My.Settings.Series1 = -1 And My.Settings.Series2 = -1 Then
                Me.AxTChart1.Series(0).Active = True
                Me.AxTChart1.Series(0).Clear()
                With Me.AxTChart1
                    .Axis.Left.SetMinMax(0, 3000)
                    .Axis.Bottom.SetMinMax(0, 100)
                End With
                Me.AxTChart1.Legend.Visible = False
            End If

        End If


    End Sub
    ''' <summary>
    ''' Replaces the points of Series with row index of DisplayData, using X values 1 to N for the N
    ''' columns: a row of 500 values plots at X = 1 to 500. X is Int16, so N must not exceed 32767.
    ''' </summary>
    Private Sub LoadCurve(ByRef Series As TeeChart.ISeries, ByVal index As Integer)
        Dim ValueX(DisplayData.GetLength(1) - 1) As Int16
        Dim ValueY(DisplayData.GetLength(1) - 1) As Double

        Series.Clear()
        For index1 As Integer = 0 To DisplayData.GetLength(1) - 1
            ValueX(index1) = index1 + 1
            ValueY(index1) = DisplayData(index, index1)
        Next
        Series.AddArray(ValueX.Length, ValueY, ValueX)
        ' Rescales with the new points; during Restoring this returns early.
        SetTChart_MaxMin()
        AxTChart1.Legend.Visible = True
    End Sub
    ''' <summary>
    ''' Finds the lowest and highest Y over the filled slots and sets the left axis to 1.1 times
    ''' that range. The bottom axis is fixed at -1 to 20 whatever the number of points.
    ''' </summary>
    Private Sub SetTChart_MaxMin()
        Dim Index As Integer

        If Restoring Then Exit Sub
        If IsNothing(DisplayData) Then Exit Sub
        If DisplayData.Length = 0 Then Exit Sub

        ' Both start at 0, so MinY never rises above 0 and MaxY never falls below 0. Both are
        ' Integer, so point values are rounded when stored.
        MinY = 0
        MaxY = 0
        For Index = 0 To DisplayData.GetLength(1) - 1 Step 1
            ' Point Index is read from each filled slot's series. Every loaded series has
            ' DisplayData.GetLength(1) points, so Index stays in range.
            If My.Settings.Series0 <> -1 Then
                If AxTChart1.Series(0).PointValue(Index) < MinY Then
                    MinY = AxTChart1.Series(0).PointValue(Index)
                End If
                If AxTChart1.Series(0).PointValue(Index) > MaxY Then
                    MaxY = AxTChart1.Series(0).PointValue(Index)
                End If
            End If
            If My.Settings.Series1 <> -1 Then
                If AxTChart1.Series(1).PointValue(Index) < MinY Then
                    MinY = AxTChart1.Series(1).PointValue(Index)
                End If
                If AxTChart1.Series(1).PointValue(Index) > MaxY Then
                    MaxY = AxTChart1.Series(1).PointValue(Index)
                End If
            End If
            If My.Settings.Series2 <> -1 Then
                If AxTChart1.Series(2).PointValue(Index) < MinY Then
                    MinY = AxTChart1.Series(2).PointValue(Index)
                End If
                If AxTChart1.Series(2).PointValue(Index) > MaxY Then
                    MaxY = AxTChart1.Series(2).PointValue(Index)
                End If
            End If
        Next

        ' With data from 50 to 1200, MinY stays 0 and becomes -20, so the axis runs from -22 to
        ' 1320. With data from 0 to 250, the axis runs from -22 to 330.
        If MinY = 0 Then MinY = -20
        If MaxY < 300 Then MaxY = 300
        Me.AxTChart1.Axis.Left.SetMinMax(MinY * 1.1, MaxY * 1.1)
        ' X values start at 1, so -1 leaves a margin on the left; only the first points are in
        ' view.
        Me.AxTChart1.Axis.Bottom.SetMinMax(-1, 20)

    End Sub
#End Region
#Region "Tchart"
    Private Sub AxTChart1_OnAfterDraw(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxTChart1.OnAfterDraw

    End Sub
#End Region
    ''' <summary>
    ''' Per-item record kept in each list item's Tag. Series_ID starts at -1, the same empty marker
    ''' the slot settings use.
    ''' </summary>
    Structure Item_Info
        Dim ListviewItem_ID As Byte
        Dim ArrItem_Index As UInt16
        Dim Series_ID As SByte
    End Structure

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Refills the list from Display_Item_All in order, so an item's Index equals its position
    ''' there and the DisplayData row it selects.
    ''' </summary>
    Public Sub Add_Item(ByVal Lvw As ListView)
        Dim Item_Str As String
        Dim Item_Num As Integer
        Dim NewItem As ListViewItem
        Dim aItem As Item_Info

        Lvw.Items.Clear()

        Item_Num = 0
        For Each Item_Str In Display_Item_All
            NewItem = New ListViewItem(Item_Str)
            ' ListviewItem_ID is a Byte and ArrItem_Index a UInt16, so the list must hold at most
            ' 256 entries.
            aItem.ListviewItem_ID = Item_Num
            aItem.ArrItem_Index = Item_Num
            aItem.Series_ID = -1
            ' Item_Info is a Structure, so each Tag gets its own boxed copy even though aItem is
            ' reused.
            NewItem.Tag = aItem
            Lvw.Items.Add(NewItem)
            Item_Num += 1
        Next
    End Sub

End Class
