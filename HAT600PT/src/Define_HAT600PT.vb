''' <summary>
''' Shared global state for the HAT600PT controller: where the event records start and how many
''' there are, fixed-size word buffers for status, identity, real-time and JZ data, nine BigConfig
''' blocks, password values and curve settings. Every member is Public in a Module, so all code in
''' the program reads and writes the same single copies.
''' </summary>
Module Define_HAT600PT
    Public Const EventAddr As UInteger = &H2710   '10000 事件记录首地址
    Public Const EventCount As UShort = 398    '事件记录个数

    ''' <summary>
    ''' Holds 11 words, indices 0 to 10; BitData refers to this same array object, so writes through
    ''' either name are seen by the other unless one of them is later reassigned.
    ''' </summary>
    Public RealTimeByteData(10) As UShort                    'HX_RealTimeByteData(2):通道1控态-通道9控态
    ''' <summary>The same status words under the name the family's monitoring page (HAT600P's frmWatch) reads.</summary>
    Public BitData() As UShort = RealTimeByteData
    ''' <summary>The identity block (19 words from 9900) the work loop reads when it starts; frmWatch shows its versions.</summary>
    Public ModuleData(18) As UShort
    ''' <summary>
    ''' Holds 249 words, indices 0 to 248.
    ''' </summary>
    Public RealTimeData(248) As UShort
    ''' <summary>
    ''' These three buffers each hold 42 words, indices 0 to 41.
    ''' </summary>
    Public JZSJData(41) As UShort
    Public JZDataBuf(41) As UShort
    Public JZCSData(41) As UShort
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' Has no bounds here and stays Nothing until assigned.
    ''' </summary>
    Public InData() As UShort
    Public Tmr_Rxd_Flag As Boolean
    Public WriteModaddr As Byte = 0      '要写的配置的地址
    Public SoftPassword As UShort = 318
    Public ContrPassword As UShort = 318
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UShort
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2200 As BigConfig
    Public BigConfig_2400 As BigConfig
    Public BigConfig_2600 As BigConfig
    Public BigConfig_2800 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public BigConfig_3200 As BigConfig
    Public BigConfig_3400 As BigConfig
    Public BigConfig_3600 As BigConfig

    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine

    Public Structure Curve
        ''' <summary>
        ''' Stays Nothing until assigned, so it must be filled before being iterated.
        ''' </summary>
        Public Points() As Drawing.Point  '曲线数据
    End Structure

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

    ''' <summary>
    ''' As a structure, CurveDefine is copied on assignment, so edits made to a copy do not reach
    ''' the module field.
    ''' </summary>
    Public Structure _CurveDefine
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure
    Public Structure _Config_string
        Public 控制器描述1 As String
        Public 控制器描述2 As String
        Public 控制器描述3 As String
    End Structure
    Public Config_string As _Config_string
End Module
