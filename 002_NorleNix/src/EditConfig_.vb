''' <summary>A labelled numeric field that edits one configuration value.</summary>
Public Class EditConfig_
    Inherits System.Windows.Forms.UserControl
    Public Enum CVType
        正常显示
        显示时间
    End Enum
    Public Event CValueChange(ByVal sender As Object, ByVal e As EventArgs)
    Public Property CName As String
    Public Property CRange As String
    Public Property CUnit As String
    Public Property CView As String
    Public Property CValue As Long
    Public Property CNTScale As Long
    Public Property CNumRightMove As Long
    Public Property CRangeRightMove As Long
    Public Property CNumIncrement As Double
    Public Property CNumMax As Double
    Public Property CNumMin As Double
    Public Property CNumPoint As Double
    Public Property CTrackMax As Double
    Public Property CTrackMin As Double
    Public Property CViewStyle As CVType
End Class
