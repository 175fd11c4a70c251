''' <summary>
''' A labelled numeric field that edits one configuration value: CName, the value box, CUnit, CRange and a view text.
''' CValue is the stored value; the box shows CValue / CNTScale with CNumPoint decimals, within CNumMin..CNumMax.
''' </summary>
Public Class EditConfig_
    Inherits System.Windows.Forms.UserControl

    ''' <summary>正常显示 shows the number; 显示时间 also shows the seconds as time. The HAT600Reserv1 pages' names map onto them.</summary>
    Public Enum CVType
        正常显示 = 0
        显示时间 = 1
        ''' <summary>
        ''' UShortNum and CInputNum share 正常显示's value (0), and IntNum and CInputTime share 显示时间's
        ''' value (1), so a page that sets any of these names gets either the plain number or the
        ''' added time text.
        ''' </summary>
        UShortNum = 0
        CInputNum = 0
        IntNum = 1
        CInputTime = 1
    End Enum

    ''' <summary>Raised whenever the value changes: typed by the user or set through CValue.</summary>
    Public Event CValueChange(ByVal sender As Object, ByVal e As EventArgs)

    Private ReadOnly LblName As New Label With {.AutoSize = True, .Location = New Point(0, 6)}
    ''' <summary>
    ''' Until CNumMax and CNumMin change them, the box's range is NumericUpDown's default minimum of
    ''' 0 up to this maximum of 65535.
    ''' </summary>
    Private ReadOnly Box As New NumericUpDown With {.Width = 90, .Maximum = 65535}
    Private ReadOnly LblUnit As New Label With {.AutoSize = True}
    Private ReadOnly LblRange As New Label With {.AutoSize = True}
    Private ReadOnly LblView As New Label With {.AutoSize = True}
    ''' <summary>
    ''' _value is the stored value and is the only source of CValue; the box shows _value / _scale,
    ''' and _scale never holds 0 because the CNTScale setter turns 0 into 1.
    ''' </summary>
    Private _value As Long
    Private _scale As Long = 1
    Private _numRightMove, _rangeRightMove As Long
    Private _style As CVType
    ''' <summary>
    ''' While Setting is True, Box_ValueChanged ignores the box, so code that moves or clamps the
    ''' box cannot overwrite _value with the shown, clamped number.
    ''' </summary>
    Private Setting As Boolean

    Public Sub New()
        Controls.AddRange(New Control() {LblName, Box, LblUnit, LblRange, LblView})
        AddHandler Box.ValueChanged, AddressOf Box_ValueChanged
        Size = New Size(675, 29)
        PlaceControls()
    End Sub

    Private Sub PlaceControls()
        ' The box sits at x = 200 + CNumRightMove, and the unit label is placed from Box.Right, so
        ' the box must be placed first; the range label moves only with CRangeRightMove.
        Box.Location = New Point(CInt(200 + _numRightMove), 3)
        LblUnit.Location = New Point(Box.Right + 4, 6)
        LblRange.Location = New Point(CInt(340 + _rangeRightMove), 6)
        LblView.Location = New Point(500, 6)
    End Sub

    Private Sub Box_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Setting Then Exit Sub
        ' The typed number is scaled back into the stored value and rounded as a Decimal (ties to
        ' even): with scale 10, a box value of 12.3 stores 123.
        _value = CLng(Math.Round(Box.Value * _scale))
        ValueChanged()
    End Sub

    ''' <summary>Shows the stored value in the box, held within its range.</summary>
    Private Sub ShowValue()
        Setting = True
        ' Clamping affects only the display, because Setting blocks the handler: with scale 10, a
        ' stored 1234 shows 123.4, but if the box maximum is 100 it shows 100 while _value stays
        ' 1234.
        Box.Value = Math.Min(Math.Max(CDec(_value) / _scale, Box.Minimum), Box.Maximum)
        Setting = False
    End Sub

    Private Sub ValueChanged()
        ' Every change rewrites the view text, to the time for 显示时间 and to "" otherwise, so text
        ' set through CView lasts only until the next value change.
        LblView.Text = If(_style = CVType.显示时间, SharedFun.DisplayTime_sec(CInt(_value)), "")
        RaiseEvent CValueChange(Me, EventArgs.Empty)
    End Sub

    Public Property CValue As Long
        Get
            Return _value
        End Get
        Set(ByVal value As Long)
            ' The value is stored first, then shown with the handler muted, and then CValueChange
            ' is raised, even when the new value equals the old one.
            _value = value
            ShowValue()
            ValueChanged()
        End Set
    End Property

    Public Property CName As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
        End Set
    End Property
    Public Property CRange As String
        Get
            Return LblRange.Text
        End Get
        Set(ByVal value As String)
            LblRange.Text = value
        End Set
    End Property
    Public Property CUnit As String
        Get
            Return LblUnit.Text
        End Get
        Set(ByVal value As String)
            LblUnit.Text = value
        End Set
    End Property
    Public Property CView As String
        Get
            Return LblView.Text
        End Get
        Set(ByVal value As String)
            LblView.Text = value
        End Set
    End Property

    ''' <summary>The stored value is the shown number times CNTScale.</summary>
    Public Property CNTScale As Long
        Get
            Return _scale
        End Get
        Set(ByVal value As Long)
            ' A scale of 0 becomes 1 so that ShowValue never divides by zero; _value keeps its
            ' number and only the shown number changes.
            _scale = If(value = 0, 1, value)
            ShowValue()
        End Set
    End Property
    Public Property CNumPoint As Double
        Get
            Return Box.DecimalPlaces
        End Get
        Set(ByVal value As Double)
            Box.DecimalPlaces = CInt(value)
        End Set
    End Property
    Public Property CNumIncrement As Double
        Get
            Return Box.Increment
        End Get
        Set(ByVal value As Double)
            Box.Increment = CDec(value)
        End Set
    End Property
    Public Property CNumMax As Double
        Get
            Return Box.Maximum
        End Get
        Set(ByVal value As Double)
            ' Changing Maximum can clamp the box's Value and raise ValueChanged; muting it keeps
            ' _value, and ShowValue then shows _value again within the new range.
            Setting = True
            Box.Maximum = CDec(value)
            Setting = False
            ShowValue()
        End Set
    End Property
    Public Property CNumMin As Double
        Get
            Return Box.Minimum
        End Get
        Set(ByVal value As Double)
            Setting = True
            Box.Minimum = CDec(value)
            Setting = False
            ShowValue()
        End Set
    End Property
    Public Property CNumRightMove As Long
        Get
            Return _numRightMove
        End Get
        Set(ByVal value As Long)
            _numRightMove = value
            PlaceControls()
        End Set
    End Property
    Public Property CRangeRightMove As Long
        Get
            Return _rangeRightMove
        End Get
        Set(ByVal value As Long)
            _rangeRightMove = value
            PlaceControls()
        End Set
    End Property
    Public Property CTrackMax As Double
    Public Property CTrackMin As Double
    Public Property CViewStyle As CVType
        Get
            Return _style
        End Get
        Set(ByVal value As CVType)
            _style = value
            ' Switching to 显示时间 fills the view text at once, but switching back to 正常显示 leaves the
            ' old text until the value next changes.
            If _style = CVType.显示时间 Then LblView.Text = SharedFun.DisplayTime_sec(CInt(_value))
        End Set
    End Property
End Class
