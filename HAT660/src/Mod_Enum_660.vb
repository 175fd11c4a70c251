''' <summary>Register addresses and block indices of the HAT660.</summary>
Module Mod_Enum_660
    Public Const Addr_JianKong As UShort = 500      '状态字 (11 words)
    Public Const Addr_Monitor As UShort = 1000      '监控数据 (249 words)
    Public Const Addr_Config_2000 As UShort = 2000

    ''' <summary>Index in BigConfig_3200 of each output's function (the odd entries 1 to 13).</summary>
    Public Enum Config_3200
        输出口1设置 = 1
        输出口2设置 = 3
        输出口3设置 = 5
        输出口4设置 = 7
        输出口5设置 = 9
        输出口6设置 = 11
        输出口7设置 = 13
    End Enum
End Module
