''' <summary>
''' The work loop's step numbers (the shared 15-step protocol: FrmMain sets WorkNum = 2 to read, 3 to write)
''' and the register addresses the HAT820 code names.
''' </summary>
Module Mod_Enum_820
    Public Enum WorkNumEnum
        REmpty = 1
        ReadMonitorConfig
        ReadModConfig
        WriteModConfig
        ReadJZData
        WriteJZData
        ReadEventLog
        ClrEventLog
        RemoteControl
        WriteClearFlash
        WriteChars
        WriteLangString
        ReadUcode
        ReadMoreEventLog
        ClrMoreEventLog
    End Enum

    Public Const Addr_JianKong As UShort = 500
    Public Const Addr_Monitor As UShort = 1000
    Public Const Addr_Config_2000 As UShort = 2000
    Public Const Addr_Config_2200 As UShort = 2200
    Public Const Addr_Config_2400 As UShort = 2400
    Public Const Addr_Config_2600 As UShort = 2600
    Public Const Addr_Config_2800 As UShort = 2800
    Public Const Addr_Config_3000 As UShort = 3000
    Public Const Addr_Config_3200 As UShort = 3200
    Public Const Addr_Config_3400 As UShort = 3400
    Public Const Addr_Config_3600 As UShort = 3600
    Public Const Addr_Config_Communication_3405 As UShort = 3405
    Public Const Addr_Adjust_9000 As UShort = 9000
    Public Const Addr_ModuleInfo As UShort = 9900
    Public Const Addr_Fun_05 As UShort = 15000
End Module
