''' <summary>
''' Reads the controller's event log into the module-level EventRecord array as display strings, and
''' can clear the log. ReadEventlogF first reads a two-word header holding the record count and a
''' split index. It then reads every record as a block of 19 words and decodes the packed bytes of
''' each through the lookup tables at the bottom of the module. Finally it reorders the array and
''' raises ReadOverEvent. ClearEvent zeroes the same two header words and raises Clear_Event. Each
''' table comes as a simplified Chinese, traditional Chinese and English set, and all three are
''' handed together to Common_660.GetDisplayStr.
''' </summary>
Module Mod_Event
    ''' <summary>
    ''' &amp;H2710 is 10000 decimal, so the count is at 10000, the split index at 10001, and the
    ''' records start at 10002.
    ''' </summary>
    Public Const EventAddr As UInt32 = &H2710 'Name:Event Record ADDR ; Format:Decimal
    ''' <summary>
    ''' Word offsets inside one record, added to the record's start offset i in InData; where a word
    ''' packs two values, the decoder splits it into its low and high byte.
    ''' </summary>
    Public Enum Event_Index As Integer
        事件 = 0
        年月 = 1
        日时 = 2
        分秒 = 3
        VA1 = 4
        VB1 = 5
        VC1 = 6
        VA2 = 7
        VB2 = 8
        VC2 = 9
        IA = 10
        IB = 11
        IC = 12
        频率1 = 13
        频率2 = 14
        功率因数 = 15
        功率低位 = 16
        功率高位 = 17
        S1S2电压情况 = 18
        VA3 = 19
        VB3 = 20
        VC3 = 21
        频率3 = 22
        S3电压情况 = 23
    End Enum
    ''' <summary>
    ''' Every field holds formatted display text rather than a raw number, so callers can show it
    ''' directly.
    ''' </summary>
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventTime As String
        Dim VA1 As String
        Dim VB1 As String
        Dim VC1 As String
        Dim VA2 As String
        Dim VB2 As String
        Dim VC2 As String
        Dim IA As String
        Dim IB As String
        Dim IC As String
        Dim Frequency1 As String
        Dim Frequency2 As String
        Dim PF As String
        Dim kW As String
        Dim VoltStatus1 As String
        Dim VoltStatus2 As String
        Dim VA3 As String
        Dim VB3 As String
        Dim VC3 As String
        Dim Frequency3 As String
        Dim VoltStatus3 As String
    End Structure
    ''' <summary>
    ''' Rebuilt by each ReadEventlogF call; an empty log still leaves one element with every field
    ''' Nothing.
    ''' </summary>
    Public EventRecord() As _EventRecord
    Public Event ReadOverEvent()
    Public Event Clear_Event()

    ''' <summary>
    ''' Returns False, leaving EventRecord untouched, if either read fails; ReadOverEvent is raised
    ''' only when at least one record was decoded.
    ''' </summary>
    Public Function ReadEventlogF() As Boolean
        ' Must match the record size the device uses, because it sets both the read length and the
        ' loop step; offsets in Event_Index past 18 are not read.
        Dim EventLen As Short = 19 ''Name:Event Record Len ; Format:Decimal
        Dim i As Short, j As Short
        Dim EventNum As Short, lastadd As Short
        ' Reads the two header words into InData, which the later read overwrites, so both values
        ' are copied out first.
        If Not Common_660.ReadWriteData(NorleNix.Common.ModAddr, 3, EventAddr, 2, 0, -1, 100) Then Return False
        EventNum = InData(0)
        lastadd = CType(InData(1), UInt16)
        ' Returns before ReadOverEvent is raised, so an empty log fires no event.
        If EventNum = 0 Then '' 当报警记录为0时
            ReDim EventRecord(0)
            Return True
        End If
        ' One block read for all records, e.g. 5 records fetch 95 words starting at 10002.
        If Not Common_660.ReadWriteData(NorleNix.Common.ModAddr, 3, EventAddr + 2, EventLen * EventNum, 0, 10, 90) Then Return False
        ReDim EventRecord(EventNum - 1)
        j = 0
        ' i is the first word of record j, so i = j * 19.
        For i = 0 To EventNum * EventLen - 1 Step EventLen          ''前一半个字节为类型，低一半事件号
            ' The high byte of word 0 picks the event type, and the low byte indexes the matching
            ' info table; e.g. &H0203 gives type 2 and the fault table's entry 3.
            EventRecord(j).EventType = Common_660.GetDisplayStr(Event_Type_C, Event_Type_TW, Event_Type_E, (InData(i + CType(Event_Index.事件, UInt16)) >> 8))
            ' A high byte outside 0 to 3 leaves EventItem as Nothing.
            Select Case InData(i + CType(Event_Index.事件, UInt16)) >> 8
                Case 0
                    EventRecord(j).EventItem = Common_660.GetDisplayStr(动作_Info_C, 动作_Info_TW, 动作_Info_E, InData(i + CType(Event_Index.事件, UInt16)) And &HFF)
                Case 1
                    EventRecord(j).EventItem = Common_660.GetDisplayStr(警告_Info_C, 警告_Info_TW, 警告_Info_E, InData(i + CType(Event_Index.事件, UInt16)) And &HFF)
                Case 2
                    EventRecord(j).EventItem = Common_660.GetDisplayStr(故障_Info__C, 故障_Info_TW, 故障_Info_E, InData(i + CType(Event_Index.事件, UInt16)) And &HFF)
                Case 3
                    EventRecord(j).EventItem = Common_660.GetDisplayStr(操作_Info_C, 操作_Info_TW, 操作_Info_E, InData(i + CType(Event_Index.事件, UInt16)) And &HFF)
            End Select
            With EventRecord(j)
                ' The year is taken from the low byte of word 1 and the month from its high byte,
                ' with the same low/high split for day/hour and minute/second. Each part is padded
                ' to two digits, and "20" is put before the year. E.g. word 1 = &H0718 gives 24
                ' and 7, so "2024-07-…".
                .EventTime = "20" & Microsoft.VisualBasic.Right(Format(InData(i + CType(Event_Index.年月, UInt16)) And &HFF, "00"), 2) & "-" & _
                        Microsoft.VisualBasic.Right(Format(InData(i + CType(Event_Index.年月, UInt16)) >> 8, "00"), 2) & "-" & _
                        Microsoft.VisualBasic.Right(Format(InData(i + CType(Event_Index.日时, UInt16)) And &HFF, "00"), 2) & " " & _
                        Microsoft.VisualBasic.Right(Format(InData(i + CType(Event_Index.日时, UInt16)) >> 8, "00"), 2) & ":" & _
                        Microsoft.VisualBasic.Right(Format(InData(i + CType(Event_Index.分秒, UInt16)) And &HFF, "00"), 2) & ":" & _
                        Microsoft.VisualBasic.Right(Format(InData(i + CType(Event_Index.分秒, UInt16)) >> 8, "00"), 2)
            End With
            ' Voltages are shown as the raw register value with no scaling.
            EventRecord(j).VA1 = CStr(InData(i + CType(Event_Index.VA1, UInt16)))       ''A相电压
            EventRecord(j).VB1 = CStr(InData(i + CType(Event_Index.VB1, UInt16)))       ''B相电压
            EventRecord(j).VC1 = CStr(InData(i + CType(Event_Index.VC1, UInt16)))       ''C相电压
            EventRecord(j).VA2 = CStr(InData(i + CType(Event_Index.VA2, UInt16)))       ''A相电压
            EventRecord(j).VB2 = CStr(InData(i + CType(Event_Index.VB2, UInt16)))       ''B相电压
            EventRecord(j).VC2 = CStr(InData(i + CType(Event_Index.VC2, UInt16)))       ''C相电压
            ' Currents carry one implied decimal: 1234 becomes "123.4".
            EventRecord(j).IA = Format(InData(i + CType(Event_Index.IA, UInt16)) / 10, "0.0")          ''IA相电流
            EventRecord(j).IB = Format(InData(i + CType(Event_Index.IB, UInt16)) / 10, "0.0")          ''IB相电流
            EventRecord(j).IC = Format(InData(i + CType(Event_Index.IC, UInt16)) / 10, "0.0")          ''IC相电流
            ' Frequencies carry two implied decimals: 5000 becomes "50.00".
            EventRecord(j).Frequency1 = Format(InData(i + CType(Event_Index.频率1, UInt16)) / 100, "0.00")      ''频率
            EventRecord(j).Frequency2 = Format(InData(i + CType(Event_Index.频率2, UInt16)) / 100, "0.00")      ''频率
            ' The power factor word goes through NorleNix.SharedFun.Cint16 before being divided by
            ' 100 with two decimals.
            EventRecord(j).PF = Format(NorleNix.SharedFun.Cint16(InData(i + CType(Event_Index.功率因数, UInt16))) / 100, "0.00")     ''功率因数
            ' The high word times 65536 plus the low word rebuilds the 32-bit value (high 1, low 2
            ' gives 65538), which goes through Cint32 and is then divided by 10.
            EventRecord(j).kW = Format(NorleNix.SharedFun.Cint32((InData(i + CType(Event_Index.功率高位, UInt16)) * 65536.0 + InData(i + CType(Event_Index.功率低位, UInt16)))) / 10, "0.0")     ''有功功率
            ' One status word carries both sources: the low byte indexes the S1 table and the high
            ' byte the S2 table.
            EventRecord(j).VoltStatus1 = Common_660.GetDisplayStr(Volt_status1_C, Volt_status1_TW, Volt_status1_E, InData(i + CType(Event_Index.S1S2电压情况, UInt16)) And &HFF)
            EventRecord(j).VoltStatus2 = Common_660.GetDisplayStr(Volt_status2_C, Volt_status2_TW, Volt_status2_E, InData(i + CType(Event_Index.S1S2电压情况, UInt16)) >> 8)
            j = j + 1
        Next
        ' Below 199 records the whole array is reversed. At 199 or more it is treated as split at
        ' lastadd, unless lastadd is 0.
        If EventNum < 199 Then
            Array.Reverse(EventRecord)
        ElseIf lastadd = 0 Then
            Array.Reverse(EventRecord)
        Else
            ' Each side of the split is reversed on its own; e.g. with 200 records and lastadd 3,
            ' positions 0..2 become 2,1,0 and 3..199 become 199..3. lastadd must not exceed
            ' EventNum, or Array.Reverse throws.
            Array.Reverse(EventRecord, 0, lastadd)
            Array.Reverse(EventRecord, lastadd, EventNum - lastadd)
        End If
        RaiseEvent ReadOverEvent()
        Return True
    End Function
    ''' <summary>
    ''' Writes to slave address 0 rather than ModAddr. If the first write fails the second is not
    ''' tried, and Clear_Event is raised only after both succeed.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        ' Zeroing the count word makes the next ReadEventlogF take its empty-log path.
        If Not Common_660.ReadWriteData(0, 6, EventAddr, 0, 0, -1, 100) Then Return False
        If Not Common_660.ReadWriteData(0, 6, EventAddr + 1, 0, 0, -1, 100) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function
    ''' <summary>
    ''' The event type tables are indexed by the high byte of record word 0. The three languages in
    ''' each table group share one index, so entries must be added or moved in all three at once to
    ''' keep them aligned.
    ''' </summary>
    Public Event_Type_C() As String = New String() {"动作事件", "警告事件", "故障事件", "操作事件"}
    Public Event_Type_TW() As String = New String() {"動作事件", "警告事件", "故障事件", "操作事件"}
    Public Event_Type_E() As String = New String() {"Action Event", "Warn Event", "Fault Event", "Operation Event"}
    ''' <summary>
    ''' Action table, indexed by the low byte when the type is 0.
    ''' </summary>
    Public 动作_Info_C() As String = New String() {"QS1合闸输出", "QS2合闸输出", "分闸输出", "QS1同步合闸", "QS2同步合闸", "NEL1卸载", "NEL2卸载", "NEL3卸载", "发电机组开机", "S1发电机组开机", "S2发电机组开机", "发电机组停机", "S1发电机组停机", "S2发电机组停机", "自动模式", "手动模式", "就地模式", "保留", "BPS1合闸输出", "BPS2合闸输出", "旁路分闸输出", "BPS1同步合闸", "BPS2同步合闸", "保留", "保留"}
    Public 动作_Info_TW() As String = New String() {"QS1合閘輸出", "QS2合閘輸出", "分閘輸出", "QS1同步合閘", "QS2同步合閘", "NEL1卸載", "NEL2卸載", "NEL3卸載", "發電機組開機", "S1發電機組開機", "S2發電機組開機", "發電機組停機", "S1發電機組停機", "S2發電機組停機", "自動模式", "手動模式", "就地模式", "保留", "BPS1合閘輸出", "BPS2合閘輸出", "旁路分閘輸出", "BPS1同步合閘", "BPS2同步合閘", "保留", "保留"}
    Public 动作_Info_E() As String = New String() {"QS1 Closing ", "QS2 Closing", "Main Opening", "QS1 Sync Closing", "QS2 Sync Closing", "NEL 1 UnLoad", "NEL 2 UnLoad", "NEL 3 UnLoad", "Genset Start", "S1 Genset Start", "S2 Genset Start", "Genset Stop", "S1 Genset Stop", "S2 Genset Stop", "Auto Mode", "Manual Mode", "Local Mode", "Reserved", "BPS1 Closing ", "BPS2 Closing", "Bypass Opening", "BPS1 Sync Closing", "BPS2 Sync Closing", "Reserved", "Reserved"}

    ''' <summary>
    ''' Warning table, used for type 1.
    ''' </summary>
    Public 警告_Info_C() As String = New String() {"S1负载过流警告", "S2负载过流警告", "强制分断警告报警", "电池欠压警告", "电池过压警告", "同步失败警告", "开关输出电压异常警告", "母线电压异常警告"}
    Public 警告_Info_TW() As String = New String() {"S1負載過流警告", "S2負載過流警告", "強制分斷警告報警", "電池欠壓警告", "電池過壓警告", "同步失敗警告", "開關輸出電壓異常警告", "母線電壓異常警告"}
    Public 警告_Info_E() As String = New String() {"S1 OverCurrent Warn", "S2 OverCurrent Warn", "Forced Open Warn", "Battery Under Volt", "Battery Over Volt", "Sync Fail Warn", "SW Output Volt Warn", "Bus Volt Abnormal"}

    ''' <summary>
    ''' Fault table, used for type 2.
    ''' </summary>
    Public 故障_Info__C() As String = New String() {"S1合闸失败", "S1分闸失败", "S2合闸失败", "S2分闸失败", "S1负载过流跳闸", "S2负载过流跳闸", "强制分断故障", "S1发电机组故障", "S2发电机组故障", "开关脱扣报警", "同步失败故障", "两路同时合闸故障", "S1负载端无电故障", "S2负载端无电故障", "开关输出电压异常故障", "S1开关脱扣报警", "S2开关脱扣报警"}
    Public 故障_Info_TW() As String = New String() {"S1合閘失敗", "S1分閘失敗", "S2合閘失敗", "S2分閘失敗", "S1負載過流跳閘", "S2負載過流跳閘", "強制分斷故障", "S1發電機組故障", "S2發電機組故障", "開關脫扣報警", "同步失敗故障", "兩路同時合閘故障", "S1負載端無電故障", "S2負載端無電故障", "開關輸出電壓異常故障", "S1開關脫扣報警", "S2開關脫扣報警"}
    '如果要改动的话，要在这里改，要把开关输出电压异常故障改到 14
    Public 故障_Info_E() As String = New String() {"S1 Failed to Close ", "S1 Failed to Open ", "S2 Failed to Close ", "S2 Failed to Open ", "S1 OverCurrent Trip", "S2 OverCurrent Trip", "Forced Open Fault", "S1 Genset Fault", "S2 Genset Fault", "Switch Trip Alarm", "Sync Fail Fault", "Simult. Dual Close", "S1 Load End Dead", "S2 Load End Dead", "SW Output Volt Fault", "S1 Switch Trip Alarm", "S2 Switch Trip Alarm"}

    ''' <summary>
    ''' Operation table, used for type 3.
    ''' </summary>
    Public 操作_Info_C() As String = New String() {"手动操作MS1合闸", "手动操作MS2合闸", "手动操作主开关分闸", "保留", "手动操作BPS1合闸", "手动操作BPS2合闸", "手动操作旁路分闸", "保留", "保留", "保留", "保留", "遥控操作MS1合闸", "遥控操作MS2合闸", "遥控操作主开关分闸", "保留", "遥控操作BPS1合闸", "遥控操作BPS2合闸", "遥控操作旁路分闸", "保留", "保留", "保留", "保留"}
    Public 操作_Info_TW() As String = New String() {"手動操作MS1合閘", "手動操作MS2合閘", "手動操作主開關分閘", "保留", "手動操作BPS1合閘", "手動操作BPS2合閘", "手動操作旁路分閘", "保留", "保留", "保留", "保留", "遙控操作MS1合閘", "遙控操作MS2合閘", "遙控操作主開關分閘", "保留", "遙控操作BPS1合閘", "遙控操作BPS2合閘", "遙控操作旁路分閘", "保留", "保留", "保留", "保留"}
    Public 操作_Info_E() As String = New String() {"Manual Key MS1 Close", "Manual Key MS2 Close", "Manual Key Main Open", "Reserved", "ManualKey BPS1 Close", "ManualKey BPS2 Close", "ManualKey BypassOpen", "Reserved", "Reserved", "Reserved", "Reserved", "Remote Key MS1 Close", "Remote Key MS2 Close", "Remote Key Main Open", "Reserved", "RemoteKey BPS1 Close", "RemoteKey BPS2 Close", "RemoteKey BypassOpen", "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' Indexed by the low byte of record word 18; the S2 tables below use its high byte.
    ''' </summary>
    Public Volt_status1_C() As String = New String() {"S1正常鉴别", "S1异常鉴别", "S1电压正常", "S1电压无", "S1过压", "S1欠压", "S1过频", "S1欠频", "S1缺相", "S1逆相序"}
    Public Volt_status1_TW() As String = New String() {"S1正常鑒別", "S1異常鑒別", "S1電壓正常", "S1電壓無", "S1過壓", "S1欠壓", "S1過頻", "S1欠頻", "S1缺相", "S1逆相序"}
    Public Volt_status1_E() As String = New String() {"S1 Available", "S1 Unavailable", "S1 Available", "S1 Blackout", "S1 Over Volt", "S1 Under Volt", "S1 Over Freq ", "S1 Under Freq", "S1 Phase Loss", "S1Inv.PhaseSeq"}

    Public Volt_status2_C() As String = New String() {"S2正常鉴别", "S2异常鉴别", "S2电压正常", "S2电压无", "S2过压", "S2欠压", "S2过频", "S2欠频", "S2缺相", "S2逆相序"}
    Public Volt_status2_TW() As String = New String() {"S2正常鑒別", "S2異常鑒別", "S2電壓正常", "S2電壓無", "S2過壓", "S2欠壓", "S2過頻", "S2欠頻", "S2缺相", "S2逆相序"}
    Public Volt_status2_E() As String = New String() {"S2 Available", "S2 Unavailable", "S2 Available", "S2 Blackout", "S2 Over Volt", "S2 Under Volt", "S2 Over Freq ", "S2 Under Freq", "S2 Phase Loss", "S2Inv.PhaseSeq"}

End Module
