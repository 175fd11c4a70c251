''' <summary>The HAT880 work loop's step numbers: the shared 15-step protocol (FrmMain sets WorkNum = 2 to read, 3 to write).</summary>
Module Mod_Enum_880
    Public Enum CmdNum
        初始化 = 1
        读工作状态_开关状态_报警状态
        读模块参数
        写模块参数
        读取校准参数
        写定标参数
        读历史记录
        清除历史记录
        写遥控信号
        ClrFlash
        WriteFlash
        WriteFlashString
        读取字库
        读更多历史记录
        清除更多历史记录
    End Enum
End Module
