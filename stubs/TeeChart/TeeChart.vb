' Stand-in for the TeeChart ActiveX chart (AxTeeChart.AxTChart and its TeeChart.ISeries), which is not to be had here.
' A plain control with the members HAT660's Frm_ReadLog calls: three series of points drawn as lines
' within the axis limits, a legend of the active series' titles, and OnAfterDraw after each paint.
Namespace TeeChart
    Public Class ISeries
        Public Active As Boolean = True
        Public Title As String = ""
        Friend Points As New List(Of PointF)
        Friend Owner As Control
        Public Sub Clear()
            Points.Clear()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Public Sub AddArray(ByVal ArraySize As Integer, ByVal YArray As Double(), ByVal XArray As Short())
            For i As Integer = 0 To ArraySize - 1
                Points.Add(New PointF(XArray(i), CSng(YArray(i))))
            Next
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        ''' <summary>The Y value of point Index; 0 past the last point (a series not loaded yet).</summary>
        Public Function PointValue(ByVal Index As Integer) As Double
            If Index < 0 OrElse Index >= Points.Count Then Return 0
            Return Points(Index).Y
        End Function
    End Class
    Public Class Axis
        Public Minimum, Maximum As Double
        Public Sub SetMinMax(ByVal AMin As Double, ByVal AMax As Double)
            Minimum = AMin : Maximum = AMax
        End Sub
    End Class
    Public Class Axes
        Public Left As New Axis With {.Maximum = 100}
        Public Bottom As New Axis With {.Maximum = 100}
    End Class
    Public Class Legend
        Public Visible As Boolean = True
    End Class
End Namespace

Namespace AxTeeChart
    Public Class AxTChart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>
        ''' This stub has exactly three series, so Series(3) or any higher index throws.
        ''' </summary>
        Private ReadOnly _series() As TeeChart.ISeries = {New TeeChart.ISeries, New TeeChart.ISeries, New TeeChart.ISeries}
        Private ReadOnly colors() As Color = {Color.Red, Color.Green, Color.Blue}
        Public ReadOnly Axis As New TeeChart.Axes
        Public ReadOnly Legend As New TeeChart.Legend
        ''' <summary>
        ''' Here OcxState is only stored and is never read, whereas an AxHost control restores its
        ''' design-time ActiveX settings from it.
        ''' </summary>
        Public Property OcxState As AxHost.State
        Public Event OnAfterDraw(ByVal sender As Object, ByVal e As EventArgs)
        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
            For Each s In _series : s.Owner = Me : Next
        End Sub
        Public ReadOnly Property Series(ByVal Index As Integer) As TeeChart.ISeries
            Get
                Return _series(Index)
            End Get
        End Property
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(40, 10, Math.Max(1, Width - 50), Math.Max(1, Height - 30))
            e.Graphics.DrawRectangle(Pens.Gray, r)
            Dim xa = Axis.Bottom, ya = Axis.Left
            Dim dx = If(xa.Maximum > xa.Minimum, xa.Maximum - xa.Minimum, 1), dy = If(ya.Maximum > ya.Minimum, ya.Maximum - ya.Minimum, 1)
            e.Graphics.DrawString(ya.Maximum.ToString("0"), Font, Brushes.Black, 0, r.Top)
            e.Graphics.DrawString(ya.Minimum.ToString("0"), Font, Brushes.Black, 0, r.Bottom - 12)
            e.Graphics.SetClip(r)
            For i As Integer = 0 To 2
                Dim s = _series(i)
                If Not s.Active OrElse s.Points.Count < 2 Then Continue For
                Dim pts = s.Points.Select(Function(p) New PointF(CSng(r.Left + (p.X - xa.Minimum) / dx * r.Width), CSng(r.Bottom - (p.Y - ya.Minimum) / dy * r.Height))).ToArray
                e.Graphics.DrawLines(New Pen(colors(i), 2), pts)
            Next
            e.Graphics.ResetClip()
            If Legend.Visible Then
                Dim y As Integer = r.Top + 4
                For i As Integer = 0 To 2
                    If _series(i).Active AndAlso _series(i).Title <> "" Then
                        e.Graphics.DrawString(_series(i).Title, Font, New SolidBrush(colors(i)), r.Right - 150, y) : y += 16
                    End If
                Next
            End If
            RaiseEvent OnAfterDraw(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
