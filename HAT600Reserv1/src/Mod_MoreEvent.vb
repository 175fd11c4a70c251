' Reads a device's event log into module arrays and clears it. ReadMoreEventlog_Big first reads
' two pointer registers, then one 4-register header per event. It builds a date/time line for each
' event, reorders the list, and raises ReadMoreOverEvent_Big. Each header keeps the base address
' of its own block, which ReadMoreEventlog_Small takes to decode 60 samples of voltages, currents,
' frequencies, power factor, power and supply states. ClearMoreEvent zeroes both pointer
' registers, so the next Big read returns an empty list.
Imports NorleNix
Module Mod_MoreEvent

#Region "更多-事件记录"
    Public selectID As Integer
    ''' <summary>
    ''' Register 30000 holds the write pointer (event count) and 30001 the other pointer. Event
    ''' blocks start at 30002.
    ''' </summary>
    Public Const MoreEventAddr As UInt32 = 30000 '更多-事件记录
    Public MoreEventRecord_Big() As _MoreEventRecord_Big
    Public MoreEventRecord_Small() As _MoreEventRecord_Small
    Public MoreEventRecord_SmallAddr As UInt32

#End Region


#Region "更多事件记录"
    Public Event ReadMoreOverEvent_Big()
    Public Event Clear_MoreEvent()
    ''' <summary>
    ''' Tables are indexed by event number in groups of four (auto, manual key, remote key). Entries
    ''' 3, 7 and 11 are reserved.
    ''' </summary>
    Public MoreEvent_C() As String = {"自动执行分闸", "自动执行S1合闸", "自动执行S2合闸", "保留", _
            "手动操作按键分闸", "手动操作按键S1合闸", "手动操作按键S2合闸", "保留", _
            "遥控操作按键分闸", "遥控操作按键S1合闸", "遥控操作按键S2合闸", "保留"}
    Public MoreEvent_TW() As String = {"自動执行切離", "自動执行S1投入", "自動执行S2投入", "保留", _
            "手動操作按键切離", "手動操作按键S1投入", "手動操作按键S2投入", "保留", _
            "遥控操作按键切離", "遥控操作按键S1投入", "遥控操作按键S2投入", "保留"}
    Public MoreEvent_E() As String = {"Auto Action Open", "Auto Action S1 Close", "Auto Action S2 Close", "Reserved", _
             "Manual Key Open", "Manual Key S1 Close", "Manual Key S2 Close", "Reserved", _
             "Remote Key Open", "Remote Key S1 Close", "Remote Key S2 Close", "Reserved"}

    ''' <summary>
    ''' One event header, already formatted as text, plus the address needed to read the event's
    ''' samples.
    ''' </summary>
    Structure _MoreEventRecord_Big
        Public EventType As String
        Public EventDate As String
        Public EventTime As String
        Public MoreEvent_SmallAddr As UInteger
    End Structure

    ''' <summary>
    ''' Positions of the four header registers read per event; the code itself uses literal indices
    ''' 0 to 3.
    ''' </summary>
    Enum enum_MoreEventRecord_Big
        事件 = 0
        年月 = 1
        日时 = 2
        分秒 = 3
        总数 = 4
    End Enum

    ''' <summary>
    ''' Thirteen quantity labels; unlike Display_Item_All, PF comes before the power item here.
    ''' </summary>
    Public Display_Item_C() As String = {"UA1", "UB1", "UC1", _
                                             "UA2", "UB2", "UC2", _
                                             "IA", "IB", "IC", _
                                             "Fre.1", "Fre.2", "PF", "kW"}
    ''' <summary>The curve page's items (Frm_ReadLog), in the order of Frm_Data's rows.</summary>
    Public Display_Item_All() As String = {"UA1", "UB1", "UC1", "UA2", "UB2", "UC2", "IA", "IB", "IC", "Fre.1", "Fre.2", "TkW", "PF"}


    Structure _MoreEventRecord_Small
        Public VA1, VB1, VC1 As String
        Public VA2, VB2, VC2 As String
        Public IA, IB, IC As String
        Public 频率1, 频率2 As String
        Public 功率因数 As String
        Public 功率 As String
        Public S1电压情况 As String
        Public S2电压情况 As String
    End Structure


    ''' <summary>
    ''' Register offsets inside one 15-register sample, so 总数 = 15. Power spans two registers, low
    ''' word first.
    ''' </summary>
    Enum enum_MoreEventRecord_Small

        VA1 = 0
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
        功率_低位
        功率_高位
        S1S2电压情况
        总数
    End Enum

    Public Function ReadMoreEventlog_Big() As Boolean
        Dim i As Short
        Dim EventNo As Byte
        Dim WrPtr As Short, RdPtr As Short
        ' Stride between event blocks: 4 header registers plus 60 samples × 15 registers = 904.
        Dim ItemCount As Integer = 904
        Try
            SetProgressBarValue(20)
            '读记录指针
            If Not ReadWriteData(ModAddr, 3, MoreEventAddr, 2, 0, -1) Then Return False
            SetProgressBarValue(40)
            WrPtr = Define_820.InData(0)
            RdPtr = Define_820.InData(1)

            ' With no events the array becomes empty and True is returned, but Finally still
            ' raises ReadMoreOverEvent_Big.
            If WrPtr = 0 Then
                ReDim MoreEventRecord_Big(-1)
                Return True
            Else
                ReDim MoreEventRecord_Big(WrPtr - 1)
            End If

            For i = 0 To WrPtr - 1
                '依次读取每个记录
                If Not ReadWriteData(ModAddr, 3, MoreEventAddr + 2 + ItemCount * i, 4) Then Return False
                SetProgressBarValue(40 + 10 * (i + 1))
                EventNo = Define_820.InData(0)
                MoreEventRecord_Big(i).EventType = GetDisplayStr(MoreEvent_C, MoreEvent_TW, MoreEvent_E, EventNo)

                ' Low byte of register 1 is the two-digit year, high byte the month, low byte of
                ' register 2 the day. Right(…, 2) keeps only two digits, e.g. 123 gives "23".
                MoreEventRecord_Big(i).EventDate = "20" & Strings.Right(Format(Define_820.InData(1) Mod 256, "00"), 2) & "-" _
                                                    & Strings.Right(Format(Define_820.InData(1) >> 8, "00"), 2) _
                                                    & "-" & Strings.Right(Format(Define_820.InData(2) Mod 256, "00"), 2)
                ' Time bytes continue the same way: InData(3) = &H1E0F gives minute 15 (low byte)
                ' and second 30 (high byte), so the time ends ":15:30".
                MoreEventRecord_Big(i).EventTime = Format((Define_820.InData(2) >> 8), "00") & ":" _
                                                    & Format((Define_820.InData(3) Mod 256), "00") & ":" _
                                                    & Format((Define_820.InData(3) >> 8), "00")

                ' This is the block's base address; ReadMoreEventlog_Small adds 4 to skip the
                ' header.
                MoreEventRecord_Big(i).MoreEvent_SmallAddr = MoreEventAddr + 2 + ItemCount * i
            Next

            SetProgressBarValue(95)

            ' Below five events, or when RdPtr is 0, the whole list is reversed. Otherwise the two
            ' slices split at RdPtr are reversed separately: for WrPtr 6 and RdPtr 2, slots 0–5
            ' come out as 1,0,5,4,3,2.
            If WrPtr < 5 Then
                Array.Reverse(MoreEventRecord_Big)
            Else
                If RdPtr = 0 Then
                    Array.Reverse(MoreEventRecord_Big)
                Else
                    Array.Reverse(MoreEventRecord_Big, 0, RdPtr)
                    Array.Reverse(MoreEventRecord_Big, RdPtr, WrPtr - RdPtr)
                End If
            End If

            Return True
        Catch ex As Exception
            Return False
        Finally
            ' Raised on every exit, including failure, so listeners must check the returned value
            ' or the array.
            RaiseEvent ReadMoreOverEvent_Big()
        End Try

    End Function

    ''' <summary>
    ''' startAddr must be a MoreEvent_SmallAddr from the Big read; one call fetches all 60 × 15 =
    ''' 900 registers and fills MoreEventRecord_Small.
    ''' </summary>
    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean
        Dim i As Short
        Dim ItemCount As Integer = enum_MoreEventRecord_Small.总数
        Try
            Dim addr As Integer

            '读取记录数据
            If Not ReadWriteData(ModAddr, 3, startAddr + 2 + 2, ItemCount * 60, 0, 0, 90) Then Return False
            '准备存储空间
            ReDim MoreEventRecord_Small(59)

            '逐个读取
            For i = 0 To 59
                ' Each sample starts 15 registers after the previous one; the field offsets come
                ' from enum_MoreEventRecord_Small.
                addr = i * ItemCount
                ' &HFFFF marks an empty register and is shown as 0. Voltages are stored unscaled.
                MoreEventRecord_Small(i).VA1 = IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.VA1) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.VA1), 0)
                MoreEventRecord_Small(i).VB1 = IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.VB1) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.VB1), 0)
                MoreEventRecord_Small(i).VC1 = IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.VC1) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.VC1), 0)
                MoreEventRecord_Small(i).VA2 = IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.VA2) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.VA2), 0)
                MoreEventRecord_Small(i).VB2 = IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.VB2) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.VB2), 0)
                MoreEventRecord_Small(i).VC2 = IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.VC2) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.VC2), 0)
                ' Currents are in tenths, e.g. 123 gives "12.3"; frequencies and power factor
                ' below are in hundredths, e.g. 5000 gives "50.00".
                MoreEventRecord_Small(i).IA = Format(IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.IA) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.IA), 0) _
                                                    / 10, "0.0")
                MoreEventRecord_Small(i).IB = Format(IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.IB) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.IB), 0) _
                                                    / 10, "0.0")
                MoreEventRecord_Small(i).IC = Format(IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.IC) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.IC), 0) _
                                                    / 10, "0.0")
                MoreEventRecord_Small(i).频率1 = Format(IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.频率1) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.频率1), 0) _
                                                    / 100, "0.00")
                MoreEventRecord_Small(i).频率2 = Format(IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.频率2) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.频率2), 0) _
                                                / 100, "0.00")
                MoreEventRecord_Small(i).功率因数 = Format(IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.功率因数) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.功率因数), 0) _
                                                / 100, "0.00")
                ' Power is high × 65536 + low, then divided by 10: high 1, low 4 gives 65540 and
                ' "6554.0".
                MoreEventRecord_Small(i).功率 = Format(Cint32(CUInt(IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.功率_高位) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.功率_高位), 0) * 2 ^ 16 _
                                                    + IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.功率_低位) = &HFFFF, Define_820.InData(addr + enum_MoreEventRecord_Small.功率_低位), 0))) / 10, "0.0")
                ' The low byte of the shared status register selects the S1 text and the high byte
                ' the S2 text. An &HFFFF register gives "0" for both.
                MoreEventRecord_Small(i).S1电压情况 = IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.S1S2电压情况) = &HFFFF, GetDisplayStr(Volt_status1_C, Volt_status1_TW, Volt_status1_E, (Define_820.InData(addr + enum_MoreEventRecord_Small.S1S2电压情况) And 255)), 0)
                MoreEventRecord_Small(i).S2电压情况 = IIf(Not Define_820.InData(addr + enum_MoreEventRecord_Small.S1S2电压情况) = &HFFFF, GetDisplayStr(Volt_status2_C, Volt_status2_TW, Volt_status2_E, Define_820.InData(addr + enum_MoreEventRecord_Small.S1S2电压情况) >> 8), 0)
            Next
            SetProgressBarValue(100)
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function


    '清除
    Public Function ClearMoreEvent() As Boolean
        ' Both pointer registers are written with 0. Clear_MoreEvent is raised only when both
        ' writes succeed.
        If Not ReadWriteData(0, 06, MoreEventAddr, 0) Then Return False
        If Not ReadWriteData(0, 06, MoreEventAddr + 1, 0) Then Return False

        RaiseEvent Clear_MoreEvent()
        Return True
    End Function
#End Region

End Module
