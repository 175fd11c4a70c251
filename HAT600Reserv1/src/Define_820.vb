''' <summary>
''' Declares module-level state that the whole program shares through one copy: the Tmr_Rxd_Flag and
''' ReadModdataCount scalars, UShort word buffers, curve and event-record structures, password
''' fields, and ten BigConfig slots. A second module in this file holds nine default-value arrays,
''' and its SetInitvalue fills them and then builds all ten BigConfig slots from them. Every
''' BigConfig field stays Nothing until SetInitvalue has run, so that call must come before any code
''' reads those slots. The structures and enums carry no logic of their own; their numeric layout
''' (enum order, field types) fixes what values they can hold.
''' </summary>
Module Define_820

    Public Tmr_Rxd_Flag As Boolean       '按实测时间设置的，放 1次/50ms
    ''' <summary>
    ''' Module Integer that starts at 0 when the module first loads; SetInitvalue does not reset it.
    ''' </summary>
    Public ReadModdataCount As Integer   '完成上一轮读到当前《+
    ''' <summary>
    ''' The number in brackets is the last index, not the length, so this holds 13 words (0 to 12):
    ''' HAT820 reads 10 status words into it, HAT880 (HAT600Reserv2, which links this file) 13.
    ''' The same applies to every array declared here.
    ''' </summary>
    Public RealTimeByteData(12) As UShort
    ''' <summary>
    ''' 160 words, indexes 0 to 159: HAT820 reads 145 monitor words, HAT880 160.
    ''' </summary>
    Public RealTimeData(159) As UShort
    ''' <summary>
    ''' JZSJData, JZDataBuf and JZCSData share the bound 30, so a single loop over 0 To 30 indexes
    ''' all three without going out of range.
    ''' </summary>
    Public JZSJData(30) As UShort
    ''' <summary>
    ''' Long is a 64-bit signed type, so this buffer can hold negative values and values above 65535
    ''' that the UShort arrays beside it cannot; converting back with CUShort throws
    ''' OverflowException when the value is out of the 0 to 65535 range.
    ''' </summary>
    Public JZDataBuf(30) As Long
    Public JZCSData(30) As UShort
    ''' <summary>
    ''' Declared without a bound, so it is Nothing until a ReDim or an array assignment gives it a
    ''' size at run time; indexing it before that throws NullReferenceException.
    ''' </summary>
    Public InData() As UShort

    ''' <summary>
    ''' A value type whose Dim fields are Public, so assigning CurveDefine to another variable
    ''' copies every field, while the String fields still point to the same string objects; a fresh
    ''' instance has both enums at 0, Curve_Index at 0, the Booleans False and the Strings Nothing.
    ''' </summary>
    Public Structure _CurveDefine '曲线类型
        Dim Curve_DefineName As _Curve_DefineName '曲线类型
        ''' <summary>
        ''' Byte limits the index to 0 through 255; a larger value fails conversion with an
        ''' OverflowException.
        ''' </summary>
        Dim Curve_Index As Byte  '曲线位置
        Dim Curve_Name As String   '曲线名称
        Dim Curve_Caption As String    '曲线名称禁用 启用
        Dim Curve_Pro As Boolean    '是否比例模式
        Dim Curve_Pro_BaseX As Integer
        Dim Curve_Pro_BaseY As Integer
        Dim Curve_User As Boolean  ' 是否支持 自定义
        Dim Curve_Type As _Curve_Type    '设置曲线类型  温度  电阻  电压  电流  液位  油压
    End Structure

    ''' <summary>
    ''' A new Curve has Points set to Nothing, so DisCurve.Points must be assigned or ReDim'd before
    ''' use.
    ''' </summary>
    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine
    ''' <summary>
    ''' The structure wraps only an array reference, so copying a Curve value shares the same Point
    ''' array: changing a point through either copy changes it for both.
    ''' </summary>
    Public Structure Curve
        Dim Points() As Point
    End Structure

    ''' <summary>
    ''' Members get implicit values 0 to 3 in declaration order, with 自定义电阻曲线 as 0 and the default
    ''' for a new _CurveDefine; inserting or reordering members shifts the numbers any stored value
    ''' maps to.
    ''' </summary>
    Public Enum _Curve_DefineName As Integer
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
    End Enum
    ''' <summary>
    ''' Implicit values follow declaration order, 温度 = 0, 油压 = 1, 液位 = 2, so a new _CurveDefine
    ''' starts with 温度; reordering changes what a stored Integer means.
    ''' </summary>
    Public Enum _Curve_Type As Integer
        温度
        油压
        液位
    End Enum

    '事件记录
    Public Structure _Config_string
        ''' <summary>
        ''' Both strings are Nothing until assigned, so code that reads Config_string before filling
        ''' it sees Nothing rather than an empty string.
        ''' </summary>
        Dim 控制器描述1 As String
        Dim 控制器描述2 As String
    End Structure
    ''' <summary>
    ''' Every field is a String, so readings are kept as text and any arithmetic on them needs
    ''' parsing first; in a freshly sized EventRecord array all fields are Nothing.
    ''' </summary>
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim 市电UAB As String
        Dim 市电UBC As String
        Dim 市电UCA As String
        Dim 市电频率 As String
        Dim 发电UAB As String
        Dim 发电UBC As String
        Dim 发电UCA As String
        Dim 发电频率 As String
        Dim A相电流 As String
        Dim B相电流 As String
        Dim C相电流 As String
        Dim 水温温度值 As String
        Dim 油压值 As String
        Dim 液位值 As String
        Dim 转速 As String
        Dim 电池电压 As String
        Dim 有功功率 As String
    End Structure
    Public Const EventAddr As UInteger = &H2710UI  '10000 UI转32位无符号整型
    ''' <summary>
    ''' &amp;H18E is 398 in decimal, typed UShort, while EventAddr is a UInteger; arithmetic mixing
    ''' the two widens to UInteger.
    ''' </summary>
    Public Const EventCount As UShort = &H18E
    ''' <summary>
    ''' Unsized, so it is Nothing until a ReDim gives it elements.
    ''' </summary>
    Public EventRecord() As _EventRecord
    Public Config_string As _Config_string

    '修改控制器密码
    Public ContrPassword As UShort = &H13EI
    ''' <summary>
    ''' Starts False; being a module field it keeps its value between calls until some code sets it.
    ''' </summary>
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UShort
    ''' <summary>
    ''' Byte restricts the address to 0 through 255.
    ''' </summary>
    Public WriteModaddr As Byte = 0      '要写的配置的地址
    ''' <summary>
    ''' All ten BigConfig fields are Nothing until SetInitvalue assigns a new instance to each;
    ''' calling a member on one earlier throws NullReferenceException.
    ''' </summary>
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2200 As BigConfig
    Public BigConfig_2400 As BigConfig
    Public BigConfig_2600 As BigConfig
    Public BigConfig_2800 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public BigConfig_3200 As BigConfig
    Public BigConfig_3400 As BigConfig
    Public BigConfig_3600 As BigConfig
    ''' <summary>
    ''' Unlike the other nine slots, SetInitvalue builds this one with Nothing in place of a default
    ''' array.
    ''' </summary>
    Public BigConfig_Communication_3405 As BigConfig
End Module

''' <summary>
''' Holds the nine default-value arrays and the routine that fills them and creates the BigConfig
''' slots in Define_820; each array bound is one below the word count later passed for that block.
''' </summary>
Module Initvalue_820
    ''' <summary>
    ''' Bound 32 gives 33 words, indexes 0 to 32, which matches the 33 passed with Config_2000 in
    ''' SetInitvalue; resizing any of these arrays means changing that count as well.
    ''' </summary>
    Public InitValue_Config_2000(32) As UShort
    Public InitValue_Config_2200(26) As UShort
    Public InitValue_Config_2400(16) As UShort
    Public InitValue_Config_2600(22) As UShort
    Public InitValue_Config_2800(27) As UShort
    Public InitValue_Config_3000(17) As UShort
    ''' <summary>
    ''' Bound 59 gives 60 words, the largest block here, matching the 60 passed with Config_3200.
    ''' </summary>
    Public InitValue_Config_3200(59) As UShort
    Public InitValue_Config_3400(34) As UShort
    Public InitValue_Config_3600(21) As UShort

    ''' <summary>
    ''' Writes every index of all nine arrays first and only then constructs the ten BigConfig
    ''' objects, so each constructor receives a fully filled array. Calling it again rewrites the
    ''' defaults, undoing any changes made to these arrays, and replaces all ten BigConfig fields
    ''' with new instances, dropping the previous objects.
    ''' </summary>
    Public Sub SetInitvalue()
        '2000
        InitValue_Config_2000(0) = &HAUS                                '市电低压保护设定值
        ' Indexes 0 through 32 are each written once in order; an index left out would keep its
        ' old value, which is 0 on the first run.
        InitValue_Config_2000(1) = &H5US                                '市电低压保护回差
        InitValue_Config_2000(2) = &HAUS                                '市电过压保护设定值
        InitValue_Config_2000(3) = &H5US                                '市电过压保护回差
        InitValue_Config_2000(4) = &HAUS                                '市电缺相保护设定值
        InitValue_Config_2000(5) = &H5US                                '市电缺相保护回差
        InitValue_Config_2000(6) = &H0US                                '备用
        InitValue_Config_2000(7) = &H0US                                '备用
        InitValue_Config_2000(8) = &H0US                                '控制面板DI0功能选择
        InitValue_Config_2000(9) = &H0US                                '控制面板DI1功能选择
        InitValue_Config_2000(10) = &H64US                              '控制面板DI0有效时间
        InitValue_Config_2000(11) = &H64US                              '控制面板DI1有效时间
        InitValue_Config_2000(12) = &HDCUS                              '配电额定电压
        InitValue_Config_2000(13) = &H1US                               '电压变比
        InitValue_Config_2000(14) = &H78US                              '市电过压保护回差 - 线电压
        InitValue_Config_2000(15) = &H73US                              '市电过压保护回差 - 线电压
        InitValue_Config_2000(16) = &H0US                               '备用
        InitValue_Config_2000(17) = &H1US                               '电流变比
        InitValue_Config_2000(18) = &H50US                              '市电低压保护设定值 - 线电压
        InitValue_Config_2000(19) = &H55US                              '市电低压保护回差 - 线电压
        InitValue_Config_2000(20) = &H0US                               '备用
        InitValue_Config_2000(21) = &H1F4US                             '备用
        InitValue_Config_2000(22) = &H1US                               '备用
        InitValue_Config_2000(23) = &H6EUS                              '发电过压保护设定值 - 线电压
        InitValue_Config_2000(24) = &H68US                              '发电过压保护回差 - 线电压
        InitValue_Config_2000(25) = &H0US                               '备用
        InitValue_Config_2000(26) = &H1US                               '备用
        InitValue_Config_2000(27) = &H5AUS                              '发电低压保护设定值 - 线电压
        InitValue_Config_2000(28) = &H60US                              '发电低压保护回差 - 线电压
        InitValue_Config_2000(29) = &H0US                               '备用
        ' &HFFFF is 65535, the largest value a UShort can hold.
        InitValue_Config_2000(30) = &HFFFFUS                            '配置模块点
        InitValue_Config_2000(31) = &H1US                               '保留1
        InitValue_Config_2000(32) = &H0US                               '保留2

        '2200
        InitValue_Config_2200(0) = &H0US                                '备用
        ' The Config_2200 block fills indexes 0 through 26, all 27 words counted in SetInitvalue.
        InitValue_Config_2200(1) = &H32US                               '备用
        InitValue_Config_2200(2) = &H32US                               '发电过流保护设定值
        InitValue_Config_2200(3) = &H1US                                '发电过流保护延时时间
        InitValue_Config_2200(4) = &H1US                                '发电过流保护类型
        InitValue_Config_2200(5) = &HAUS                                '发电接地过流保护设定值
        InitValue_Config_2200(6) = &HAUS                                '发电接地过流保护延时时间
        InitValue_Config_2200(7) = &H0US                                '发电接地过流保护类型
        InitValue_Config_2200(8) = &H0US                               '备用
        InitValue_Config_2200(9) = &H0US                               '备用
        InitValue_Config_2200(10) = &HFFFFUS                            '保留1
        InitValue_Config_2200(11) = &H0US                               '控制面板辅助输出1
        InitValue_Config_2200(12) = &H0US                               '控制面板辅助输出2
        InitValue_Config_2200(13) = &H5US                               '发电额定功率
        InitValue_Config_2200(14) = &H14US                              '发电超额定功率保护设定值
        InitValue_Config_2200(15) = &H5US                               '发电超额定功率保护回差
        InitValue_Config_2200(16) = &H0US                               '备用
        InitValue_Config_2200(17) = &H0US                               '备用
        InitValue_Config_2200(18) = &H78US                              '过载允许时间
        InitValue_Config_2200(19) = &H6US                               '备留
        ' Indexes 20 through 23 all hold &HFFFF (65535).
        InitValue_Config_2200(20) = &HFFFFUS                            '控制面板DO0功能选择
        InitValue_Config_2200(21) = &HFFFFUS                            '控制面板DO1功能选择
        InitValue_Config_2200(22) = &HFFFFUS                            '控制面板DO2功能选择
        InitValue_Config_2200(23) = &HFFFFUS                            '控制面板DO3功能选择
        InitValue_Config_2200(24) = &H1US                               '电压变比
        InitValue_Config_2200(25) = &H46US                              '预置额定电流
        InitValue_Config_2200(26) = &HC8US                              '预置电流互感器

        '2400
        InitValue_Config_2400(0) = &H1US                                '定时启动模式
        ' Hex values here convert as &H2D0 = 720, &H78 = 120, &H64 = 100, &H12C = 300 and &H3C =
        ' 60; the block covers indexes 0 to 16.
        InitValue_Config_2400(1) = &H5US                                '启动次数
        InitValue_Config_2400(2) = &H0US                                '启动间隔时间
        InitValue_Config_2400(3) = &H2D0US                              '第一组运行
        InitValue_Config_2400(4) = &H2D0US                              '第一组停止
        InitValue_Config_2400(5) = &H78US                               '第二组运行
        InitValue_Config_2400(6) = &H2D0US                              '第二组停止
        InitValue_Config_2400(7) = &HFFFFUS                             '第三组运行
        InitValue_Config_2400(8) = &H0US                                '第三组停止
        InitValue_Config_2400(9) = &H0US                                '启动提前时间
        InitValue_Config_2400(10) = &H64US                              '停机延迟时间
        InitValue_Config_2400(11) = &H69US                              '紧急停机延迟时间
        InitValue_Config_2400(12) = &H3CUS                              '冷却时间
        InitValue_Config_2400(13) = &H0US                               '加载延迟时间
        InitValue_Config_2400(14) = &H12CUS                             '自动卸载时间
        InitValue_Config_2400(15) = &H127US                             '自动加载时间
        InitValue_Config_2400(16) = &H3CUS                              '转速建立信号滤波时间

        '2600
        InitValue_Config_2600(0) = &H0US                                '发电允许动作信号
        ' The Config_2600 block fills indexes 0 through 22, the 23 words counted for Config_2600.
        InitValue_Config_2600(1) = &H0US                                '市电允许动作信号
        InitValue_Config_2600(2) = &H0US                                '备用
        InitValue_Config_2600(3) = &H1US                                '控制面板DO0逻辑关系
        InitValue_Config_2600(4) = &H1US                                '控制面板DO1逻辑关系
        InitValue_Config_2600(5) = &H0US                                '控制面板DO2逻辑关系
        InitValue_Config_2600(6) = &H0US                                '控制面板DO3逻辑关系
        InitValue_Config_2600(7) = &H1EUS                               '市电所有信号滤波时间
        InitValue_Config_2600(8) = &HFFFUS                              '发电所有信号滤波时间
        InitValue_Config_2600(9) = &HFFFFUS                             '备用
        InitValue_Config_2600(10) = &HFFFFUS                            '备用
        InitValue_Config_2600(11) = &HFFFFUS                            '备用
        InitValue_Config_2600(12) = &HFFFFUS                            '备用
        InitValue_Config_2600(13) = &HFFFFUS                            '备用
        InitValue_Config_2600(14) = &HFFFFUS                            '备用
        InitValue_Config_2600(15) = &HFFFUS                             '备用
        InitValue_Config_2600(16) = &H0US                               '备用
        InitValue_Config_2600(17) = &H0US                               '备用
        InitValue_Config_2600(18) = &H1US                               '备用
        InitValue_Config_2600(19) = &H1US                               '备用
        InitValue_Config_2600(20) = &H0US                               '备用
        InitValue_Config_2600(21) = &H0US                               '备用
        InitValue_Config_2600(22) = &H1EUS                              '过流关闭脉冲延时时间
        '2800
        InitValue_Config_2800(0) = &H1US                                '电力机控制器铂电阻温度传感器
        InitValue_Config_2800(1) = &H1F4US                              '电力机控制器高温报警设定值
        InitValue_Config_2800(2) = &H1F4US                              '电力机控制器超高温报警设定值
        InitValue_Config_2800(3) = &H1F4US                              '电力机控制器超高温停机设定值
        InitValue_Config_2800(4) = &HC8US                               '备用
        InitValue_Config_2800(5) = &HC8US                               '备用
        InitValue_Config_2800(6) = &H1US                                '备用
        InitValue_Config_2800(7) = &H78US                               '电力机控制器高温回差
        InitValue_Config_2800(8) = &H0US                                '备用
        InitValue_Config_2800(9) = &H0US                                '备用
        InitValue_Config_2800(10) = &HAUS                               '推油时间提前时间
        InitValue_Config_2800(11) = &H24US                              '加速时间提前时间
        InitValue_Config_2800(12) = &H0US                               '卸载暖机时间
        InitValue_Config_2800(13) = &H12CUS                             '燃油提前时间
        InitValue_Config_2800(14) = &HFFFFUS                            '备用
        InitValue_Config_2800(15) = &HFFFFUS                            '备用
        InitValue_Config_2800(16) = &HFFFFUS                            '备用
        InitValue_Config_2800(17) = &H0US                               '油压校正值
        InitValue_Config_2800(18) = &H5AUS                              '过速保护回差
        InitValue_Config_2800(19) = &H5US                               '控制面板温度校正
        InitValue_Config_2800(20) = &H64US                              '备用
        InitValue_Config_2800(21) = &H1US                               '转速校零值
        InitValue_Config_2800(22) = &H0US                               '备用
        InitValue_Config_2800(23) = &H32US                              '备用
        InitValue_Config_2800(24) = &H5US                               '低油压滤波时间
        InitValue_Config_2800(25) = &H3US                               '备用
        InitValue_Config_2800(26) = &H0US                               '备用
        InitValue_Config_2800(27) = &H1F4US                             '备用

        '3000
        InitValue_Config_3000(0) = &H0US                                '备用
        ' Only index 2 (8) and index 16 (1) are non-zero in the Config_3000 block.
        InitValue_Config_3000(1) = &H0US                                '备用
        InitValue_Config_3000(2) = &H8US                                '备用
        InitValue_Config_3000(3) = &H0US                                '控制面板DI4功能选择
        InitValue_Config_3000(4) = &H0US                                '控制面板DI5功能选择
        InitValue_Config_3000(5) = &H0US                                '控制面板DI6功能选择
        InitValue_Config_3000(6) = &H0US                                '控制面板DI7功能选择
        InitValue_Config_3000(7) = &H0US                                '控制面板DI0-DI3常开常闭
        InitValue_Config_3000(8) = &H0US                                '控制面板DI4-DI7常开常闭
        InitValue_Config_3000(9) = &H0US                                '备用
        InitValue_Config_3000(10) = &H0US                               '控制面板DI4有效时间
        InitValue_Config_3000(11) = &H0US                               '控制面板DI5有效时间
        InitValue_Config_3000(12) = &H0US                               '控制面板DI6有效时间
        InitValue_Config_3000(13) = &H0US                               '控制面板DI7有效时间
        InitValue_Config_3000(14) = &H0US                               '备用
        InitValue_Config_3000(15) = &H0US                               '备用
        InitValue_Config_3000(16) = &H1US                               '保留
        InitValue_Config_3000(17) = &H0US                               '保留

        '3200
        InitValue_Config_3200(0) = &H0US                                '控制面板DO0继电器编号
        ' Indexes 0 through 7 alternate number and function for DO0 to DO3, with the function
        ' words at odd indexes taking consecutive values &H22 to &H25 (34 to 37).
        InitValue_Config_3200(1) = &H22US                               '控制面板DO0继电器功能
        InitValue_Config_3200(2) = &H0US                                '控制面板DO1继电器编号
        InitValue_Config_3200(3) = &H23US                               '控制面板DO1继电器功能
        InitValue_Config_3200(4) = &H0US                                '控制面板DO2继电器编号
        InitValue_Config_3200(5) = &H24US                               '控制面板DO2继电器功能
        InitValue_Config_3200(6) = &H0US                                '控制面板DO3继电器编号
        InitValue_Config_3200(7) = &H25US                               '控制面板DO3继电器功能
        InitValue_Config_3200(8) = &H0US                                '备用
        InitValue_Config_3200(9) = &H31US                               '备用
        InitValue_Config_3200(10) = &H0US                               '系统客户要求
        InitValue_Config_3200(11) = &H34US                              '备用
        InitValue_Config_3200(12) = &H0US                               '备用
        InitValue_Config_3200(13) = &H0US                               '备用
        InitValue_Config_3200(14) = &H0US                               '备用
        InitValue_Config_3200(15) = &H0US                               '备用
        InitValue_Config_3200(16) = &H0US                               '备用
        InitValue_Config_3200(17) = &H0US                               '备用
        InitValue_Config_3200(18) = &H0US                               '备用
        InitValue_Config_3200(19) = &H0US                               '备用
        ' After the non-zero words at indexes 20 through 28, indexes 29 to 59 are all 0, yet each
        ' is still written so every one of the 60 words is set.
        InitValue_Config_3200(20) = &H1US                               '实时参数电流区段
        InitValue_Config_3200(21) = &H20US                              '转速信号
        InitValue_Config_3200(22) = &H0US                               '实时参数温度区段
        InitValue_Config_3200(23) = &H0US                               '交流温度
        InitValue_Config_3200(24) = &H0US                               '备用
        InitValue_Config_3200(25) = &H17US                              '备用
        InitValue_Config_3200(26) = &H0US                               '备用
        InitValue_Config_3200(27) = &H19US                              '备用
        InitValue_Config_3200(28) = &H1US                               '备用
        InitValue_Config_3200(29) = &H0US                               '备用
        InitValue_Config_3200(30) = &H0US                               '备用
        InitValue_Config_3200(31) = &H0US                               '备用
        InitValue_Config_3200(32) = &H0US                               '备用
        InitValue_Config_3200(33) = &H0US                               '备用
        InitValue_Config_3200(34) = &H0US                               '备用
        InitValue_Config_3200(35) = &H0US                                '备用
        InitValue_Config_3200(36) = &H0US                               '备用
        InitValue_Config_3200(37) = &H0US                               '备用
        InitValue_Config_3200(38) = &H0US                               '备用
        InitValue_Config_3200(39) = &H0US                               '备用
        InitValue_Config_3200(40) = &H0US                               '备用
        InitValue_Config_3200(41) = &H0US                               '备用
        InitValue_Config_3200(42) = &H0US                               '备用
        InitValue_Config_3200(43) = &H0US                               '备用
        InitValue_Config_3200(44) = &H0US                               '备用
        InitValue_Config_3200(45) = &H0US                               '备用
        InitValue_Config_3200(46) = &H0US                               '备用
        InitValue_Config_3200(47) = &H0US                               '备用
        InitValue_Config_3200(48) = &H0US                               '备用
        InitValue_Config_3200(49) = &H0US                               '备用
        InitValue_Config_3200(50) = &H0US                               '备用
        InitValue_Config_3200(51) = &H0US                               '备用
        InitValue_Config_3200(52) = &H0US                               '备用
        InitValue_Config_3200(53) = &H0US                               '备用
        InitValue_Config_3200(54) = &H0US                               '备用
        InitValue_Config_3200(55) = &H0US                               '备用
        InitValue_Config_3200(56) = &H0US                               '备用
        InitValue_Config_3200(57) = &H0US                               '备用
        InitValue_Config_3200(58) = &H0US                               '备用
        InitValue_Config_3200(59) = &H0US                               '备用

        '3400
        InitValue_Config_3400(0) = &H0US                                '柴油机制造商
        ' Index 3 holds &H4D2, which is 1234 in decimal.
        InitValue_Config_3400(1) = &H1US                                '备用
        InitValue_Config_3400(2) = &H0US                                '备用
        InitValue_Config_3400(3) = &H4D2US                              '机组自定义
        InitValue_Config_3400(4) = &HFFFFUS                             '柴油机系统用户设定最大许可错误代码
        InitValue_Config_3400(5) = &H2US                                '柴油机系统的 OBD1 兼容内码
        InitValue_Config_3400(6) = &H2US                                '柴油机系统的错误码字节计数
        InitValue_Config_3400(7) = &H0US                                '备用
        InitValue_Config_3400(8) = &H2US                                '柴油机系统的OBD1字节计数
        InitValue_Config_3400(9) = &H2US                                '柴油机系统的 OBD2 兼容内码
        InitValue_Config_3400(10) = &H0US                               '柴油机系统是否支持自定义错误代码
        InitValue_Config_3400(11) = &H0US                               '柴油机系统是否支持增强的冻结数据
        InitValue_Config_3400(12) = &H0US                               '原厂备用
        InitValue_Config_3400(13) = &H0US                               '原厂备用
        InitValue_Config_3400(14) = &H0US                               '原厂备用
        ' Indexes 15 through 34 all hold the same word &H2020, twenty entries in a row.
        InitValue_Config_3400(15) = &H2020US                            '接收/发送响应信息选择字节（]S][[）
        InitValue_Config_3400(16) = &H2020US                            '接收/发送响应信息选择字节（]MWa[）
        InitValue_Config_3400(17) = &H2020US                            '接收/发送响应信息选择字节(]jI[)
        InitValue_Config_3400(18) = &H2020US                            '接收/发送响应信息选择字节(]ZBIa[)
        InitValue_Config_3400(19) = &H2020US                            '接收/发送响应信息选择字节(]grHa[)
        InitValue_Config_3400(20) = &H2020US                            '接收/发送响应信息选择字节(]MCV[)
        InitValue_Config_3400(21) = &H2020US                            '接收/发送响应信息选择字节(]QDCWa[)
        InitValue_Config_3400(22) = &H2020US                            '接收/发送响应信息选择字节(]BCJLa[)
        InitValue_Config_3400(23) = &H2020US                            '接收/发送响应信息选择字节(]lHCW[)
        InitValue_Config_3400(24) = &H2020US                            '接收/发送响应信息选择字节(]qFJJR[)
        InitValue_Config_3400(25) = &H2020US                            '接收/发送响应信息选择字节(]CQI[)
        InitValue_Config_3400(26) = &H2020US                            '接收/发送响应信息选择字节(]G_Y[)
        InitValue_Config_3400(27) = &H2020US                            '接收/发送响应信息选择字节(]jNVwV[)
        InitValue_Config_3400(28) = &H2020US                            '接收/发送响应信息选择字节(]rjNVwV[)
        InitValue_Config_3400(29) = &H2020US                            '接收/发送响应信息选择字节(]jNVwVYs[)
        InitValue_Config_3400(30) = &H2020US                            '接收/发送响应信息选择字节(]rjNVwVYs[)
        InitValue_Config_3400(31) = &H2020US                            '接收/发送响应信息选择字节(]Kw[)
        InitValue_Config_3400(32) = &H2020US                            '接收/发送响应信息选择字节(]iV[)
        InitValue_Config_3400(33) = &H2020US                            '接收/发送响应信息选择字节(]FYI[)
        InitValue_Config_3400(34) = &H2020US                            '接收/发送响应信息选择字节(]C3[)

        '3600
        InitValue_Config_3600(0) = &H0US                                '备用
        ' Indexes 6 to 13 rise by 8 each from &H64 (100) to &H9C (156), and indexes 15 to 21 rise
        ' by 20 each from &H14 (20) to &H8C (140).
        InitValue_Config_3600(1) = &H32US                               '发电低频保护设定值
        InitValue_Config_3600(2) = &H28US                               '发电低频保护回差
        InitValue_Config_3600(3) = &H3CUS                               '发电低频保护死区时间
        InitValue_Config_3600(4) = &H0US                                '发电过频保护设定值
        InitValue_Config_3600(5) = &H0US                                '发电过频保护回差
        InitValue_Config_3600(6) = &H64US                               '发电高频保护设定值
        InitValue_Config_3600(7) = &H6CUS                               '发电高频保护回差
        InitValue_Config_3600(8) = &H74US                               '发电高频保护延时时间
        InitValue_Config_3600(9) = &H7CUS                               '发电高频保护点动输出时间
        InitValue_Config_3600(10) = &H84US                              '发电高频保护二次去磁时间
        InitValue_Config_3600(11) = &H8CUS                              '发电高频保护三次去磁时间
        InitValue_Config_3600(12) = &H94US                              '发电高频保护四次去磁时间
        InitValue_Config_3600(13) = &H9CUS                              '发电高频保护五次去磁时间
        InitValue_Config_3600(14) = &H0US                               '发电过频保护延时时间
        InitValue_Config_3600(15) = &H14US                              '发电过频保护倍数1
        InitValue_Config_3600(16) = &H28US                              '发电过频保护倍数2
        InitValue_Config_3600(17) = &H3CUS                              '发电过频保护倍数3
        InitValue_Config_3600(18) = &H50US                              '发电过频保护倍数4
        InitValue_Config_3600(19) = &H64US                              '发电过频保护倍数5
        InitValue_Config_3600(20) = &H78US                              '发电过频保护倍数6
        InitValue_Config_3600(21) = &H8CUS                              '发电过频保护倍数7

        ' Each constructor call gets the filled array, the matching Mod_Enum_820 address, the
        ' array's element count and the block name; for every one of the nine arrays the count
        ' equals the bound plus one, for example 32 + 1 = 33 for Config_2000.
        Define_820.BigConfig_2000 = New BigConfig(Initvalue_820.InitValue_Config_2000, Mod_Enum_820.Addr_Config_2000, 33, "Config_2000")
        Define_820.BigConfig_2200 = New BigConfig(Initvalue_820.InitValue_Config_2200, Mod_Enum_820.Addr_Config_2200, 27, "Config_2200")
        Define_820.BigConfig_2400 = New BigConfig(Initvalue_820.InitValue_Config_2400, Mod_Enum_820.Addr_Config_2400, 17, "Config_2400")
        Define_820.BigConfig_2600 = New BigConfig(Initvalue_820.InitValue_Config_2600, Mod_Enum_820.Addr_Config_2600, 23, "Config_2600")
        Define_820.BigConfig_2800 = New BigConfig(Initvalue_820.InitValue_Config_2800, Mod_Enum_820.Addr_Config_2800, 28, "Config_2800")
        Define_820.BigConfig_3000 = New BigConfig(Initvalue_820.InitValue_Config_3000, Mod_Enum_820.Addr_Config_3000, 18, "Config_3000")
        Define_820.BigConfig_3200 = New BigConfig(Initvalue_820.InitValue_Config_3200, Mod_Enum_820.Addr_Config_3200, 60, "Config_3200")
        Define_820.BigConfig_3400 = New BigConfig(Initvalue_820.InitValue_Config_3400, Mod_Enum_820.Addr_Config_3400, 35, "Config_3400")
        Define_820.BigConfig_3600 = New BigConfig(Initvalue_820.InitValue_Config_3600, Mod_Enum_820.Addr_Config_3600, 22, "Config_3600")
        ' The only slot built with Nothing instead of a defaults array, with a count of 9.
        Define_820.BigConfig_Communication_3405 = New BigConfig(Nothing, Mod_Enum_820.Addr_Config_Communication_3405, 9, "Config_Communication_3405")
    End Sub

End Module
