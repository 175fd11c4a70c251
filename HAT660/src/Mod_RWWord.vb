' Turns controller description text and extra wide characters into the device's encoding, and
' programs them into the device's flash together with their 12-dot glyphs and Unicode table. Text
' passes through WriteZiKu or string_Conversion_A, which append each new wide character to the
' shared ZK.StrWord list and encode it by its list position plus 64000; string_Conversion_B
' reverses that from the config registers. WriteUcode, ClrFlashZK then WriteFlashZK, and
' WriteFlashString move StrWord's code points, GetZiku's glyph bytes and ZK.MenuString into fixed
' flash regions through ReadWriteZiKu. Each region is unlocked, its 2 KB blocks erased and then
' written, and any failed step zeroes WorkNum and stops. Since a list position is the encoded
' value, reordering StrWord would change what already-encoded strings decode to.
Option Compare Text
Imports NorleNix
Imports NorleNix.Common

Module Mod_RWWord
    ''' <summary>
    ''' Used only through its Shared members, which act as state shared by every routine in this
    ''' module; Reserve is its only instance field.
    ''' </summary>
    Public Structure ZK


        ''' <summary>
        ''' Hex text, two digits per byte, grown by 40 digits (20 bytes) per WriteZiKu call and
        ''' written to StringPosition_Addr by WriteFlashString.
        ''' </summary>
        Public Shared MenuString As String
        ''' <summary>
        ''' Ordered list of extra characters; 1-based position p is encoded as Hex(64000 + p - 1),
        ''' so position 1 gives FA00. Binary InStr checks keep duplicates out before each append.
        ''' </summary>
        Public Shared StrWord As String
        ''' <summary>
        ''' Filled by WriteUcode with each StrWord character's UTF-16 code as four hex digits, low
        ''' byte first.
        ''' </summary>
        Public Shared StrWordUcode As String
        ''' <summary>
        ''' ClrFlashZK and WriteFlashZK compare this with 256 to leave the first 256 StrWord glyphs,
        ''' and the three 2 KB blocks they fill, untouched.
        ''' </summary>
        Public Shared StrDefaultNum As UShort
        Public Shared ZK_Num_FixedHZ As Integer
        Public Shared ZK_Num_CountHZ As Integer

        ''' <summary>
        ''' WriteUcode writes the character count to 20001 through Common_660.ReadWriteData rather
        ''' than through ReadWriteZiKu.
        ''' </summary>
        Public Const ChineseUcodeRead_Addr As ULong = 20000
        ''' <summary>
        ''' StringPosition_Addr lies 16 KB below ChineseUcodeWrite_Addr, which lies one 2 KB block
        ''' below ChinesePoint_Addr, so up to 1024 Unicode entries fit before the glyph region.
        ''' </summary>
        Public Const StringPosition_Addr As ULong = &H8038000
        Public Const ChineseUcodeWrite_Addr As ULong = &H803C000
        ''' <summary>
        ''' Glyph region of five 2 KB blocks, 10240 bytes, room for 426 glyphs of 24 bytes; 256
        ''' glyphs fill exactly 6144 bytes, three blocks.
        ''' </summary>
        Public Const ChinesePoint_Addr As ULong = &H803C800
        ''' <summary>
        ''' Equals ChinesePoint_Addr + 4 * 2048, the fifth glyph block, so erasing the whole glyph
        ''' region also erases this block.
        ''' </summary>
        Public Const OtherChar_Addr As ULong = &H803E800

        ''' <summary>
        ''' Glyph bytes as hex waiting to be written; WriteFlashZK builds it for new characters,
        ''' while its other-character branch writes whatever is already stored here.
        ''' </summary>
        Public Shared ByteNum As String = ""
        Public Shared WStrWordUcodeFlag As Boolean
        ''' <summary>
        ''' Set whenever a character is appended to StrWord; ClrFlashZK and WriteFlashZK check it
        ''' before WriteOther.
        ''' </summary>
        Public Shared WriteNewChinese As Boolean
        Public Shared WritingLang As Boolean
        Public Shared WritingZK As Boolean
        Public Shared WriteZiKuFlag As Boolean = True
        Public Shared WriteOther As Boolean = False
        Public Shared LanguagePath As String
        Public Shared LanguageNameStr As String
        ''' <summary>
        ''' True while WriteFlashZK runs; it returns to False only at that routine's successful end.
        ''' </summary>
        Public Shared NowWriteZK As Boolean

        Dim Reserve As Integer

    End Structure

    '擦除字库，分开擦除
    Public Sub ClrFlashZK()
        Dim jj As Integer
        ' Erases the region WriteFlashZK will fill: the glyph blocks when WriteNewChinese is set,
        ' otherwise the one other-character block when WriteOther is set, else nothing. Each
        ' region is unlocked once at its base before its blocks are erased.
        If ZK.WriteNewChinese Then '清除汉字
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ClrFlashZK解锁", False)
            ' ReadWriteZiKu function 9 carries the operation in its length field: 0 unlocks, 1
            ' erases the 2 KB block at the address, 2 locks. A False return zeroes WorkNum and
            ' abandons the sequence.
            If ReadWriteZiKu(0, 9, ZK.ChinesePoint_Addr, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If

            For jj = 0 To 4 '汉字区域清除
                ' With StrDefaultNum of 256 or more, blocks 0 to 2 (6144 bytes, exactly 256
                ' glyphs) keep their contents and only blocks 3 and 4 are erased.
                If ZK.StrDefaultNum >= 256 And jj < 3 Then Continue For '如果是默认，跳过前6K
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ClrFlashZK擦除", False)
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ClrFlashZK擦除&H803C800 + " & jj & " 后2k ", False)
                If ReadWriteZiKu(0, 9, ZK.ChinesePoint_Addr + (2048 * jj), 1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
            Next
        ElseIf ZK.WriteOther Then '清除其他字符
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ClrFlashZK解锁", False)

            If ReadWriteZiKu(0, 9, ZK.OtherChar_Addr, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ClrFlashZK擦除", False)

            If ReadWriteZiKu(0, 9, ZK.OtherChar_Addr, 1) = False Then
                WorkNum = 0
                Exit Sub
            End If
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Writes the glyph data into the region ClrFlashZK has just erased and then locks it, choosing
    ''' the branch by the same WriteNewChinese then WriteOther order.
    ''' </summary>
    Public Sub WriteFlashZK()
        Dim i As UShort
        ZK.NowWriteZK = True

        If ZK.WriteNewChinese Then

            ZK.ByteNum = ""
            ' Each character adds GetZiku's 48 hex digits (24 bytes); for example 300 characters
            ' with StrDefaultNum at 256 or more give 44 glyphs, 1056 bytes.
            For i = 1 To Len(ZK.StrWord) '如果是默认，要去掉前256个字
                If ZK.StrDefaultNum >= 256 And i <= 256 Then Continue For
                ZK.ByteNum = ZK.ByteNum + GetZiku(AscW(Mid(ZK.StrWord, i, 1)))
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff ").ToString + "发现新字 " + Mid(ZK.StrWord, i, 1), False)
            Next
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteFlashZK写汉字", False)
            If ZK.StrDefaultNum >= 256 Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ClrFlashZK写入起始&H803C800 + 6k ", False)
            Else
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ClrFlashZK写入起始&H803C800 ", False)
            End If
            ' The start matches the skipped glyphs: StrWord position 257 lands at &H803C800 +
            ' 6144, where it sits in the full table. Len / 2 is the byte count, which
            ' ReadWriteZiKu splits into frames.
            If ReadWriteZiKu(0, 10, CULng(IIf(ZK.StrDefaultNum >= 256, ZK.ChinesePoint_Addr + 2048 * 3, ZK.ChinesePoint_Addr)), Len(ZK.ByteNum) / 2, ZK.ByteNum) = False Then
                WorkNum = 0
                Exit Sub
            End If

            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteFlashZK写汉字加锁", False)

            ' Locks each glyph block; this skip needs StrDefaultNum above 256, so at exactly 256
            ' all five blocks are locked.
            For i = 0 To 4 ''汉字区域加锁
                If ZK.StrDefaultNum > 256 And i < 3 Then Continue For '如果是默认，跳过前6K
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ClrFlashZK擦除", False)
                If ReadWriteZiKu(0, 9, ZK.ChinesePoint_Addr + (2048 * i), 2) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
            Next
        ElseIf ZK.WriteOther Then
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteFlashZK写字符", False)
            ' This branch does not build ByteNum; it must already hold the other-character bytes
            ' as hex.
            If ReadWriteZiKu(0, 10, ZK.OtherChar_Addr, Len(ZK.ByteNum) / 2, ZK.ByteNum) = False Then
                WorkNum = 0
                Exit Sub
            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteFlashZK写字符加锁", False)
            If ReadWriteZiKu(0, 9, ZK.OtherChar_Addr, 2) = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If
        ' Reached only when every step succeeded; the early exits leave ByteNum filled and
        ' NowWriteZK True.
        ZK.ByteNum = ""
        ZK.NowWriteZK = False
    End Sub

    ''' <summary>
    ''' Returns one character's glyph as 48 hex digits (24 bytes) read from hzk12f_600P.dat in the
    ''' startup folder, which is indexed from code &amp;H3000 at 24 bytes per character. Every
    ''' failure path returns 48 zeros, a blank glyph.
    ''' </summary>
    Public Function GetZiku(StrUcode As UShort) As String
        Dim c(23) As Byte
        Dim ziku(47) As String
        Dim TempValue(47) As String
        Dim sb As New System.Text.StringBuilder
        Dim Index As Integer, Msg() As Byte, CodeStart As UInteger, i As Integer, l As Byte, Code As Byte, Code1 As Byte
        Dim Path As String

        Try

            ' These two code points lie below &H3000 but get fixed patterns instead of the blank
            ' glyph the range check below would give.
            If StrUcode = &H2103 Then '几十个变成了(
                Return "020502F804020202040E8000000000000102020202010000"
            ElseIf StrUcode = &H2109 Then '这时候替换一下
                Return "0609090601FF212173070000000000000407040000000000"
            End If

            Code = (StrUcode And &HFF00) / 256 And &HFF
            Code1 = StrUcode And &HFF

            If StrUcode < &H3000 Then
                Return "000000000000000000000000000000000000000000000000"
            End If

            ' Offset example: &H4E00 gives (&H4E00 - &H3000) * 24 = 7680 * 24 = 184320.
            CodeStart = (StrUcode - &H3000) * 24
            Path = Application.StartupPath + "\hzk12f_600P.dat"

            Dim s As System.IO.FileStream
            Dim tmpBytes() As Byte
            Dim FileSize As Long
            ' The whole file is read on every call, so WriteFlashZK rereads it once per character.
            If (System.IO.File.Exists(Path) = True) Then
                s = New System.IO.FileStream(Path, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                FileSize = s.Length
                ReDim tmpBytes(FileSize - 1)
                s.Read(tmpBytes, 0, tmpBytes.Length)
                s.Close()

                ' Only the start offset is checked; a glyph running past the end of the file
                ' throws on indexing and the Catch returns the blank glyph.
                If CodeStart >= tmpBytes.Length Then
                    Return "000000000000000000000000000000000000000000000000"
                End If

            Else
                ' A missing file shows this message on every call, once per character when called
                ' from WriteFlashZK.
                MsgBox(Common_660.Info(ParaSet_660.info_Text.缺少字库文件_请与厂家联系))
                Return "000000000000000000000000000000000000000000000000"

            End If


            Dim ZikuTmp() As Byte
            ReDim ZikuTmp(23)
            For i = 0 To 23
                c(i) = tmpBytes(CodeStart + i)
                ZikuTmp(i) = tmpBytes(CodeStart + i)
            Next

            ' Two uppercase hex digits per byte, zero-padded so 5 becomes 05, keeping the 48-digit
            ' length that ReadWriteZiKu parses in pairs.
            For l = 0 To 23
                If Len(Hex(ZikuTmp(l))) = 1 Then
                    sb.Append("0" + Hex(ZikuTmp(l)))
                ElseIf Len(Hex(ZikuTmp(l))) = 2 Then
                    sb.Append(Hex(ZikuTmp(l)))
                End If
            Next
            Return sb.ToString

        Catch ex As Exception
            Return "000000000000000000000000000000000000000000000000"

        End Try

    End Function

    ''' <summary>
    ''' Publishes StrWord to the device: the character count first, then the code table at
    ''' ChineseUcodeWrite_Addr. With an empty StrWord it writes a zero count, skips flash and still
    ''' clears WStrWordUcodeFlag and sets ComCmd.ReadUcode.
    ''' </summary>
    Public Sub WriteUcode()
        '先写Ucode码的个数
        Dim i, DivideNum As Integer
        '先写Ucode码的个数
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteUcode写入汉字的个数", False)
        ' The flash steps below run whatever this call returns.
        Common_660.ReadWriteData(0, 6, 20001, Len(ZK.StrWord), 0, -1, 100)

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteUcode写Ucode码", False)

        '将每个字的UNICODE码值，前面的H放在后面，写到最最后
        ZK.StrWordUcode = ""
        Dim Tmp As String = ""
        For i = 1 To Len(ZK.StrWord)
            ' Example: U+4E2D gives 4E2D, swapped to 2D4E, so each code is stored low byte first.
            Tmp = Right("0000" + Hex(AscW(Mid(ZK.StrWord, i, 1))), 4)
            Tmp = Right(Tmp, 2) + Left(Tmp, 2)
            ZK.StrWordUcode = ZK.StrWordUcode + Tmp
        Next

        '把字符串写到Flash中去      
        If Len(ZK.StrWordUcode) > 0 Then
            ' Byte count rounded up to whole 2 KB blocks: 1100 characters are 2200 bytes, 1 full
            ' block plus 1 for the remainder, 2 blocks.
            DivideNum = Len(ZK.StrWordUcode) / 2 \ 2048
            If Not (Len(ZK.StrWordUcode) / 2 Mod 2048 = 0) Then '如果不整除2048，那么最后一个多加一个
                DivideNum = DivideNum + 1
            End If

            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteUcode解锁", False)
            If ReadWriteZiKu(0, 9, ZK.ChineseUcodeWrite_Addr, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If


            For i = 0 To DivideNum - 1
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteUcode擦除", False)
                If ReadWriteZiKu(0, 9, ZK.ChineseUcodeWrite_Addr + (i * 2048), 1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
            Next

            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteUcode写数据", False)
            If ReadWriteZiKu(0, 10, ZK.ChineseUcodeWrite_Addr, Len(ZK.StrWordUcode) / 2, ZK.StrWordUcode) = False Then
                MsgBox(Common_660.Info(ParaSet_660.info_Text.写入数据失败))
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff@@@@@@@@@@@@@@@@@@@@@@@@").ToString + "WriteUcode写入数据失败", False)
                WorkNum = 0
                Exit Sub
            End If

            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "WriteUcode加锁", False)
            If ReadWriteZiKu(0, 9, ZK.ChineseUcodeWrite_Addr, 2) = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If
        ZK.WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True
    End Sub

    ''' <summary>
    ''' Unlocks the string region, erases as many 2 KB blocks as MenuString's bytes need, writes
    ''' MenuString there and reports the result to the user; unlike the glyph and Unicode regions it
    ''' is not locked afterwards.
    ''' </summary>
    Public Sub WriteFlashString()
        Dim j, k, Num As Integer
        ' Num counts whole blocks and the Else branch erases one more for the remainder: 5000 hex
        ' digits are 2500 bytes, Num 1 with 452 left over, so blocks 0 and 1 are erased.
        Num = Len(ZK.MenuString) \ 2 \ 2048
        ' An empty MenuString also takes this branch with Num 0, so only the unlock runs before
        ' the write.
        If ((Len(ZK.MenuString) / 2 Mod 2048) = 0) Then

            If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
            For j = 0 To Num - 1
                If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr + (j * 2048), 1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
            Next
        Else
            If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
            For j = 0 To Num - 1
                If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr + (j * 2048), 1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
            Next
            If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr + ((Num - 0) * 2048), 1) = False Then
                WorkNum = 0
                Exit Sub
            End If

        End If

        If ReadWriteZiKu(0, 10, ZK.StringPosition_Addr, Len(ZK.MenuString) / 2, ZK.MenuString) = False Then
            MsgBox(Common_660.Info(ParaSet_660.info_Text.写入数据失败))
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff@@@@@@@@@@@@@@@@@@@@@@@@").ToString + "WriteFlashString写入数据失败", False)
            WorkNum = 0
        Else
            ' On success the progress bar gets -1, and ByteNum, not MenuString, is cleared.
            WorkMain_660.SetProgressBarValue(-1)
            MsgBox(Common_660.Info(ParaSet_660.info_Text.模块配置写入完成))
            ZK.ByteNum = ""
        End If
    End Sub

    ''' <summary>
    ''' For each of the three descriptions, first registers its new wide characters in StrWord
    ''' (label mode appends nothing to MenuString), then packs it into ten config registers starting
    ''' at 15, 25 and 35.
    ''' </summary>
    Public Sub Config_string_Conversion_A()
        WriteZiKu(Define_660.Config_string.控制器描述1, True)
        string_Conversion_A(Define_660.Config_string.控制器描述1, Define_660.BigConfig_3400, 15)
        WriteZiKu(Define_660.Config_string.控制器描述2, True)
        string_Conversion_A(Define_660.Config_string.控制器描述2, Define_660.BigConfig_3400, 25)
        WriteZiKu(Define_660.Config_string.控制器描述3, True)
        string_Conversion_A(Define_660.Config_string.控制器描述3, Define_660.BigConfig_3400, 35)


    End Sub

    ''' <summary>
    ''' Fits text to 20 bytes in the system ANSI encoding, adds new wide characters to StrWord and,
    ''' unless LabelStr is set, appends its 40-digit encoding to MenuString; in label mode only the
    ''' StrWord change remains.
    ''' </summary>
    Public Sub WriteZiKu(DataGridstr As String, Optional LabelStr As Boolean = False)

        Dim StrByte As String = ""
        Dim strChar As String
        Dim i, j As Integer
        Dim ASCStr As Integer

        If Len(DataGridstr) > 0 Then
            j = Text.Encoding.Default.GetBytes(DataGridstr).Length
            debugPrint("字符长度是" & j, False)
            ' Tries prefixes of 10 to 20 characters for the longest within 20 bytes: one ASCII
            ' letter plus eleven two-byte characters is 23 bytes; 10 characters give 19 and 11
            ' give 21, so the text is cut to 10 characters and padded with one space.
            If j > 20 Then
                For i = 10 To 20 '只有小于等于20字节
                    j = Text.Encoding.Default.GetBytes(Left(DataGridstr, i)).Length
                    If j = 20 Then
                        DataGridstr = Left(DataGridstr, i)
                        Exit For
                    ElseIf j > 20 Then '只有小于等于20字节
                        DataGridstr = Left(DataGridstr, i - 1)
                        If Not LabelStr Then
                            For j = Text.Encoding.Default.GetBytes(DataGridstr).Length To 19
                                DataGridstr = DataGridstr + " "
                            Next
                        End If
                        Exit For
                    End If
                Next
            Else
                If Not LabelStr Then
                    ' Pads with spaces to 20 bytes; at exactly 20 the loop does not run.
                    For i = j To 19
                        DataGridstr = DataGridstr + " "
                    Next
                End If
            End If


            For i = 1 To Len(DataGridstr)
                strChar = Mid(DataGridstr, i, 1)
                ' A character is added to StrWord only when its AscW is 247 or more and its Asc is
                ' not 128; the others use their StrWord position if already listed, else their Asc
                ' byte.
                If Asc(strChar) < 0 Or AscW(strChar) >= 128 Then '如果是中文
                    If Asc(strChar) = 128 Or AscW(strChar) < 247 Then '不处理符号
                    Else
                        '增加的中文不能判断是2200个中的，那么添加到中文库
                        '_ZK.StrWord中没有此字符，增加到_ZK.StrWord中
                        If InStr(1, ZK.StrWord, strChar, CompareMethod.Binary) = 0 Then
                            ZK.StrWord = ZK.StrWord + strChar
                            ZK.WriteNewChinese = True
                        End If
                    End If
                End If
                If Not LabelStr Then
                    If InStr(1, ZK.StrWord, strChar, CompareMethod.Binary) > 0 Then '如果是_ZK.StrWord中的字符，里面的字符是唯一的
                        ' Position p becomes Hex(p + 63999), FA00 to FFFF for positions 1 to 1536:
                        ' two bytes whose first is 250 or more, which string_Conversion_B looks
                        ' for.
                        StrByte = StrByte + Hex(InStr(1, ZK.StrWord, strChar, CompareMethod.Binary) + 64000 - 1)
                    Else
                        ' Right(..., 2) keeps the low two digits, so a character outside StrWord
                        ' adds exactly one byte.
                        StrByte = StrByte + Right("0" + Hex(Asc(strChar)), 2)
                    End If
                End If
            Next
        Else
            If Not LabelStr Then
                ' Empty text becomes 20 spaces.
                For i = 1 To 20
                    StrByte = StrByte + "20"
                Next
            End If
        End If

        If Not LabelStr Then
            ' Caps the entry at 40 digits so MenuString grows by 20 bytes per call.
            If StrByte.Length > 40 Then
                StrByte = Left(StrByte, 40)
            End If
            debugPrint(StrByte, False)
            ZK.MenuString = ZK.MenuString + StrByte
        End If

    End Sub


    ''' <summary>
    ''' Encodes text like WriteZiKu and stores 20 bytes in config.ConfigList(N) to (N + 9), two
    ''' bytes per register with the first byte in the low half. Characters with AscW of 250 or more
    ''' or a negative Asc are looked up in StrWord and appended if absent.
    ''' </summary>
    Sub string_Conversion_A(inString As String, ByRef config As BigConfig, N As UShort)
        Dim StrLen, j As Short
        Dim Pos As Integer
        Dim StrByte As String = ""
        Dim StrChar As String

        If Len(inString) > 0 Then
            StrLen = Len(inString)

            For j = 1 To StrLen
                StrChar = Mid(inString, j, 1)
                If AscW(StrChar) >= 250 Or Asc(StrChar) < 0 Then
                    Pos = InStr(1, ZK.StrWord, StrChar, CompareMethod.Binary)
                    If Pos > 0 Then
                        StrByte = StrByte + Hex(64000 + Pos - 1)
                    Else
                        ZK.StrWord = ZK.StrWord + StrChar
                        Pos = InStr(1, ZK.StrWord, StrChar, CompareMethod.Binary)
                        StrByte = StrByte + Hex(64000 + Pos - 1)
                        ZK.WriteNewChinese = True
                    End If
                Else
                    StrByte = StrByte + Right("0" + Hex(Asc(StrChar)), 2)
                End If
            Next
            ' Pads with 20 (space) up to 20 bytes; longer encodings are not cut here, but only
            ' their first 40 digits reach the registers.
            If (Len(StrByte) / 2) < 20 Then
                For j = Len(StrByte) / 2 + 1 To 20
                    StrByte = StrByte + "20"
                Next
            End If


            For j = 0 To 9

                ' Example: digits FA05 give low byte &HFA and high byte &H05, so the register
                ' holds &H05FA; string_Conversion_B splits it back in the same order.
                config.ConfigList(N + j).IndataValue = CUShort(Val("&H" & Mid(StrByte, j * 4 + 1 + 2, 2)) * 256 + Val("&H" & Mid(StrByte, j * 4 + 1, 2)))

            Next
        Else

            For j = 0 To 9
                ' Empty text fills all ten registers with two spaces each.
                config.ConfigList(N + j).IndataValue = &H2020


            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the three description strings from registers 15, 25 and 35, the inverse of
    ''' Config_string_Conversion_A, using the same StrWord.
    ''' </summary>
    Public Sub Config_string_Conversion_B()
        Define_660.Config_string.控制器描述1 = string_Conversion_B(Define_660.BigConfig_3400, 15)
        Define_660.Config_string.控制器描述2 = string_Conversion_B(Define_660.BigConfig_3400, 25)
        Define_660.Config_string.控制器描述3 = string_Conversion_B(Define_660.BigConfig_3400, 35)

    End Sub

    ''' <summary>
    ''' Decodes ten registers into text through StrWord; returns *** when StrWord is empty, since
    ''' then no position can be resolved.
    ''' </summary>
    Function string_Conversion_B(ByRef config As BigConfig, N As Short) As String
        Dim j, Pos As Integer
        Dim StrByte(19) As Byte
        Dim StrChar As String

        If ZK.StrWord = "" Then
            Return "***"
        End If

        For j = 0 To 9
            ' Low byte first, matching string_Conversion_A.
            StrByte(j * 2) = config.ConfigList(N + j).IndataValue And &HFF
            StrByte(j * 2 + 1) = config.ConfigList(N + j).IndataValue >> 8
        Next
        StrChar = ""
        For j = 0 To 19
            ' A byte of 250 or more in the last slot has no second byte to pair with.
            If StrByte(j) >= 250 And j = 19 Then
                ' A two-byte code cut off at the last byte shows as a space.
                StrChar = StrChar + " "
            ElseIf StrByte(j) >= 250 Then
                ' Inverse of the encoding: bytes &HFA, &H05 give (250 - 250) * 256 + 5 + 1 = 6,
                ' the sixth StrWord character; a position past StrWord's end shows as a space.
                Pos = (StrByte(j) - 250) * 256 + StrByte(j + 1) + 1
                If Pos <= Len(ZK.StrWord) Then
                    StrChar = StrChar + Mid(ZK.StrWord, Pos, 1)
                Else
                    StrChar = StrChar + " "
                End If
                ' Skips the pair's second byte by advancing the loop variable.
                j = j + 1
            Else
                ' Any byte below 250 is taken as one ANSI character.
                StrChar = StrChar + Chr(StrByte(j))
            End If
        Next

        ' Trim drops the padding spaces added on encoding.
        Return Trim(StrChar)

    End Function


    ''' <summary>
    ''' Sends one flash command and returns True when every frame was answered. Function 9 is one
    ''' 10-byte control frame; function 10 writes ByteStr, two hex digits per byte, in chunks at
    ''' StartAddr plus each chunk's offset. Com_Hold is True for the whole call and ComData_Err is
    ''' set to the opposite of the result.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal ByteLen As Integer, Optional ByVal ByteStr As String = "0") As Boolean
        Dim SendByte() As Byte
        Dim RetryNum As Byte
        Dim RetryNumReadTime As Byte
        Dim StartTime As Long
        Dim i, j, EchOutTime, CurrentCount, CurrentPackLen, PackNumLen As UShort ' 发送的第几个包 ' 写程序的时候，一帧写入的长度
        Dim RetOk As Boolean

        debugPrint("#######字库操作", False)

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteZiKu功能码" + CStr(FunNum) + "起始地址	" + CStr(StartAddr) + "长度" + CStr(ByteLen) + "内容" + ByteStr, False)
        ReDim SendByte(0)
        CurrentCount = 0
        RetryNum = 3
        ' Set once per call, so its two retries are shared by all chunks.
        RetryNumReadTime = 3
        CurrentPackLen = 0
        PackNumLen = 0
        Dim LenBak As Integer = ByteLen
        Com_Hold = True
        Try


        Do

            ' Each chunk moves the progress bar up by 3 or 5 while it is below 95.
            If ProBarCurrentValue < 95 Then
                If ComCmd.WriteLangString Then
                    WorkMain_660.SetProgressBarValue(ProBarCurrentValue + 3)
                Else
                    WorkMain_660.SetProgressBarValue(ProBarCurrentValue + 5)
                End If
            End If

            ' Chunk size is 240 bytes over serial and 52 over USB, where the address and YzCode
            ' are forced to 0; 600 bytes go over serial as 240, 240 and 120.
            EchOutTime = &HF0

            If USB_Com Then
                EchOutTime = &H34
                Addr = 0
                YzCode = 0
            End If

            If ByteLen > EchOutTime Then
                CurrentPackLen = EchOutTime
            Else
                CurrentPackLen = ByteLen
            End If

            Do  '校验是否重试2次


                RetOk = False

                ' A set Com_Err ends the call with False before anything is sent.
                If Com_Err Then Exit Do
                If FunNum = 9 Then
                    ReDim SendByte(9)
                    SendByte(0) = Addr  '地址
                    SendByte(1) = FunNum     '功能码

                    ' Address high byte first, then the 16-bit length high byte first, then the
                    ' CRC over bytes 0 to 7, low byte first.
                    SendByte(2) = StartAddr >> 24
                    SendByte(3) = (StartAddr >> 16) And &HFF  '起始地址，高位在前
                    SendByte(4) = (StartAddr >> 8) And &HFF  '起始地址，高位在前
                    SendByte(5) = (StartAddr) And &HFF  '起始地址，高位在前
                    SendByte(6) = CurrentPackLen >> 8
                    SendByte(7) = CurrentPackLen And &HFF

                    ' 初始化CRC
                    Common.CRCH = &HFF
                    Common.CRCL = &HFF

                    For i = 0 To 7
                        Common.Calc_CRC(SendByte(i))
                    Next
                    SendByte(8) = Common.CRCL  'CRC校验仅低字节在前，高字节在后
                    SendByte(9) = Common.CRCH  'CRC校验仅低字节在前，高字节在后


                ElseIf FunNum = 10 Then

                    ' The frame is 9 + CurrentPackLen bytes with a one-byte length field, which
                    ' chunks of at most 240 fit.
                    ReDim SendByte(7 + CurrentPackLen + 1)

                    SendByte(0) = Addr  '地址
                    SendByte(1) = FunNum     '功能码

                    ' Shifts bind looser than +, so this is (StartAddr + CurrentCount) >> 24.
                    SendByte(2) = StartAddr + CurrentCount >> 24
                    SendByte(3) = (StartAddr + CurrentCount >> 16) And &HFF  '起始地址，高位在前
                    SendByte(4) = (StartAddr + CurrentCount >> 8) And &HFF  '起始地址，高位在前
                    SendByte(5) = (StartAddr + CurrentCount) And &HFF  '起始地址，高位在前
                    SendByte(6) = CurrentPackLen

                    For j = 0 To CurrentPackLen - 1
                        ' CurrentCount is in bytes, so it is doubled to index ByteStr's hex
                        ' digits; the "&h" string converts to Byte implicitly.
                        SendByte(7 + j) = "&h" & ByteStr.Substring(2 * j + (CurrentCount * 2), 2)
                    Next


                    Common.CRCH = &HFF
                    Common.CRCL = &HFF
                    For i = 0 To 6 + CurrentPackLen
                        Common.Calc_CRC(SendByte(i))
                    Next
                    SendByte(7 + CurrentPackLen) = Common.CRCL  'CRC校验仅低字节在前，高字节在后
                    SendByte(8 + CurrentPackLen) = Common.CRCH  'CRC校验仅低字节在前，高字节在后


                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteZiKu" & IIf(USB_Com, "USB", "COM") & "发送数据" & ControlChars.Tab & SharedFun.ByteArray2HexString(SendByte), False)


                If USB_Com Then
                    If USB_HID_660.WriteReport(SendByte) = False Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteZiKuUSB发送数据失败", False)
                        Exit Do
                    End If
                Else
                    ' Both serial buffers are emptied before each send, so leftover bytes from an
                    ' earlier frame are not read as this frame's reply.
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(SendByte, 0, SendByte.Length)
                End If

                ' SendByte is reused as the reply buffer at the expected reply size: 10 bytes for
                ' function 9, 9 for function 10.
                If FunNum = 9 Then
                    ReDim SendByte(9)
                ElseIf FunNum = 10 Then
                    ReDim SendByte(8)

                End If


                ' Replies are awaited for up to 20,000,000 ticks of 100 ns, 2 seconds.
                StartTime = Now.Ticks


                If USB_Com Then
                    Dim UsbTimedOut As Boolean = False
                    Do While True

                        If USB_HID_660.ReadReport(SendByte) Then Exit Do
                        If (Now.Ticks - StartTime) > 20000000 Then   '两秒内没有接收完成
                            debugPrint("接收超时", False)
                            UsbTimedOut = True
                            Exit Do
                        End If

                    Loop
                    ' A USB timeout ends the call without a retry.
                    If UsbTimedOut Then Exit Do

                Else
                    ' Polls without sleeping until exactly the expected count is buffered; any
                    ' other count after the timeout counts as a failed attempt.
                    Do While COM.BytesToRead <> SendByte.Length
                        If (Now.Ticks - StartTime) > 20000000 Then   '两秒内没有接收完成
                            debugPrint("接收超时", False)
                            Exit Do
                        End If
                    Loop
                    '第二个参数表示从数组的第几个字节开始接收,第三个参数表示接收几个字节的数据
                    If COM.BytesToRead = SendByte.Length Then
                        COM.Read(SendByte, 0, SendByte.Length)
                    Else
                        RetryNumReadTime = RetryNumReadTime - 1
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "数据失败Com口没有回数据", False)
                        If RetryNumReadTime > 0 Then

                            ' Continue Do rebuilds and resends the same frame.
                            Continue Do
                        End If

                        Exit Do
                    End If
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteZiKu收到数据" + vbTab + SharedFun.ByteArray2HexString(SendByte), False)
                ' 初始化CRC
                Common.CRCH = &HFF
                Common.CRCL = &HFF

                ' The CRC covers all but the last two reply bytes.
                For i = 0 To SendByte.Length - 3
                    Common.Calc_CRC(SendByte(i))
                Next

                ' A function 10 reply is accepted once the right byte count arrives, without a CRC
                ' check; a function 9 reply must match the CRC.
                If FunNum = 10 Then
                    RetOk = True
                ElseIf SendByte(SendByte.Length - 2) = Common.CRCL And SendByte(SendByte.Length - 1) = Common.CRCH Then   ' 校验成功
                    RetOk = True
                Else
                    RetryNumReadTime = RetryNumReadTime - 1
                    If RetryNumReadTime > 0 Then
                        Continue Do
                    End If
                    Exit Do
                End If
                Exit Do

            Loop While True

            If Not RetOk Then Exit Do

            ' ByteLen counts the bytes still to send and CurrentCount the bytes already sent.
            If ByteLen > EchOutTime Then '超过的时候，把下一段字符串的长度发送出去
                CurrentCount = CurrentCount + EchOutTime

                ByteLen = ByteLen - EchOutTime

            Else
                Exit Do
            End If
        Loop While True

        If Not RetOk Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If

        Finally
            ' Com_Hold is released even when an exception leaves the Try.
            Com_Hold = False
        End Try
        Return RetOk
    End Function

End Module
