''' <summary>
''' Supplies the fixed option and message text for a configuration program, with most settings
''' stored as three parallel string arrays: simplified Chinese (_C), traditional characters (_TW)
''' and English (_E). Within each group, position n holds the same option in all three languages, so
''' a stored setting value is used directly as the array index. Dialog messages are looked up
''' through the info_Text enum, whose values 0 to 73 match the 74 entries of each info_Text_* array.
''' The input and output function lists come in a sync and a no-sync variant. SetSyncTables must run
''' before Input_C/TW/E or Output_C/TW/E are read, because those six fields start as Nothing and
''' then share the chosen arrays rather than copies. Every field is public and can be reassigned
''' from anywhere in the program.
''' </summary>
Module ParaSet_820
    ''' <summary>
    ''' Each member's value is the index of its message in info_Text_C, info_Text_TW and
    ''' info_Text_E, so info_Text_E(info_Text.网络连接超时) reads entry 61, "Network Timeout". Values run
    ''' from 0 to 73 without gaps, and each of the three lists holds 74 entries. A new message needs
    ''' a member with value 74 plus a new last entry in all three lists. The text shown is whatever
    ''' the lists hold at that index and can read differently from the member name; at 10 the
    ''' English entry is "COM Err".
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸报警 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件不存在 = 30
        缺少字库文件_请与厂家联系 = 31
        保存历史记录成功 = 32
        没有要保存的内容 = 33
        新建 = 34
        密码输入不一致 = 35
        密码错误或无权操作 = 36
        跳闸不停机 = 37
        字库不正确_请与厂家联系 = 38
        确定要取消 = 39
        读历史记录成功 = 40
        读历史记录失败 = 41
        开停机事件 = 42
        停机报警事件 = 43
        跳闸停机报警 = 44
        网络检测失败 = 45
        跳闸不停机报警 = 46
        输入显示内容 = 47
        输入站点信息 = 48
        退出 = 49
        输入传感器名称 = 50
        是否打开此应用程序 = 51
        打印完毕 = 52
        打印发生错误 = 53
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 54
        输入维护报警显示字符串 = 55
        输出口备注显示字符串 = 56
        请选择正确的控制器型号 = 57
        传感器公共端是否已接地 = 58
        文件错误请与厂家联系 = 59
        该型号控制器的测试软件尚未上传 = 60
        网络连接超时 = 61
        输入显示内容9560 = 62
        跳闸报警2 = 63
        模块状态事件 = 64
        输入控制器描述 = 65
        确定删除该曲线吗 = 66
        请输入曲线名称 = 67
        该点的坐标不能小于前一个坐标点 = 68
        确定删除吗 = 69
        只能通过USB连接后写入 = 70
        通讯已连接是否读取配置 = 71
        只能放置半行 = 72
        文件保存失败 = 73
    End Enum

#Region "Partial"
    ''' <summary>
    ''' Three parity choices whose leading digit equals the list index, so entry 2 reads "2 Even
    ''' Parity". As in every group here, an index chosen from one language's list reads the same
    ''' option from the other two, so options must be added at the same position in all three.
    ''' </summary>
    Public Partial_C As String() = New String() {"0 无校验", "1 奇校验", "2 偶校验"}
    Public Partial_TW As String() = New String() {"0 無校驗", "1 奇校驗", "2 偶校驗"}
    Public Partial_E As String() = New String() {"0 None Parity", "1 Odd Parity", "2 Even Parity"}
#End Region

#Region ""
    ''' <summary>
    ''' Four choices numbered 0 to 3 by their leading digit, which matches the index. Choice 3
    ''' disables both features that 1 and 2 disable one at a time. The region has no name, so the
    ''' field names are the only label for this group.
    ''' </summary>
    Public Comm_FUN_C As String() = New String() {"0 遥调遥控使能", "1 遥控不使能", "2 遥调不使能", "3 遥调遥控不使能"}
    Public Comm_FUN_TW As String() = New String() {"0 遙調遙控使能", "1 遙控不使能", "2 遙調不使能", "3 遙調遙控不使能"}
    Public Comm_FUN_E As String() = New String() {"0 Enable COM Adj/Ctrl", "1 Disable COM Control", "2 Disable COM Adjust", "3 Disable COMAdj/Ctrl"}
#End Region

#Region "系统"
    ''' <summary>
    ''' Wiring systems ordered from 3P4W at index 0 down to 1P2W at index 3. The abbreviation in
    ''' parentheses is the same in all three languages.
    ''' </summary>
    Public ACSystem_C As String() = New String() {"三相四线(3P4W)", "三相三线(3P3W)", "二相三线(2P3W)", "单相二线(1P2W)"}
    Public ACSystem_TW As String() = New String() {"三相四綫(3P4W)", "三相三綫(3P3W)", "二相三綫(2P3W)", "單相二綫(1P2W)"}
    Public ACSystem_E As String() = New String() {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
#End Region

#Region "主要交流源"
    ''' <summary>
    ''' Index 0 means S1 is master and 1 means S2 is master. The C and TW lists hold identical
    ''' strings.
    ''' </summary>
    Public ACMainUse_C As String() = New String() {"S1主用", "S2主用"}
    Public ACMainUse_TW As String() = New String() {"S1主用", "S2主用"}
    Public ACMainUse_E As String() = New String() {"S1 Master", "S2 Master"}
#End Region

#Region "系统使能"
    ''' <summary>
    ''' Four assignments of S1 and S2 in the same order in every language: 0 is S1 mains with S2
    ''' generator, 1 swaps them, 2 is mains on both and 3 is generator on both.
    ''' </summary>
    Public ACSystemType_C As String() = New String() {"S1市电S2发电", "S1发电S2市电", "S1市电S2市电", "S1发电S2发电"}
    Public ACSystemType_TW As String() = New String() {"S1市電S2發電", "S1發電S2市電", "S1市電S2市電", "S1發電S2發電"}
    Public ACSystemType_E As String() = New String() {"S1Mains S2Gen", "S1Gen S2Mains", "S1Mains S2Mains", "S1Gen S2Gen"}
#End Region

#Region "自投不自复"
    ''' <summary>
    ''' Index 0 is the non-restoring choice and 1 the restoring one, matching "AutoTrans/NonRes" and
    ''' "AutoTrans/Restore". Input function 30 in the input lists uses the same restoring text.
    ''' </summary>
    Public ATSZTZF_C As String() = New String() {"自投不自复", "自投自复"}
    Public ATSZTZF_TW As String() = New String() {"自投不自復", "自投自復"}
    Public ATSZTZF_E As String() = New String() {"AutoTrans/NonRes", "AutoTrans/Restore"}
#End Region

#Region "ATS电源类型"
    ''' <summary>
    ''' Index 0 is a DC supply and 1 an AC supply.
    ''' </summary>
    Public ATSPowerType_C As String() = New String() {"直流供电", "交流供电"}
    Public ATSPowerType_TW As String() = New String() {"直流供電", "交流供電"}
    Public ATSPowerType_E As String() = New String() {"DC Power Supply", "AC Power Supply"}
#End Region

#Region "ATS类型"
    ''' <summary>
    ''' Ordered by breaking positions, from two at index 0 down to none at index 2, so the index is
    ''' not the count of positions.
    ''' </summary>
    Public ATSType_C As String() = New String() {"两个分断位", "一个分断位", "无分断位"}
    Public ATSType_TW As String() = New String() {"兩個分斷位", "壹個分斷位", "無分斷位"}
    Public ATSType_E As String() = New String() {"Two Breaking", "One Breaking", "No Breaking"}
#End Region

#Region "分断后报警动作"
    ''' <summary>
    ''' Index 0 selects a warning alarm and 1 a fault alarm.
    ''' </summary>
    Public BreakAction_C As String() = New String() {"警告报警", "故障报警"}
    Public BreakAction_TW As String() = New String() {"警告報警", "故障報警"}
    Public BreakAction_E As String() = New String() {"Warn Alarm", "Fault Alarm"}
#End Region

#Region "输入触发类型"
    ''' <summary>
    ''' Index 0 activates on a closed contact and 1 on an open contact.
    ''' </summary>
    Public Input_Type_C As String() = New String() {"闭合有效", "断开有效"}
    Public Input_Type_TW As String() = New String() {"閉合有效", "斷開有效"}
    Public Input_Type_E As String() = New String() {"Close to Activate", "Open to Activate"}
#End Region

    ''' <summary>
    ''' These three stay Nothing until SetSyncTables runs, and indexing one of them before then
    ''' throws a NullReferenceException. After the call, each refers to the same array object as the
    ''' chosen sync or no-sync list. Writing an element through Input_C therefore also changes
    ''' Input_Sync_C or Input_NoSync_C.
    ''' </summary>
    Public Input_C As String()
    Public Input_TW As String()
    Public Input_E As String()

#Region "输入-有同步"
    ''' <summary>
    ''' Thirty-six input functions, 00 to 35, each prefixed with its own index, so a stored code n
    ''' displays entry n. This list differs from Input_NoSync_C only at entry 26, which names the
    ''' sync inhibit function here and is reserved there. Entries 34 and 35 are reserved in both
    ''' lists, and keeping them holds the list length at 36.
    ''' </summary>
    Public Input_Sync_C As String() = New String() {"00 未使用", "01 强制分断", "02 远端开机带载", "03 远端开机不带载", "04 试灯输入", "05 S1机组故障输入",
    "06 S2机组故障输入", "07 开机禁止输入", "08 S1开关脱扣输入", "09 S2开关脱扣输入", "10 S1禁止带载", "11 S2禁止带载", "12 QS1准备就绪PF", "13 QS2准备就绪PF",
    "14 S1合闸按键输入", "15 S2合闸按键输入", "16 分闸按键输入", "17 报警复位", "18 报警静音", "19 手动NEL跳闸输入", "20 手动NEL重连输入",
    "21 S1主用输入", "22 S2主用输入", "23 强制手动模式", "24 强制自动模式", "25 面板锁定", "26 同步转换禁止", "27 禁止定时开停机",
    "28 模拟S1电源正常", "29 模拟S2电源正常", "30 自投自复输入", "31 S1分闸输入", "32 S2分闸输入", "33 遥控禁止输入", "34 保留", "35 保留"}
    ''' <summary>
    ''' Traditional-character counterpart of Input_Sync_C with the same 36 positions, including the
    ''' sync inhibit text at 26.
    ''' </summary>
    Public Input_Sync_TW As String() = New String() {"00 未使用", "01 強制分斷", "02 遠端開機帶載", "03 遠端開機不帶載", "04 試燈輸入", "05 S1機組故障輸入",
    "06 S2機組故障輸入", "07 開機禁止輸入", "08 S1開關脫扣輸入", "09 S2開關脫扣輸入", "10 S1禁止帶載", "11 S2禁止帶載", "12 QS1準備就緒PF", "13 QS2準備就緒PF",
    "14 S1合閘按鍵輸入", "15 S2合閘按鍵輸入", "16 分閘按鍵輸入", "17 報警復位", "18 報警靜音", "19 手動NEL跳閘輸入", "20 手動NEL重連輸入",
    "21 S1主用輸入", "22 S2主用輸入", "23 強制手動模式", "24 強制自動模式", "25 面板鎖定", "26 同步轉換禁止", "27 禁止定時開停機",
    "28 模擬S1電源正常", "29 模擬S2電源正常", "30 自投自復輸入", "31 S1分閘輸入", "32 S2分閘輸入", "33 遙控禁止輸入", "34 保留", "35 保留"}
    ''' <summary>
    ''' English counterpart of Input_Sync_C. Its source lines break at different points from the
    ''' Chinese lists, but the entries still run 00 to 35 in the same order. Entries 14 and 15 end
    ''' in a space that is part of the stored text.
    ''' </summary>
    Public Input_Sync_E As String() = New String() {"00 Not Used", "01 Forced Open", "02 Remote StartOnLoad", "03 RemoteStartOffLoad", "04 Lamp Test", "05 Gen1 Fault Input",
    "06 Gen2 Fault Input", "07 Start InhibitInput", "08 S1 Breaker Trip In", "09 S2 Breaker Trip In", "10 S1 Close Inhibit", "11 S2 Close Inhibit", "12 QS1 Breaker PF IN",
    "13 QS2 Breaker PF IN", "14 Key S1 Close ", "15 Key S2 Close ", "16 Key Open", "17 Alarm Reset", "18 Alarm Mute", "19 NEL Trip Key", "20 NEL Return Key",
    "21 S1 Master Input", "22 S2 Master Input", "23 Forced ManualMode", "24 Forced Auto Mode", "25 Panel Lock", "26 Sync Inhibit",
    "27 Scheduler Inhibit", "28 Simulate S1 OK", "29 Simulate S2 OK", "30 AutoTrans/Restore", "31 S1 Open IN", "32 S2 Open IN", "33 RemoteCtrlInhibit", "34 Reserved", "35 Reserved"}
#End Region

#Region "输入-无同步"
    ''' <summary>
    ''' Same 36 positions as Input_Sync_C, with entry 26 marked reserved. When SetSyncTables(False)
    ''' selects this list, a code of 26 displays as reserved instead of as a function.
    ''' </summary>
    Public Input_NoSync_C As String() = New String() {"00 未使用", "01 强制分断", "02 远端开机带载", "03 远端开机不带载", "04 试灯输入", "05 S1机组故障输入",
    "06 S2机组故障输入", "07 开机禁止输入", "08 S1开关脱扣输入", "09 S2开关脱扣输入", "10 S1禁止带载", "11 S2禁止带载", "12 QS1准备就绪PF", "13 QS2准备就绪PF",
    "14 S1合闸按键输入", "15 S2合闸按键输入", "16 分闸按键输入", "17 报警复位", "18 报警静音", "19 手动NEL跳闸输入", "20 手动NEL重连输入",
    "21 S1主用输入", "22 S2主用输入", "23 强制手动模式", "24 强制自动模式", "25 面板锁定", "26 保留", "27 禁止定时开停机",
    "28 模拟S1电源正常", "29 模拟S2电源正常", "30 自投自复输入", "31 S1分闸输入", "32 S2分闸输入", "33 遥控禁止输入", "34 保留", "35 保留"}
    ''' <summary>
    ''' Traditional-character counterpart of Input_NoSync_C, with 26 reserved.
    ''' </summary>
    Public Input_NoSync_TW As String() = New String() {"00 未使用", "01 強制分斷", "02 遠端開機帶載", "03 遠端開機不帶載", "04 試燈輸入", "05 S1機組故障輸入",
    "06 S2機組故障輸入", "07 開機禁止輸入", "08 S1開關脫扣輸入", "09 S2開關脫扣輸入", "10 S1禁止帶載", "11 S2禁止帶載", "12 QS1準備就緒PF", "13 QS2準備就緒PF",
    "14 S1合閘按鍵輸入", "15 S2合閘按鍵輸入", "16 分閘按鍵輸入", "17 報警復位", "18 報警靜音", "19 手動NEL跳閘輸入", "20 手動NEL重連輸入",
    "21 S1主用輸入", "22 S2主用輸入", "23 強制手動模式", "24 強制自動模式", "25 面板鎖定", "26 保留", "27 禁止定時開停機",
    "28 模擬S1電源正常", "29 模擬S2電源正常", "30 自投自復輸入", "31 S1分閘輸入", "32 S2分閘輸入", "33 遙控禁止輸入", "34 保留", "35 保留"}
    ''' <summary>
    ''' English counterpart of Input_NoSync_C, with "26 Reserved" at the one position where it
    ''' differs from Input_Sync_E.
    ''' </summary>
    Public Input_NoSync_E As String() = New String() {"00 Not Used", "01 Forced Open", "02 Remote StartOnLoad", "03 RemoteStartOffLoad", "04 Lamp Test", "05 Gen1 Fault Input",
    "06 Gen2 Fault Input", "07 Start InhibitInput", "08 S1 Breaker Trip In", "09 S2 Breaker Trip In", "10 S1 Close Inhibit", "11 S2 Close Inhibit", "12 QS1 Breaker PF IN",
    "13 QS2 Breaker PF IN", "14 Key S1 Close ", "15 Key S2 Close ", "16 Key Open", "17 Alarm Reset", "18 Alarm Mute", "19 NEL Trip Key", "20 NEL Return Key",
    "21 S1 Master Input", "22 S2 Master Input", "23 Forced ManualMode", "24 Forced Auto Mode", "25 Panel Lock", "26 Reserved",
    "27 Scheduler Inhibit", "28 Simulate S1 OK", "29 Simulate S2 OK", "30 AutoTrans/Restore", "31 S1 Open IN", "32 S2 Open IN", "33 RemoteCtrlInhibit", "34 Reserved", "35 Reserved"}
#End Region

#Region "输出触发类型"
    ''' <summary>
    ''' Index 0 is a normally open output and 1 a normally closed output.
    ''' </summary>
    Public OutputAv_C As String() = New String() {"常开输出", "常闭输出"}
    Public OutputAv_TW As String() = New String() {"常開輸出", "常閉輸出"}
    Public OutputAv_E As String() = New String() {"Output(NO)", "Output(NC)"}
    ''' <summary>
    ''' A separate two-entry choice from OutputAv_*: index 0 closes while inactive and 1 closes
    ''' while active.
    ''' </summary>
    Public OutputAndAV_C As String() = New String() {"无效时闭合", "有效时闭合"}
    Public OutputAndAV_TW As String() = New String() {"無效時閉合", "有效時閉合"}
    Public OutputAndAV_E As String() = New String() {"Deactivated", "Active"}
#End Region

    ''' <summary>
    ''' Like Input_C, these are Nothing until SetSyncTables assigns them. Afterwards they share the
    ''' arrays of either the Output_Sync_* or the Output_NoSync_* lists.
    ''' </summary>
    Public Output_C As String()
    Public Output_TW As String()
    Public Output_E As String()

    ''' <summary>Points Input_* and Output_* at the sync lists (the S models) or at the others.</summary>
    Sub SetSyncTables(ByVal Sync As Boolean)
        ' One flag rebinds all six view fields together, so the input and output tables always
        ' come from the same variant. Calling again with the other value simply points the fields
        ' at the other arrays, and no other field in the module changes. Output_Sync_* and
        ' Output_NoSync_* appear further down the module, but their initializers run when the
        ' module is first used, so they are set before this method can run.
        If Sync Then
            ' Example: after SetSyncTables(True), Input_E(26) gives "26 Sync Inhibit" and
            ' Output_E(82) gives "82 Sync Fail".
            Input_C = Input_Sync_C : Input_TW = Input_Sync_TW : Input_E = Input_Sync_E
            Output_C = Output_Sync_C : Output_TW = Output_Sync_TW : Output_E = Output_Sync_E
        Else
            ' With False, the same indexes give "26 Reserved" and "82 Reserved". The no-sync lists
            ' keep every position but replace the sync functions with reserved entries, so stored
            ' codes keep their meaning.
            Input_C = Input_NoSync_C : Input_TW = Input_NoSync_TW : Input_E = Input_NoSync_E
            Output_C = Output_NoSync_C : Output_TW = Output_NoSync_TW : Output_E = Output_NoSync_E
        End If
    End Sub

#Region "输出-有同步"
    ''' <summary>
    ''' Ninety-three output functions, 00 to 92, each prefixed with its index. This list differs
    ''' from Output_NoSync_C only at 82 and 83, the sync failure and sync waiting entries. Entries
    ''' 54 to 62 report the states of programmable inputs 1 to 9. Many other positions are reserved
    ''' so the numbering stays fixed.
    ''' </summary>
    Public Output_Sync_C As String() = New String() {"00 未使用", "01 自定义组合1输出", "02 自定义组合2输出", "03 自定义组合3输出", "04 自定义组合4输出",
    "05 自定义组合5输出", "06 自定义组合6输出", "07 保留", "08 保留", "09 保留", "10 保留", "11 公共报警输出", "12 公共故障报警", "13 公共警告报警",
    "14 转换失败", "15 音响报警", "16 保留", "17 发电机组开机延时", "18 发电机组停机延时", "19 电梯控制输出", "20 保留", "21 保留",
    "22 保留", "23 S1电压正常", "24 S1电压异常", "25 S2电压正常", "26 S2电压异常", "27 S1过流输出", "28 S2过流输出", "29 负载端无电输出",
    "30 自动模式", "31 手动模式", "32 发电机组开机", "33 保留", "34 QS1开关合闸控制", "35 QS1开关分闸控制", "36 QS2开关合闸控制",
    "37 QS2开关分闸控制", "38 保留", "39 保留", "40 NEL1 跳闸控制", "41 NEL2 跳闸控制", "42 NEL3 跳闸控制", "43 保留", "44 保留", "45 QS1合闸状态",
    "46 QS2合闸状态", "47 S1发电机组开机", "48 S2发电机组开机", "49 ATS电源L1", "50 ATS电源L2", "51 ATS电源L3", "52 ATS电源N", "53 远端控制",
    "54 可编程输入口1状态", "55 可编程输入口2状态", "56 可编程输入口3状态", "57 可编程输入口4状态", "58 可编程输入口5状态",
    "59 可编程输入口6状态", "60 可编程输入口7状态", "61 可编程输入口8状态", "62 可编程输入口9状态", "63 保留", "64 S1电压无", "65 S1电压过高", "66 S1电压过低",
    "67 S1频率过高", "68 S1频率过低", "69 S1缺相", "70 S1逆相序", "71 保留", "72 保留", "73 S2电压无", "74 S2电压过高", "75 S2电压过低",
    "76 S2频率过高", "77 S2频率过低", "78 S2缺相", "79 S2逆相序", "80 保留", "81 保留", "82 同步失败", "83 等待同步", "84 开关正在转换",
    "85 电池欠压", "86 电池过压", "87 定时不开机输出", "88 定时开机输出", "89 保留", "90 风机控制输出", "91 保留", "92 保留"}
    ''' <summary>
    ''' Traditional-character counterpart of Output_Sync_C with the same 93 positions.
    ''' </summary>
    Public Output_Sync_TW As String() = New String() {"00 未使用", "01 自定義組合1輸出", "02 自定義組合2輸出", "03 自定義組合3輸出", "04 自定義組合4輸出",
    "05 自定義組合5輸出", "06 自定義組合6輸出", "07 保留", "08 保留", "09 保留", "10 保留", "11 公共報警輸出", "12 公共故障報警", "13 公共警告報警",
    "14 轉換失敗", "15 音響報警", "16 保留", "17 發電機組開機延時", "18 發電機組停機延時", "19 電梯控制輸出", "20 保留", "21 保留",
    "22 保留", "23 S1電壓正常", "24 S1電壓異常", "25 S2電壓正常", "26 S2電壓異常", "27 S1過流輸出", "28 S2過流輸出", "29 負載端無電輸出",
    "30 自動模式", "31 手動模式", "32 發電機組開機", "33 保留", "34 QS1開關合閘控制", "35 QS1開關分閘控制", "36 QS2開關合閘控制",
    "37 QS2開關分閘控制", "38 保留", "39 保留", "40 NEL1 跳閘控制", "41 NEL2 跳閘控制", "42 NEL3 跳閘控制", "43 保留", "44 保留", "45 QS1合閘狀態",
    "46 QS2合閘狀態", "47 S1發電機組開機", "48 S2發電機組開機", "49 ATS電源L1", "50 ATS電源L2", "51 ATS電源L3", "52 ATS電源N", "53 遠端控制",
    "54 可編程輸入口1狀態", "55 可編程輸入口2狀態", "56 可編程輸入口3狀態", "57 可編程輸入口4狀態", "58 可編程輸入口5狀態",
    "59 可編程輸入口6狀態", "60 可編程輸入口7狀態", "61 可編程輸入口8狀態", "62 可編程輸入口9狀態", "63 保留", "64 S1電壓無", "65 S1電壓過高", "66 S1電壓過低",
    "67 S1頻率過高", "68 S1頻率過低", "69 S1缺相", "70 S1逆相序", "71 保留", "72 保留", "73 S2電壓無", "74 S2電壓過高", "75 S2電壓過低",
    "76 S2頻率過高", "77 S2頻率過低", "78 S2缺相", "79 S2逆相序", "80 保留", "81 保留", "82 同步失敗", "83 等待同步", "84 開關正在轉換",
    "85 電池欠壓", "86 電池過壓", "87 定時不開機輸出", "88 定時開機輸出", "89 保留", "90 風機控制輸出", "91 保留", "92 保留"}
    ''' <summary>
    ''' English counterpart of Output_Sync_C. Entries 67 and 76 end in a space that is part of the
    ''' displayed text, which matters if a caller compares strings instead of indexes.
    ''' </summary>
    Public Output_Sync_E As String() = New String() {"00 Not Used", "01 Custom Combined 1", "02 Custom Combined 2", "03 Custom Combined 3", "04 Custom Combined 4",
    "05 Custom Combined 5", "06 Custom Combined 6", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Common Alarm",
    "12 Common FaultAlarm", "13 Common Warn Alarm", "14 Transition Fault",
    "15 Audible Alarm", "16 Reserved", "17 Genset StartDelay", "18 Genset Stop Delay", "19 Elevator Control", "20 Reserved", "21 Reserved",
    "22 Reserved", "23 S1 Available", "24 S1 unavailable", "25 S2 Available", "26 S2 unavailable", "27 S1 Over Current", "28 S2 Over Current",
    "29 Load End Dead Out", "30 Auto Mode", "31 Manual Mode", "32 GensetStartOutput", "33 Reserved", "34 QS1 Close Control", "35 QS1 Open Control",
    "36 QS2 Close Control", "37 QS2 Open Control", "38 Reserved", "39 Reserved", "40 NEL 1 Trip", "41 NEL 2 Trip", "42 NEL 3 Trip", "43 Reserved",
    "44 Reserved", "45 QS1 Closed Input", "46 QS2 Closed Input", "47 S1 Genset Start", "48 S2 Genset Start", "49 ATS Power L1", "50 ATS Power L2",
    "51 ATS Power L3", "52 ATS Power N", "53 Remote Control", "54 Input 1 Status", "55 Input 2 Status", "56 Input 3 Status", "57 Input 4 Status",
    "58 Input 5 Status", "59 Input 6 Status", "60 Input 7 Status", "61 Input 8 Status", "62 Input 9 Status", "63 Reserved", "64 S1 Blackout", "65 S1 Over Volt",
    "66 S1 Under Volt", "67 S1 Over Freq ", "68 S1 Under Freq", "69 S1 Loss Of Phase", "70 S1 PhaseSeqWrong", "71 Reserved", "72 Reserved", "73 S2 Blackout",
    "74 S2 Over Volt", "75 S2 Under Volt", "76 S2 Over Freq ", "77 S2 Under Freq", "78 S2 Loss Of Phase", "79 S2 PhaseSeqWrong", "80 Reserved", "81 Reserved",
    "82 Sync Fail", "83 Sync Waiting", "84 Switching", "85 Battery UnderVolt", "86 Battery OverVolt", "87 Gen Inhibit Work", "88 SchedulerGenStart", "89 Reserved",
    "90 Fan control", "91 Reserved", "92 Reserved"}
#End Region

#Region "输出-无同步"
    ''' <summary>
    ''' Same 93 positions as Output_Sync_C, with 82 and 83 reserved. Every other entry matches the
    ''' sync list text for text.
    ''' </summary>
    Public Output_NoSync_C As String() = New String() {"00 未使用", "01 自定义组合1输出", "02 自定义组合2输出", "03 自定义组合3输出", "04 自定义组合4输出",
    "05 自定义组合5输出", "06 自定义组合6输出", "07 保留", "08 保留", "09 保留", "10 保留", "11 公共报警输出", "12 公共故障报警", "13 公共警告报警",
    "14 转换失败", "15 音响报警", "16 保留", "17 发电机组开机延时", "18 发电机组停机延时", "19 电梯控制输出", "20 保留", "21 保留",
    "22 保留", "23 S1电压正常", "24 S1电压异常", "25 S2电压正常", "26 S2电压异常", "27 S1过流输出", "28 S2过流输出", "29 负载端无电输出",
    "30 自动模式", "31 手动模式", "32 发电机组开机", "33 保留", "34 QS1开关合闸控制", "35 QS1开关分闸控制", "36 QS2开关合闸控制",
    "37 QS2开关分闸控制", "38 保留", "39 保留", "40 NEL1 跳闸控制", "41 NEL2 跳闸控制", "42 NEL3 跳闸控制", "43 保留", "44 保留", "45 QS1合闸状态",
    "46 QS2合闸状态", "47 S1发电机组开机", "48 S2发电机组开机", "49 ATS电源L1", "50 ATS电源L2", "51 ATS电源L3", "52 ATS电源N", "53 远端控制",
    "54 可编程输入口1状态", "55 可编程输入口2状态", "56 可编程输入口3状态", "57 可编程输入口4状态", "58 可编程输入口5状态",
    "59 可编程输入口6状态", "60 可编程输入口7状态", "61 可编程输入口8状态", "62 可编程输入口9状态", "63 保留", "64 S1电压无", "65 S1电压过高", "66 S1电压过低",
    "67 S1频率过高", "68 S1频率过低", "69 S1缺相", "70 S1逆相序", "71 保留", "72 保留", "73 S2电压无", "74 S2电压过高", "75 S2电压过低",
    "76 S2频率过高", "77 S2频率过低", "78 S2缺相", "79 S2逆相序", "80 保留", "81 保留", "82 保留", "83 保留", "84 开关正在转换",
    "85 电池欠压", "86 电池过压", "87 定时不开机输出", "88 定时开机输出", "89 保留", "90 风机控制输出", "91 保留", "92 保留"}
    ''' <summary>
    ''' Traditional-character counterpart of Output_NoSync_C.
    ''' </summary>
    Public Output_NoSync_TW As String() = New String() {"00 未使用", "01 自定義組合1輸出", "02 自定義組合2輸出", "03 自定義組合3輸出", "04 自定義組合4輸出",
    "05 自定義組合5輸出", "06 自定義組合6輸出", "07 保留", "08 保留", "09 保留", "10 保留", "11 公共報警輸出", "12 公共故障報警", "13 公共警告報警",
    "14 轉換失敗", "15 音響報警", "16 保留", "17 發電機組開機延時", "18 發電機組停機延時", "19 電梯控制輸出", "20 保留", "21 保留",
    "22 保留", "23 S1電壓正常", "24 S1電壓異常", "25 S2電壓正常", "26 S2電壓異常", "27 S1過流輸出", "28 S2過流輸出", "29 負載端無電輸出",
    "30 自動模式", "31 手動模式", "32 發電機組開機", "33 保留", "34 QS1開關合閘控制", "35 QS1開關分閘控制", "36 QS2開關合閘控制",
    "37 QS2開關分閘控制", "38 保留", "39 保留", "40 NEL1 跳閘控制", "41 NEL2 跳閘控制", "42 NEL3 跳閘控制", "43 保留", "44 保留", "45 QS1合閘狀態",
    "46 QS2合閘狀態", "47 S1發電機組開機", "48 S2發電機組開機", "49 ATS電源L1", "50 ATS電源L2", "51 ATS電源L3", "52 ATS電源N", "53 遠端控制",
    "54 可編程輸入口1狀態", "55 可編程輸入口2狀態", "56 可編程輸入口3狀態", "57 可編程輸入口4狀態", "58 可編程輸入口5狀態",
    "59 可編程輸入口6狀態", "60 可編程輸入口7狀態", "61 可編程輸入口8狀態", "62 可編程輸入口9狀態", "63 保留", "64 S1電壓無", "65 S1電壓過高", "66 S1電壓過低",
    "67 S1頻率過高", "68 S1頻率過低", "69 S1缺相", "70 S1逆相序", "71 保留", "72 保留", "73 S2電壓無", "74 S2電壓過高", "75 S2電壓過低",
    "76 S2頻率過高", "77 S2頻率過低", "78 S2缺相", "79 S2逆相序", "80 保留", "81 保留", "82 保留", "83 保留", "84 開關正在轉換",
    "85 電池欠壓", "86 電池過壓", "87 定時不開機輸出", "88 定時開機輸出", "89 保留", "90 風機控制輸出", "91 保留", "92 保留"}
    ''' <summary>
    ''' English counterpart of Output_NoSync_C, with "82 Reserved" and "83 Reserved" where the sync
    ''' list names its sync states.
    ''' </summary>
    Public Output_NoSync_E As String() = New String() {"00 Not Used", "01 Custom Combined 1", "02 Custom Combined 2", "03 Custom Combined 3", "04 Custom Combined 4",
    "05 Custom Combined 5", "06 Custom Combined 6", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Common Alarm",
    "12 Common FaultAlarm", "13 Common Warn Alarm", "14 Transition Fault",
    "15 Audible Alarm", "16 Reserved", "17 Genset StartDelay", "18 Genset Stop Delay", "19 Elevator Control", "20 Reserved", "21 Reserved",
    "22 Reserved", "23 S1 Available", "24 S1 unavailable", "25 S2 Available", "26 S2 unavailable", "27 S1 Over Current", "28 S2 Over Current",
    "29 Load End Dead Out", "30 Auto Mode", "31 Manual Mode", "32 GensetStartOutput", "33 Reserved", "34 QS1 Close Control", "35 QS1 Open Control",
    "36 QS2 Close Control", "37 QS2 Open Control", "38 Reserved", "39 Reserved", "40 NEL 1 Trip", "41 NEL 2 Trip", "42 NEL 3 Trip", "43 Reserved",
    "44 Reserved", "45 QS1 Closed Input", "46 QS2 Closed Input", "47 S1 Genset Start", "48 S2 Genset Start", "49 ATS Power L1", "50 ATS Power L2",
    "51 ATS Power L3", "52 ATS Power N", "53 Remote Control", "54 Input 1 Status", "55 Input 2 Status", "56 Input 3 Status", "57 Input 4 Status",
    "58 Input 5 Status", "59 Input 6 Status", "60 Input 7 Status", "61 Input 8 Status", "62 Input 9 Status", "63 Reserved", "64 S1 Blackout", "65 S1 Over Volt",
    "66 S1 Under Volt", "67 S1 Over Freq ", "68 S1 Under Freq", "69 S1 Loss Of Phase", "70 S1 PhaseSeqWrong", "71 Reserved", "72 Reserved", "73 S2 Blackout",
    "74 S2 Over Volt", "75 S2 Under Volt", "76 S2 Over Freq ", "77 S2 Under Freq", "78 S2 Loss Of Phase", "79 S2 PhaseSeqWrong", "80 Reserved", "81 Reserved",
    "82 Reserved", "83 Reserved", "84 Switching", "85 Battery UnderVolt", "86 Battery OverVolt", "87 Gen Inhibit Work", "88 SchedulerGenStart", "89 Reserved",
    "90 Fan control", "91 Reserved", "92 Reserved"}
#End Region

#Region "发电机组开机方式"
    ''' <summary>
    ''' Index 3 is the unused choice and comes last, whereas the parity and temperature lists put
    ''' their unused choice at 0.
    ''' </summary>
    Public StartType_C As String() = New String() {"循环开机", "主备开机", "均衡运行时间开机", "无"}
    Public StartType_TW As String() = New String() {"循環開機", "主備開機", "均衡運行時間開機", "無"}
    Public StartType_E As String() = New String() {"Cycle Gens", "Master-Slave Gens", "Balance GensHours", "Not Used"}
#End Region

#Region "带载能力状态"
    ''' <summary>
    ''' Index 0 is off load and 1 is on load.
    ''' </summary>
    Public DaiZai_C As String() = New String() {"不带载", "带载"}
    Public DaiZai_TW As String() = New String() {"不帶載", "帶載"}
    Public DaiZai_E As String() = New String() {"Off Load", "On Load"}
#End Region

#Region "定时开机"
    ''' <summary>
    ''' Repeat periods in order: 0 monthly, 1 weekly, 2 daily.
    ''' </summary>
    Public Cycle_C As String() = New String() {"每月", "每周", "每天"}
    Public Cycle_TW As String() = New String() {"每月", "每周", "每天"}
    Public Cycle_E As String() = New String() {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Seven weekdays starting with Sunday at 0, the same order as System.DayOfWeek, so a DayOfWeek
    ''' value converted to Integer indexes this list directly.
    ''' </summary>
    Public Week_C As String() = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW As String() = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E As String() = New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Thirty-one days where index 0 is the 1st, so day d sits at d - 1. For d = 21, index 20 gives
    ''' "21号" here and "21st" in Day_E.
    ''' </summary>
    Public Day_C As String() = New String() {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号",
        "16号", "17号", "18号", "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW As String() = New String() {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號",
        "16號", "17號", "18號", "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    ''' <summary>
    ''' The English ordinal suffixes are written into each string, so the code needs no suffix rule.
    ''' </summary>
    Public Day_E As String() = New String() {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th",
        "16th", "17th", "18th", "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}
#End Region

#Region ""
    ''' <summary>
    ''' Index 0 is a definite-time delay and 1 an inverse-time delay.
    ''' </summary>
    Public DelayType_C As String() = New String() {"定时限延时", "反时限延时"}
    Public DelayType_TW As String() = New String() {"定時限延時", "反時限延時"}
    Public DelayType_E As String() = New String() {"Definite Time", "InverseDefinite"}
#End Region

#Region ""
    ''' <summary>
    ''' Two over-current actions: 0 warns and 1 trips.
    ''' </summary>
    Public Action_OverCurrent_C As String() = New String() {"警告", "跳闸"}
    Public Action_OverCurrent_TW As String() = New String() {"警告", "跳閘"}
    Public Action_OverCurrent_E As String() = New String() {"Warn", "Trip"}
#End Region

#Region "Modbus波特率"
    ''' <summary>
    ''' There is one list only, since the rates read the same in any language. Index 0 is 2400 bps
    ''' and each step doubles the rate, reaching 19200 at index 3.
    ''' </summary>
    Public Bit_C As String() = New String() {"2400bps", "4800bps", "9600bps", "19200bps"}
#End Region

#Region "S1状态"
    ''' <summary>
    ''' Ten S1 status texts. Entries 0 and 2 share the English text "S1 Available" while their
    ''' Chinese texts differ, so only the index tells these two states apart.
    ''' </summary>
    Public Status_S1_C As String() = New String() {"S1正常鉴别", "S1异常鉴别", "S1电压正常", "S1电压无", "S1过压", "S1欠压", "S1过频", "S1欠频", "S1缺相", "S1逆相序"}
    Public Status_S1_TW As String() = New String() {"S1正常鑒別", "S1異常鑒別", "S1電壓正常", "S1電壓無", "S1過壓", "S1欠壓", "S1過頻", "S1欠頻", "S1缺相", "S1逆相序"}
    Public Status_S1_E As String() = New String() {"S1 Available", "S1 Unavailable", "S1 Available", "S1 Blackout", "S1 Over Volt", "S1 Under Volt", "S1 Over Freq ", "S1 Under Freq", "S1 Phase Loss", "S1Inv.PhaseSeq"}
#End Region

#Region "S2状态"
    ''' <summary>
    ''' Same layout as Status_S1_* with S2 in place of S1, so one index means the same state for
    ''' either source.
    ''' </summary>
    Public Status_S2_C As String() = New String() {"S2正常鉴别", "S2异常鉴别", "S2电压正常", "S2电压无", "S2过压", "S2欠压", "S2过频", "S2欠频", "S2缺相", "S2逆相序"}
    Public Status_S2_TW As String() = New String() {"S2正常鑒別", "S2異常鑒別", "S2電壓正常", "S2電壓無", "S2過壓", "S2欠壓", "S2過頻", "S2欠頻", "S2缺相", "S2逆相序"}
    Public Status_S2_E As String() = New String() {"S2 Available", "S2 Unavailable", "S2 Available", "S2 Blackout", "S2 Over Volt", "S2 Under Volt", "S2 Over Freq ", "S2 Under Freq", "S2 Phase Loss", "S2Inv.PhaseSeq"}
#End Region

#Region "发电机组(local)"
    ''' <summary>
    ''' Twelve generator status texts with the last two reserved. Several entries carry a trailing
    ''' space, and that space is part of the stored text.
    ''' </summary>
    Public Status_Gen_C As String() = New String() {"开机延时", "停机延时", "定时不开机 ", "定时巡检开机", "S1循环开机 ", "S2循环开机 ", "S1发电机组开机", "S2发电机组开机", "发电机组开机", "发电机组待机", "保留", "保留"}
    Public Status_Gen_TW As String() = New String() {"啟動延時", "停機延時", "定時不啟動", "定時巡檢啟動", "S1循環啟動", "S2循環啟動", "S1發電機啟動", "S2發電機啟動", "發電機啟動", "發電機待機", "保留", "保留"}
    Public Status_Gen_E As String() = New String() {"Genset StartDelay", "GensetReturnDelay ", "ScheduleNotWork", "Schedule Work", "Gen1 Cycle Run", "Gen2 Cycle Run", "S1 Genset Working", "S2 Genset Working", "Genset Working", "Genset Standby", "Reserved", "Reserved"}
#End Region

#Region "ATS状态"
    ''' <summary>
    ''' Thirty-three ATS status texts. Indexes 0 to 18 name states and 19 to 32 are reserved, so any
    ''' status index up to 32 finds an entry.
    ''' </summary>
    Public Status_ATS_C As String() = New String() {"准备转换", "QS1正在合闸", "QS1正在分闸", "QS2正在合闸", "QS2正在分闸", "转换间隔 ", "QS1再扣合闸", "QS1再扣分闸",
    "QS2再扣合闸", "QS2再扣分闸", "等待同步 ", "QS1同步合闸", "QS2同步合闸", "等待QS1 PF输入", "等待QS2 PF输入", "电梯延时", "S1带载供电", "S2带载供电", "负载断开", "保留",
    "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Traditional-character counterpart of Status_ATS_C, with the same 33 positions.
    ''' </summary>
    Public Status_ATS_TW As String() = New String() {"準備切換", "QS1正在投入", "QS1正在切離", "QS2正在投入", "QS2正在切離", "切換間隔", "QS1再次投入", "QS1再次切離",
    "QS2再次投入", "QS2再次切離", "等待同步", "QS1同步投入", "QS2同步投入", "等待QS1 PF輸入", "等待QS2 PF輸入", "電梯延時", "S1有載供電", "S2有載供電", "負載斷開", "保留",
    "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' English counterpart of Status_ATS_C, with "Reserved" from index 19 onward.
    ''' </summary>
    Public Status_ATS_E As String() = New String() {"Ready to Transfer", "Closing QS1", "Opening QS1", "Closing QS2", "Opening QS2", "Transfer Rest", "Closing QS1 Again", "Opening QS1 Again",
    "Closing QS2 Again", "Opening QS2 Again", "Waiting For Sync", "Sync Closing QS1", "Sync Closing QS2", "Waiting QS1 PF", "Waiting QS2 PF", "Elevator Delay", "S1 On Load", "S2 On Load", "Offload", "Reserved",
    "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}
#End Region

#Region ""
    ''' <summary>
    ''' Index 0 keeps the previous mode, 1 is manual and 2 is automatic.
    ''' </summary>
    Public SDModule_C As String() = New String() {"保持", "手动", "自动"}
    Public SDModule_TW As String() = New String() {"保持", "手動", "自動"}
    Public SDModule_E As String() = New String() {"Last Mode", "Manual Mode", "Auto Mode"}
#End Region

#Region ""
    ''' <summary>
    ''' The C and TW lists hold identical strings, and index 2 stands for a language other than
    ''' Chinese or English.
    ''' </summary>
    Public Language_C As String() = New String() {"中文", "英文", "其它"}
    Public Language_TW As String() = New String() {"中文", "英文", "其它"}
    Public Language_E As String() = New String() {"Chinese", "English", "Other"}
#End Region

#Region ""
    ''' <summary>
    ''' Month m sits at index m - 1. This group is declared in C, E, TW order rather than the usual
    ''' C, TW, E, which makes no difference to lookup by field name.
    ''' </summary>
    Public Str_Month_C As String() = New String() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    Public Str_Month_E As String() = New String() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
    Public Str_Month_TW As String() = New String() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
#End Region

#Region ""
    ''' <summary>
    ''' Index 0 selects running time and 1 selects a date.
    ''' </summary>
    Public TimeType_C As String() = New String() {"运行时间", "日期"}
    Public TimeType_E As String() = New String() {"Running Time", "Date"}
    Public TimeType_TW As String() = New String() {"運行時間", "日期"}
#End Region

#Region "维护警告动作"
    ''' <summary>
    ''' Index 0 disables the action, 1 warns and 2 shuts down.
    ''' </summary>
    Public Maintenance_Action_C As String() = New String() {"无效", "警告", "停机"}
    Public Maintenance_Action_TW As String() = New String() {"無效", "警告", "停機"}
    Public Maintenance_Action_E As String() = New String() {"Not used", "Warn", "Shutdown"}
#End Region

#Region "ATS转换型号"
    ''' <summary>
    ''' Index 0 is key-operated switching and 1 is automatic switching.
    ''' </summary>
    Public ATS_Action_C As String() = New String() {"按键转换", "自动转换"}
    Public ATS_Action_TW As String() = New String() {"按鍵轉換", "自動轉換"}
    Public ATS_Action_E As String() = New String() {"Key Switch", "Auto Switch"}
#End Region

#Region "温度"
    ''' <summary>
    ''' The leading digit equals the index: 0 not used, 1 PT100, 2 custom curve.
    ''' </summary>
    Public Temperature_C As String() = New String() {"0 不使用", "1 PT100", "2 自定义曲线"}
    Public Temperature_TW As String() = New String() {"0 不使用", "1 PT100", "2 自定義曲線"}
    Public Temperature_E As String() = New String() {"0 Not Used", "1 PT100", "2 Custom Curve"}
#End Region

#Region "info_Text"
    ''' <summary>
    ''' Messages read through the info_Text enum. Pieces joined with &amp; vbCrLf &amp; form one
    ''' element, so entry 12 is a single two-line prompt and the list holds exactly 74 entries even
    ''' though it has more string literals. Entries 15 to 17 have spaces between their characters
    ''' and around them, and those spaces are part of the text.
    ''' </summary>
    Public info_Text_C As String() = New String() {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!",
        "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?",
        "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ",
        "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", _
        "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误",
        "保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?",
        "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!",
        "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警",
        "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出HAT600吗?", "输入传感器名称,如：温度传感器2", _
        "已经打开此程序!", "打印完毕!", "打印发生错误!", _
        "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", _
        "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", _
        "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "文件保存失败"}
    ''' <summary>
    ''' Traditional-character counterpart of info_Text_C with the same 74 positions. Entry 12 is
    ''' likewise one element joined with vbCrLf.
    ''' </summary>
    Public info_Text_TW As String() = New String() {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!",
    "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?",
    "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ",
    "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!",
    "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤",
    "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在",
    "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?",
    "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!",
    "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警",
    "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2",
    "已經打開此程序!", "打印完畢!", "打印發生錯誤!",
    "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制",
    "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家",
    "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "文件保存失敗"}
    ''' <summary>
    ''' English counterpart of info_Text_C. Entry 12 joins three literals, and entries 20, 54 and 71
    ''' join two each, with vbCrLf. Each joined entry is still a single element, so every position
    ''' lines up with its info_Text value.
    ''' </summary>
    Public info_Text_E As String() = New String() {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "Open the document come amiss!",
    "Info", "Warn", "Error", "The data reads to complete!", "The data writes in to complete!", "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf &
    "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?",
    "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", " ELRCTRICAL TRIP ",
    "About", "The options of the same hases already exist to input.",
    "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!", "Clear eventLog failure!",
    "Clear eventLog complete!",
    "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err",
    "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete",
    "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!",
    "Trip not Stop", _
    "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop",
    "Shutdown", "Trip and Stop", "Network detect is failed!", " ELRCTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temperature Warn).", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?",
    "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!",
    "User defined labels of the following new characters, you can write " & vbCrLf &
    "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat",
    "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer",
    "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point cannot be less than the previous", "Confirmed to delete?", "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Save failure"}
#End Region

End Module
