' Reads the device's stored event log into EventRecord, and can clear it. ReadEventlogF first
' reads two words at EventAddr (the record count and the history index). It then reads count
' blocks of 19 words starting two words later, decodes each block into display text, reorders the
' array using the index, and raises ReadOverEvent. Type, item and voltage-status text comes from
' the parallel Chinese, Traditional Chinese and English tables at the end, chosen by byte codes
' and passed to GetDisplayStr. ClearEvent writes zero to the count and index words, then raises
' Clear_Event.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module    Mod_Event
    ''' <summary>
    ''' 最多保存200个历史事件记录，当有新事件时，最早的一条记录自动被清除
    ''' 读取事件时，由于一次通讯能传输的字节数有限，
    ''' </summary>
    ''' <remarks></remarks>
    Public Const EventAddr As UInteger = &H2710 '历史事件第一条 10000
    ''' <summary>
    ''' Replaced by ReDim on every successful read, so callers should read it after ReadOverEvent
    ''' fires. If a ReadWriteData call fails before the ReDim, the previous contents stay in place.
    ''' </summary>
    Public EventRecord() As _EventRecord

    ''' <summary>
    ''' Every field holds finished display text rather than raw words, so the decoding is done once
    ''' in ReadEventlogF.
    ''' </summary>
    Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventTime As String

        ''' <summary>
        ''' Voltages are the raw word converted straight to text, with no scaling, unlike the
        ''' currents and frequencies.
        ''' </summary>
        Public VA1 As String
        Public VB1 As String
        Public VC1 As String

        Public VA2 As String
        Public VB2 As String
        Public VC2 As String


        Public IA As String
        Public IB As String
        Public IC As String

        Public Frequency1 As String
        Public Frequency2 As String
        Public PF As String
        Public kW As String

        Public VoltStatus1 As String
        Public VoltStatus2 As String
        '----------------------------
        Public VA3 As String
        ''' <summary>
        ''' ReadEventlogF never assigns VA3 through VoltStatus3. Because each ReDim creates fresh
        ''' elements, these fields stay Nothing.
        ''' </summary>
        Public VB3 As String
        Public VC3 As String

        Public Frequency3 As String

        Public VoltStatus3 As String
    End Structure


    'index of  some page data
    Enum Event_Index
        事件 = 0
        年月
        日时
        分秒
        ''' <summary>
        ''' The members from 事件 to S1S2电压情况 take the values 0 to 18, which match the word offsets
        ''' used inside each 19-word block in ReadEventlogF. The members from VA3 onward fall beyond
        ''' that block.
        ''' </summary>
        VA1
        VB1
        VC1
        VA2
        VB2
        VC2
        IA
        IB
        IC
        频率1
        频率2
        功率因数
        功率低位
        功率高位
        S1S2电压情况
        VA3
        VB3
        VC3
        频率3
        S3电压情况
    End Enum

    ''' <summary>
    ''' Raised only after a non-empty log has been fully decoded and reordered. It is not raised on
    ''' the zero-record path or on failure.
    ''' </summary>
    Public Event ReadOverEvent()

    Public Function ReadEventlogF() As Boolean
        Dim NeedLen As Short = 19 '每条事件记录占19个字
        Dim TotalNum As Short, Startindex As Short
        Dim HistoryIndex As Short '历史事件索引
        Dim i As Short
        ' The count must come first, because the size of the second read and of the array both
        ' depend on it.
        If ReadWriteData(ModAddr, 3, EventAddr, 2, 0) = False Then Return False
        TotalNum = InData(0) '总事件数
        HistoryIndex = InData(1)  '历史事件索引
        If TotalNum = 0 Then
            ' An empty log still leaves one default element, so EventRecord is never Nothing after
            ' this path.
            ReDim EventRecord(0)
            Return True
        End If

        ' Each record takes NeedLen words, so 3 records need 57 words starting at EventAddr + 2,
        ' just past the count and index words.
        If ReadWriteData(ModAddr, 3, EventAddr + 2, NeedLen * TotalNum, 0, 10, 90) = False Then Return False
        ReDim EventRecord(TotalNum - 1)
        i = 0
        ' Startindex moves by 19 words per record while i counts records. For example, record 2
        ' starts at InData(38).
        For Startindex = 0 To (TotalNum * NeedLen - 1) Step NeedLen

            ' Word 0 packs two codes: the high byte is the event type (0 to 3) and the low byte is
            ' the item within that type. For example, &H0205 gives type 2, a fault, and item 5 in
            ' the fault tables.
            EventRecord(i).EventType = GetDisplayStr(Event_Type_C, Event_Type_TW, Event_Type_E, InData(Startindex + 0) >> 8)
            ' A type code outside 0 to 3 matches no case, so EventItem stays Nothing.
            Select Case (InData(Startindex + 0) >> 8)
                Case 0
                    EventRecord(i).EventItem = GetDisplayStr(动作_Info_C, 动作_Info_TW, 动作_Info_E, InData(Startindex + 0) And 255)
                Case 1
                    EventRecord(i).EventItem = GetDisplayStr(警告_Info_C, 警告_Info_TW, 警告_Info_E, InData(Startindex + 0) And 255)
                Case 2
                    EventRecord(i).EventItem = GetDisplayStr(故障_Info__C, 故障_Info_TW, 故障_Info_E, InData(Startindex + 0) And 255)
                Case 3
                    EventRecord(i).EventItem = GetDisplayStr(操作_Info_C, 操作_Info_TW, 操作_Info_E, InData(Startindex + 0) And 255)
            End Select

            ' Three words hold six bytes, each as low byte then high byte: year/month, day/hour,
            ' minute/second. Format "00" plus Right 2 keeps two digits. For example, word 1 =
            ' &H0518 gives low 24 and high 5, which becomes "2024-05".
            EventRecord(i).EventTime = "20" & Right(Format(InData(Startindex + 1) And 255, "00"), 2) & "-" & Right(Format(InData(Startindex + 1) >> 8, "00"), 2) & "-" & Right(Format(InData(Startindex + 2) And 255, "00"), 2) & " " & Right(Format(InData(Startindex + 2) >> 8, "00"), 2) & ":" & Right(Format(InData(Startindex + 3) And 255, "00"), 2) & ":" & Right(Format(InData(Startindex + 3) >> 8, "00"), 2)

            EventRecord(i).VA1 = InData(Startindex + 4)
            EventRecord(i).VB1 = InData(Startindex + 5)
            EventRecord(i).VC1 = InData(Startindex + 6)

            EventRecord(i).VA2 = InData(Startindex + 7)
            EventRecord(i).VB2 = InData(Startindex + 8)
            EventRecord(i).VC2 = InData(Startindex + 9)

            ' Currents are stored in tenths. A raw 123 becomes "12.3".
            EventRecord(i).IA = Format(InData(Startindex + 10) / 10, "0.0")
            EventRecord(i).IB = Format(InData(Startindex + 11) / 10, "0.0")
            EventRecord(i).IC = Format(InData(Startindex + 12) / 10, "0.0")

            ' Frequencies are stored in hundredths. A raw 5000 becomes "50.00".
            EventRecord(i).Frequency1 = Format(InData(Startindex + 13) / 100, "0.00")
            EventRecord(i).Frequency2 = Format(InData(Startindex + 14) / 100, "0.00")

            ' The power factor word goes through Cint16 before the division by 100, unlike the
            ' plain division used for the frequencies.
            EventRecord(i).PF = Format(Cint16(InData(Startindex + 15)) / 100, "0.00")
            ' Power spans two words, with word 17 as the high half and word 16 as the low half.
            ' High 1 and low 0 give 65536, which goes through Cint32 and shows as "6553.6".
            EventRecord(i).kW = Format(Cint32(InData(Startindex + 17) * 65536.0 + InData(Startindex + 16)) / 10, "0.0")

            ' Word 18 packs both status codes: the low byte indexes the S1 tables and the high
            ' byte indexes the S2 tables.
            EventRecord(i).VoltStatus1 = GetDisplayStr(Volt_status1_C, Volt_status1_TW, Volt_status1_E, InData(Startindex + 18) And 255)
            EventRecord(i).VoltStatus2 = GetDisplayStr(Volt_status2_C, Volt_status2_TW, Volt_status2_E, InData(Startindex + 18) >> 8)

            i = i + 1
        Next

        '如果是在写事件时越过最大记录数时，目前事件索引指向从0开始的第一条记录
        If TotalNum < 199 Then
            ' With fewer than 199 records, the whole array is flipped, so the last block read
            ' comes first.
            Array.Reverse(EventRecord)
        Else
            ' Exactly 199 records also lands in this branch. An index of 0 is handled the same as
            ' the short-log case.
            If HistoryIndex = 0 Then
                Array.Reverse(EventRecord)
            Else
                ' The two ranges are flipped separately. For example, with 200 records and index
                ' 50, the order becomes blocks 49 down to 0, then 199 down to 50.
                Array.Reverse(EventRecord, 0, HistoryIndex)
                Array.Reverse(EventRecord, HistoryIndex, TotalNum - HistoryIndex)
            End If
        End If

        RaiseEvent ReadOverEvent()
        Return True
    End Function

    Public Event Clear_Event()
    ''' <summary>
    ''' The count word is written first, then the index word. If the first write fails, the second
    ''' is not attempted and Clear_Event is not raised. Unlike the reads, these writes pass 0
    ''' instead of ModAddr.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        '清除历史事件
        If ReadWriteData(0, 6, EventAddr, 0) = False Then Return False
        '清除事件索引
        If ReadWriteData(0, 6, EventAddr + 1, 0) = False Then Return False

        RaiseEvent Clear_Event()
        Return True
    End Function

    ''' <summary>
    ''' The positions 0 to 3 are the event-type codes from the high byte of word 0. They also select
    ''' which item table the Select Case uses.
    ''' </summary>
    Public Event_Type_C() As String = {"动作事件", "警告事件", "故障事件", "操作事件"}
    Public Event_Type_TW() As String = {"動作事件", "警告事件", "故障事件", "操作事件"}
    Public Event_Type_E() As String = {"Action Event", "Warn Event", "Fault Event", "Operation Event"}

    ''' <summary>
    ''' Each item table is indexed by the low byte of word 0. The Chinese, Traditional Chinese and
    ''' English arrays must keep the same order and length, 17 entries here.
    ''' </summary>
    Public 动作_Info_C() As String = {"QS1合闸输出", _
                                   "QS2合闸输出", _
                                   "QS1分闸输出", _
                                   "QS1同步合闸", _
                                   "QS2同步合闸", _
                                   "NEL1跳闸", _
                                   "NEL2跳闸", _
                                   "NEL3跳闸", _
                                   "发电机组开机", _
                                   "S1发电机组开机", _
                                   "S2发电机组开机", _
                                   "发电机组停机", _
                                   "S1发电机组停机", _
                                   "S2发电机组停机", _
                                   "自动模式", _
                                   "手动模式", _
                                   "QS2分闸输出"}

    Public 动作_Info_TW() As String = {"QS1投入輸出", _
                                        "QS2投入輸出", _
                                        "QS1切離輸出", _
                                        "QS1同步投入", _
                                        "QS2同步投入", _
                                        "NEL1跳脫", _
                                        "NEL2跳脫", _
                                        "NEL3跳脫", _
                                        "發電機啟動", _
                                        "S1發電機啟動", _
                                        "S2發電機啟動", _
                                        "發電機停機", _
                                        "S1發電機停機", _
                                        "S2發電機停機", _
                                        "自動模式", _
                                        "手動模式", _
                                        "QS2切離輸出"}
    Public 动作_Info_E() As String = {"Closing QS1", _
                                    "Closing QS2", _
                                    "Opening QS1", _
                                    "Sync Closing QS1", _
                                    "Sync Closing QS2", _
                                    "NEL 1 Trip", _
                                    "NEL 2 Trip", _
                                    "NEL 3 Trip", _
                                    "Genset Start", _
                                    "S1 Genset Start", _
                                    "S2 Genset Start", _
                                    "Genset Stop", _
                                    "S1 Genset Stop", _
                                    "S2 Genset Stop", _
                                    "Auto Mode", _
                                    "Manual Mode", _
                                    "Opening QS2"}

    ''' <summary>
    ''' Warning tables: 7 entries, indexed by the item code of type 1.
    ''' </summary>
    Public 警告_Info_C() As String = {"S1负载过流警告", "S2负载过流警告", "强制分断警告报警", "电池欠压警告", "电池过压警告", "同步失败警告", "Temp Sensor开路警告"}
    Public 警告_Info_TW() As String = {"S1負載過電流警告", "S2負載過電流警告", "強制分斷警告報警", "電池低電壓警告", "電池過電壓警告", "同步失敗警告", "Temp Sensor开路警告"}
    Public 警告_Info_E() As String = {"S1 OverCurrent Warn", "S2 OverCurrent Warn", "Forced Open Warn", "Battery Under Volt", "Battery Over Volt", "Sync Fail Warn", "Temp Sensor Open"}

    ''' <summary>
    ''' Fault tables: 13 entries, indexed by the item code of type 2.
    ''' </summary>
    Public 故障_Info__C() As String = {"QS1合闸失败", _
                                      "QS1分闸失败", _
                                      "QS2合闸失败", _
                                      "QS2分闸失败", _
                                      "S1负载过流跳闸", _
                                      "S2负载过流跳闸", _
                                      "强制分断故障报警", _
                                      "S1发电机组故障", _
                                      "S2发电机组故障", _
                                      "开关脱扣报警", _
                                      "同步失败故障", _
                                      "S1负载端无电", _
                                      "S2负载端无电"}
    Public 故障_Info_TW() As String = {"QS1投入失敗", _
                                       "QS1切離失敗", _
                                       "QS2投入失敗", _
                                       "QS2切離失敗", _
                                       "S1負載過電流跳脫", _
                                       "S2負載過電流跳脫", _
                                       "強制分斷故障報警", _
                                       "S1發電機故障", _
                                       "S2發電機故障", _
                                       "開關跳脫警報", _
                                       "同步失敗故障", _
                                       "S1負載端無電", _
                                       "S2負載端無電"}
    ''' <summary>
    ''' The last two English entries join words with ChrW(160), a non-breaking space, instead of an
    ''' ordinary space.
    ''' </summary>
    Public 故障_Info_E() As String = {"QS1 Failed to Close ", _
                                     "QS1 Failed to Open ", _
                                     "QS2 Failed to Close ", _
                                     "QS2 Failed to Open ", _
                                     "S1 OverCurrent Trip", _
                                     "S2 OverCurrent Trip", _
                                     "Forced Open Fault", _
                                     "S1 Genset Fault", _
                                     "S2 Genset Fault", _
                                     "Switch Trip Alarm", _
                                     "Sync Fail Fault", _
                                     "S1" & ChrW(160) & "Load" & ChrW(160) & "End Dead", _
                                     "S2" & ChrW(160) & "Load" & ChrW(160) & "End Dead"}

    ''' <summary>
    ''' Operation tables: 8 entries, indexed by the item code of type 3. Positions 3 and 7 hold
    ''' reserved placeholders.
    ''' </summary>
    Public 操作_Info_C() As String = {"手动操作按键分闸", "手动操作按键S1合闸", "手动操作按键S2合闸", "保留", "遥控操作按键分闸", "遥控操作按键S1合闸", "遥控操作按键S2合闸", "保留"}
    Public 操作_Info_TW() As String = {"手動操作按键切離", "手動操作按键S1投入", "手動操作按键S2投入", "保留", "遥控操作按键切離", "遥控操作按键S1投入", "遥控操作按键S2投入", "保留"}
    Public 操作_Info_E() As String = {"Manual Key Open", "Manual Key S1 Close", "Manual Key S2 Close", "Reserved", "Remote Key Open", "Remote Key S1 Close", "Remote Key S2 Close", "Reserved"}

    ''' <summary>
    ''' Indexed by the low byte of word 18. All three languages have 10 entries.
    ''' </summary>
    Public Volt_status1_C() As String = {"S1正常鉴别", "S1异常鉴别", "S1电压正常", "S1电压无", "S1电压过高", "S1电压过低", "S1频率过高", "S1频率过低", "S1缺相", "S1逆相序"}
    Public Volt_status1_TW() As String = {"S1正常鑒別", "S1異常鑒別", "S1電壓正常", "S1無電壓", "S1電壓過高", "S1電壓過低", "S1頻率過高", "S1頻率過低", "S1欠相", "S1逆相序"}
    ''' <summary>
    ''' In English, positions 0 and 2 produce the same text, so the two codes cannot be told apart
    ''' in this language.
    ''' </summary>
    Public Volt_status1_E() As String = {"S1 Available", "S1 Unavailable", "S1 Available", "S1 Blackout", "S1 Over Volt", "S1 Under Volt", "S1 Over Freq ", "S1 Under Freq", "S1 Loss Of Phase", "S1 Phase Seq Wrong"}

    ''' <summary>
    ''' Indexed by the high byte of word 18, in the same order as the S1 tables.
    ''' </summary>
    Public Volt_status2_C() As String = {"S2正常鉴别", "S2异常鉴别", "S2电压正常", "S2电压无", "S2电压过高", "S2电压过低", "S2频率过高", "S2频率过低", "S2缺相", "S2逆相序"}
    Public Volt_status2_TW() As String = {"S2正常鑒別", "S2異常鑒別", "S2電壓正常", "S2無電壓", "S2電壓過高", "S2電壓過低", "S2頻率過高", "S2頻率過低", "S2欠相", "S2逆相序"}
    Public Volt_status2_E() As String = {"S2 Available", "S2 Unavailable", "S2 Available", "S2 Blackout", "S2 Over Volt", "S2 Under Volt", "S2 Over Freq ", "S2 Under Freq", "S2 Loss Of Phase", "S2 Phase Seq Wrong"}


End Module
