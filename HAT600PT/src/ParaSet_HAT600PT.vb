''' <summary>
''' Holds the fixed option, status and message text for a device-configuration program as public
''' arrays, mostly in three language variants per setting: the _C arrays carry simplified Chinese,
''' the _TW arrays traditional Chinese and the _E arrays English. Within a group the variants are
''' parallel, so one index selects the same option, status or message in whichever language is
''' active. The info_Text enum names positions in the three message arrays, and BaudRate pairs with
''' the Bit_C labels. The module has no methods. Every field is Public and not ReadOnly, so all
''' callers share the same array instances and any of them can overwrite their elements.
''' </summary>
Module ParaSet_HAT600PT
    ''' <summary>
    ''' Parity choices. The digit at the start of each label equals its index, so 0 is no parity, 1
    ''' odd and 2 even, and the same positions hold in the _TW and _E arrays.
    ''' </summary>
    Public Partial_C() As String = {"0 无校验", "1 奇校验", "2 偶校验"}
    Public Partial_TW() As String = {"0 無校驗", "1 奇校驗", "2 偶校驗"}
    Public Partial_E() As String = {"0 None Parity", "1 Odd Parity", "2 Even Parity"}
    ''' <summary>
    ''' Labels for the remote adjust/control permission, with indices 0 to 3 matching the leading
    ''' digits; index 3 disables both. CommunicationSet_C further down holds the same four strings
    ''' in a separate array, so editing one leaves the other unchanged.
    ''' </summary>
    Public Comm_FUN_C() As String = {"0 遥调遥控使能", "1 遥控不使能", "2 遥调不使能", "3 遥调遥控不使能"}
    Public Comm_FUN_TW() As String = {"0 遙調遙控使能", "1 遙控不使能", "2 遙調不使能", "3 遙調遙控不使能"}
    Public Comm_FUN_E() As String = {"0 Enable COM Adj/Ctrl", "1 Disable COM Control", "2 Disable COM Adjust", "3 Disable COMAdj/Ctrl"}
    ''' <summary>
    ''' Wiring systems in the order 3P4W, 3P3W, 2P3W, 1P2W. The other two languages follow the same
    ''' order, so index 3 is single phase, two wire in every variant.
    ''' </summary>
    Public ACSystem_C() As String = {"三相四线(3P4W)", "三相三线(3P3W)", "二相三线(2P3W)", "单相二线(1P2W)"}
    Public ACSystem_TW() As String = {"三相四綫(3P4W)", "三相三綫(3P3W)", "二相三綫(2P3W)", "單相二綫(1P2W)"}
    Public ACSystem_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>
    ''' Preferred source: index 0 is S1 and index 1 is S2.
    ''' </summary>
    Public ACMainUse_C() As String = {"S1主用", "S2主用"}
    Public ACMainUse_TW() As String = {"S1優先", "S2優先"}
    Public ACMainUse_E() As String = {"S1 Master", "S2 Master"}
    ''' <summary>
    ''' Source pairings: index 0 puts mains on S1 and a generator on S2, index 1 the reverse, index
    ''' 2 mains on both and index 3 generators on both.
    ''' </summary>
    Public ACSystemType_C() As String = {"S1市电S2发电", "S1发电S2市电", "S1市电S2市电", "S1发电S2发电"}
    Public ACSystemType_TW() As String = {"S1市電S2發電", "S1發電S2市電", "S1市電S2市電", "S1發電S2發電"}
    Public ACSystemType_E() As String = {"S1Mains S2Gen", "S1Gen S2Mains", "S1Mains S2Mains", "S1Gen S2Gen"}
    ''' <summary>
    ''' Whether the switch returns after transferring: 0 transfers without restoring, 1 transfers
    ''' and restores.
    ''' </summary>
    Public ATSZTZF_C() As String = {"自投不自复", "自投自复"}
    Public ATSZTZF_TW() As String = {"自投不自復", "自投自復"}
    Public ATSZTZF_E() As String = {"AutoTrans/Non-Res.", "AutoTrans./Restore"}
    ''' <summary>
    ''' Supply for the switch: 0 is DC, 1 is AC.
    ''' </summary>
    Public ATSPowerType_C() As String = {"直流供电", "交流供电"}
    Public ATSPowerType_TW() As String = {"直流供電", "交流供電"}
    Public ATSPowerType_E() As String = {"DC Power Supply", "AC Power Supply"}
    ''' <summary>
    ''' Switch class: index 0 is CB/CC, and indices 1 and 2 are PC types with three and two stages.
    ''' </summary>
    Public ATSType_C() As String = {"CB级/CC级", "PC级三段式", "PC级二段式"}
    Public ATSType_TW() As String = {"CB級/CC級", "PC級三段式", "PC級二段式"}
    Public ATSType_E() As String = {"CB/CC", "PC Three-stage", "PC Two-stage"}
    ''' <summary>
    ''' Bypass function: 0 is double bypass, 1 single bypass.
    ''' </summary>
    Public BypassFunction_Type_C() As String = {"双旁路DBTSE", "单旁路SBTSE"}
    Public BypassFunction_Type_TW() As String = {"雙旁路DBTSE", "單旁路SBTSE"}
    Public BypassFunction_Type_E() As String = {"DBTSE", "SBTSE"}
    ''' <summary>
    ''' Bypass switch kind, in three positions: manual, remote, and remote in mutual-backup use.
    ''' </summary>
    Public BypassSwitch_Type_C() As String = {"手动旁路开关MTSE", "远程旁路开关RTSE", "互为备用类型RTSE"}
    Public BypassSwitch_Type_TW() As String = {"手動旁路開關MTSE", "遠程旁路開關RTSE", "互為備用類型RTSE"}
    Public BypassSwitch_Type_E() As String = {"MTSE", "RTSE", "Mutual Backup RTSE"}
    ''' <summary>
    ''' Alarm class for this action: index 0 is a warning, index 1 a fault.
    ''' </summary>
    Public BreakAction_C() As String = {"警告报警", "故障报警"}
    Public BreakAction_TW() As String = {"警告報警", "故障報警"}
    Public BreakAction_E() As String = {"Warn Alarm", "Fault Alarm"}
    ''' <summary>
    ''' Input polarity: index 0 acts when the contact closes, index 1 when it opens.
    ''' </summary>
    Public Input_Type_C() As String = {"闭合有效", "断开有效"}
    Public Input_Type_TW() As String = {"閉合有效", "斷開有效"}
    Public Input_Type_E() As String = {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' Output contact form: 0 is normally open and 1 normally closed. OutputAndAV_C below carries
    ''' identical strings as an independent array.
    ''' </summary>
    Public OutputAv_C() As String = {"常开输出", "常闭输出"}
    Public OutputAv_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputAv_E() As String = {"Output(NO)", "Output(NC)"}
    Public OutputAndAV_C() As String = {"常开输出", "常闭输出"}
    Public OutputAndAV_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputAndAV_E() As String = {"Output(NO)", "Output(NC)"}
    ''' <summary>
    ''' Functions for programmable outputs, 93 entries numbered 0 to 92, with the number at the
    ''' front of each string equal to its index; for example, Output_C(34) is the S1 close control.
    ''' Reserved slots keep the later numbers aligned, so removing or inserting an entry would shift
    ''' every later label off its number.
    ''' </summary>
    Public Output_C() As String = {"0 未使用", "1 自定义输出组合1输出", "2 自定义输出组合2输出", "3 自定义输出组合3输出", "4 自定义输出组合4输出", "5 自定义输出组合5输出", "6 自定义输出组合6输出", "7 保留", "8 保留", "9 保留", "10 保留", "11 公共报警输出", "12 公共故障报警", "13 公共警告报警", "14 转换失败", "15 音响报警", "16 保留", "17 发电机组开机延时", "18 发电机组停机延时", "19 电梯控制输出", "20 消防联动输出", "21 母线电压异常输出", "22 保留", "23 S1电压正常", "24 S1电压异常", "25 S2电压正常", "26 S2电压异常", "27 保留", "28 保留", _
     "29 就地模式", "30 自动模式", "31 手动模式", "32 发电机组开机", "33 保留", "34 S1开关合闸控制", "35 S1开关分闸控制", "36 S2开关合闸控制", "37 S2开关分闸控制", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 S1合闸状态", "46 S2合闸状态", "47 S1发电机组开机", "48 S2发电机组开机", "49 ATS电源L1", "50 ATS电源L2", "51 ATS电源L3", "52 ATS电源N", "53 远程控制", "54 可编程输入口1状态", "55 可编程输入口2状态", _
     "56 可编程输入口3状态", "57 可编程输入口4状态", "58 负载1合闸输出", "59 负载2合闸输出", "60 负载3合闸输出", "61 负载4合闸输出", "62 保留", "63 保留", "64 S1电压无", "65 S1电压过高", "66 S1电压过低", "67 S1频率过高", "68 S1频率过低", "69 S1缺相", "70 S1逆相序", "71 保留", "72 保留", "73 S2电压无", "74 S2电压过高", "75 S2电压过低", "76 S2频率过高", "77 S2频率过低", "78 S2缺相", "79 S2逆相序", "80 保留", "81 保留", _
     "82 保留", "83 保留", "84 开关正在转换", "85 电池组欠压", "86 电池组过压", "87 定时不开机输出", "88 定时开机输出", "89 两路同时合闸故障", "90 保留", "91 负荷卸除输出", "92 保留"}
    ''' <summary>
    ''' Traditional Chinese output functions. The wording differs from the simplified set, but the 0
    ''' to 92 numbering is the same, so one value indexes both.
    ''' </summary>
    Public Output_TW() As String = {"0 不使用", "1 自訂輸出組合1", "2 自訂輸出組合2", "3 自訂輸出組合3", "4 自訂輸出組合4", "5 自訂輸出組合5", "6 自訂輸出組合6", "7 保留", "8 保留", "9 保留", "10 保留", "11 所有警報輸出", "12 故障警報輸出", "13 警告警報輸出", "14 切換失敗", "15 音響報警", "16 保留", "17 發電機啟動延時", "18 發電機停機延時", "19 電梯控制輸出", "20 消防聯動輸出", "21 母線電壓異常輸出", "22 保留", "23 S1電壓正常", "24 S1電壓異常", "25 S2電壓正常", "26 S2電壓異常", "27 保留", "28 保留", _
                                    "29 就地模式", "30 自動模式時輸出", "31 手動模式時輸出", "32 發電機啟動信號", "33 保留", "34 S1投入", "35 S1切離", "36 S2投入", "37 S2切離", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 S1投入狀態", "46 S2投入狀態", "47 S1發電機啟動", "48 S2發電機啟動", "49 ATS電源L1", "50 ATS電源L2", "51 ATS電源L3", "52 ATS電源N", "53 遠程控制", "54 可編程輸入口1狀態", "55 可編程輸入口2狀態", _
                                    "56 可編程輸入口3狀態", "57 可編程輸入口4狀態", "58 負載1投入", "59 負載2投入", "60 負載3投入", "61 負載4投入", "62 保留", "63 保留", "64 S1無電壓", "65 S1電壓過高", "66 S1電壓過低", "67 S1頻率過高", "68 S1頻率過低", "69 S1欠相", "70 S1逆相序", "71 保留", "72 保留", "73 S2無電壓", "74 S2電壓過高", "75 S2電壓過低", "76 S2頻率過高", "77 S2頻率過低", "78 S2欠相", "79 S2逆相序", "80 保留", "81 保留", "82 保留", _
                                    "83 保留", "84 開關正在切換", "85 電池低電壓", "86 電池過電壓", "87 定時不啟動時輸出", "88 定時試機時輸出", "89 兩路同時合閘故障", "90 保留", "91 負荷卸載輸出", "92 保留"}

    ''' <summary>
    ''' English output functions in the same 0 to 92 order; for example, index 89 is the
    ''' simultaneous dual-close fault in all three arrays.
    ''' </summary>
    Public Output_E() As String = {"0 Not Used", "1 Custom Combined 1", "2 Custom Combined 2", "3 Custom Combined 3", "4 Custom Combined 4", "5 Custom Combined 5", "6 Custom Combined 6", "7 Reserved", "8 Reserved", "9 Reserved", "10 Reserved", "11 Common Alarm", "12 Common Fault Alarm", "13 Common Warn Alarm", "14 Transition Fault", "15 Audible Alarm", "16 Reserved", "17 Genset Start Delay", "18 Genset Stop Delay", "19 Elevator Control", "20 Fire Linkage Out", "21 Bus Volt Abnormal", "22 Reserved", "23 S1 Available", "24 S1 unavailable", "25 S2 Available", "26 S2 unavailable", "27 Reserved", "28 Reserved", _
                                    "29 Local Mode", "30 Auto Mode", "31 Manual Mode", "32 Genset Start Output", "33 Reserved", "34 S1 Close Control", "35 S1 Open Control", "36 S2 Close Control", "37 S2 Open Control", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", "45 Breaker1 OnFeedback", "46 Breaker2 OnFeedback", "47 S1 Genset Start", "48 S2 Genset Start", "49 ATS Power L1", "50 ATS Power L2", "51 ATS Power L3", "52 ATS Power N", "53 Remote Control", "54 Input 1 Status", "55 Input 2 Status", _
                                    "56 Input 3 Status", "57 Input 4 Status", "58 Load 1 Close Out", "59 Load 2 Close Out", "60 Load 3 Close Out", "61 Load 4 Close Out", "62 Reserved", "63 Reserved", "64 S1 Blackout", "65 S1 Over Volt", "66 S1 Under Volt", "67 S1 Over Freq", "68 S1 Under Freq", "69 S1 Loss Of Phase", "70 S1 Phase Seq Wrong", "71 Reserved", "72 Reserved", "73 S2 Blackout", "74 S2 Over Volt", "75 S2 Under Volt", "76 S2 Over Freq", "77 S2 Under Freq", "78 S2 Loss Of Phase", "79 S2 Phase Seq Wrong", "80 Reserved", "81 Reserved", _
                                    "82 Reserved", "83 Reserved", "84 Switching", "85 Bat.Pack Under Volt", "86 Bat.Pack Over Volt", "87 Gen Inhibit Work", "88 Scheduler Gen Start", "89 Simult. Dual Close", "90 Reserved", "91 Off-load Output", "92 Reserved"}
    ''' <summary>
    ''' Functions for programmable inputs, 46 entries numbered 0 to 45, with the leading number
    ''' equal to the index. Index 0 marks an unused input, and reserved slots hold the numbering in
    ''' place.
    ''' </summary>
    Public Input_C() As String = {"0 未使用", "1 强制分断", "2 远程开机带载", "3 远程开机不带载", "4 试灯输入", "5 S1机组故障输入", "6 S2机组故障输入", "7 开机禁止输入", "8 开关脱扣输入", "9 S1合闸禁止", "10 S2合闸禁止", "11 S1准备就绪PF输入", "12 S2准备就绪PF输入", "13 S1合闸按键输入", "14 S2合闸按键输入", "15 报警复位", "16 报警静音", "17 保留", "18 保留", _
     "19 S1主用输入", "20 S2主用输入", "21 强制手动模式", "22 强制自动模式", "23 面板锁定", "24 保留", "25 禁止定时开停机", "26 模拟S1电源正常", "27 模拟S2电源正常", "28 分闸按键输入", "29 就地模式", "30 自投自复输入", "31 开关输出电压故障", "32 开关输出电压警告", "33 遥控禁止输入", "34 开关转换禁止输入", "35 母线电压异常警告", "36 S1合闸信号输入", "37 S2合闸信号输入", "38 保留", "39 保留", "40 保留", "41 保留", "42 S1开关脱扣输入", "43 S2开关脱扣输入", "44 电池组欠压输入", "45 保留"}
    ''' <summary>
    ''' Traditional input list on the same 0 to 45 numbering as Input_C, so one stored value selects
    ''' the label in either array.
    ''' </summary>
    Public Input_TW() As String = {"0 不使用", "1 強制分斷", "2 遠程有載試機", "3 遠程無載試機", "4 面板燈號測試", "5 S1發電機故障", "6 S2發電機故障", "7 發電機禁止啟動", "8 開關跳脫故障警報", "9 S1禁止投入", "10 S2禁止投入", "11 S1準備就緒PF輸入", "12 S2準備就緒PF輸入", "13 S1投入按鈕", "14 S2投入按鈕", "15 警報複歸", "16 警報靜音", "17 手動NEL跳脫", "18 手動NEL再投入", _
                                    "19 S1優先", "20 S2優先", "21 強制手動模式", "22 強制自動模式", "23 面板鎖定", "24 保留", "25 禁止定時啟停機", "26 模擬S1電源正常", "27 模擬S2電源正常", "28 分閘按鍵輸入", "29 就地模式", "30 自投自複輸入", "31 開關輸出電壓故障", "32 開關輸出電壓警告", "33 遙控禁止輸入", "34 開關切換禁止輸入", "35 母線電壓異常警告", "36 S1合閘信號輸入", "37 S2合閘信號輸入", "38 保留", "39 保留", "40 保留", "41 保留", "42 S1開關脫扣輸入", "43 S2開關脫扣輸入", "44 電池組欠壓輸入", "45 保留"}
    ''' <summary>
    ''' English input list in the same order; for example, index 22 is forced auto mode in all three
    ''' languages.
    ''' </summary>
    Public Input_E() As String = {"0 Not Used", "1 Forced Open", "2 Remote Start On Load", "3 Remote Start OffLoad", "4 Lamp Test", "5 Gen1 Fault Input", "6 Gen2 Fault Input", "7 Start Inhibit Input", "8 Breaker Trip Input", "9 S1 Close Inhibit", "10 S2 Close Inhibit", "11 S1 Breaker PF Input", "12 S2 Breaker PF Input", "13 S1 Close Key", "14 S2 Close Key", "15 Alarm Reset", "16 Alarm Mute", "17 Reserved", "18 Reserved", "19 S1 Master Input", _
                               "20 S2 Master Input", "21 Forced Manual Mode", "22 Forced Auto Mode", "23 Panel Lock", "24 Reserved", "25 Scheduler Inhibit", "26 Simulate S1 OK", "27 Simulate S2 OK", "28 Open Key", "29 Local Mode", "30 AutoTrans/Restore", "31 SW Out Volt Fault", "32 SW Out Volt Warn", "33 Remote Ctrl Inhibit", "34 Transition Inhibit", "35 Bus Volt Abnormal", "36 S1 Close Input", "37 S2 Close Input", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 S1 BreakerTripInput", "43 S2 BreakerTripInput", "44 Bat Pack Low Volt", "45 Reserved"}

    ''' <summary>
    ''' Generator start strategies: cycle, master/standby and balanced running hours, with index 3
    ''' for none.
    ''' </summary>
    Public StartType_C() As String = {"循环开机", "主备开机", "均衡运行时间开机", "无"}
    Public StartType_TW() As String = {"循環開機", "主備開機", "均衡運行時間開機", "無"}
    Public StartType_E() As String = {"Cycle Gens", "Master-Slave Gens", "Balance GensHours", "Not Used"}

    ''' <summary>
    ''' Load option: 0 is off load, 1 on load.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}

    ''' <summary>
    ''' Repeat period: 0 is monthly, 1 weekly, 2 daily. The _C and _TW arrays contain identical
    ''' characters.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天"}
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Weekdays starting with Sunday at index 0, the same numbering as System.DayOfWeek, so a
    ''' DayOfWeek converted to Integer lands on the matching name.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Days of the month 1 to 31. The label for day d sits at index d - 1, so day 31 is index 30.
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", _
     "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", _
     "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", _
     "31号"}
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", _
                                 "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", _
                                 "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", _
                                 "31號"}
    ''' <summary>
    ''' English ordinals for the same 31 days, written out rather than computed, so suffixes such as
    ''' 21st, 22nd and 23rd are already correct.
    ''' </summary>
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", _
                                "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", _
                                "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", _
                                "31st"}

    ''' <summary>
    ''' Delay curve: 0 is definite time, 1 inverse time.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"Definite Time", "InverseDefinite"}

    ''' <summary>
    ''' Response to over-current: 0 warns, 1 trips.
    ''' </summary>
    Public Action_OverCurrent_C() As String = {"警告", "跳闸"}
    Public Action_OverCurrent_TW() As String = {"警告", "跳閘"}
    Public Action_OverCurrent_E() As String = {"Warn", "Trip"}


    ''' <summary>
    ''' Selectable serial speeds in bits per second. Positions match Bit_C, so Bit_C(2) is the label
    ''' for BaudRate(2) = 9600.
    ''' </summary>
    Public BaudRate() As Integer = {2400, 4800, 9600, 19200}

    ''' <summary>
    ''' Baud labels with no _TW or _E counterpart; the text is only digits and a unit, which reads
    ''' the same in every language.
    ''' </summary>
    Public Bit_C() As String = {"2400bps", "4800bps", "9600bps", "19200bps"}

    '电路状态显示
    Public Status_S1_C() As String = {"S1正常鉴别", "S1异常鉴别", "S1电压正常", "S1电压无", "S1电压过高", "S1电压过低", "S1频率过高", "S1频率过低", "S1缺相", "S1逆相序"}
    ''' <summary>
    ''' Status texts for source S1, ten entries: the normal and abnormal delay phases, the normal
    ''' state, then the failure kinds in the same order as Output entries 64 to 70.
    ''' </summary>
    Public Status_S1_TW() As String = {"S1正常鑒別", "S1異常鑒別", "S1電壓正常", "S1無電壓", "S1電壓過高", "S1電壓過低", "S1頻率過高", "S1頻率過低", "S1欠相", "S1逆相序"}
    Public Status_S1_E() As String = {"S1 Normal Delay", "S1 Abnormal Delay", "S1 Normal", "S1 Inactive", "S1 Over Volt", "S1 Under Volt", "S1 Over Freq", "S1 Under Freq", "S1 Loss Of Phase", "S1 Phase Sequence Wrong"}

    ''' <summary>
    ''' S2 counterpart of the S1 status arrays with the same ten positions, so one state index picks
    ''' the matching text for either source.
    ''' </summary>
    Public Status_S2_C() As String = {"S2正常鉴别", "S2异常鉴别", "S2电压正常", "S2电压无", "S2电压过高", "S2电压过低", "S2频率过高", "S2频率过低", "S2缺相", "S2逆相序"}
    Public Status_S2_TW() As String = {"S2正常鑒別", "S2異常鑒別", "S2電壓正常", "S2無電壓", "S2電壓過高", "S2電壓過低", "S2頻率過高", "S2頻率過低", "S2欠相", "S2逆相序"}
    Public Status_S2_E() As String = {"S2 Normal Delay", "S2 Abnormal Delay", "S2 Normal", "S2 Inactive", "S2 Over Volt", "S2 Under Volt", "S2 Over Freq", "S2 Under Freq", "S2 Loss Of Phase", "S2 Phase Sequence Wrong"}

    ''' <summary>
    ''' Generator status texts, 11 entries: start and stop delays, scheduled states, cycle runs per
    ''' source, running, standby and battery charge time.
    ''' </summary>
    Public Status_Gen_C() As String = {"开机延时", "停机延时", "定时不开机 ", "定时开机", "S1循环开机 ", "S2循环开机 ", "S1发电机组开机", "S2发电机组开机", "发电机组开机", "发电机组待机", "电池组充电时间"}
    Public Status_Gen_TW() As String = {"開機延時", "停機延時", "定時不開機 ", "定時開機", "S1循環開機 ", "S2循環開機 ", "S1發電機組開機", "S2發電機組開機", "發電機組開機", "發電機組待機", "電池組充電時間"}
    Public Status_Gen_E() As String = {"Genset Start Delay", "Genset Return Delay ", "Scheduled Not Work ", "Scheduled Work", "Gen1 Cycle Run ", "Gen2 Cycle Run ", "S1 Genset Working", "S2 Genset Working", "Genset Working", "Genset Standby", "Charge Time"}

    ''' <summary>
    ''' Transfer sequence states, 20 entries in each language. They run from ready to transfer
    ''' through closing, opening, reclosing, the sync wait and the PF waits to the on-load and
    ''' off-load states.
    ''' </summary>
    Public Status_ATS_C() As String = {"准备转换", "S1正在合闸", "S1正在分闸", "S2正在合闸", "S2正在分闸", "转换间隔 ", "S1再扣合闸", "S1再扣分闸", "S2再扣合闸", "S2再扣分闸", "等待同步 ", "S1同步合闸", "S2同步合闸", "等待S1 PF输入", "等待S2 PF输入", "电梯延时", "S1带载供电", "S2带载供电", "负载断开", ""}
    Public Status_ATS_TW() As String = {"準備切換", "S1正在投入", "S1正在切離", "S2正在投入", "S2正在切離", "切換間隔", "S1再次投入", "S1再次切離", "S2再次投入", "S2再次切離", "等待同步", "S1同步投入", "S2同步投入", "等待S1 PF輸入", "等待S2 PF輸入", "電梯延時", "S1有載供電", "S2有載供電", "負載斷開", ""}
    Public Status_ATS_E() As String = {"Ready to Transfer", "Closing S1", "Opening S1", "Closing S2", "Opening S2", "Transfer Rest", "Closing S1 Again", "Opening S1 Again", "Closing S2 Again", "Opening S2 Again", "Waiting For Sync", "Sync Closing S1", "Sync Closing S2", "Waiting S1 PF", "Waiting S2 PF", "Elevator Delay", "S1 On Load", "S2 On Load", "Off Load", ""}



    ''' <summary>
    ''' Mode choice: 0 keeps the last mode, 1 is manual, 2 auto.
    ''' </summary>
    Public SDModule_C() As String = {"保持", "手动", "自动"}
    Public SDModule_TW() As String = {"保持", "手動", "自動"}
    Public SDModule_E() As String = {"Last Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Display language choice: Chinese, English or other. The _C and _TW arrays are identical.
    ''' </summary>
    Public Language_C() As String = {"中文", "英文", "其它"}
    Public Language_TW() As String = {"中文", "英文", "其它"}
    Public Language_E() As String = {"Chinese", "English", "Other"}

    ''' <summary>
    ''' Months with January at index 0, so month m is at index m - 1; for example, index 11 is
    ''' December. The _C and _TW arrays carry the same characters.
    ''' </summary>
    Public Str_Month_C() As String = {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", _
                                     "10月", "11月", "12月"}
    Public Str_Month_E() As String = {"January", "February", "March", "April", "May", "June", "July", "August", "September", _
                                     "October", "November", "December"}
    Public Str_Month_TW() As String = {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", _
                                   "10月", "11月", "12月"}

    ''' <summary>
    ''' Two time bases: 0 is running time, 1 a calendar date.
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    Public TimeType_E() As String = {"Running Time", "Date"}
    Public TimeType_TW() As String = {"運行時間", "日期"}

    ''' <summary>
    ''' Maintenance action: 0 not used, 1 warning, 2 shutdown.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"无效", "警告", "停机"}
    Public Maintenance_Action_TW() As String = {"無效", "警告", "停機"}
    Public Maintenance_Action_E() As String = {"Not used", "Warn", "Shutdown"}

    ''' <summary>
    ''' How a transfer is initiated: 0 by key, 1 automatically.
    ''' </summary>
    Public ATS_Action_C() As String = {"按键转换", "自动转换"}
    Public ATS_Action_TW() As String = {"按鍵轉換", "自動轉換"}
    Public ATS_Action_E() As String = {"Key Switch", "Auto Switch"}

    ''' <summary>
    ''' Messages for the program, 44 entries indexed by the info_Text enum; for example,
    ''' info_Text.密码错误 has value 24 and selects the password-error text. Entry 12 joins two literals
    ''' with vbCrLf, so it displays on two lines.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败！", "读取数据失败！", "写入数据失败！", "文件类型错误！", "打开文件时出错！", "提示", "警告", "错误", "读取配置完成！", "模块配置写入完成！", "未连接", _
     "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志，你确信这样做吗？", "字符不存在,请选用其它字符！", "误差太大,不能写入！", " 故 障 报 警", " 警 告 报 警", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", _
     "确认将配置写入模块？非专业人员请勿操作！", "密码输入不一致！", "应用程序已打开", "你确信退出HAT600吗?", "密码错误!", "文件保存成功", "文件保存失败", "保存", "此次操作将新建模块,你确信这样做吗?", _
     "打印发生错误!", "打印完毕!", "读历史记录成功", "读历史记录失败", "清除历史记录失败!", "清除历史记录成功!", "没有要保存的内容!", "保存历史记录成功!", "通讯已连接，是否读取配置?", "缺少字库文件,请与厂家联系!", "输入控制器描述", _
     "控制器型号错误", "写入失败，下位机不允许远程配置", "操作失败，下位机不允许远程控制", "字库超限，部分字符未写入！"}
    ''' <summary>
    ''' Traditional Chinese messages, also 44 entries in enum order. A new message has to be
    ''' appended to all three arrays and to the enum at the same position, or later lookups fall out
    ''' of step.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗！", "讀取數據失敗！", "寫入數據失敗！", "文件類型錯誤！", "打開文件時出錯！", "提示", "警告", "錯誤", "讀取配置完成！", "模塊配置寫入完成！", "未連接", _
     "已連接", "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志，你確信這樣做嗎？", "字符不存在,請選用其它字符！", "誤差太大,不能寫入！", " 故 障 報 警", " 警 告 報 警", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", _
     "確認將配置寫入模塊？非專業人員請勿操作！", "密碼輸入不一致！", "應用程序已打開", "你確信退出HAT600嗎?", "密碼錯誤或無權操作!", "文件保存成功", "文件保存失敗", "保存", "此次操作將新建模塊,你確信這樣做嗎?", _
     "打印發生錯誤!", "打印完畢!", "讀歷史記錄成功", "讀歷史記錄失敗", "清除歷史記錄失敗!", "清除歷史記錄成功!", "沒有要保存的內容!", "保存歷史記錄成功!", "通訊已連接，是否讀取配置?", "缺少字庫文件,請與廠家聯繫!", "輸入控制器描述", "控制器型號错误", _
     "寫入失敗，下位機不允許遠程配置", "操作失敗，下位機不允許遠程控制", "字库超限，部分字符未写入！"}
    ''' <summary>
    ''' English messages in enum order. Entries 12, 20 and 37 embed vbCrLf to give multi-line text,
    ''' while each remains a single array element.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "Open the document come amiss!", "Info", "Warn", "Error", "The data reads to complete", "The data writes in to complete", "COM Err", _
     "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big, can not write!", " Critical failure ", " Warning alarm ", " ELRCTRICAL TRIP ", "About", "The options already exist.", _
     "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!", "Two input anticoincidence!", "Application is running ", "Do you make sure to exit the HAT600?", "The password err!", "Save completely!", "Save failure", "Save", "This operation will create new file. Are you sure to do like this?", _
     "Print fail!", "Print completely!", "Read eventlog completely.", "Read eventlog Fail!", "Clear eventlog failed!", "Clear eventlog completely!", "Nothing to save!", "Save eventlog completely!", "Communication has been connected." & vbCrLf & _
     "Read the configuration or not?", "The GB document doesn't exist,please contact the manufacturer!", "Controller Description", "Please select the suitable model", "Writing failed! Remote configuration for the module is not permitted. ", "Operation failed! Remote control for the module is not permitted.", "Character library out of limit,some characters not written!"}
    ''' <summary>
    ''' Names for the message positions. With no explicit values, the members count up from 0, so
    ''' the declaration order must match the message arrays exactly. Converting a member to Integer
    ''' gives the index to use; for example, 已连接 is 11.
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
        严重故障
        一般告警
        跳闸报警
        关于
        同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        密码输入不一致
        应用程序已打开
        退出
        密码错误
        文件保存成功
        文件保存失败
        保存
        新建
        打印发生错误
        打印完毕
        读历史记录成功
        读历史记录失败
        清除历史记录失败
        清除历史记录成功
        没有要保存的内容
        保存历史记录成功
        通讯已连接是否读取配置
        缺少字库文件_请与厂家联系
        输入控制器描述
        请选择正确的控制器型号
        写入失败下位机不允许远程配置
        操作失败下位机不允许远程控制
        字库超限部分字符未写入
    End Enum

    ''' <summary>
    ''' The six controller model names. Position is the only key these entries have here, so
    ''' inserting a name shifts the index of every later one.
    ''' </summary>
    Public ContrName() As String = {"HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS", "HAT600PT"}

    ''' <summary>
    ''' Parallel mode choices, with indices 0 to 3 matching the leading digits; 0 is non-parallel.
    ''' </summary>
    Public BLMode_C() As String = {"0:非并联", "1:手动自动并联", "2:自动并联", "3:手动并联"}
    Public BLMode_TW() As String = {"0:非並聯", "1:手動自動並聯", "2:自動並聯", "3:手動並聯"}
    Public BLMode_E() As String = {"0:Non-Parallel", "1:Manu/Auto Parallel", "2:Auto Parallel", "3:Manu Parallel"}

    ''' <summary>
    ''' A second set of weekday names with the same contents as the Week_ arrays. They are separate
    ''' arrays, so a change to one set does not show in the other.
    ''' </summary>
    Public Str_Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Str_Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    Public Str_Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}

    ''' <summary>
    ''' Another 31-day list that matches Day_C, Day_TW and Day_E entry for entry; here too, index =
    ''' day - 1.
    ''' </summary>
    Public Str_Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", _
     "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", _
     "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", _
     "31号"}
    Public Str_Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", _
                                 "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", _
                                 "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", _
                                 "31號"}
    Public Str_Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", _
                                    "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", _
                                    "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", _
                                    "31st"}

    ''' <summary>
    ''' Holds the same four strings as Comm_FUN_C, in an array of its own.
    ''' </summary>
    Public CommunicationSet_C() As String = {"0 遥调遥控使能", "1 遥控不使能", "2 遥调不使能", "3 遥调遥控不使能"}
    Public CommunicationSet_TW() As String = {"0 遙調遙控使能", "1 遙控不使能", "2 遙調不使能", "3 遙調遙控不使能"}
    Public CommunicationSet_E() As String = {"0 Enable COM Adj/Ctrl", "1 Disable COM Control", "2 Disable COM Adjust", "3 Disable COMAdj/Ctrl"}

    ''' <summary>
    ''' Tolerance to phase loss: 0 allows none, 1 allows the loss of one phase, 2 of two phases.
    ''' </summary>
    Public LossofPhase_C() As String = {"不允许缺相", "允许缺一相", "允许缺两相"}
    Public LossofPhase_TW() As String = {"不允許缺相", "允許缺一相", "允許缺兩相"}
    Public LossofPhase_E() As String = {"Loss of Phase（Unallowed）", "Loss of One Phase (Allowed)", "Loss of Two Phase (Allowed)"}

    ''' <summary>
    ''' When an input applies: 0 from generator start, 1 always, 2 never.
    ''' </summary>
    Public Input_Range_C() As String = {"油机起动开始", "一直", "从不"}
    Public Input_Range_TW() As String = {"油機起動開始", "一直", "從不"}
    Public Input_Range_E() As String = {"Gen Start", "Always", "Never"}

    ''' <summary>
    ''' Action taken by an input: 0 none, 1 warning alarm, 2 critical failure.
    ''' </summary>
    Public Input_Action_C() As String = {"无动作", "一般告警", "严重故障"}
    Public Input_Action_TW() As String = {"無動作", "一般告警", "嚴重故障"}
    Public Input_Action_E() As String = {"No Action", "Warning Alarm", "Critical Failure"}

    ''' <summary>
    ''' Number of breaking positions: 0 two, 1 one, 2 none.
    ''' </summary>
    Public Open_Location_C() As String = {"两个分断位", "一个分断位", "没分断位"}
    Public Open_Location_TW() As String = {"兩個分斷位", "一個分斷位", "沒分斷位"}
    Public Open_Location_E() As String = {"Two Breaking", "One Breaking", "No Breaking"}

    ''' <summary>
    ''' Transfer priority: 0 favours the first path, 1 the second, 2 neither.
    ''' </summary>
    Public Priority_C() As String = {"一路切换优先", "二路切换优先", "切换无优先"}
    Public Priority_TW() As String = {"一路切換優先", "二路切換優先", "切換無優先"}
    Public Priority_E() As String = {"1# Priority", "2# Priority", "No Priority"}
    ''' <summary>
    ''' Application mode: 0 regular, 1 special.
    ''' </summary>
    Public StartInput_C() As String = {"常规应用模式", "特殊应用模式"}
    Public StartInput_TW() As String = {"常規應用模式", "特殊應用模式"}
    Public StartInput_E() As String = {"Regular Mode", "Special Mode"}

End Module
