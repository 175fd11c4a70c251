' Reads and clears an extended event log held in device registers. ReadWriteData fills the shared
' InData buffer, so each read is decoded straight after it. ReadMoreEventlog_Big reads the event
' count and start position at MoreEventAddr, then a 4-register header for each event. It decodes
' type, date and time, notes each group's register address, reorders the list and raises
' ReadMoreOverEvent_Big. ReadMoreEventlog_Small takes one of those addresses and decodes the
' group's 60 samples. ClearMoreEvent zeroes the count and start-position registers and raises
' Clear_MoreEvent.
Imports NorleNix

Module Mod_MoreEvent
    ''' <summary>
    ''' One event header: display text for type, date and time, plus the group's register address,
    ''' which is the value to pass to ReadMoreEventlog_Small.
    ''' </summary>
    Public Structure _MoreEventRecord_Big
        Public EventType As String
        Public EventDate As String '事件发生的日期
        Public EventTime As String '事件发生的时间

        '保存小事件的起始地址
        Public MoreEvent_SmallAddr As UInt32

    End Structure

    ''' <summary>
    ''' One of the 60 samples in an event group, every field already formatted as display text.
    ''' </summary>
    Public Structure _MoreEventRecord_Small
        Public VA1 As String
        Public VB1 As String
        Public VC1 As String
        Public VA2 As String
        Public VB2 As String
        Public VC2 As String
        Public IA As String
        Public IB As String
        Public IC As String
        Public 频率1 As String
        Public 频率2 As String
        Public 功率因数 As String
        Public 功率 As String
        Public S1电压情况 As String
        Public S2电压情况 As String
    End Structure

    Public MoreEventRecord_SmallAddr As UInt32
    ''' <summary>
    ''' Word 0 here holds the event count, word 1 the start position, and event groups begin at word
    ''' 2.
    ''' </summary>
    Public Const MoreEventAddr As UInt32 = 30000
    Public MoreEventRecord_Big() As _MoreEventRecord_Big
    Public MoreEventRecord_Small() As _MoreEventRecord_Small
    ''' <summary>
    ''' Indexed by the event type byte through GetDisplayStr, so the three language tables must keep
    ''' the same length and order.
    ''' </summary>
    Public MoreEvent_C() As String = {"自动执行MS1合闸", "自动执行MS2合闸", "自动执行主开关分闸", "保留", "自动执行BPS1合闸", "自动执行BPS2合闸", "自动执行旁路分闸", "保留", "保留", "保留", "保留"}
    Public MoreEvent_TW() As String = {"自動執行MS1合閘", "自動執行MS2合閘", "自動執行主開關分閘", "保留", "自動執行BPS1合閘", "自動執行BPS2合閘", "自動執行旁路分閘", "保留", "保留", "保留", "保留"}
    Public MoreEvent_E() As String = {"Auto MS1 Close", "Auto MS2 Close", "Auto Main Open", "Reserved", "Auto BPS1 Close", "Auto BPS2 Close", "Auto Bypass Open", "Reserved", "Reserved", "Reserved", "Reserved"}
    Public Display_Item_C() As String = {"UA1", "UB1", "UC1", "UA2", "UB2", "UC2", "IA", "IB", "IC", "Fre.1", "Fre.2", "PF", "kW"}
    Public Display_Item_All() As String = {"UA1", "UB1", "UC1", "UA2", "UB2", "UC2", "IA", "IB", "IC", "Fre.1", "Fre.2", "TkW", "PF"}
    Public selectID As Integer

    '---------------------- 大事件信息 - 枚举 ----------------------------
    Public Enum enum_MoreEventRecord_Big
        事件 = 0
        年月 = 1
        日时 = 2
        分秒 = 3
        总数 = 4
    End Enum
    '---------------------- 小事件信息 - 枚举 ----------------------------
    Public Enum enum_MoreEventRecord_Small
        ''' <summary>
        ''' Values are register offsets inside one 15-register sample; power spans offsets 12 (low
        ''' word) and 13 (high word), and offset 14 packs S1 status in its low byte and S2 in its
        ''' high byte.
        ''' </summary>
        VA1 = 0
        VB1 = 1
        VC1 = 2
        VA2 = 3
        VB2 = 4
        VC2 = 5
        IA = 6
        IB = 7
        IC = 8
        频率1 = 9
        频率2 = 10
        功率因数 = 11
        功率_低位 = 12
        功率_高位 = 13
        S1S2电压情况 = 14
        总数 = 15
    End Enum

    ''' <summary>
    ''' Raised in the Finally block, so listeners hear of every attempt, whether it succeeded,
    ''' failed or threw.
    ''' </summary>
    Public Delegate Sub ReadMoreOverEvent_BigEventHandler()

    Public Event ReadMoreOverEvent_Big As ReadMoreOverEvent_BigEventHandler

    Public Delegate Sub Clear_MoreEventEventHandler()
    Public Event Clear_MoreEvent As Clear_MoreEventEventHandler

    Public Function ReadMoreEventlog_Big() As Boolean
        ' Each group is 4 header registers plus 60 samples of 15 registers: 4 + 900 = 904.
        Const ValPerGroup As Integer = 904
        Try
            WorkMain_660.SetProgressBarValue(20)
            If ReadWriteData(Common.ModAddr, &H3, MoreEventAddr, 2, 0) = False Then Return False '读事件总数
            WorkMain_660.SetProgressBarValue(40)
            Dim EventTotal As Int16 = InData(0), startpos As Int16 = InData(1)
            ' An empty array rather than Nothing lets callers enumerate the result without a null
            ' check.
            If EventTotal = 0 Then ReDim MoreEventRecord_Big(-1) : Return True
            ReDim MoreEventRecord_Big(0 To (EventTotal - 1))
            Dim i As Int16
            For i = 0 To EventTotal - 1
                ' Header of event i sits at 30000 + 2 + 904 * i; for example i = 2 reads from
                ' 31810.
                If ReadWriteData(Common.ModAddr, &H3, MoreEventAddr + 2 + ValPerGroup * i, 4, 0) = False Then Return False
                WorkMain_660.SetProgressBarValue(40 + 10 * (i + 1))
                Dim tempID As Byte = InData(0)
                MoreEventRecord_Big(i).EventType = GetDisplayStr(MoreEvent_C, MoreEvent_TW, MoreEvent_E, tempID)
                ' Register 1 holds the two-digit year in its low byte and the month in its high
                ' byte; register 2 holds the day (low byte) and hour (high byte); register 3 holds
                ' minute (low) and second (high). So 0x0318 in register 1 gives "2024-03-".
                MoreEventRecord_Big(i).EventDate = "20" & Right(Format(InData(1) Mod 256, "00"), 2) & "-" & Right(Format(InData(1) >> 8, "00"), 2) & "-" & Right(Format(InData(2) Mod 256, "00"), 2)
                MoreEventRecord_Big(i).EventTime = Format(InData(2) >> 8, "00") & ":" & Format(InData(3) Mod 256, "00") & ":" & Format(InData(3) >> 8, "00")
                MoreEventRecord_Big(i).MoreEvent_SmallAddr = MoreEventAddr + 2 + ValPerGroup * i
            Next
            '按起始行数重新排序
            WorkMain_660.SetProgressBarValue(95)
            ' Small logs or startpos 0 are fully reversed; otherwise each block on either side of
            ' startpos is reversed in place. For 6 events with startpos 2, [0,1,2,3,4,5] becomes
            ' [1,0,5,4,3,2]. A startpos beyond EventTotal makes Array.Reverse throw, which the
            ' Catch turns into False.
            If EventTotal < 5 Then
                Array.Reverse(MoreEventRecord_Big)
            ElseIf startpos = 0 Then
                Array.Reverse(MoreEventRecord_Big)
            Else
                Array.Reverse(MoreEventRecord_Big, 0, startpos)
                Array.Reverse(MoreEventRecord_Big, startpos, EventTotal - startpos)
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadMoreOverEvent_Big()
        End Try
    End Function

    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean
        Const EventLength As Integer = 15
        Try
            ' Skips the 4 header registers and reads all 900 sample registers in one call.
            If ReadWriteData(Common.ModAddr, &H3, startAddr + 4, EventLength * 60, 0, 0, 90) = False Then Return False
            ReDim MoreEventRecord_Small(59)
            For i As Int16 = 0 To 59
                ' Register offset of sample i in InData; sample 3 starts at 45.
                Dim baseBit As Integer = i * EventLength
                ' The value 0xFFFF marks an empty register and is shown as 0; voltages are kept as
                ' raw integers.
                MoreEventRecord_Small(i).VA1 = IIf(InData(baseBit + Enum_MoreEventRecord_Small.VA1) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.VA1), 0)
                MoreEventRecord_Small(i).VB1 = IIf(InData(baseBit + Enum_MoreEventRecord_Small.VB1) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.VB1), 0)
                MoreEventRecord_Small(i).VC1 = IIf(InData(baseBit + Enum_MoreEventRecord_Small.VC1) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.VC1), 0)
                MoreEventRecord_Small(i).VA2 = IIf(InData(baseBit + Enum_MoreEventRecord_Small.VA2) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.VA2), 0)
                MoreEventRecord_Small(i).VB2 = IIf(InData(baseBit + Enum_MoreEventRecord_Small.VB2) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.VB2), 0)
                MoreEventRecord_Small(i).VC2 = IIf(InData(baseBit + Enum_MoreEventRecord_Small.VC2) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.VC2), 0)
                ' Currents are stored in tenths (2345 gives "234.5"); the frequency and
                ' power-factor lines below use hundredths (5000 gives "50.00").
                MoreEventRecord_Small(i).IA = Format(IIf(InData(baseBit + Enum_MoreEventRecord_Small.IA) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.IA), 0) / 10, "0.0")
                MoreEventRecord_Small(i).IB = Format(IIf(InData(baseBit + Enum_MoreEventRecord_Small.IB) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.IB), 0) / 10, "0.0")
                MoreEventRecord_Small(i).IC = Format(IIf(InData(baseBit + Enum_MoreEventRecord_Small.IC) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.IC), 0) / 10, "0.0")
                MoreEventRecord_Small(i).频率1 = Format(IIf(InData(baseBit + Enum_MoreEventRecord_Small.频率1) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.频率1), 0) / 100, "0.00")
                MoreEventRecord_Small(i).频率2 = Format(IIf(InData(baseBit + Enum_MoreEventRecord_Small.频率2) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.频率2), 0) / 100, "0.00")
                MoreEventRecord_Small(i).功率因数 = Format(IIf(InData(baseBit + Enum_MoreEventRecord_Small.功率因数) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.功率因数), 0) / 100, "0.00")

                ' High word times 65536 plus low word, passed through SharedFun.Cint32 and divided
                ' by 10; high 1 and low 4 combine to 65540 before conversion.
                MoreEventRecord_Small(i).功率 = Format(SharedFun.Cint32(IIf(InData(baseBit + Enum_MoreEventRecord_Small.功率_高位) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.功率_高位), 0) * 65536.0R + IIf(InData(baseBit + Enum_MoreEventRecord_Small.功率_低位) <> &HFFFF, InData(baseBit + Enum_MoreEventRecord_Small.功率_低位), 0)) / 10.0, "0.0")

                ' The low byte selects the S1 status text and the high byte the S2 text; an empty
                ' register yields "0" for both.
                MoreEventRecord_Small(i).S1电压情况 = IIf(InData(baseBit + Enum_MoreEventRecord_Small.S1S2电压情况) <> &HFFFF, GetDisplayStr(Volt_status1_C, Volt_status1_TW, Volt_status1_E, (InData(baseBit + Enum_MoreEventRecord_Small.S1S2电压情况) And &HFF)), 0)
                MoreEventRecord_Small(i).S2电压情况 = IIf(InData(baseBit + Enum_MoreEventRecord_Small.S1S2电压情况) <> &HFFFF, GetDisplayStr(Volt_status2_C, Volt_status2_TW, Volt_status2_E, (InData(baseBit + Enum_MoreEventRecord_Small.S1S2电压情况) >> 8)), 0)
            Next
            WorkMain_660.SetProgressBarValue(100)
            Return True
        Catch ex As Exception
            Return False
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Writes 0 to the count register and then to the start-position register, and stops at the
    ''' first failed write.
    ''' </summary>
    Public Function ClearMoreEvent() As Boolean
        '清事件计数器
        If ReadWriteData(0, 6, MoreEventAddr, 0, 0) = False Then Return False
        '清事件地址
        If ReadWriteData(0, 6, MoreEventAddr + 1, 0, 0) = False Then Return False
        ' Reached only after both writes succeed, so listeners never see a partly cleared log
        ' reported as cleared.
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function

End Module
