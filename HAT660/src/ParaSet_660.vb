''' <summary>
''' Holds the fixed text tables of the 660 controller's settings and status codes. Nearly every
''' setting has three parallel arrays: simplified Chinese (_C), traditional Chinese (_TW) and
''' English (_E). Within each set the arrays keep the same order, so one numeric code picks the
''' matching label in any language, and the array index is the only link between a code and its
''' text. The arrays are public module fields, so every caller shares one instance, and writing to
''' an element changes that label for all readers. Messages are looked up by casting an info_Text
''' member to an integer and using it to index info_Text_C, info_Text_TW or info_Text_E.
''' </summary>
Module ParaSet_660
    ''' <summary>
    ''' Baud rates in ascending order. Bit_C holds the same four rates as text in the same
    ''' positions, so index 2 gives 9600 here and "9600bps" there. Any index outside 0 to 3 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public BaudRate() As Integer = {2400, 4800, 9600, 19200}
    '通信检验
    Public Partial_C() As String = New String() {"0 无校验", "1 奇校验", "2 偶校验"}
    ''' <summary>
    ''' Traditional Chinese parity labels. Each entry begins with its own index, so position 1 is "1
    ''' 奇校驗" (odd), and the leading digit and the array position always agree.
    ''' </summary>
    Public Partial_TW() As String = New String() {"0 無校驗", "1 奇校驗", "2 偶校驗"}
    ''' <summary>
    ''' English parity labels in the same three positions as the Chinese arrays, so code 2 is even
    ''' parity whichever language is shown.
    ''' </summary>
    Public Partial_E() As String = New String() {"0 None Parity", "1 Odd Parity", "2 Even Parity"}

    '远程,通信功能设置
    Public Comm_FUN_C() As String = New String() {"0 遥调遥控使能", "1 遥控不使能", "2 遥调不使能", "3 遥调遥控不使能"}
    ''' <summary>
    ''' Traditional Chinese remote-function labels, codes 0 to 3, each prefixed by its index. Code 3
    ''' disables both remote adjust and remote control, which is codes 1 and 2 combined.
    ''' CommunicationSet_C, CommunicationSet_TW and CommunicationSet_E repeat this text word for
    ''' word.
    ''' </summary>
    Public Comm_FUN_TW() As String = New String() {"0 遙調遙控使能", "1 遙控不使能", "2 遙調不使能", "3 遙調遙控不使能"}
    ''' <summary>
    ''' English remote-function labels. Their index prefixes 0 to 3 match the Chinese arrays, so the
    ''' code written to the device does not depend on the display language.
    ''' </summary>
    Public Comm_FUN_E() As String = New String() {"0 Enable COM Adj/Ctrl", "1 Disable COM Control", "2 Disable COM Adjust", "3 Disable COMAdj/Ctrl"}

    'AC SYSTEM 交流数系统
    Public ACSystem_C() As String = New String() {"三相四线(3P4W)", "三相三线(3P3W)", "二相三线(2P3W)", "单相二线(1P2W)"}
    ''' <summary>
    ''' Traditional Chinese wiring systems: 0 is 3P4W, 1 is 3P3W, 2 is 2P3W and 3 is 1P2W. These
    ''' entries have no numeric prefix, so only the array position ties a label to its code.
    ''' </summary>
    Public ACSystem_TW() As String = New String() {"三相四綫(3P4W)", "三相三綫(3P3W)", "二相三綫(2P3W)", "單相二綫(1P2W)"}
    ''' <summary>
    ''' English wiring labels in the same order: index 3 is the single-phase two-wire system, and
    ''' index 0 is three-phase four-wire.
    ''' </summary>
    Public ACSystem_E() As String = New String() {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}

    '主用设置
    Public ACMainUse_C() As String = New String() {"S1主用", "S2主用"}
    ''' <summary>
    ''' Traditional Chinese master-source choice. Its text is identical to ACMainUse_C: index 0
    ''' makes S1 the main source and index 1 makes S2 the main source.
    ''' </summary>
    Public ACMainUse_TW() As String = New String() {"S1主用", "S2主用"}
    ''' <summary>
    ''' English master-source labels. Position 0 is S1 and position 1 is S2, the same as the Chinese
    ''' arrays.
    ''' </summary>
    Public ACMainUse_E() As String = New String() {"S1 Master", "S2 Master"}

    ''' <summary>
    ''' Simplified Chinese source pairings. Index 0 is S1 mains with S2 generator, 1 is the reverse,
    ''' 2 is mains on both and 3 is generator on both.
    ''' </summary>
    Public ACSystemType_C() As String = New String() {"S1市电S2发电", "S1发电S2市电", "S1市电S2市电", "S1发电S2发电"}
    ''' <summary>
    ''' Traditional Chinese source pairings in the same four positions as ACSystemType_C.
    ''' </summary>
    Public ACSystemType_TW() As String = New String() {"S1市電S2發電", "S1發電S2市電", "S1市電S2市電", "S1發電S2發電"}
    ''' <summary>
    ''' English source pairings. For example, index 1 reads "S1Gen S2Mains", which is the mirror of
    ''' index 0.
    ''' </summary>
    Public ACSystemType_E() As String = New String() {"S1Mains S2Gen", "S1Gen S2Mains", "S1Mains S2Mains", "S1Gen S2Gen"}

    '自投不自复
    Public ATSZTZF_C() As String = New String() {"自投不自复", "自投自复"}
    ''' <summary>
    ''' Traditional Chinese transfer behaviour. Index 0 transfers automatically without restoring,
    ''' and index 1 transfers and restores automatically.
    ''' </summary>
    Public ATSZTZF_TW() As String = New String() {"自投不自復", "自投自復"}
    ''' <summary>
    ''' English transfer behaviour. Entry 1 describes the same auto-transfer-and-restore mode that
    ''' input function 30 in the Input_ tables switches on.
    ''' </summary>
    Public ATSZTZF_E() As String = New String() {"AutoTrans/Non-Res.", "AutoTrans./Restore"}

    '自投电源类型
    Public ATSPowerType_C() As String = New String() {"直流供电", "交流供电"}
    ''' <summary>
    ''' Traditional Chinese controller supply type: 0 is DC supply and 1 is AC supply.
    ''' </summary>
    Public ATSPowerType_TW() As String = New String() {"直流供電", "交流供電"}
    ''' <summary>
    ''' English supply type, with 0 for DC and 1 for AC, the same as the Chinese arrays.
    ''' </summary>
    Public ATSPowerType_E() As String = New String() {"DC Power Supply", "AC Power Supply"}

    '转换型式
    Public ATSType_C() As String = New String() {"CB级/CC级", "PC级三段式", "PC级二段式"}
    ''' <summary>
    ''' Traditional Chinese transfer-switch class. Index 0 is CB/CC class, 1 is PC class three-stage
    ''' and 2 is PC class two-stage.
    ''' </summary>
    Public ATSType_TW() As String = New String() {"CB級/CC級", "PC級三段式", "PC級二段式"}
    ''' <summary>
    ''' English transfer-switch class. The three positions match ATSType_C and ATSType_TW, so the PC
    ''' two-stage type is code 2 in every language.
    ''' </summary>
    Public ATSType_E() As String = New String() {"CB/CC", "PC Three-stage", "PC Two-stage"}

    'BPS功能类型
    Public BypassFunction_Type_C() As String = New String() {"双旁路DBTSE", "单旁路SBTSE"}
    ''' <summary>
    ''' Traditional Chinese bypass function: 0 is dual bypass (DBTSE) and 1 is single bypass
    ''' (SBTSE).
    ''' </summary>
    Public BypassFunction_Type_TW() As String = New String() {"雙旁路DBTSE", "單旁路SBTSE"}
    ''' <summary>
    ''' English bypass function. Only the abbreviations remain, at the same positions 0 and 1.
    ''' </summary>
    Public BypassFunction_Type_E() As String = New String() {"DBTSE", "SBTSE"}

    '旁路开关类型
    Public BypassSwitch_Type_C() As String = New String() {"手动旁路开关MTSE", "远程旁路开关RTSE", "互为备用类型RTSE"}
    ''' <summary>
    ''' Traditional Chinese bypass switch type. Index 0 is manual (MTSE), 1 is remote (RTSE) and 2
    ''' is the mutual-backup RTSE variant.
    ''' </summary>
    Public BypassSwitch_Type_TW() As String = New String() {"手動旁路開關MTSE", "遠程旁路開關RTSE", "互為備用類型RTSE"}
    ''' <summary>
    ''' English bypass switch type. Positions 1 and 2 both contain "RTSE", so the text alone does
    ''' not tell them apart, but the index does.
    ''' </summary>
    Public BypassSwitch_Type_E() As String = New String() {"MTSE", "RTSE", "Mutual Backup RTSE"}

    '触点特性
    Public BreakAction_C() As String = New String() {"警告报警", "故障报警"}
    ''' <summary>
    ''' Traditional Chinese contact behaviour: 0 raises a warning alarm and 1 raises a fault alarm.
    ''' </summary>
    Public BreakAction_TW() As String = New String() {"警告報警", "故障報警"}
    ''' <summary>
    ''' English contact behaviour, with 0 for a warning alarm and 1 for a fault alarm, in the same
    ''' order as the Chinese arrays.
    ''' </summary>
    Public BreakAction_E() As String = New String() {"Warn Alarm", "Fault Alarm"}

    '输入口
    Public Input_Type_C() As String = New String() {"闭合有效", "断开有效"}
    ''' <summary>
    ''' Traditional Chinese input polarity: 0 means the input is active when closed, 1 means it is
    ''' active when open.
    ''' </summary>
    Public Input_Type_TW() As String = New String() {"閉合有效", "斷開有效"}
    ''' <summary>
    ''' English input polarity. Index 0 is "Close to Activate" and index 1 is "Open to Activate",
    ''' the same as the Chinese arrays.
    ''' </summary>
    Public Input_Type_E() As String = New String() {"Close to Activate", "Open to Activate"}

    '输入口功能设置（同步模式下）
    ''' <summary>The input and output function lists of the model in use (HAT660.New picks the sync or non-sync ones).</summary>
    Public Input_C(), Input_TW(), Input_E(), Output_C(), Output_TW(), Output_E() As String
    ''' <summary>
    ''' Simplified Chinese input functions for sync mode: 46 entries, "00" to "45", each prefixed by
    ''' its own index. These entries differ from Input_NoSync_C only at index 24 (sync transfer
    ''' inhibit) and indices 38 to 41 (parallel modes), which the non-sync table marks as reserved.
    ''' For example, index 24 reads "24 同步转换禁止" here and "24 保留" there.
    ''' </summary>
    Public Input_Sync_C() As String = New String() {"00 未使用", "01 强制分断", _
                                        "02 远端开机带载", "03 远端开机不带载", "04 试灯输入", _
                                        "05 S1机组故障输入", "06 S2机组故障输入", "07 开机禁止输入", "08 开关脱扣输入", _
                                        "09 S1合闸禁止", "10 S2合闸禁止", "11 S1准备就绪PF输入", _
                                        "12 S2准备就绪PF输入", "13 S1合闸按键输入", "14 S2合闸按键输入", _
                                        "15 报警复位", "16 报警静音", "17 手动NEL跳闸输入", _
                                        "18 手动NEL重连输入", "19 S1主用输入", "20 S2主用输入", "21 强制手动模式", _
                                        "22 强制自动模式", "23 面板锁定", "24 同步转换禁止", "25 禁止定时开停机", _
                                        "26 模拟S1电源正常", "27 模拟S2电源正常", "28 分闸按键输入", "29 就地模式", _
                                        "30 自投自复输入", "31 开关输出电压故障", "32 开关输出电压警告", "33 遥控禁止输入", _
                                        "34 开关转换禁止输入", "35 母线电压异常警告", "36 S1合闸信号输入", "37 S2合闸信号输入", _
                                        "38 非并联", "39 自动并联", "40 手动并联", "41 手动自动并联", _
                                        "42 S1开关脱扣输入", "43 S2开关脱扣输入", "44 保留", "45 保留"}
    ''' <summary>
    ''' Traditional Chinese input functions for sync mode, with the same 46 positions. Some of the
    ''' wording differs from the simplified text, for example 19 and 20 read as source priority, but
    ''' the index prefix still identifies the function.
    ''' </summary>
    Public Input_Sync_TW() As String = New String() {"00 不使用", "01 強制分斷", _
                                        "02 遠端有載試機", "03 遠端無載試機", "04 面板燈號測試", _
                                        "05 S1發電機故障", "06 S2發電機故障", "07 發電機禁止啟動", "08 開關跳脫故障警報", _
                                        "09 S1禁止投入", "10 S2禁止投入", "11 S1準備就緒PF輸入", _
                                        "12 S2準備就緒PF輸入", "13 S1投入按钮", "14 S2投入按钮", _
                                        "15 警報復歸", "16 警報靜音", "17 手動NEL跳脫", _
                                        "18 手動NEL再投入", "19 S1優先", "20 S2優先", "21 強制手動模式", _
                                        "22 強制自動模式", "23 面板鎖定", "24 禁止同步切換", "25 禁止定時啟停機", _
                                        "26 模擬S1電源正常", "27 模擬S2電源正常", "28 分閘按钮", "29 就地模式", _
                                        "30 自投自複輸入", "31 開關輸出電壓故障", "32 開關輸出電壓警告", "33 遙控禁止輸入", _
                                        "34 開關切換禁止輸入", "35 母線電壓異常警告", "36 S1合閘信號輸入", "37 S2合閘信號輸入", _
                                        "38 非並聯", "39 自動並聯", "40 手動並聯", "41 手動自動並聯", _
                                        "42 S1開關脫扣輸入", "43 S2開關脫扣輸入", "44 保留", "45 保留"}
    ''' <summary>
    ''' English input functions for sync mode. Indices 38 to 41 are non-parallel, auto, manual and
    ''' manual/auto parallel. BLMode lists the same four modes in a different order (0 non, 1
    ''' manual/auto, 2 auto, 3 manual), so input code 40 does not equal BLMode code 2 plus 38.
    ''' </summary>
    Public Input_Sync_E() As String = New String() {"00 Not Used", "01 Forced Open", _
                                        "02 Remote Start On Load", "03 Remote Start OffLoad", "04 Lamp Test", _
                                        "05 Gen1 Fault Input", "06 Gen2 Fault Input", "07 Start Inhibit Input", "08 Breaker Trip Input", _
                                        "09 S1 Close Inhibit", "10 S2 Close Inhibit", "11 S1 Breaker PF Input", _
                                        "12 S2 Breaker PF Input", "13 S1 Close Key", "14 S2 Close Key", _
                                        "15 Alarm Reset", "16 Alarm Mute", "17 NEL Trip Key", _
                                        "18 NEL Return Key", "19 S1 Master Input", "20 S2 Master Input", "21 Forced Manual Mode", _
                                        "22 Forced Auto Mode", "23 Panel Lock", "24 Sync Inhibit", "25 Scheduler Inhibit", _
                                        "26 Simulate S1 OK", "27 Simulate S2 OK", "28 Open Key", "29 Local Mode", _
                                        "30 AutoTrans/Restore", "31 SW Out Volt Fault", "32 SW Out Volt Warn", "33 Remote Ctrl Inhibit", _
                                        "34 Transition Inhibit", "35 Bus Volt Abnormal", "36 S1 Close Input", "37 S2 Close Input", _
                                        "38 Non-Parallel", "39 Auto Parallel", "40 Manu Parallel", "41 Manu/Auto Parallel", _
                                        "42 S1 Breaker Trip Input", "43 S2 Breaker Trip Input", "44 Reserved", "45 Reserved"}
    '输入口功能设置（非同步模式下）
    Public Input_NoSync_C() As String = New String() {"00 未使用", "01 强制分断", _
                                         "02 远端开机带载", "03 远端开机不带载", "04 试灯输入", _
                                        "05 S1机组故障输入", "06 S2机组故障输入", "07 开机禁止输入", "08 开关脱扣输入", _
                                        "09 S1合闸禁止", "10 S2合闸禁止", "11 S1准备就绪PF输入", _
                                        "12 S2准备就绪PF输入", "13 S1合闸按键输入", "14 S2合闸按键输入", _
                                        "15 报警复位", "16 报警静音", "17 手动NEL跳闸输入", _
                                        "18 手动NEL重连输入", "19 S1主用输入", "20 S2主用输入", "21 强制手动模式", _
                                        "22 强制自动模式", "23 面板锁定", "24 保留", "25 禁止定时开停机", _
                                        "26 模拟S1电源正常", "27 模拟S2电源正常", "28 分闸按键输入", "29 就地模式", _
                                        "30 自投自复输入", "31 开关输出电压故障", "32 开关输出电压警告", "33 遥控禁止输入", _
                                        "34 开关转换禁止输入", "35 母线电压异常警告", "36 S1合闸信号输入", "37 S2合闸信号输入", _
                                        "38 保留", "39 保留", "40 保留", "41 保留", _
                                        "42 S1开关脱扣输入", "43 S2开关脱扣输入", "44 保留", "45 保留"}
    ''' <summary>
    ''' Traditional Chinese input functions without sync, with the same 46 positions as
    ''' Input_Sync_TW. Indices 24 and 38 to 41 read "保留" (reserved) because the sync and parallel
    ''' functions do not apply.
    ''' </summary>
    Public Input_NoSync_TW() As String = New String() {"00 不使用", "01 強制分斷", _
                                        "02 遠端有載試機", "03 遠端無載試機", "04 面板燈號測試", _
                                        "05 S1發電機故障", "06 S2發電機故障", "07 發電機禁止啟動", "08 開關跳脫故障警報", _
                                        "09 S1禁止投入", "10 S2禁止投入", "11 S1準備就緒PF輸入", _
                                        "12 S2準備就緒PF輸入", "13 S1投入按钮", "14 S2投入按钮", _
                                        "15 警報復歸", "16 警報靜音", "17 手動NEL跳脫", _
                                        "18 手動NEL再投入", "19 S1優先", "20 S2優先", "21 強制手動模式", _
                                        "22 強制自動模式", "23 面板鎖定", "24 保留", "25 禁止定時啟停機", _
                                        "26 模擬S1電源正常", "27 模擬S2電源正常", "28 分閘按钮", "29 就地模式", _
                                        "30 自投自複輸入", "31 開關輸出電壓故障", "32 開關輸出電壓警告", "33 遙控禁止輸入", _
                                        "34 開關切換禁止輸入", "35 母線電壓異常警告", "36 S1合閘信號輸入", "37 S2合閘信號輸入", _
                                        "38 保留", "39 保留", "40 保留", "41 保留", _
                                        "42 S1開關脫扣輸入", "43 S2開關脫扣輸入", "44 保留", "45 保留"}
    ''' <summary>
    ''' English input functions without sync. Except that indices 24 and 38 to 41 are "Reserved",
    ''' the entries match Input_Sync_E, so a code keeps its meaning when switching modes unless it
    ''' is one of those five.
    ''' </summary>
    Public Input_NoSync_E() As String = New String() {"00 Not Used", "01 Forced Open", _
                                        "02 Remote Start On Load", "03 Remote Start OffLoad", "04 Lamp Test", _
                                        "05 Gen1 Fault Input", "06 Gen2 Fault Input", "07 Start Inhibit Input", "08 Breaker Trip Input", _
                                        "09 S1 Close Inhibit", "10 S2 Close Inhibit", "11 S1 Breaker PF Input", _
                                        "12 S2 Breaker PF Input", "13 S1 Close Key", "14 S2 Close Key", _
                                        "15 Alarm Reset", "16 Alarm Mute", "17 NEL Trip Key", _
                                        "18 NEL Return Key", "19 S1 Master Input", "20 S2 Master Input", "21 Forced Manual Mode", _
                                        "22 Forced Auto Mode", "23 Panel Lock", "24 Reserved", "25 Scheduler Inhibit", _
                                        "26 Simulate S1 OK", "27 Simulate S2 OK", "28 Open Key", "29 Local Mode", _
                                        "30 AutoTrans/Restore", "31 SW Out Volt Fault", "32 SW Out Volt Warn", "33 Remote Ctrl Inhibit", _
                                        "34 Transition Inhibit", "35 Bus Volt Abnormal", "36 S1 Close Input", "37 S2 Close Input", _
                                        "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", _
                                        "42 S1 Breaker Trip Input", "43 S2 Breaker Trip Input", "44 Reserved", "45 Reserved"}

    '开关量输出口（常开，常闭）
    Public OutputAv_C() As String = New String() {"常开输出", "常闭输出"}
    ''' <summary>
    ''' Traditional Chinese output contact form: index 0 is normally open and index 1 is normally
    ''' closed.
    ''' </summary>
    Public OutputAv_TW() As String = New String() {"常開輸出", "常閉輸出"}
    ''' <summary>
    ''' English output contact form. "(NO)" is at index 0 and "(NC)" is at index 1.
    ''' </summary>
    Public OutputAv_E() As String = New String() {"Output(NO)", "Output(NC)"}
    ''' <summary>
    ''' Simplified Chinese text identical to OutputAv_C, giving a second set of arrays with the same
    ''' two normally-open and normally-closed labels.
    ''' </summary>
    Public OutputAndAV_C() As String = New String() {"常开输出", "常闭输出"}
    ''' <summary>
    ''' Traditional Chinese text identical to OutputAv_TW.
    ''' </summary>
    Public OutputAndAV_TW() As String = New String() {"常開輸出", "常閉輸出"}
    ''' <summary>
    ''' English text identical to OutputAv_E, so index 1 still means normally closed.
    ''' </summary>
    Public OutputAndAV_E() As String = New String() {"Output(NO)", "Output(NC)"}

    '开关量输出口功能（同步模式下使用）
    Public Output_Sync_C() As String = New String() {"00 未使用", "01 自定义输出组合1输出", "02 自定义输出组合2输出", "03 自定义输出组合3输出", _
                                        "04 自定义输出组合4输出", "05 自定义输出组合5输出", "06 自定义输出组合6输出", "07 自定义输出组合7输出", _
                                        "08 保留", "09 保留", "10 保留", _
                                        "11 公共报警输出", "12 公共故障报警", "13 公共警告报警", _
                                       "14 转换失败", "15 音响报警", "16 保留", _
                                       "17 发电机组开机延时", "18 发电机组停机延时", "19 电梯控制输出", _
                                       "20 消防联动输出", "21 母线电压异常输出", "22 保留", _
                                       "23 S1电压正常", "24 S1电压异常", _
                                       "25 S2电压正常", "26 S2电压异常", _
                                       "27 S1过流输出", "28 S2过流输出", _
                                       "29 就地模式", "30 自动模式", "31 手动模式", _
                                       "32 发电机组开机", "33 保留", _
                                       "34 S1开关合闸控制", "35 S1开关分闸控制", _
                                       "36 S2开关合闸控制", "37 S2开关分闸控制", _
                                       "38 保留", "39 保留", _
                                       "40 NEL1跳闸控制", "41 NEL2跳闸控制", "42 NEL3跳闸控制", _
                                       "43 保留", "44 保留", _
                                       "45 S1合闸状态", "46 S2合闸状态", _
                                       "47 S1发电机组开机", "48 S2发电机组开机", _
                                       "49 可编程输入口5状态", "50 可编程输入口6状态", _
                                       "51 可编程输入口7状态", "52 保留", _
                                       "53 远端控制", "54 可编程输入口1状态", _
                                       "55 可编程输入口2状态", "56 可编程输入口3状态", _
                                       "57 可编程输入口4状态", "58 负载1合闸输出", _
                                       "59 负载2合闸输出", "60 负载3合闸输出", _
                                       "61 负载4合闸输出", "62 保留", "63 保留", _
                                       "64 S1电压无", "65 S1电压过高", _
                                       "66 S1电压过低", "67 S1频率过高", _
                                       "68 S1频率过低", "69 S1缺相", _
                                       "70 S1逆相序", "71 保留", "72 保留", _
                                       "73 S2电压无", "74 S2电压过高", _
                                       "75 S2电压过低", "76 S2频率过高", _
                                       "77 S2频率过低", "78 S2缺相", _
                                       "79 S2逆相序", "80 保留", "81 保留", _
                                       "82 同步失败", "83 等待同步", _
                                       "84 开关正在转换", "85 保留", _
                                       "86 保留", _
                                       "87 定时不开机输出", "88 定时开机输出", _
                                       "89 两路同时合闸故障", "90 电气联锁解除", _
                                      "91 负荷卸载输出", "92 保留"}
    ''' <summary>
    ''' Traditional Chinese output functions for sync mode: 93 entries, "00" to "92", each prefixed
    ''' by its index. Many codes between 8 and 85 are reserved placeholders that hold their
    ''' positions so that later codes keep their numbers.
    ''' </summary>
    Public Output_Sync_TW() As String = New String() {"00 不使用", "01 自定義輸出組合1", "02 自定義輸出組合2", "03 自定義輸出組合3", _
                                        "04 自定義輸出組合4", "05 自定義輸出組合5", "06 自定義輸出組合6", "07 自定義輸出組合7", _
                                        "08 保留", "09 保留", "10 保留", _
                                        "11 所有警報輸出", "12 故障警報输出", "13 警告警報输出", _
                                        "14 切換失敗", "15 音響報警", "16 保留", _
                                       "17 發電機啟動延時", "18 發電機停機延時", "19 電梯控制輸出", _
                                       "20 消防聯動輸出", "21 母線電壓異常輸出", "22 保留", _
                                       "23 S1電壓正常", "24 S1電壓異常", _
                                       "25 S2電壓正常", "26 S2電壓異常", _
                                       "27 S1過电流輸出", "28 S2過电流輸出", _
                                       "29 就地模式", "30 自動模式時輸出", "31 手動模式時輸出", _
                                       "32 發電機啟動信號", "33 保留", _
                                       "34 S1投入", "35 S1切離", _
                                       "36 S2投入", "37 S2切離", _
                                       "38 保留", "39 保留", _
                                       "40 NEL1跳脫", "41 NEL2跳脫", "42 NEL3跳脫", _
                                       "43 保留", "44 保留", _
                                       "45 S1投入狀態", "46 S2投入狀態", _
                                       "47 S1發電機啟動", "48 S2發電機啟動", _
                                       "49 可程式Aux輸入5狀態", "50 可程式Aux輸入6狀態", _
                                       "51 可程式Aux輸入7狀態", "52 保留", _
                                       "53 遠端控制", "54 可程式Aux輸入1狀態", _
                                       "55 可程式Aux輸入2狀態", "56 可程式Aux輸入3狀態", _
                                       "57 可程式Aux輸入4狀態", "58 負載1投入", _
                                       "59 負載2投入", "60 負載3投入", _
                                       "61 負載4投入", "62 保留", "63 保留", _
                                       "64 S1無電壓", "65 S1電壓過高", _
                                       "66 S1電壓過低", "67 S1頻率過高", _
                                       "68 S1頻率過低", "69 S1欠相", _
                                       "70 S1逆相序", "71 保留", "72 保留", _
                                       "73 S2無電壓", "74 S2電壓過高", _
                                       "75 S2電壓過低", "76 S2頻率過高", _
                                       "77 S2頻率過低", "78 S2欠相", _
                                       "79 S2逆相序", "80 保留", "81 保留", _
                                       "82 同步失敗", "83 等待同步", _
                                       "84 開關正在切換", "85 保留", _
                                       "86 保留", _
                                       "87 定時不啟動時輸出", "88 定時試機時輸出", _
                                       "89 兩路同時合閘故障", "90 電氣聯鎖解除", _
                                      "91 負荷卸載輸出", "92 保留"}
    ''' <summary>
    ''' English output functions for sync mode. Entries 67 and 76 end with a trailing space ("67 S1
    ''' Over Freq "), so an exact text comparison must include that space. Entry 45 reads "Breaker1
    ''' OnFeedback", where the Chinese text says S1 is closed.
    ''' </summary>
    Public Output_Sync_E() As String = New String() {"00 Not Used", "01 Custom Combined 1", "02 Custom Combined 2", "03 Custom Combined 3", _
                                        "04 Custom Combined 4", "05 Custom Combined 5", "06 Custom Combined 6", "07 Custom Combined 7", _
                                        "08 Reserved", "09 Reserved", "10 Reserved", _
                                        "11 Common Alarm", "12 Common Fault Alarm", "13 Common Warn Alarm", _
                                       "14 Transition Fault", "15 Audible Alarm", "16 Reserved", _
                                       "17 Genset Start Delay", "18 Genset Stop Delay", "19 Elevator Control", _
                                       "20 Fire Linkage Out", "21 Bus Volt Abnormal", "22 Reserved", _
                                       "23 S1 Available", "24 S1 unavailable", _
                                       "25 S2 Available", "26 S2 unavailable", _
                                       "27 S1 Over Current", "28 S2 Over Current", _
                                       "29 Local Mode", "30 Auto Mode", "31 Manual Mode", _
                                       "32 Genset Start Output", "33 Reserved", _
                                       "34 S1 Close Control", "35 S1 Open Control", _
                                       "36 S2 Close Control", "37 S2 Open Control", _
                                       "38 Reserved", "39 Reserved", _
                                       "40 NEL1 Trip", "41 NEL2 Trip", "42 NEL3 Trip", _
                                       "43 Reserved", "44 Reserved", _
                                       "45 Breaker1 OnFeedback", "46 Breaker2 OnFeedback", _
                                       "47 S1 Genset Start", "48 S2 Genset Start", _
                                       "49 Input 5 Status", "50 Input 6 Status", _
                                       "51 Input 7 Status", "52 Reserved", _
                                       "53 Remote Control", "54 Input 1 Status", _
                                       "55 Input 2 Status", "56 Input 3 Status", _
                                       "57 Input 4 Status", "58 Load 1 Close Out", _
                                       "59 Load 2 Close Out", "60 Load 3 Close Out", _
                                       "61 Load 4 Close Out", "62 Reserved", "63 Reserved", _
                                       "64 S1 Blackout", "65 S1 Over Volt", _
                                       "66 S1 Under Volt", "67 S1 Over Freq ", _
                                       "68 S1 Under Freq", "69 S1 Loss Of Phase", _
                                       "70 S1 Phase Seq Wrong", "71 Reserved", "72 Reserved", _
                                       "73 S2 Blackout", "74 S2 Over Volt", _
                                       "75 S2 Under Volt", "76 S2 Over Freq ", _
                                       "77 S2 Under Freq", "78 S2 Loss Of Phase", _
                                       "79 S2 Phase Seq Wrong", "80 Reserved", "81 Reserved", _
                                       "82 Sync Fail", "83 Sync Waiting", _
                                       "84 Switching", "85 Reserved", _
                                       "86 Reserved", _
                                       "87 Gen Inhibit Work", "88 Scheduler Gen Start", _
                                       "89 Simult. Dual Close", "90 InterLock Bypass", _
                                      "91 Off-load Output", "92 Reserved"}
    '开关量输出口功能（非同步模式下使用）
    Public Output_NoSync_C() As String = New String() {"00 未使用", "01 自定义输出组合1输出", "02 自定义输出组合2输出", "03 自定义输出组合3输出", _
                                        "04 自定义输出组合4输出", "05 自定义输出组合5输出", "06 自定义输出组合6输出", "07 自定义输出组合7输出", _
                                        "08 保留", "09 保留", "10 保留", _
                                        "11 公共报警输出", "12 公共故障报警", "13 公共警告报警", _
                                       "14 转换失败", "15 音响报警", "16 保留", _
                                       "17 发电机组开机延时", "18 发电机组停机延时", "19 电梯控制输出", _
                                       "20 消防联动输出", "21 母线电压异常输出", "22 保留", _
                                       "23 S1电压正常", "24 S1电压异常", _
                                       "25 S2电压正常", "26 S2电压异常", _
                                       "27 S1过流输出", "28 S2过流输出", _
                                       "29 就地模式", "30 自动模式", "31 手动模式", _
                                       "32 发电机组开机", "33 保留", _
                                       "34 S1开关合闸控制", "35 S1开关分闸控制", _
                                       "36 S2开关合闸控制", "37 S2开关分闸控制", _
                                       "38 保留", "39 保留", _
                                       "40 NEL1跳闸控制", "41 NEL2跳闸控制", "42 NEL3跳闸控制", _
                                       "43 保留", "44 保留", _
                                       "45 S1合闸状态", "46 S2合闸状态", _
                                       "47 S1发电机组开机", "48 S2发电机组开机", _
                                       "49 可编程输入口5状态", "50 可编程输入口6状态", _
                                       "51 可编程输入口7状态", "52 保留", _
                                       "53 远端控制", "54 可编程输入口1状态", _
                                       "55 可编程输入口2状态", "56 可编程输入口3状态", _
                                       "57 可编程输入口4状态", "58 负载1合闸输出", _
                                       "59 负载2合闸输出", "60 负载3合闸输出", _
                                       "61 负载4合闸输出", "62 保留", "63 保留", _
                                       "64 S1电压无", "65 S1电压过高", _
                                       "66 S1电压过低", "67 S1频率过高", _
                                       "68 S1频率过低", "69 S1缺相", _
                                       "70 S1逆相序", "71 保留", "72 保留", _
                                       "73 S2电压无", "74 S2电压过高", _
                                       "75 S2电压过低", "76 S2频率过高", _
                                       "77 S2频率过低", "78 S2缺相", _
                                       "79 S2逆相序", "80 保留", "81 保留", _
                                       "82 保留", "83 保留", _
                                       "84 开关正在转换", "85 保留", _
                                       "86 保留", _
                                       "87 定时不开机输出", "88 定时开机输出", _
                                       "89 两路同时合闸故障", "90 保留", _
                                      "91 负荷卸载输出", "92 保留"}
    ''' <summary>
    ''' Traditional Chinese output functions without sync. These match Output_Sync_TW except at 82,
    ''' 83 and 90 (sync failed, waiting for sync and interlock release), which become reserved.
    ''' </summary>
    Public Output_NoSync_TW() As String = New String() {"00 不使用", "01 自定義輸出組合1", "02 自定義輸出組合2", "03 自定義輸出組合3", _
                                        "04 自定義輸出組合4", "05 自定義輸出組合5", "06 自定義輸出組合6", "07 自定義輸出組合7", _
                                        "08 保留", "09 保留", "10 保留", _
                                        "11 所有警報輸出", "12 故障警報输出", "13 警告警報输出", _
                                        "14 切換失敗", "15 音響報警", "16 保留", _
                                       "17 發電機啟動延時", "18 發電機停機延時", "19 電梯控制輸出", _
                                       "20 消防聯動輸出", "21 母線電壓異常輸出", "22 保留", _
                                       "23 S1電壓正常", "24 S1電壓異常", _
                                       "25 S2電壓正常", "26 S2電壓異常", _
                                       "27 S1過电流輸出", "28 S2過电流輸出", _
                                       "29 就地模式", "30 自動模式時輸出", "31 手動模式時輸出", _
                                       "32 發電機啟動信號", "33 保留", _
                                       "34 S1投入", "35 S1切離", _
                                       "36 S2投入", "37 S2切離", _
                                       "38 保留", "39 保留", _
                                       "40 NEL1跳脫", "41 NEL2跳脫", "42 NEL3跳脫", _
                                       "43 保留", "44 保留", _
                                       "45 S1投入狀態", "46 S2投入狀態", _
                                       "47 S1發電機啟動", "48 S2發電機啟動", _
                                       "49 可程式Aux輸入5狀態", "50 可程式Aux輸入6狀態", _
                                       "51 可程式Aux輸入7狀態", "52 保留", _
                                       "53 遠端控制", "54 可程式Aux輸入1狀態", _
                                       "55 可程式Aux輸入2狀態", "56 可程式Aux輸入3狀態", _
                                       "57 可程式Aux輸入4狀態", "58 負載1投入", _
                                       "59 負載2投入", "60 負載3投入", _
                                       "61 負載4投入", "62 保留", "63 保留", _
                                       "64 S1無電壓", "65 S1電壓過高", _
                                       "66 S1電壓過低", "67 S1頻率過高", _
                                       "68 S1頻率過低", "69 S1欠相", _
                                       "70 S1逆相序", "71 保留", "72 保留", _
                                       "73 S2無電壓", "74 S2電壓過高", _
                                       "75 S2電壓過低", "76 S2頻率過高", _
                                       "77 S2頻率過低", "78 S2欠相", _
                                       "79 S2逆相序", "80 保留", "81 保留", _
                                       "82 保留", "83 保留", _
                                       "84 開關正在切換", "85 保留", _
                                       "86 保留", _
                                       "87 定時不啟動時輸出", "88 定時試機時輸出", _
                                       "89 兩路同時合閘故障", "90 保留", _
                                      "91 負荷卸載輸出", "92 保留"}
    ''' <summary>
    ''' English output functions without sync. Indices 82, 83 and 90 read "Reserved" where the sync
    ''' table has "Sync Fail", "Sync Waiting" and "InterLock Bypass". All other positions, including
    ''' the trailing spaces at 67 and 76, are unchanged.
    ''' </summary>
    Public Output_NoSync_E() As String = New String() {"00 Not Used", "01 Custom Combined 1", "02 Custom Combined 2", "03 Custom Combined 3", _
                                        "04 Custom Combined 4", "05 Custom Combined 5", "06 Custom Combined 6", "07 Custom Combined 7", _
                                        "08 Reserved", "09 Reserved", "10 Reserved", _
                                        "11 Common Alarm", "12 Common Fault Alarm", "13 Common Warn Alarm", _
                                       "14 Transition Fault", "15 Audible Alarm", "16 Reserved", _
                                       "17 Genset Start Delay", "18 Genset Stop Delay", "19 Elevator Control", _
                                       "20 Fire Linkage Out", "21 Bus Volt Abnormal", "22 Reserved", _
                                       "23 S1 Available", "24 S1 unavailable", _
                                       "25 S2 Available", "26 S2 unavailable", _
                                       "27 S1 Over Current", "28 S2 Over Current", _
                                       "29 Local Mode", "30 Auto Mode", "31 Manual Mode", _
                                       "32 Genset Start Output", "33 Reserved", _
                                       "34 S1 Close Control", "35 S1 Open Control", _
                                       "36 S2 Close Control", "37 S2 Open Control", _
                                       "38 Reserved", "39 Reserved", _
                                       "40 NEL1 Trip", "41 NEL2 Trip", "42 NEL3 Trip", _
                                       "43 Reserved", "44 Reserved", _
                                       "45 Breaker1 OnFeedback", "46 Breaker2 OnFeedback", _
                                       "47 S1 Genset Start", "48 S2 Genset Start", _
                                       "49 Input 5 Status", "50 Input 6 Status", _
                                       "51 Input 7 Status", "52 Reserved", _
                                       "53 Remote Control", "54 Input 1 Status", _
                                       "55 Input 2 Status", "56 Input 3 Status", _
                                       "57 Input 4 Status", "58 Load 1 Close Out", _
                                       "59 Load 2 Close Out", "60 Load 3 Close Out", _
                                       "61 Load 4 Close Out", "62 Reserved", "63 Reserved", _
                                       "64 S1 Blackout", "65 S1 Over Volt", _
                                       "66 S1 Under Volt", "67 S1 Over Freq ", _
                                       "68 S1 Under Freq", "69 S1 Loss Of Phase", _
                                       "70 S1 Phase Seq Wrong", "71 Reserved", "72 Reserved", _
                                       "73 S2 Blackout", "74 S2 Over Volt", _
                                       "75 S2 Under Volt", "76 S2 Over Freq ", _
                                       "77 S2 Under Freq", "78 S2 Loss Of Phase", _
                                       "79 S2 Phase Seq Wrong", "80 Reserved", "81 Reserved", _
                                       "82 Reserved", "83 Reserved", _
                                       "84 Switching", "85 Reserved", _
                                       "86 Reserved", _
                                       "87 Gen Inhibit Work", "88 Scheduler Gen Start", _
                                       "89 Simult. Dual Close", "90 Reserved", _
                                      "91 Off-load Output", "92 Reserved"}
    '开机方式 StartType
    Public StartType_C() As String = New String() {"循环开机", "主备开机", "均衡运行时间开机", "无"}
    ''' <summary>
    ''' Traditional Chinese start modes. Index 0 is cycle, 1 is master/standby and 2 is balanced
    ''' running hours. "None" is the last entry, index 3, so code 0 is not the unused value here,
    ''' unlike the input and output tables.
    ''' </summary>
    Public StartType_TW() As String = New String() {"循環開機", "主備開機", "均衡運行時間開機", "無"}
    ''' <summary>
    ''' English start modes, with "Not Used" at index 3. This matches the Chinese arrays, where "无"
    ''' and "無" also sit in the last position.
    ''' </summary>
    Public StartType_E() As String = New String() {"Cycle Gens", "Master-Slave Gens", "Balance GensHours", "Not Used"}
    '带载/非带载 DaiZai
    Public DaiZai_C() As String = New String() {"不带载", "带载"}
    ''' <summary>
    ''' Traditional Chinese load choice: 0 is off load and 1 is on load. The input function list
    ''' puts on-load first, at code 02, so the two numberings do not line up.
    ''' </summary>
    Public DaiZai_TW() As String = New String() {"不帶載", "帶載"}
    ''' <summary>
    ''' English load choice, with index 0 "Off Load" and index 1 "On Load".
    ''' </summary>
    Public DaiZai_E() As String = New String() {"Off Load", "On Load"}

    ''' <summary>
    ''' Simplified Chinese schedule period: 0 is monthly, 1 is weekly and 2 is daily.
    ''' </summary>
    Public Cycle_C() As String = New String() {"每月", "每周", "每天"}
    ''' <summary>
    ''' Traditional Chinese period text, identical to Cycle_C.
    ''' </summary>
    Public Cycle_TW() As String = New String() {"每月", "每周", "每天"}
    ''' <summary>
    ''' English schedule period, in the same monthly, weekly, daily order.
    ''' </summary>
    Public Cycle_E() As String = New String() {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Simplified Chinese weekdays, with Sunday at index 0 and Saturday at index 6. This is the
    ''' same numbering as the .NET DayOfWeek enumeration, so CInt(DayOfWeek.Wednesday) = 3 gives
    ''' "星期三".
    ''' </summary>
    Public Week_C() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' Traditional Chinese weekdays, identical to Week_C.
    ''' </summary>
    Public Week_TW() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' English weekdays, with Sunday first. Index 6 is "Saturday".
    ''' </summary>
    Public Week_E() As String = New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Simplified Chinese day of month: 31 entries where index = day − 1. Day 21 is at index 20 and
    ''' gives "21号"; a day value used directly as the index would be off by one and would overflow
    ''' on the 31st.
    ''' </summary>
    Public Day_C() As String = New String() {"1号", "2号", "3号", "4号", "5号", "6号" _
                                           , "7号", "8号", "9号", "10号", "11号", "12号" _
                                           , "13号", "14号", "15号", "16号", "17号", "18号" _
                                           , "19号", "20号", "21号", "22号", "23号", "24号" _
                                           , "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    ''' <summary>
    ''' Traditional Chinese day of month, laid out like Day_C, with index = day − 1.
    ''' </summary>
    Public Day_TW() As String = New String() {"1號", "2號", "3號", "4號", "5號", "6號" _
                                           , "7號", "8號", "9號", "10號", "11號", "12號" _
                                           , "13號", "14號", "15號", "16號", "17號", "18號" _
                                           , "19號", "20號", "21號", "22號", "23號", "24號" _
                                           , "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    ''' <summary>
    ''' English ordinal days, with index = day − 1. The suffixes follow English rules: index 0 is
    ''' "1st", indices 10 to 12 are "11th" to "13th", and index 20 is "21st".
    ''' </summary>
    Public Day_E() As String = New String() {"1st", "2nd", "3rd", "4th", "5th", "6th" _
                                           , "7th", "8th", "9th", "10th", "11th", "12th" _
                                           , "13th", "14th", "15th", "16th", "17th", "18th" _
                                           , "19th", "20th", "21st", "22nd", "23rd", "24th" _
                                           , "25th", "26th", "27th", "28th", "29th", "30th", "31st"}

    '延时方式 
    Public DelayType_C() As String = New String() {"定时限延时", "反时限延时"}
    ''' <summary>
    ''' Traditional Chinese delay curve: 0 is definite-time and 1 is inverse-time.
    ''' </summary>
    Public DelayType_TW() As String = New String() {"定時限延時", "反時限延時"}
    ''' <summary>
    ''' English delay curve, with index 0 "Definite Time" and index 1 "InverseDefinite".
    ''' </summary>
    Public DelayType_E() As String = New String() {"Definite Time", "InverseDefinite"}

    '过流动作
    Public Action_OverCurrent_C() As String = New String() {"警告", "跳闸"}
    ''' <summary>
    ''' Traditional Chinese over-current action: 0 only warns and 1 trips.
    ''' </summary>
    Public Action_OverCurrent_TW() As String = New String() {"警告", "跳閘"}
    ''' <summary>
    ''' English over-current action, with 0 "Warn" and 1 "Trip", in the same order as the Chinese
    ''' arrays.
    ''' </summary>
    Public Action_OverCurrent_E() As String = New String() {"Warn", "Trip"}


    '比特率
    Public Bit_C() As String = New String() {"2400bps", "4800bps", "9600bps", "19200bps"}

    'S1输出状态 字符串
    Public Status_S1_C() As String = New String() {"S1正常鉴别", "S1异常鉴别", _
            "S1电压正常", "S1电压无", _
            "S1过压", "S1欠压", _
            "S1过频", "S1欠频", _
            "S1缺相", "S1逆相序"}
    ''' <summary>
    ''' Traditional Chinese S1 status texts: ten entries, in the same order as Status_S1_C. Index 0
    ''' and index 1 are the overall normal and abnormal judgements, and indices 2 to 9 are the
    ''' specific voltage, frequency and phase states.
    ''' </summary>
    Public Status_S1_TW() As String = New String() {"S1正常鑒別", "S1異常鑒別", _
        "S1電壓正常", "S1電壓無", _
        "S1過壓", "S1欠壓", _
        "S1過頻", "S1欠頻", _
        "S1缺相", "S1逆相序"}
    ''' <summary>
    ''' English S1 status texts. Index 0 and index 2 are both "S1 Available", so a reverse lookup
    ''' such as Array.IndexOf returns 0 for that text. Index 6 ends with a trailing space.
    ''' </summary>
    Public Status_S1_E() As String = New String() {"S1 Available", "S1 Unavailable", _
        "S1 Available", "S1 Blackout", _
        "S1 Over Volt", "S1 Under Volt", _
        "S1 Over Freq ", "S1 Under Freq", _
        "S1 Phase Loss", "S1Inv.PhaseSeq"}
    'S2输出状态 字符串
    Public Status_S2_C() As String = New String() {"S2正常鉴别", "S2异常鉴别", _
            "S2电压正常", "S2电压无", _
            "S2过压", "S2欠压", _
            "S2过频", "S2欠频", _
            "S2缺相", "S2逆相序"}
    ''' <summary>
    ''' Traditional Chinese S2 status texts, using the same ten-entry layout as the S1 arrays with
    ''' S2 in place of S1.
    ''' </summary>
    Public Status_S2_TW() As String = New String() {"S2正常鑒別", "S2異常鑒別", _
        "S2電壓正常", "S2電壓無", _
        "S2過壓", "S2欠壓", _
        "S2過頻", "S2欠頻", _
        "S2缺相", "S2逆相序"}
    ''' <summary>
    ''' English S2 status texts. As in the S1 array, index 0 and index 2 are both "S2 Available",
    ''' and index 6 carries a trailing space.
    ''' </summary>
    Public Status_S2_E() As String = New String() {"S2 Available", "S2 Unavailable", _
        "S2 Available", "S2 Blackout", _
        "S2 Over Volt", "S2 Under Volt", _
        "S2 Over Freq ", "S2 Under Freq", _
        "S2 Phase Loss", "S2Inv.PhaseSeq"}

    '发电机输出状态 字符串
    Public Status_Gen_C() As String = New String() {"开机延时", "停机延时", _
        "定时不开机 ", "定时开机", _
        "S1循环开机 ", "S2循环开机 ", _
        "S1发电机组开机", "S2发电机组开机", _
        "发电机组开机", "发电机组待机"}
    ''' <summary>
    ''' Traditional Chinese generator status: ten entries, from start delay at 0 to standby at 9.
    ''' Indices 2, 4 and 5 end with a trailing space, as they do in Status_Gen_C.
    ''' </summary>
    Public Status_Gen_TW() As String = New String() {"開機延時", "停機延時", _
         "定時不開機 ", "定時開機", _
         "S1循環開機 ", "S2循環開機 ", _
         "S1發電機組開機", "S2發電機組開機", _
         "發電機組開機", "發電機組待機"}
    ''' <summary>
    ''' English generator status. Indices 1, 2, 4 and 5 end with a trailing space, so an exact text
    ''' match needs the padded form, for example "Gen1 Cycle Run ".
    ''' </summary>
    Public Status_Gen_E() As String = New String() {"Genset Start Delay", "Genset Return Delay ", _
        "Scheduled Not Work ", "Scheduled Work", _
        "Gen1 Cycle Run ", "Gen2 Cycle Run ", _
        "S1 Genset Working", "S2 Genset Working", _
        "Genset Working", "Genset Standby"}
    'ATSM 当前模式状态
    Public Status_ATSM_C() As String = New String() {"准备转换", "MS1正在合闸", "MS1正在分闸", "MS2正在合闸", "MS2正在分闸", "转换间隔", _
      "MS1再扣合闸", "MS1再扣分闸", "MS2再扣合闸", "MS2再扣分闸", "等待同步", _
      "MS1同步合闸", "MS2同步合闸", "等待MS1 PF输入", "等待MS2 PF输入", _
      "电梯控制延时", _
       "MS1带载供电", "MS2带载供电", "负载断开", _
        "BPS1正在合闸", "BPS1正在分闸", "BPS2正在合闸", "BPS2正在分闸", _
          "BPS1带载供电", "BPS2带载供电", "S1并联带载供电", "S2并联带载供电", _
        "保留", "保留", "保留"}
    ''' <summary>
    ''' Traditional Chinese main-switch state: 30 entries. Indices 0 to 18 cover the MS1 and MS2
    ''' transfer sequence, 19 to 24 the BPS states, 25 and 26 the parallel on-load states, and 27 to
    ''' 29 are reserved.
    ''' </summary>
    Public Status_ATSM_TW() As String = New String() {"準備轉換", "MS1正在合閘", "MS1正在分閘", "MS2正在合閘", "MS2正在分閘", "轉換間隔", _
      "MS1再扣合閘", "MS1再扣分閘", "MS2再扣合閘", "MS2再扣分閘", "等待同步", _
      "MS1同步合閘", "MS2同步合閘", "等待MS1 PF輸入", "等待MS2 PF輸入", _
      "電梯控制延時", _
       "MS1帶載供電", "MS2帶載供電", "負載斷開", _
        "BPS1正在合閘", "BPS1正在分閘", "BPS2正在合閘", "BPS2正在分閘", _
          "BPS1帶載供電", "BPS2帶載供電", "S1並聯帶載供電", "S2並聯帶載供電", _
        "保留", "保留", "保留"}
    ''' <summary>
    ''' English main-switch state, with the same 30 positions. For example, index 10 is "Waiting For
    ''' Sync" and index 16 is "MS1 On Load".
    ''' </summary>
    Public Status_ATSM_E() As String = New String() {"Ready to Transfer", "Closing MS1", "Opening MS1", "Closing MS2", "Opening MS2", "Transfer Rest", _
      "Closing MS1 Again", "Opening MS1 Again", "Closing MS2 Again", "Opening MS2 Again", "Waiting For Sync", _
      "Sync Closing MS1", "Sync Closing MS2", "Waiting MS1 PF", "Waiting MS2 PF", _
      "Elevator Delay", _
       "MS1 On Load", "MS2 On Load", "Offload", _
        "Closing BPS1", "Opening BPS1", "Closing BPS2", "Opening BPS2", _
          "BPS1 On Load", "BPS2 On Load", "Parallel S1 On Load", "Parallel S2 On Load", _
            "Reserved", "Reserved", "Reserved"}
    'ATSB当前BPS状态
    Public Status_ATSB_C() As String = New String() {"准备转换", "BPS1正在合闸     ", "BPS1正在分闸     ", _
     "BPS2正在合闸     ", "BPS2正在分闸     ", "转换间隔      ", _
     "BPS1再扣合闸 ", "BPS1再扣分闸 ", "BPS2再扣合闸", _
    "BPS2再扣分闸", "等待同步 ", "BPS1同步合闸", _
    "BPS2同步合闸 ", "等待BPS1 PF输入     ", "等待BPS2 PF输入    ", _
     "电梯控制延时   ", _
    "BPS1带载供电", "BPS2带载供电", "负载断开", _
        "BPS1正在合闸     ", "BPS1正在分闸     ", _
        "BPS2正在合闸     ", "BPS2正在分闸     ", _
          "BPS1带载供电", "BPS2带载供电", _
          "S1并联带载供电", "S2并联带载供电", _
           "保留", "保留", "保留"}

    ''' <summary>
    ''' Traditional Chinese bypass-switch state: 30 entries. Indices 1 to 4 repeat as 19 to 22, and
    ''' 16 and 17 repeat as 23 and 24, so the same text stands for two codes. Several entries are
    ''' padded with spaces.
    ''' </summary>
    Public Status_ATSB_TW() As String = New String() {"準備轉換", "BPS1正在合閘     ", "BPS1正在分閘     ", _
  "BPS2正在合閘     ", "BPS2正在分閘     ", "轉換間隔      ", _
  "BPS1再扣合閘 ", "BPS1再扣分閘 ", "BPS2再扣合閘", _
 "BPS2再扣分閘", "等待同步 ", "BPS1同步合閘", _
 "BPS2同步合閘 ", "等待BPS1 PF輸入     ", "等待BPS2 PF輸入    ", _
  "電梯控制延時   ", _
 "BPS1帶載供電", "BPS2帶載供電", "負載斷開", _
        "BPS1正在合閘     ", "BPS1正在分閘     ", _
        "BPS2正在合閘     ", "BPS2正在分閘     ", _
          "BPS1帶載供電", "BPS2帶載供電", _
          "S1幷聯帶載供電", "S2幷聯帶載供電", _
           "保留", "保留", "保留"}

    ''' <summary>
    ''' English bypass-switch state. Because of the repeats, "Closing BPS1" appears at both 1 and
    ''' 19, so matching by text returns the lower index, and only the numeric code tells the two
    ''' apart.
    ''' </summary>
    Public Status_ATSB_E() As String = New String() {"Ready to Transfer", "Closing BPS1", "Opening BPS1", "Closing BPS2", "Opening BPS2", "Transfer Rest", _
      "ClosingBPS1 Again", "OpeningBPS1 Again", "ClosingBPS2 Again", "OpeningBPS2 Again", "Waiting For Sync", _
      "Sync Closing BPS1", "Sync Closing BPS2", "Waiting BPS1 PF", "Waiting BPS2 PF", _
      "Elevator Delay", _
        "BPS1 On Load", "BPS2 On Load", "Offload", _
          "Closing BPS1", "Opening BPS1", _
          "Closing BPS2", "Opening BPS2", _
          "BPS1 On Load", "BPS2 On Load", _
          "Parallel S1 On Load", "Parallel S2 On Load", _
        "Reserved", "Reserved", "Reserved"}

    '显示模式
    Public SDModule_C() As String = New String() {"保持", "手动", "自动"}
    ''' <summary>
    ''' Traditional Chinese power-up mode: 0 keeps the last mode, 1 is manual and 2 is auto.
    ''' </summary>
    Public SDModule_TW() As String = New String() {"保持", "手動", "自動"}
    ''' <summary>
    ''' English power-up mode. Index 0 is "Last Mode", meaning the mode in force before power-up is
    ''' kept.
    ''' </summary>
    Public SDModule_E() As String = New String() {"Last Mode", "Manual Mode", "Auto Mode"}

    '语种选择
    Public Language_C() As String = New String() {"中文", "英文", "其它"}
    ''' <summary>
    ''' Traditional Chinese language choices, identical to Language_C. Index 2 is "other".
    ''' </summary>
    Public Language_TW() As String = New String() {"中文", "英文", "其它"}
    ''' <summary>
    ''' English language choices: index 0 is Chinese, 1 is English and 2 is Other.
    ''' </summary>
    Public Language_E() As String = New String() {"Chinese", "English", "Other"}

    '月份
    Public Str_Month_C() As String = New String() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    ''' <summary>
    ''' English month names: twelve entries where index = month − 1. Month 3 is at index 2, which is
    ''' "March".
    ''' </summary>
    Public Str_Month_E() As String = New String() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
    ''' <summary>
    ''' Traditional Chinese month names, identical to Str_Month_C, with index = month − 1.
    ''' </summary>
    Public Str_Month_TW() As String = New String() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}

    '时间方式 TimeType
    Public TimeType_C() As String = New String() {"运行时间", "日期"}
    ''' <summary>
    ''' English time basis: 0 is running time and 1 is a calendar date. This set is declared in C,
    ''' E, TW order, which has no effect on lookups.
    ''' </summary>
    Public TimeType_E() As String = New String() {"Running Time", "Date"}
    ''' <summary>
    ''' Traditional Chinese time basis, with index 0 for running time and index 1 for date.
    ''' </summary>
    Public TimeType_TW() As String = New String() {"運行時間", "日期"}

    '维护动作
    Public Maintenance_Action_C() As String = New String() {"无效", "警告", "停机"}
    ''' <summary>
    ''' Traditional Chinese maintenance action: 0 is not used, 1 warns and 2 shuts down.
    ''' </summary>
    Public Maintenance_Action_TW() As String = New String() {"無效", "警告", "停機"}
    ''' <summary>
    ''' English maintenance action, with "Not used" at index 0, so code 0 turns the maintenance
    ''' check off.
    ''' </summary>
    Public Maintenance_Action_E() As String = New String() {"Not used", "Warn", "Shutdown"}

    '转换动作
    Public ATS_Action_C() As String = New String() {"按键转换", "自动转换"}
    ''' <summary>
    ''' Traditional Chinese transfer trigger: 0 is transfer by key and 1 is automatic transfer.
    ''' </summary>
    Public ATS_Action_TW() As String = New String() {"按鍵轉換", "自動轉換"}
    ''' <summary>
    ''' English transfer trigger, with 0 "Key Switch" and 1 "Auto Switch".
    ''' </summary>
    Public ATS_Action_E() As String = New String() {"Key Switch", "Auto Switch"}

    '窗体提示信息
    Public info_Text_C() As String = New String() {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", _
                                                  "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", _
                                                  " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", _
                                                  "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", _
                                                  "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", _
                                                  "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", _
                                                  "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出HAT600吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", _
                                                  "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", _
                                                  "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", _
                                                  "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", _
                                                  "通讯已连接，是否读取配置?", "只能放置半行", "文件保存失败"}
    ''' <summary>
    ''' Traditional Chinese messages: 74 entries in the order of the info_Text enumeration. Index 12
    ''' contains a vbCrLf, so that prompt is shown on two lines.
    ''' </summary>
    Public info_Text_TW() As String = New String() {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", _
                                                  "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", _
                                                  " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", _
                                                  "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", _
                                                  "文件保存成功!", "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", _
                                                  "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", _
                                                  "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", _
                                                  "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", _
                                                  "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", _
                                                  "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", _
                                                  "通訊已連接，是否讀取配置?", "只能放置半行", "文件保存失敗"}
    ''' <summary>
    ''' English messages: 74 entries in enum order. Indices 12, 20, 54 and 71 embed vbCrLf line
    ''' breaks. Indices 66 and 69 both read "Confirmed to delete?", so text alone cannot tell those
    ''' prompts apart.
    ''' </summary>
    Public info_Text_E() As String = New String() {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "Open the document come amiss!", "Info", "Warn", "Error", _
                                                  "The data reads to complete!", "The data writes in to complete!", "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", _
                                                  " WARNING ", " SHUTDOWN ", " ELRCTRICAL TRIP ", "About", "The options of the same hases already exist to input.", "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!", _
                                                  "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", "Save", _
                                                  "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!", _
                                                  "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop", "Network detect is failed!", " ELRCTRICAL TRIP NOT SHUTDOWN", _
                                                  "Enter remarks(e.g. High Temperature Warn).", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", _
                                                  "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", _
                                                  "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", _
                                                  "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", _
                                                  "X coordinate value of the point cannot be less than the previous", "Confirmed to delete?", "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Save failure"}
    ''' <summary>
    ''' Message keys numbered implicitly from 0 to 73, and each value is the index into info_Text_C,
    ''' info_Text_TW and info_Text_E. For example, CInt(info_Text.已连接) = 11 gives "已连接" or "COM OK".
    ''' Some names differ from their text: 未连接 (10) shows "通讯故障" or "COM Err", and 新建 (34) shows the
    ''' new-module prompt. A member added in the middle must be added at the same position in all
    ''' three arrays, or every later message shifts by one.
    ''' </summary>
    Public Enum info_Text
        通讯失败
        读取数据失败
        写入数据失败
        文件类型错误
        打开文件时出错
        提示
        警告
        错误
        读取配置完成
        模块配置写入完成
        未连接
        已连接
        清除历史记录提示
        字符不存在_请选用其它字符
        误差太大_不能写入
        警告报警
        停机报警
        跳闸报警
        关于
        同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        清除历史记录失败
        清除历史记录成功
        读取配置数据错误
        初始化配置文件不存在_请与厂家联系
        修改
        的默认配置后再重新起动
        初始化错误
        保存
        文件保存成功
        文件不存在
        缺少字库文件_请与厂家联系
        保存历史记录成功
        没有要保存的内容
        新建
        密码输入不一致
        密码错误或无权操作
        跳闸不停机
        字库不正确_请与厂家联系
        确定要取消
        读历史记录成功
        读历史记录失败
        开停机事件
        停机报警事件
        跳闸停机报警
        网络检测失败
        跳闸不停机报警
        输入显示内容
        输入站点信息
        退出
        输入传感器名称
        是否打开此应用程序
        打印完毕
        打印发生错误
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替
        输入维护报警显示字符串
        输出口备注显示字符串
        请选择正确的控制器型号
        传感器公共端是否已接地
        文件错误请与厂家联系
        该型号控制器的测试软件尚未上传
        网络连接超时
        输入显示内容9560
        跳闸报警2
        模块状态事件
        输入控制器描述
        确定删除该曲线吗
        请输入曲线名称
        该点的坐标不能小于前一个坐标点
        确定删除吗
        只能通过USB连接后写入
        通讯已连接是否读取配置
        只能放置半行
        文件保存失败

    End Enum
    '控制器型号 660
    Public ContrName() As String = New String() {"HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS"}

    '并联方式
    Public BLMode_C() As String = New String() {"0:非并联", "1:手动自动并联", "2:自动并联", "3:手动并联"}
    ''' <summary>
    ''' Traditional Chinese parallel modes, each prefixed by its index: 0 is non-parallel, 1 is
    ''' manual/auto, 2 is auto and 3 is manual.
    ''' </summary>
    Public BLMode_TW() As String = New String() {"0:非並聯", "1:手動自動並聯", "2:自動並聯", "3:手動並聯"}
    ''' <summary>
    ''' English parallel modes. Code 1 is "Manu/Auto Parallel" here, while input function 41 has
    ''' that meaning and 39 is auto.
    ''' </summary>
    Public BLMode_E() As String = New String() {"0:Non-Parallel", "1:Manu/Auto Parallel", "2:Auto Parallel", "3:Manu Parallel"}


    ''' <summary>
    ''' Simplified Chinese weekdays, identical to Week_C, with Sunday at index 0.
    ''' </summary>
    Public Str_Week_C() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' English weekdays, identical to Week_E, in DayOfWeek order from Sunday (0) to Saturday (6).
    ''' </summary>
    Public Str_Week_E() As String = New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    ''' <summary>
    ''' Traditional Chinese weekdays, identical to Week_TW.
    ''' </summary>
    Public Str_Week_TW() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}

    ''' <summary>
    ''' Simplified Chinese days of month, identical to Day_C, with index = day − 1.
    ''' </summary>
    Public Str_Day_C() As String = New String() {"1号", "2号", "3号", "4号", "5号", "6号", _
                                                      "7号", "8号", "9号", "10号", "11号", "12号", _
                                                       "13号", "14号", "15号", "16号", "17号", "18号", _
                                                        "19号", "20号", "21号", "22号", "23号", "24号", _
                                                        "25号", "26号", "27号", "28号", "29号", "30号", "31号"}


    ''' <summary>
    ''' Traditional Chinese days of month, identical to Day_TW. Index 30 is "31號".
    ''' </summary>
    Public Str_Day_TW() As String = New String() {"1號", "2號", "3號", "4號", "5號", "6號", _
                                                      "7號", "8號", "9號", "10號", "11號", "12號", _
                                                       "13號", "14號", "15號", "16號", "17號", "18號", _
                                                        "19號", "20號", "21號", "22號", "23號", "24號", _
                                                        "25號", "26號", "27號", "28號", "29號", "30號", "31號"}

    ''' <summary>
    ''' English ordinal days, identical to Day_E. Index 22 gives "23rd".
    ''' </summary>
    Public Str_Day_E() As String = New String() {"1st", "2nd", "3rd", "4th", "5th", "6th", _
                                                      "7th", "8th", "9th", "10th", "11th", "12th", _
                                                       "13th", "14th", "15th", "16th", "17th", "18th", _
                                                        "19th", "20th", "21st", "22nd", "23rd", "24th", _
                                                        "25th", "26th", "27th", "28th", "29th", "30th", "31st"}

    '远程,通信功能设置
    Public CommunicationSet_C() As String = New String() {"0 遥调遥控使能", "1 遥控不使能", "2 遥调不使能", "3 遥调遥控不使能"}
    ''' <summary>
    ''' Traditional Chinese remote-function labels, identical to Comm_FUN_TW, with codes 0 to 3 as
    ''' their prefixes.
    ''' </summary>
    Public CommunicationSet_TW() As String = New String() {"0 遙調遙控使能", "1 遙控不使能", "2 遙調不使能", "3 遙調遙控不使能"}
    ''' <summary>
    ''' English remote-function labels, identical to Comm_FUN_E. Code 3 disables both remote adjust
    ''' and remote control.
    ''' </summary>
    Public CommunicationSet_E() As String = New String() {"0 Enable COM Adj/Ctrl", "1 Disable COM Control", "2 Disable COM Adjust", "3 Disable COMAdj/Ctrl"}

    '缺相允许
    Public LossofPhase_C() As String = New String() {"不允许缺相", "允许缺一相", "允许缺两相"}
    ''' <summary>
    ''' Traditional Chinese phase-loss tolerance: 0 allows no missing phase, 1 allows one and 2
    ''' allows two. The value equals the number of phases allowed to be missing.
    ''' </summary>
    Public LossofPhase_TW() As String = New String() {"不允許缺相", "允許缺一相", "允許缺兩相"}
    ''' <summary>
    ''' English phase-loss tolerance. Entry 0 uses full-width parentheses, unlike entries 1 and 2,
    ''' which matters if the text is matched exactly.
    ''' </summary>
    Public LossofPhase_E() As String = New String() {"Loss of Phase（Unallowed）", "Loss of One Phase (Allowed)", "Loss of Two Phase (Allowed)"}

    '输入有效范围
    Public Input_Range_C() As String = New String() {"油机起动开始", "一直", "从不"}
    ''' <summary>
    ''' Traditional Chinese input validity window: 0 is from generator start, 1 is always and 2 is
    ''' never.
    ''' </summary>
    Public Input_Range_TW() As String = New String() {"油機起動開始", "一直", "從不"}
    ''' <summary>
    ''' English input validity window, with index 2 "Never", which keeps the input from taking
    ''' effect at any time.
    ''' </summary>
    Public Input_Range_E() As String = New String() {"Gen Start", "Always", "Never"}

    '输入有效动作
    Public Input_Action_C() As String = New String() {"无动作", "一般告警", "严重故障"}
    ''' <summary>
    ''' Traditional Chinese input action: 0 takes no action, 1 raises a general warning and 2 raises
    ''' a critical fault.
    ''' </summary>
    Public Input_Action_TW() As String = New String() {"無動作", "一般告警", "嚴重故障"}
    ''' <summary>
    ''' English input action, ordered by rising severity from "No Action" at 0 to "Critical Failure"
    ''' at 2.
    ''' </summary>
    Public Input_Action_E() As String = New String() {"No Action", "Warning Alarm", "Critical Failure"}

    '断路器带限位开关的第二个分断的功能
    Public Open_Location_C() As String = New String() {"两个分断位", "一个分断位", "没分断位"}
    ''' <summary>
    ''' Traditional Chinese breaker open positions: 0 has two opening positions, 1 has one and 2 has
    ''' none.
    ''' </summary>
    Public Open_Location_TW() As String = New String() {"兩個分斷位", "一個分斷位", "沒分斷位"}
    ''' <summary>
    ''' English breaker open positions. The index counts down from two breaking positions to none.
    ''' </summary>
    Public Open_Location_E() As String = New String() {"Two Breaking", "One Breaking", "No Breaking"}

    '优先选择
    Public Priority_C() As String = New String() {"一路切换优先", "二路切换优先", "切换无优先"}
    ''' <summary>
    ''' Traditional Chinese transfer priority: 0 favours the first source, 1 the second and 2
    ''' neither.
    ''' </summary>
    Public Priority_TW() As String = New String() {"一路切換優先", "二路切換優先", "切換無優先"}
    ''' <summary>
    ''' English transfer priority, with "1# Priority" at index 0, so the code is one less than the
    ''' source number.
    ''' </summary>
    Public Priority_E() As String = New String() {"1# Priority", "2# Priority", "No Priority"}

    '起动输入模式
    Public StartInput_C() As String = New String() {"常规应用模式", "特殊应用模式"}
    ''' <summary>
    ''' Traditional Chinese start-input mode: 0 is the regular application mode and 1 is the special
    ''' application mode.
    ''' </summary>
    Public StartInput_TW() As String = New String() {"常規應用模式", "特殊應用模式"}
    ''' <summary>
    ''' English start-input mode, with index 0 "Regular Mode" and index 1 "Special Mode".
    ''' </summary>
    Public StartInput_E() As String = New String() {"Regular Mode", "Special Mode"}

    ''' <summary>
    ''' Simplified Chinese transfer states: 20 entries. Indices 0 to 18 follow the same order as
    ''' Status_ATSM_C entries 0 to 18, with S1 and S2 in place of MS1 and MS2. Indices 5 and 10 end
    ''' with a trailing space.
    ''' </summary>
    Public Status_ATS_C() As String = New String() {"准备转换", "S1正在合闸", "S1正在分闸", "S2正在合闸", "S2正在分闸", "转换间隔 ", _
                                                "S1再扣合闸", "S1再扣分闸", "S2再扣合闸", "S2再扣分闸", "等待同步 ", _
                                                "S1同步合闸", "S2同步合闸", "等待S1 PF输入", "等待S2 PF输入", _
                                                "电梯延时", "S1带载供电", "S2带载供电", "负载断开", ""}
    ''' <summary>
    ''' Traditional Chinese transfer states, with the same 20 positions. The wording uses 投入 and 切離
    ''' for closing and opening, but each index keeps its state.
    ''' </summary>
    Public Status_ATS_TW() As String = New String() {"準備切換", "S1正在投入", "S1正在切離", "S2正在投入", "S2正在切離", "切換間隔", _
                                                "S1再次投入", "S1再次切離", "S2再次投入", "S2再次切離", "等待同步", _
                                                "S1同步投入", "S2同步投入", "等待S1 PF輸入", "等待S2 PF輸入", _
                                                "電梯延時", "S1有載供電", "S2有載供電", "負載斷開", ""}
    ''' <summary>
    ''' English transfer states. For example, index 16 is "S1 On Load" and index 18 is "Off Load",
    ''' matching "MS1 On Load" and "Offload" at the same positions in Status_ATSM_E.
    ''' </summary>
    Public Status_ATS_E() As String = New String() {"Ready to Transfer", "Closing S1", "Opening S1", "Closing S2", "Opening S2", "Transfer Rest", _
                                                "Closing S1 Again", "Opening S1 Again", "Closing S2 Again", "Opening S2 Again", "Waiting For Sync", _
                                                "Sync Closing S1", "Sync Closing S2", "Waiting S1 PF", "Waiting S2 PF", _
                                                "Elevator Delay", "S1 On Load", "S2 On Load", "Off Load", ""}
End Module
