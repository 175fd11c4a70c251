Imports System.IO.Ports
Imports NorleNix
Module Define

    Public IFWriteContrPassword As Boolean

    Public SoftPassword As UShort = 318
    Public ContrPassword As UShort

    Public InitStr() As String = {"模块", "语言", "端口", "技术员1", "技术员2", "工程师", "Update"}
    ''' <summary>
    ''' Bound 6 gives seven slots, one per key in InitStr, matched by index. Adding a key to InitStr
    ''' means raising this bound.
    ''' </summary>
    Public InitValue(6) As String
    Public WithEvents CurrentContr As NorleNix.Common
    Public WithEvents CurrentMonitorContr As New NorleNix.Common

    Public RunTimeH As UShort
    Public RunTimeM As UShort
    Public ComTimerLastTime As DateTime
    Public ReadModdataCount As Integer
    Public InitConfig() As UShort                        '存储初始的控制器数据值
    Public IndataConfig() As UShort                      '实时数据缓冲器
    Public ModConfig() As UShort                         '模块数据缓冲器


    Public RealTimeData(249) As UShort             '实时数据记录
    Public BitData(10) As UShort

    Public GetName() As String
    Public COM As SerialPort = NorleNix.Common.COM
    Public InData() As UShort
    Public CancelFlag As Byte = 1

    Public JZCSData() As UShort
    Public JZSJData() As UShort
    Public JZDataBuf() As UShort

    Public WriteModaddr As Byte = 0
#Region "属性索引号"
    Public Structure _Config_string
        Public 控制器描述1 As String
        Public 控制器描述2 As String
        Public 控制器描述3 As String
    End Structure
    Public Config_string As _Config_string
    ''' <summary>
    ''' The blocks of the linked HAT600PT Initvalue_HAT600PT.vb (defaults, IndataConfig_Init). BigConfig_3400
    ''' is where the linked HAT660 Mod_RWWord packs the three descriptions (offsets 15, 25, 35);
    ''' Main_Work copies them to and from IndataConfig.
    ''' </summary>
    Public BigConfig_2000, BigConfig_2200, BigConfig_2400, BigConfig_2600, BigConfig_2800, BigConfig_3000, BigConfig_3200, BigConfig_3400, BigConfig_3600 As BigConfig
    ''' <summary>The 19 words of the identity block at 9900 (ReadMoudleInfo).</summary>
    Public ModuleData(18) As UShort
    ''' <summary>
    ''' Start offsets of each section in the parameter table, in ascending order. A section's length
    ''' is the next offset minus its own, e.g. 35 − 0 = 35 entries for AC voltage.
    ''' </summary>
    Public Const PY_ACVolt = 0
    Public Const PY_ATS = 35
    Public Const PY_Gens = 72
    Public Const PY_Timer = 93
    Public Const PY_Load = 116
    Public Const PY_Input = 147
    Public Const PY_Output = 171
    Public Const PY_Module = 231
    Public Const PY_Net = 276
    Public Const PY_Reserved = 342
    ''' <summary>
    ''' End of the table, so the reserved section spans 442 − 342 = 100 entries.
    ''' </summary>
    Public Const PY_Total = 442
#End Region

End Module
