''' <summary>
''' Enumerations of the HAT600P family, always written Enums.X (a class, so that its BigConfig does
''' not hide NorleNix.BigConfig). BigConfig names are the element names of the .hgm file, one per
''' block of IndataConfig (PY_ACVolt ... PY_Reserved in Define.vb).
''' </summary>
Public Class Enums
    Public Enum BigConfig
        Config_ACVolt
        Config_ATS
        Config_Gens
        Config_Timer
        Config_Load
        Config_Input
        Config_Output
        Config_Module
        Config_Net
        Config_Reserved
    End Enum

    ''' <summary>
    ''' IndataConfig index of the output whose function 53 (remote control) shows its pair of
    ''' buttons on the monitoring page.
    ''' </summary>
    Public Enum Config_Output
        辅助合闸 = 172
        辅助分闸 = 174
        辅助报警开 = 176
        辅助报警关 = 178
        辅助试验 = 180
        辅助复位 = 182
    End Enum

    ''' <summary>
    ''' Value of config word 7 (register 2007) in standby mode (guess: index 1 as in StartType_C).
    ''' </summary>
    Public Enum CONTROL_MODE
        STANDBY = 1
    End Enum
End Class

''' <summary>Register, function code and model enumerations used unqualified by Main_Work and FrmMain.</summary>
Module RegEnums
    ''' <summary>Start register of each config block.</summary>
    Public Enum RegAddress_配置区
        参数区1_2000 = 2000
        参数区2_2200 = 2200
        参数区3_2400 = 2400
        参数区4_2600 = 2600
        参数区5_2800 = 2800
        参数区6_3000 = 3000
        参数区7_3200 = 3200
        参数区8_3400 = 3400
        参数区9_3600 = 3600
        参数区10_5000 = 5000
    End Enum

    Public Enum ReadRegEnum As Byte
        F03_读多寄存器 = 3
    End Enum

    Public Enum WriteRegEnum As Byte
        F05_写单路_逻辑 = 5
        F06_写单路_数据 = 6
    End Enum

    ''' <summary>Models of the family, in the order of ContrName.</summary>
    Public Enum Enum_ContrName
        HAT600PBI
        HAT600PI
        HAT600PB
        HAT600P
        HAT600PS
        HAT600PT
    End Enum
End Module
