''' <summary>
''' Declares the program's shared state, visible to all project code: UInt16 register buffers, curve
''' and controller-description records, password and module-address settings, and nine BigConfig
''' values. Only one routine, Initial_CurvePoint, is given; it resets the display curve.
''' </summary>
Module Define_660
    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until code assigns an array or uses ReDim.
    ''' </summary>
    Public InData() As UInt16

    Public Tmr_Rxd_Flag As Boolean
    Public Const EventAddr As UInt32 = 10000
    Public Const EventCount As UInt16 = 398

    Public ReadModdataCount As Integer
    ''' <summary>
    ''' VB bounds are upper indexes, so this holds 11 values (0 to 10) and RealTimeData holds 249.
    ''' </summary>
    Public RealTimeByteData(10) As UInt16
    Public RealTimeData(248) As UInt16
    ''' <summary>
    ''' These three buffers have the same size, 42 values each.
    ''' </summary>
    Public JZSJData(41) As UInt16
    Public JZDataBuf(41) As UInt16
    Public JZCSData(41) As UInt16

    Public Structure Curve
        Public Points() As Point
    End Structure
    Public DisCurve As Curve
    Public Structure _CurveDefine
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure
    Public CurveDefine As _CurveDefine
    ''' <summary>Starts the display curve with no points.</summary>
    Public Sub Initial_CurvePoint()
        ' Uses an empty array rather than Nothing, so reading Points.Length gives 0 instead of
        ' throwing.
        DisCurve.Points = New Point() {}
    End Sub
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum

    Public Structure _Config_string
        Public 控制器描述1 As String
        Public 控制器描述2 As String
        Public 控制器描述3 As String
    End Structure
    Public Config_string As _Config_string

    Public ContrPassword As UInt16 = 318
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UInt16
    ''' <summary>A new module address to write to register 3401 (0 = none).</summary>
    Public WriteModaddr As Byte = 0

    Public BigConfig_2000 As BigConfig
    Public BigConfig_2200 As BigConfig
    Public BigConfig_2400 As BigConfig
    Public BigConfig_2600 As BigConfig
    Public BigConfig_2800 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public BigConfig_3200 As BigConfig
    Public BigConfig_3400 As BigConfig
    Public BigConfig_3600 As BigConfig
    

End Module
