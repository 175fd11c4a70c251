' Shared helpers for a desktop tool that sets up and monitors a controller over a serial port, a
' USB report link or Modbus TCP. At startup, saved settings are copied into the imported Common
' module's fields. OpenCom then turns the ComPort value into a ready link. ReadWriteData and
' ReadWritePic build Modbus-RTU-style requests, checksum them through Calc_CRC with the shared
' CRCH/CRCL bytes and time out on the one-shot Tmr_Rxd flag, leaving decoded values in InData
' while Com_Hold and ComData_Err mark progress and outcome. SaveFile and LoadConfigs move the
' IndataConfig register image, three description strings and a 132×64 monochrome picture to and
' from .hgm XML files, using the same block offsets in both directions. The remaining routines
' turn raw register words into signed numbers, scaled text, durations and LED or switch images,
' and wrap single-register queries such as password and remote-control state.
Imports System.IO.Ports
Imports System.Threading
Imports System.Xml
Imports NorleNix
Imports NorleNix.Common

Module Common
    Public writePicFunc As Boolean = True

    ''' <summary>
    ''' Loads communication parameters from application settings into the shared Common fields and
    ''' fills the address drop-down. The last step writes the effective values to the debug log.
    ''' </summary>
    Sub SysInit()

        Dim CurrentName As String = Process.GetCurrentProcess.ProcessName
        Dim TmpInt As Short

        'a local variable to hold the array length
        Dim processCount As Integer = System.Diagnostics.Process.GetProcessesByName(CurrentName).Length

        'deallocate the memory for these variables
        CurrentName = Nothing

        processCount = 0
        TmpInt = 0

        ' Adds the Short values 1 through 254 as items; BeginUpdate/EndUpdate hold back repainting
        ' until all 254 are in.
        With FrmMain.ModAddrToolStripComboBox
            .BeginUpdate()
            TmpInt = 1
            While TmpInt <= 254
                .Items.Add(TmpInt)
                TmpInt = TmpInt + 1
            End While
            .EndUpdate()
        End With


        '写日志
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "SysInit()开始初始化参数", False)
        '初始化通讯参数
        Try
            ' Any exception while reading a setting jumps to the Catch, so fields assigned before
            ' the failure keep their setting values and only the ones the Catch assigns get
            ' fallbacks.
            NorleNix.Common.ContrConfigName = My.Settings.ModName
            NorleNix.Common.ModAddr = My.Settings.ModAddr
            NorleNix.Common.Language = My.Settings.Language
            ' ComPort is set to "USB" whatever the settings hold, so a normal start makes OpenCom
            ' take its USB branch; only the Catch path picks a serial port name.
            NorleNix.Common.ComPort = "USB"
            NorleNix.Common.OperatePW(0, 0) = My.Settings.User1
            NorleNix.Common.OperatePW(0, 1) = My.Settings.User2
            NorleNix.Common.OperatePW(1, 0) = My.Settings.Admin
            NorleNix.Common._BaudRate = My.Settings.BaudRate
            NorleNix.Common._Parity = My.Settings.Parity
            NorleNix.Common.ip1 = My.Settings.ip1
            NorleNix.Common.ip2 = My.Settings.ip2
            NorleNix.Common.ip3 = My.Settings.ip3
            NorleNix.Common.ip4 = My.Settings.ip4
            ' One Log setting drives both debugFlag and debugLogFile; SaveConfig_back writes Log
            ' as True only when both are set.
            NorleNix.Common.debugFlag = My.Settings.Log
            NorleNix.Common.debugLogFile = My.Settings.Log
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "My.Settings.BaudRate" + CStr(My.Settings.BaudRate), False)
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "SysInit()初始化参数完毕", False)
        Catch ex As Exception
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "SysInit()初始化参数失败", False)
            ' Fallbacks after a failed settings read; the Catch leaves OperatePW, _Parity and the
            ' ip fields untouched.
            NorleNix.Common.ContrConfigName = "HAT880"
            NorleNix.Common.ModAddr = 1
            NorleNix.Common.ComPort = "COM1"
            NorleNix.Common._BaudRate = 9600
            ' CompareInfo.Name such as "zh-CN" starts with "zh", giving 0, the value Info maps to
            ' the info_Text_C table; every other culture gets 1, which Info sends to its
            ' info_Text_E branch.
            If Mid(System.Threading.Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                NorleNix.Common.Language = 0
            Else
                NorleNix.Common.Language = 1
            End If
        End Try
        ' Runs after both paths. Any rate other than 2400, 4800, 9600 or 19200 (for example 115200
        ' from settings) is logged and replaced by 9600. Each Not applies to its whole comparison
        ' because = binds tighter than Not.
        If Not NorleNix.Common._BaudRate = 2400 And Not NorleNix.Common._BaudRate = 4800 And Not NorleNix.Common._BaudRate = 9600 And Not NorleNix.Common._BaudRate = 19200 Then
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "初始化_BaudRate遇到非法值 " + CStr(NorleNix.Common._BaudRate), False)
            NorleNix.Common._BaudRate = 9600
        End If

        ' Writes the final effective values as one tab-separated log entry.
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + vbCrLf + "ContrConfigName" + vbTab + NorleNix.Common.ContrConfigName + vbCrLf + "ModAddr" + vbTab + CStr(NorleNix.Common.ModAddr) + vbCrLf + "Language" + vbTab + CStr(NorleNix.Common.Language) + vbCrLf + "ComPort" + vbTab + NorleNix.Common.ComPort + vbCrLf + "_BaudRate" + vbTab + CStr(NorleNix.Common._BaudRate) + vbCrLf + "_Parity" + vbTab + CStr(NorleNix.Common._Parity) + vbCrLf + "debugFlag" + vbTab + CStr(NorleNix.Common.debugFlag), False)
    End Sub

    ''' <summary>
    ''' Reads the same parameters from a Config.xml file instead of application settings. Before
    ''' that, it closes the main form when another process with the same name is running.
    ''' </summary>
    Sub SysInit_back()
        'Enumerate all the processes running on the LocalComputer

        Dim CurrentName As String = Process.GetCurrentProcess.ProcessName

        'Select any process you want 
        Dim runningProcess() As Process = System.Diagnostics.Process.GetProcessesByName(CurrentName)
        'a local variable to hold the array length
        Dim processCount As Integer = runningProcess.Length

        ' The current process is in the list too, so a count above 1 means at least one other
        ' instance is running.
        If processCount > 1 Then
            MsgBox(Info(Parameter.info_Text.应用程序已打开))
            FrmMain.Close()

        End If

        CurrentName = Nothing

        processCount = 0

        Dim TmpInt As Short

        TmpInt = 0

        With FrmMain.ModAddrToolStripComboBox
            .BeginUpdate()
            TmpInt = 1
            While TmpInt <= 254
                .Items.Add(TmpInt)
                TmpInt = TmpInt + 1
            End While
            .EndUpdate()
        End With

        ' Prefers the copy in all-users application data and falls back to Config.xml beside the
        ' executable; SaveConfig_back only ever writes the first location.
        Dim filePath As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData + "\Config.xml"
        If IO.File.Exists(filePath) Then
        Else
            filePath = Application.StartupPath + "\Config.xml"
        End If
        '初始化通讯参数
        Try
            Dim doc As XmlDocument = New XmlDocument()
            doc.Load(filePath)
            Dim xnode As XmlNode

            ' "//Name" finds the first element with that name anywhere in the file. A missing
            ' element gives Nothing, and reading its InnerText throws into the Catch, so later
            ' values are not read. Val turns non-numeric text into 0.
            xnode = doc.SelectSingleNode("//ModName")
            NorleNix.Common.ContrConfigName = xnode.InnerText

            xnode = doc.SelectSingleNode("//ModAddr")
            NorleNix.Common.ModAddr = Val(xnode.InnerText)
            xnode = doc.SelectSingleNode("//Language")
            NorleNix.Common.Language = Val(xnode.InnerText)
            xnode = doc.SelectSingleNode("//ComPort")
            NorleNix.Common.ComPort = xnode.InnerText
            xnode = doc.SelectSingleNode("//User1")
            NorleNix.Common.OperatePW(0, 0) = xnode.InnerText
            xnode = doc.SelectSingleNode("//User2")
            NorleNix.Common.OperatePW(0, 1) = xnode.InnerText
            xnode = doc.SelectSingleNode("//Admin")
            NorleNix.Common.OperatePW(1, 0) = xnode.InnerText
            xnode = doc.SelectSingleNode("//BaudRate")
            NorleNix.Common._BaudRate = Val(xnode.InnerText)
            xnode = doc.SelectSingleNode("//Parity")
            NorleNix.Common._Parity = Val(xnode.InnerText)

            ' Log alone is optional: if it is absent, or its text is anything other than "true"
            ' (ignoring case and surrounding spaces), both debug flags keep their current values.
            xnode = doc.SelectSingleNode("//Log")
            If Not xnode Is Nothing Then
                If xnode.InnerText.ToLower.Trim = "true" Then
                    NorleNix.Common.debugFlag = True
                    NorleNix.Common.debugLogFile = True
                End If
            End If
        Catch excpt As Exception
            ' Same fallback values as SysInit's Catch.
            NorleNix.Common.ContrConfigName = "HAT880"
            NorleNix.Common.ModAddr = 1
            NorleNix.Common.ComPort = "COM1"
            NorleNix.Common._BaudRate = 9600
            If Mid(System.Threading.Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                NorleNix.Common.Language = 0
            Else
                NorleNix.Common.Language = 1
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Writes a flat Config element with one child per parameter. The file always goes to the
    ''' all-users application data path, the first place SysInit_back looks.
    ''' </summary>
    Sub SaveConfig_back()
        Dim filePath As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData + "\Config.xml"
        debugPrint("关闭窗口时,保存文件在" + filePath, False)
        Using writer As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(filePath)
            writer.WriteStartElement("Config")
            writer.WriteElementString("ModName", NorleNix.Common.ContrConfigName)
            writer.WriteElementString("ModAddr", NorleNix.Common.ModAddr)
            writer.WriteElementString("Language", NorleNix.Common.Language)
            writer.WriteElementString("ComPort", NorleNix.Common.ComPort)
            writer.WriteElementString("User1", NorleNix.Common.OperatePW(0, 0))
            writer.WriteElementString("User2", NorleNix.Common.OperatePW(0, 1))
            writer.WriteElementString("Admin", NorleNix.Common.OperatePW(1, 0))
            ' Baud rate and parity come from the live COM port rather than _BaudRate/_Parity, so
            ' the file records the port's state at save time. The Parity enum is written as its
            ' numeric text, which Val reads back on load.
            writer.WriteElementString("BaudRate", COM.BaudRate)
            writer.WriteElementString("Parity", COM.Parity)
            debugPrint("@@@@@@@@@@@@保存Parity为" + CStr(COM.Parity), False)
            ' Log is written as "True" only when both debug flags are set; otherwise it is
            ' "False".
            If debugFlag And debugLogFile Then
                writer.WriteElementString("Log", "True")
            Else
                writer.WriteElementString("Log", "False")
            End If

            writer.WriteEndElement()
            writer.Flush()
        End Using
    End Sub

#Region "保存文件"
    ''' <summary>
    ''' Writes an .hgm XML file with Info (application version and controller name), Config (ten
    ''' register blocks), ConfigNames (three descriptions) and the picture. It returns True only
    ''' after the writer has flushed. There is no Try, so writer exceptions reach the caller.
    ''' </summary>
    Public Function SaveFile(ByVal FileName As String) As Boolean
        Dim TmpInt As Integer = 0
        SaveFile = False

        ' Mid takes the last four characters; for "a.hgm" (length 5) Mid(name, 2, 4) is ".hgm".
        ' The check is lower-cased, so ".HGM" also passes. Shorter names or other extensions
        ' return False before any file is created.
        If Len(FileName) < 5 Then Exit Function
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Exit Function

        ' Clears ReadValueFlag and calls UI_Set_fr_From before the writer opens, so whatever they
        ' change is in place when IndataConfig is serialized.
        ReadValueFlag = False
        UI_Set_fr_From()
        Dim setting As System.Xml.XmlWriterSettings = New System.Xml.XmlWriterSettings
        setting.Indent = True
        Using writer As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(FileName, setting)
            writer.WriteStartElement("Controller")
            '写入信息节点
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", NorleNix.Common.ContrConfigName)
            writer.WriteEndElement()
            '写入Config节点
            writer.WriteStartElement("Config")
            ' Each call writes Count+1 values starting at offset PY, so the blocks chain without
            ' gaps or overlap: 0–34, 35–71, 72–92, 93–115, 116–146, 147–170, 171–230, 231–275,
            ' 276–341 and 342–441. LoadConfigs passes the same pairs to RConfig, so both lists
            ' must change together. Each element is named after its enum member through GetName.
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_ACVolt), 0, 34)
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_ATS), 35, 36)
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Gens), 72, 20)
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Timer), 93, 22)
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Load), 116, 30)
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Input), 147, 23)
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Output), 171, 59)
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Module), 231, 44)
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Net), 276, 65)
            WriteConfig(writer, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Reserved), 342, 99)
            writer.WriteEndElement()

            '写入配置名称
            writer.WriteStartElement("ConfigNames")
            ' Descriptions are stored as plain element text; LoadConfigs trims them when reading.
            writer.WriteElementString("Description1", Config_string.控制器描述1)
            writer.WriteElementString("Description2", Config_string.控制器描述2)
            writer.WriteElementString("Description3", Config_string.控制器描述3)
            writer.WriteStartElement("PicData")
            '将图片数据ListPicDataStr转成String存储
            Dim picStr As System.Text.StringBuilder = New System.Text.StringBuilder
            '格式转换
            Dim TmpStr As String
            ' Each picture entry is Val'd, turned to hex and left-padded to six digits, keeping
            ' only the last six: "255" → "FF" → "0000FF". The 1056 entries LoadConfigs expects
            ' make 6336 characters.
            For Each TmpStr In PicDefine.ListPicDataStr
                TmpStr = Hex(Val(TmpStr))
                TmpStr = "000000" + TmpStr
                TmpStr = Right(TmpStr, 6)
                picStr.Append(TmpStr)
            Next
            ' The whole picture string is the Value attribute of a single N001 child; LoadConfigs
            ' reads the first child of PicData whatever its name.
            writer.WriteStartElement("N001")
            writer.WriteAttributeString("Value", picStr.ToString)
            writer.WriteEndElement()
            ' These three calls close PicData, ConfigNames and Controller, in that order.
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.Flush()
            SaveFile = True
        End Using
    End Function
    ''' <summary>
    ''' "For i = 0 To Count" is inclusive, so it writes Count+1 elements, N0000 through N{Count},
    ''' each holding IndataConfig(PY+i) as text. For example, Config_ATS (35, 36) writes N0000–N0036
    ''' from indices 35–71.
    ''' </summary>
    Private Sub WriteConfig(ByVal writer As System.Xml.XmlWriter, ByVal strName As String, ByVal PY As Short, ByVal Count As Integer)
        writer.WriteStartElement(strName)
        For i = 0 To Count
            writer.WriteStartElement("N" + Format(i, "0000"))
            writer.WriteAttributeString("Value", CStr(IndataConfig(PY + i)))
            writer.WriteEndElement()
        Next
        writer.WriteEndElement()
    End Sub
#End Region

#Region "加载文件"
    ''' <summary>
    ''' Returns the trimmed ConName of a file without changing any state. A load error or missing
    ''' ConName shows the open-error message and returns Nothing.
    ''' </summary>
    Public Function LoadConfigsName(ByVal FileName As String) As String
        LoadConfigsName = Nothing

        Dim redNum As Integer = 0

        Dim doc As XmlDocument = New XmlDocument()
        Try
            doc.Load(FileName)
            Dim xnode As XmlNode
            xnode = doc.SelectSingleNode("//ConName")
            Dim conName As String = Trim(xnode.InnerText)
            LoadConfigsName = conName

        Catch excpt As Exception
            MsgBox(Info(Parameter.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
            LoadConfigsName = LoadConfigsName
        Finally
            doc = Nothing
        End Try
    End Function
    Public Function LoadConfigs(ByVal FileName As String) As Boolean
        '计数
        Dim redNum As Integer = 0

        Dim doc As XmlDocument = New XmlDocument()
        Try
            doc.Load(FileName)
            Dim xnode As XmlNode
            xnode = doc.SelectSingleNode("//ConName")
            Dim conName As String = Trim(xnode.InnerText)
            Dim isOldConfig As Boolean = False
            ' 兼容HAT600PI模块
            If conName = "HAT600PBI" Or conName = "HAT600PI" Or conName = "HAT600PB" Or conName = "HAT600P" Or conName = "HAT600PS" Then
                isOldConfig = True
            End If
            If Not isOldConfig Then
                If conName <> NorleNix.Common.ContrConfigName Then
                    MsgBox(Info(Parameter.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
                    Return False
                End If
            End If
            ' After the check, the current model takes the file's name; this only changes anything
            ' for the five names listed above.
            If conName <> NorleNix.Common.ContrConfigName Then
                NorleNix.Common.ContrConfigName = conName
            End If

            ' Blocks are read with the same offsets SaveFile writes. A missing block throws inside
            ' RConfig and lands in the outer Catch, while blocks already read stay overwritten in
            ' IndataConfig.
            RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_ACVolt), 0, 34)
            RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_ATS), 35, 36)
            RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Gens), 72, 20)
            RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Timer), 93, 22)
            RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Load), 116, 30)
            RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Input), 147, 23)
            RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Output), 171, 59)
            RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Module), 231, 44)
            RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Net), 276, 65)

            ' Config_Reserved has its own Try so files without that block still load; entries
            ' 342–441 then keep their previous values.
            Try
                RConfig(doc, System.Enum.GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Reserved), 342, 99)
            Catch ex As Exception
            End Try
            '读取配置名称
            xnode = doc.SelectSingleNode("//Description1")
            ' The three descriptions are required: a missing Description element throws and ends
            ' the load with the error message and False.
            Config_string.控制器描述1 = xnode.InnerText.Trim
            xnode = doc.SelectSingleNode("//Description2")
            Config_string.控制器描述2 = xnode.InnerText.Trim
            xnode = doc.SelectSingleNode("//Description3")
            Config_string.控制器描述3 = xnode.InnerText.Trim

            ' The picture list is emptied first. A file without usable picture data therefore
            ' leaves ListPicDataStr empty and isLoadPicture False, and PicData and the bitmaps
            ' stay as they were.
            PicDefine.ListPicDataStr.Clear()
            xnode = doc.SelectSingleNode("//PicData")
            Dim strPic As String = ""
            If xnode IsNot Nothing Then
                ' Takes the Value attribute of the first child of PicData.
                strPic = xnode.ChildNodes.Item(0).Attributes("Value").Value
            End If
            isLoadPicture = False
            ' Text must be longer than 5000 characters, and 1056 groups of six (6336 characters)
            ' are then read. A string between 5001 and 6335 characters makes Substring throw into
            ' the outer Catch, so the load reports failure.
            If strPic.Length > 5000 Then
                redNum = 0
                For i = 0 To 1055
                    PicDefine.ListPicDataStr.Add(CUInt("&H" + strPic.Substring(redNum * 6, 6)))
                    redNum = redNum + 1
                Next
                ' The 1056 list entries fill PicData as 8 rows of 132 bytes (8 × 132 = 1056) in
                ' list order; CByte throws into the outer Catch for any value above 255.
                Dim 滚动屏幕Pic As Bitmap = New Bitmap(132, 64)
                redNum = 0
                For i = 0 To 7
                    For j = 0 To 131
                        PicDefine.PicData(i, j) = CByte(PicDefine.ListPicDataStr(redNum))
                        redNum = redNum + 1
                    Next
                Next


                Try
                    Dim I As Integer = 0
                    Dim J As Integer = 0
                    Dim K As Integer = 0
                    Dim Data As Byte
                    ' Each byte is a vertical strip of eight pixels: row I, column J, bit K
                    ' becomes pixel (J, I*8+K), black when the bit is set and white when clear.
                    ' For example, PicData(1,5)=&H03 blackens (5,8) and (5,9) and whitens (5,10)
                    ' to (5,15).
                    For I = 0 To 7
                        For J = 0 To 131
                            For K = 0 To 7
                                Data = PicDefine.PicData(I, J)
                                If BitDataN(Data, K) Then
                                    滚动屏幕Pic.SetPixel(J, (I * 8 + K), Drawing.Color.Black)
                                Else
                                    滚动屏幕Pic.SetPixel(J, (I * 8 + K), Drawing.Color.White)
                                End If
                            Next K
                        Next J
                    Next I
                    ' The bitmap goes to both shared picture fields and isLoadPicture is set only
                    ' after every pixel is drawn. An exception while drawing leaves isLoadPicture
                    ' False, and the function still returns True.
                    NorleNix.Common.userPagePic = 滚动屏幕Pic
                    PicDefine.userPagePic = 滚动屏幕Pic
                    NorleNix.Common.isLoadPicture = True
                Catch ex As Exception

                End Try

            End If


            Return True
        Catch excpt As Exception
            MsgBox(Info(Parameter.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
            Return False
        Finally
            doc = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Tests bit d1 of D; the shift binds tighter than And. For example, D=&amp;H0A, d1=1 gives 5
    ''' And 1 = 1, so True.
    ''' </summary>
    Public Function BitDataN(ByVal D As UShort, ByVal d1 As UShort) As Boolean
        Return IIf((D >> d1 And &H1) = 1, True, False)
    End Function
    ''' <summary>
    ''' Finds the first element named strName anywhere in the document and walks its children in
    ''' order, storing Val(Value) into IndataConfig(PY+n). It stops after Count+1 values, so extra
    ''' children are ignored, and fewer children leave later entries unchanged. Child names are not
    ''' checked; only order matters. A missing block throws to the caller.
    ''' </summary>
    Private Sub RConfig(ByVal xmlDoc As System.Xml.XmlDocument, ByVal strName As String, ByVal PY As Short, ByVal Count As Integer)
        Dim xn As XmlNode
        Dim xn1 As XmlNode
        xn = xmlDoc.SelectSingleNode("//" + strName)

        Dim redNum As Integer = 0
        For Each xn1 In xn.ChildNodes
            IndataConfig(PY + redNum) = Val(xn1.Attributes("Value").Value)
            redNum = redNum + 1
            If redNum > Count Then
                Exit For
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Language 0 selects info_Text_C and 2 selects info_Text_TW; any other value, including 1,
    ''' selects info_Text_E. inftxt indexes the chosen table.
    ''' </summary>
    Public Function Info(ByVal inftxt As Parameter.info_Text) As String

        If NorleNix.Common.Language = 0 Then

            Return Parameter.info_Text_C(inftxt)
        ElseIf NorleNix.Common.Language = 2 Then

            Return Parameter.info_Text_TW(inftxt)
        Else

            Return Parameter.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Chooses the transport from ComPort: "TCP/IP", "USB", or otherwise a serial port name. It
    ''' returns True when the link is ready and sets Com_Err to match. ReadWriteData and
    ''' ReadWritePic fail at once while Com_Err is True. On Error sends any exception to OPEN_ERR.
    ''' </summary>
    Public Function OpenCom() As Boolean
        On Error GoTo OPEN_ERR
        ' The serial port is closed first so only one link is active. A connected client is
        ' reused. A client still connecting makes the call return False without starting a second
        ' attempt, and an idle disconnected client is dropped and replaced.
        If ComPort = "TCP/IP" Then
            If COM.IsOpen = True Then
                COM.Close()
            End If
            USB_Com = False
            If TCPClient IsNot Nothing Then
                If TCPClient.Connected Then
                    Com_Err = False
                    OpenCom = True
                    Exit Function
                Else
                    If TCPClient.AsynConnecting Then
                        OpenCom = False
                        Exit Function
                    Else
                        TCPClient.DisConnect()
                        TCPClient = Nothing
                    End If
                End If
            End If
            Dim ServerName As String
            ServerName = FrmMain.IpAddr1.IpAddress
            ' Opens a new client to the address in IpAddr1 on port 502, the standard Modbus TCP
            ' port; Connect's result sets both the return value and Com_Err.
            TCPClient = New ModbusTCP(ServerName, 502)

            Dim ret As Boolean
            ret = TCPClient.Connect()

            Com_Err = Not ret
            OpenCom = ret
            Exit Function
        End If
        ' USB has no port to open here: the serial port is closed and success is reported at once,
        ' and data moves later through WriteReport/ReadReport.
        If ComPort = "USB" Then
            If COM.IsOpen = True Then
                COM.Close()
            End If
            Com_Err = False
            OpenCom = True
            Exit Function
        End If
        ' An already open port with the same name is reused; one open under another name is closed
        ' and reopened below. If the port is closed and Com_Err is still set for this same name,
        ' the call returns False without trying again, until Com_Err is cleared or ComPort
        ' changes.
        If COM.IsOpen Then
            If COM.PortName <> ComPort Then
                COM.Close()
            Else
                Com_Err = 0
                OpenCom = True
                Exit Function
            End If
        Else
            If Com_Err = True And COM.PortName = ComPort Then
                OpenCom = False
                Exit Function
            End If
        End If

        ' Only the name and two stop bits are set here; baud rate, parity and other properties
        ' keep whatever COM already holds. Com_Err = 0 is the same as False.
        COM.PortName = ComPort
        COM.StopBits = IO.Ports.StopBits.Two
        COM.Open()
        Com_Err = 0
        OpenCom = True
        Exit Function

' Every exception in OpenCom ends here: the port is closed, the system error text is shown, and
' Com_Err makes later opens of the same serial port return False at once.
OPEN_ERR:
        COM.Close()
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True
        OpenCom = False
    End Function

    ''' <summary>
    ''' Sends one Modbus-RTU-style request per chunk with function code FunNum for DataLeng
    ''' registers or coils from StartAddr. Decoded 16-bit values go into InData from index 0, and
    ''' the result is True only if every chunk passes. A nonzero ByteNum overrides the expected
    ''' reply length. BarValueStart/End map progress onto part of the bar, and a negative start
    ''' turns that off.
    ''' </summary>
    Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal DataLeng As UShort, Optional ByVal ByteNum As UShort = 0, Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean

        Dim aVal As Integer

        '写日志
        debugPrint("#############800" + CStr(COM.BaudRate), False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + " ReadWriteData功能码" + CStr(FunNum) + "起始地址" + vbTab + CStr(StartAddr) + "长度" + CStr(DataLeng), False)

        Dim cArrBytesSend() As Byte
        Dim start_point As UShort
        Dim ID As UShort
        Dim i As UShort
        Dim j As UShort
        Dim ReadLen As UShort
        Dim MaxLen As UShort
        Dim rtn As Boolean
        Dim ReTryNum As Short
        Dim start_OK_Byte As Byte
        Dim Nums1 As Long

        ReadLen = 0
        start_point = 0
        start_OK_Byte = 3

        ' i keeps the original total for the progress formula, because DataLeng shrinks with each
        ' chunk.
        i = DataLeng

        On Error GoTo ReadWriteData_Error
        Com_Hold = True
        ' TestConnect is set by ReadMoudleInfo after a failed probe, so an absent device fails
        ' after one attempt instead of three. The counter is not reset between chunks, so all
        ' chunks of one call share the attempts.
        If TestConnect = True Then
            ReTryNum = 1
        Else
            ReTryNum = 3
        End If

        Do
            ' Over USB the address byte is replaced by a running code 1..255 (at 255 it wraps to 0
            ' and is then incremented to 1), so consecutive USB requests carry different values.
            ' USB chunks are capped at 93 registers, other links at 120.
            If USB_Com Then
                MaxLen = 93
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                MaxLen = 120
            End If
            ' Only function 3 is split into chunks. For example, a serial read of 250 registers
            ' goes out as 120, 120 and 10 at offsets 0, 120 and 240.
            If DataLeng > MaxLen And FunNum = 3 Then
                ID = MaxLen
            Else
                ID = DataLeng
            End If
            ' Event-log reads step the bar by 7 per chunk up to 90, then hold it at 96. Otherwise
            ' progress is linear: with range 0–100 and 250 registers in total, the second chunk
            ' (ReadLen 120) shows 48.
            If ComCmd.ReadEventLog = True Then
                If aVal < 90 Then
                    aVal = aVal + 7
                Else
                    aVal = 96
                End If
                SetProgressBarValue(aVal)
            Else
                If BarValueStart >= 0 And BarValueEnd <= 100 Then
                    aVal = (BarValueEnd - BarValueStart) * ReadLen / i + BarValueStart
                    SetProgressBarValue(aVal)
                End If
            End If
' Retries jump back here and resend the same chunk with the same ID and ReadLen.
ReadLabel:
            If ReTryNum < 3 Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "@@@@@@@@@@@@@@@@@@@@@@@@@@@" + "ReadWriteData的ReTryNum值是" + CStr(ReTryNum), False)
            End If
            rtn = False
            If Com_Err Then GoTo ReadWriteData_Error
            If USB_Com = False And NorleNix.Common.TCP_IP Then
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected = False Then GoTo ReadWriteData_Error
                End If
            End If
            ' Function 6 always uses its own reply length; other codes keep a nonzero ByteNum from
            ' the caller.
            If FunNum = 6 Then ByteNum = 0
            ' The expected reply is header (address, function, byte count) + data + 2 CRC bytes.
            ' start_point is the number of data bytes and start_OK_Byte the index where they
            ' start. Function 1: up to 8 coils → 6 bytes, 9–16 → 7, otherwise ceil(ID/8)+5 (20
            ' coils → 8 bytes, 3 of data). Functions 3/4: ID*2+5, so 19 registers → 43 bytes with
            ' 38 of data from index 3.
            If ByteNum = 0 Then
                If FunNum = 1 Then
                    If ID <= 8 Then
                        ByteNum = 6
                    ElseIf (ID > 8) And (ID <= 16) Then
                        ByteNum = 7
                    Else
                        ByteNum = (ID \ 8) + IIf(ID Mod 8, 1, 0) + 5
                    End If
                    start_point = ByteNum - 5
                    start_OK_Byte = 3
                ElseIf (FunNum = 3) Or (FunNum = 4) Then
                    ByteNum = ID * 2 + 5
                    start_point = ByteNum - 5
                    start_OK_Byte = 3
                ElseIf FunNum = 5 Then
                    ByteNum = 8
                    start_point = ByteNum - 6
                    start_OK_Byte = 4
                ElseIf FunNum = 6 Then
                    ByteNum = 8
                    start_point = ByteNum - 6
                    start_OK_Byte = 4
                End If
            Else
                ' For a caller-supplied length, function 12 is taken to have a 2-byte header
                ' before the data and any other code a 3-byte header.
                If FunNum = 12 Then
                    start_point = ByteNum - 4
                    start_OK_Byte = 2
                Else
                    start_point = ByteNum - 5
                    start_OK_Byte = 3
                End If
            End If
            ' The request is always 8 bytes: address, function, start high/low, count high/low,
            ' CRC low/high. + binds tighter than >>, so byte 2 is the high byte of
            ' StartAddr+ReadLen, the chunk's own start address.
            ReDim cArrBytesSend(7)

            cArrBytesSend(0) = Addr
            cArrBytesSend(1) = FunNum
            cArrBytesSend(2) = StartAddr + ReadLen >> 8
            cArrBytesSend(3) = (StartAddr + ReadLen) And &HFF
            cArrBytesSend(4) = ID >> 8
            cArrBytesSend(5) = ID And &HFF

            ' The CRC state is reset to FFFF, fed the six header bytes and appended low byte
            ' first.
            CRCH = &HFF
            CRCL = &HFF
            Calc_CRC(cArrBytesSend(0))
            Calc_CRC(cArrBytesSend(1))
            Calc_CRC(cArrBytesSend(2))
            Calc_CRC(cArrBytesSend(3))
            Calc_CRC(cArrBytesSend(4))
            Calc_CRC(cArrBytesSend(5))
            cArrBytesSend(6) = CRCL
            cArrBytesSend(7) = CRCH

            If Not TCP_IP Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(cArrBytesSend), False)
            End If
            ' If WriteReport returns 0, the call ends as a failure with no retry.
            If USB_Com Then
                '有可能卡在WriteReport函数中
                If WriteReport(cArrBytesSend) = 0 Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteDataUSB发送数据失败", False)
                    GoTo ReadWriteData_Error
                End If
            Else
                If Not TCP_IP Then
                    debugPrint("发送波特率" + CStr(COM.BaudRate), False)
                    ' Both buffers are emptied before writing, so a late reply to an earlier
                    ' request is not counted toward this reply's byte total.
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer() '(&H4) Clear output buffer 清除发送缓冲区
                    COM.DiscardInBuffer() '(&H8) Clear input buffer 清除接收缓冲区
                    COM.Write(cArrBytesSend, 0, 8)
                Else
                    If TCPClient IsNot Nothing Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData" + vbTab + "TCP_IP发送数据" + vbTab + "起始地址：" + CStr(StartAddr + ReadLen) + "功能码：" + CStr(FunNum) + "数据长度：" + CStr(ID), False)
                        ' The TCP client builds its own request from address, count and function.
                        ' The loop pumps messages until ReadSuccess or until the 5 s timer sets
                        ' Tmr_Rxd_Flag; a timeout uses up one attempt.
                        TCPClient.WriteAsyncData(StartAddr + ReadLen, ID, FunNum, Nothing)
                        Tmr_Rxd_Flag = False
                        Tmr_Rxd.Interval = 5000
                        Tmr_Rxd.Enabled = True
                        While Tmr_Rxd_Flag = False
                            If TCPClient IsNot Nothing Then
                                If TCPClient.ReadSuccess Then
                                    cArrBytesSend = TCPClient.ReadData
                                    Exit While
                                End If
                            End If
                            Application.DoEvents()
                        End While
                        If Tmr_Rxd_Flag = True Then
                            ReTryNum = ReTryNum - 1
                            If ReTryNum > 0 Then
                                GoTo ReadLabel
                            Else
                                GoTo ReadWriteData_Error
                            End If
                        End If
                    Else
                        GoTo ReadWriteData_Error
                    End If
                    Tmr_Rxd.Enabled = False
                End If
            End If
            ' ByteNum is still 0 only for a function code outside 1, 3, 4, 5 and 6 with no caller
            ' length; the call then returns False right after sending, without reading a reply.
            If ByteNum = 0 Then Exit Function

            ' The serial/USB receive buffer is sized exactly for the expected reply; TCP keeps the
            ' array already taken from the client.
            If TCP_IP = False Then
                ReDim cArrBytesSend(ByteNum - 1)
            End If
            ' Now.Ticks counts 100 ns units, so 1,100,000 ticks is a fixed 110 ms pause before
            ' polling on every transport. Tmr_Rxd is armed for 2110 ms before that pause starts.
            Nums1 = Now.Ticks
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 2110
            Tmr_Rxd.Enabled = True

            Do While (Now.Ticks - Nums1) <= 1100000
                Application.DoEvents()
            Loop

            ' Polls ReadReport until a report arrives or the timer fires. On timeout the loop
            ' simply ends and the CRC check below decides, which normally fails and retries.
            If USB_Com Then
                '有可能卡在ReadReport函数中
                Do While (Tmr_Rxd_Flag = False)
                    If ReadReport(cArrBytesSend) = True Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Else
                If Not TCP_IP Then
                    ' Waits for exactly ByteNum queued bytes; any other count when the timer
                    ' fires, short or long, counts as a missed reply and uses up an attempt.
                    Do While (Tmr_Rxd_Flag = False)
                        If COM.BytesToRead = ByteNum Then Exit Do
                        Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(cArrBytesSend, 0, ByteNum)
                    Else
                        ReTryNum = ReTryNum - 1
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "数据失败Com口没有回数据", False)
                        If ReTryNum > 0 Then
                            GoTo ReadLabel
                        Else
                            GoTo ReadWriteData_Error
                        End If
                    End If
                End If
            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData收到数据" + vbTab + ByteArray2HexString(cArrBytesSend), False)
            If ReTryNum < 3 Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData的ReTryNum值是" + CStr(ReTryNum), False)
            End If
            '校验
            If USB_Com Or Not TCP_IP Then
                CRCH = &HFF
                CRCL = &HFF
                For j = 0 To ByteNum - 3
                    Call Calc_CRC(cArrBytesSend(j))
                Next j

                If start_point > 1 Then
                    ' ReDim Preserve grows InData to cover this chunk and keeps earlier ones: a
                    ' second 120-register chunk gives start_point 240, so the upper bound is
                    ' 120+119 = 239. Each value is two bytes, high first. The resize happens
                    ' before the CRC check, so a failed chunk still leaves InData at the new size.
                    ReDim Preserve InData(start_point / 2 - 1 + ReadLen)
                    If cArrBytesSend(ByteNum - 2) = CRCL And cArrBytesSend(ByteNum - 1) = CRCH Then
                        For j = 0 To start_point - 1 Step 2
                            InData(j / 2 + ReadLen) = cArrBytesSend(j + start_OK_Byte)
                            InData(j / 2 + ReadLen) = (InData(j / 2 + ReadLen) << 8) + cArrBytesSend(j + start_OK_Byte + 1)
                        Next j
                        rtn = True
                    End If
                ElseIf start_point = 1 Then
                    ReDim Preserve InData(0)
                    If cArrBytesSend(ByteNum - 2) = CRCL And cArrBytesSend(ByteNum - 1) = CRCH Then
                        InData(0) = cArrBytesSend(start_OK_Byte)
                        rtn = True

                    End If
                End If
            ElseIf NorleNix.Common.TCP_IP Then
                ' TCP data is read from index 0 with no header or CRC, two bytes per value, high
                ' byte first.
                ReDim Preserve InData(start_point / 2 - 1 + ReadLen)
                For j = 0 To start_point - 1 Step 2
                    InData(j \ 2 + ReadLen) = cArrBytesSend(j)
                    InData(j \ 2 + ReadLen) = (InData(j \ 2 + ReadLen) << 8) + cArrBytesSend(j + 1)
                Next j
                rtn = True
            End If
            If rtn Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "校验成功", False)
            Else
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "校验失败#######################################################################################################################", False)
            End If
            If rtn = False Then
                ReTryNum = ReTryNum - 1
                If ReTryNum > 0 Then
                    GoTo ReadLabel
                Else
                    GoTo ReadWriteData_Error
                End If
            End If
            ' Stops after the chunk that covers the rest and after any coil or single-write
            ' request. Otherwise it advances the offset by MaxLen, shrinks the remaining length
            ' and zeroes ByteNum so the next reply length is worked out from the new ID.
            If (DataLeng <= MaxLen) Or (FunNum = 1) Or (FunNum = 5) Or (FunNum = 6) Then Exit Do
            ReadLen = ReadLen + MaxLen
            DataLeng = DataLeng - MaxLen
            ByteNum = 0
        Loop

' The single exit for success, exhausted retries and On Error exceptions: ComData_Err mirrors the
' result and Com_Hold is released.
ReadWriteData_Error:
        If Not rtn Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        ReadWriteData = rtn
    End Function
    ''' <summary>
    ''' Folds one byte into the running CRC-16 used by Modbus RTU, with reflected polynomial
    ''' &amp;HA001 split as &amp;HA0 in the high byte and &amp;H01 in the low. Callers set CRCH and
    ''' CRCL to &amp;HFF first and feed bytes in frame order. The state lives in the shared Common
    ''' bytes, so two frames cannot be computed interleaved.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)
        Dim i1 As Integer
        CRCL = CRCL Xor Va

        For i1 = 0 To 7
            If (CRCL And &H1) = 1 Then
                Call ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                Call ShiftR(CRCH, CRCL)
            End If
        Next i1
    End Sub

    ''' <summary>
    ''' Shifts the 16-bit pair VH:VL right by one bit, carrying VH's low bit into VL's top bit.
    ''' </summary>
    ''' <summary>
    ''' NorleNix.Common's CRC bytes under this module's name, as the linked HAT660 Mod_RWWord writes
    ''' Common.CRCH / Common.CRCL.
    ''' </summary>
    Public Property CRCH As Byte
        Get
            Return NorleNix.Common.CRCH
        End Get
        Set(value As Byte)
            NorleNix.Common.CRCH = value
        End Set
    End Property
    Public Property CRCL As Byte
        Get
            Return NorleNix.Common.CRCL
        End Get
        Set(value As Byte)
            NorleNix.Common.CRCL = value
        End Set
    End Property

    ''' <summary>
    ''' Example: VH &amp;H03, VL &amp;H04 → VL becomes &amp;H02, VH's low bit 1 turns it into
    ''' &amp;H82, and VH becomes &amp;H01. Calc_CRC passes the CRCH/CRCL properties ByRef, which VB
    ''' handles by copying in and writing back after the call.
    ''' </summary>
    Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And &H1) = 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub
    ''' <summary>
    ''' One-shot timeout shared by ReadWriteData, ReadWritePic and WritePicture: callers clear
    ''' Tmr_Rxd_Flag, set Interval, enable the timer and poll the flag. Without a synchronizing
    ''' object, System.Timers.Timer raises Elapsed on a thread-pool thread, so the flag is set off
    ''' the UI thread while those loops poll it.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer
    Public Tmr_Rxd_Flag As Boolean

    ''' <summary>
    ''' The handler sets the flag and disables the timer, so each arming fires at most once.
    ''' </summary>
    Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Reinterprets the unsigned bits as two's complement: 4294967295 → -1 and 2147483648 →
    ''' -2147483648; smaller values pass through unchanged.
    ''' </summary>
    Public Function Cint32(ByVal Data As UInt32) As Int32
        If Data >= 2147483648 Then
            Cint32 = Data - 4294967296
        Else
            Cint32 = Data
        End If
    End Function

    ''' <summary>
    ''' Same reinterpretation for 16 bits: 65535 → -1, 32768 → -32768.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        If Data >= 32768 Then
            Cint16 = Data - 65536
        Else
            Cint16 = Data
        End If
    End Function

    ''' <summary>
    ''' The reverse of Cint16: -1 → 65535, -32768 → 32768.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Short) As UInt16
        If Data < 0 Then
            Cuint16 = 65536 + Data
        Else
            Cuint16 = Data
        End If
    End Function
    ''' <summary>
    ''' Bit 15 selects the scale. Values below 32768 are hundredths (1234 → "12.34"); with bit 15
    ''' set, the low 15 bits are tenths (&amp;H8000 Or 1234 → "123.4").
    ''' </summary>
    Public Function Calc_Current(ByVal Data As UInt16) As String
        If Data < 32768 Then
            Calc_Current = Format(Data / 100, "0.00")
        Else
            Calc_Current = Format((Data And &H7FFF) / 10, "0.0")
        End If
    End Function

    ''' <summary>
    ''' D is taken mod 16, so any bit number maps into the word; D = 17 tests bit 1.
    ''' </summary>
    Public Function BitState(ByVal Data As UShort, ByVal D As UShort) As Boolean
        Return IIf(((Data >> (D Mod 16)) And &H1) = 1, True, False)
    End Function

    ''' <summary>
    ''' If bit N1 of BitData(N) is set, shows the lit LED. If it is clear, shows the unlit green
    ''' image when IsShow is set (Visible unchanged); otherwise hides the box.
    ''' </summary>
    Sub SetLed(ByVal N As UShort, ByVal N1 As UShort, ByRef Pic As Windows.Forms.PictureBox, Optional ByVal IsShow As Boolean = False)
        If BitState(BitData(N), N1) Then
            Pic.Visible = True
            Pic.Image = My.Resources.LED亮
        Else
            If (IsShow) Then
                Pic.Image = My.Resources.Green_Ulight
            Else
                Pic.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shows the closed-switch image when bit N1 of BitData(N) is set and the open-switch image
    ''' otherwise; Visible is not changed.
    ''' </summary>
    Sub SetInput(ByVal N As UShort, ByVal N1 As UShort, ByRef Pic As Windows.Forms.PictureBox)
        If BitState(BitData(N), N1) Then
            Pic.Image = My.Resources.开关_合
        Else
            Pic.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' Works like SetLed, except that for OutPutType 1 with option 32, 47, 48 or 107 the bit is
    ''' read inverted, so the LED is lit when the bit is clear.
    ''' </summary>
    Sub SetLedOutPut(ByVal OptionValue As UShort, ByVal OutPutType As UShort, ByVal N As UShort, ByVal N1 As UShort, ByRef Pic As Windows.Forms.PictureBox, Optional ByVal IsShow As Boolean = False)
        If (OutPutType = 1) And ((OptionValue = 32) Or (OptionValue = 47) Or (OptionValue = 48) Or (OptionValue = 107)) Then
            If Not BitState(BitData(N), N1) Then
                Pic.Visible = True
                Pic.Image = My.Resources.LED亮
            Else
                If (IsShow) Then
                    Pic.Image = My.Resources.Green_Ulight
                Else
                    Pic.Visible = False
                End If

            End If
        Else
            If BitState(BitData(N), N1) Then
                Pic.Visible = True
                Pic.Image = My.Resources.LED亮
            Else
                If (IsShow) Then
                    Pic.Image = My.Resources.Green_Ulight
                Else
                    Pic.Visible = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Divides by 100 and shows fewer decimals as the value grows: 999 → "9.99", 1234 → "12.3"
    ''' (Format rounds), 65535 → "655" (integer division truncates).
    ''' </summary>
    Public Function Calc_Point(ByVal Data As UInt16) As String
        If Data <= 999 Then
            Calc_Point = Format(Data / 100, "0.00")
        ElseIf Data <= 9999 Then
            Calc_Point = Format(Data / 100, "0.0")
        ElseIf Data <= 99999 Then
            Calc_Point = CStr(Data \ 100)
        Else
            Calc_Point = "--"
        End If
    End Function

    ''' <summary>
    ''' Widens the drop-down to fit the widest item text in the control's font, adding the scrollbar
    ''' width when there are more items than MaxDropDownItems. It never narrows below the current
    ''' DropDownWidth. Nothing items are skipped, and an exception while measuring still applies the
    ''' widest width found so far.
    ''' </summary>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim j As Integer

        Dim MaxWidth As Short = Com.DropDownWidth
        Dim size1 As SizeF
        Dim LCDReadLen As Short = 0

        Dim OldFont As Font = Com.Font
        Dim g As Graphics = Com.CreateGraphics

        j = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Try
            For Each s As String In Com.Items
                If Not s Is Nothing Then
                    size1 = g.MeasureString(s.ToString.Trim, OldFont)
                    LCDReadLen = size1.Width + j
                    If MaxWidth < LCDReadLen Then
                        MaxWidth = LCDReadLen
                    End If
                End If
            Next
            Com.DropDownWidth = MaxWidth
        Catch ex As Exception
            Com.DropDownWidth = MaxWidth
        End Try
        ' The Graphics from CreateGraphics is disposed here.
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Splits minutes into days, hours and minutes, leaves out zero parts and puts a space after
    ''' each part: 1500 → "1d 1h ", 0 → "0min".
    ''' </summary>
    Public Function DisplayTime_min(ByVal mins As Integer) As String

        If mins = 0 Then Return "0min"

        Dim min As Integer = mins Mod 60
        Dim hour As Integer = (mins \ 60) Mod 24
        Dim days As Integer = (mins \ 1440)
        Dim timeString As String = ""

        If days > 0 Then
            timeString = CStr(days) + "d "
        End If
        If hour > 0 Then
            timeString = timeString + CStr(hour) + "h "
        End If
        If min > 0 Then
            timeString = timeString + CStr(min) + "min "
        End If

        Return timeString
    End Function
    ''' <summary>
    ''' Same as DisplayTime_min but for seconds: 3661 → "1h 1min 1s ", 90061 → "1d 1h 1min 1s ".
    ''' </summary>
    Public Function DisplayTime_sec(ByVal secs As Integer) As String
        If secs = 0 Then Return "0s"
        Dim sec As Integer = secs Mod 60
        Dim min As Integer = (secs \ 60) Mod 60
        Dim hour As Integer = (secs \ 3600) Mod 24
        Dim days As Integer = (secs \ 86400)
        Dim timeString As String = ""

        If days > 0 Then
            timeString = CStr(days) + "d "
        End If
        If hour > 0 Then
            timeString = timeString + CStr(hour) + "h "
        End If
        If min > 0 Then
            timeString = timeString + CStr(min) + "min "
        End If
        If sec > 0 Then
            timeString = timeString + CStr(sec) + "s "
        End If

        Return timeString
    End Function
    ''' <summary>
    ''' Chooses the array by Language as Info does. Only Str_C's length is checked, and an index
    ''' past it gives "******", so Str_TW and Str_E must be at least as long.
    ''' </summary>
    Public Function GetDisplayStr(ByVal Str_C As String(), ByVal Str_TW As String(), ByVal Str_E As String(), ByVal Index As Integer)
        If Index > Str_C.Length - 1 Then
            Return "******"
        End If

        If NorleNix.Common.Language = 0 Then
            Return Str_C(Index)
        ElseIf NorleNix.Common.Language = 2 Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If
    End Function
    ''' <summary>
    ''' Writes each byte as two uppercase hex digits after a space: {1, &amp;HAB} → " 01 AB";
    ''' Nothing or an empty array gives "".
    ''' </summary>
    Function ByteArray2HexString(ByVal data() As Byte) As String
        Dim ByteArrayString As String = ""
        Dim ByteString As String = ""
        Dim oneByte As Byte
        If data IsNot Nothing AndAlso data.Length > 0 Then
            For Each oneByte In data
                ByteString = Hex(oneByte)
                If ByteString.Length = 1 Then
                    ByteString = "0" + ByteString
                End If
                ByteArrayString &= " " & ByteString
            Next oneByte
        End If
        Return ByteArrayString
    End Function

    ''' <summary>
    ''' Transfers picture data with functions 9 and 10 and a 32-bit address. For function 10,
    ''' ByteLen is the number of data bytes taken from the hex string ByteStr; for function 9 it
    ''' goes into the frame's length field. The transfer is split into chunks of 60 bytes (52 over
    ''' USB), with up to 10 attempts each and a 500 ms pause between chunks. Com_Hold and
    ''' ComData_Err work as in ReadWriteData. There is no On Error handler, so exceptions reach the
    ''' caller.
    ''' </summary>
    Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal ByteLen As Integer, Optional ByVal ByteStr As String = "0", Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean

        '写日志
        debugPrint("#######开机界面操作", False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWritePic功能码" + CStr(FunNum) + "起始地址" + vbTab + CStr(StartAddr) + "长度" + CStr(ByteLen) + "内容" + ByteStr, False)

        Dim cArrBytesSend(0) As Byte

        Dim Start_Point As UShort
        Dim i As UShort
        Dim j As UShort
        Dim ReadLen As UShort
        Dim MaxLen As UShort
        Dim CurrentLen As UShort
        Dim rtn As Boolean
        Dim ReTryNum As Byte
        Dim Start_OK_Byte As Byte
        Dim ProgRate As Integer
        Dim Nums1 As Long
        Dim S1 As UShort
        Dim TotalDL As Integer

        ReadLen = 0
        Start_Point = 0
        ReTryNum = 10
        Start_OK_Byte = 3
        MaxLen = 52
        ' TotalDL and CurrentLen keep the original length for progress, while ByteLen shrinks per
        ' chunk and S1 counts bytes already sent.
        TotalDL = ByteLen

        S1 = 0
        CurrentLen = ByteLen

        Com_Hold = True

        Do
            If ComCmd.WritePicture = True Then '仅执行写图片函数时置1

            End If

            MaxLen = 60
            ' Over USB: 52-byte chunks, address byte 0, and YzCode reset to 0 rather than counted
            ' as in ReadWriteData.
            If USB_Com Then
                MaxLen = 52
                Addr = 0
                YzCode = 0
            End If
            If ByteLen > MaxLen Then
                ReadLen = MaxLen
            Else
                ReadLen = ByteLen
            End If
            If BarValueStart >= 0 And BarValueEnd <= 100 Then
                ' Linear progress over the chosen range: with 0–100 and 1056 bytes, after three
                ' 60-byte chunks (S1 = 180) the bar shows 17.
                i = (BarValueEnd - BarValueStart) * S1 / CurrentLen + BarValueStart
                SetProgressBarValue(i)
            End If

            Do
ReadLabel:
                rtn = False
                ComCmd.WritePicture = False
                ' Pauses 100 ms before every attempt, retries included.
                Thread.Sleep(100)
                If Com_Err Then GoTo ReadWriteData_Error

                If USB_Com = False And NorleNix.Common.TCP_IP Then
                    If TCPClient IsNot Nothing Then
                        If TCPClient.Connected = False Then GoTo ReadWriteData_Error
                    End If
                End If
                '发送功能码9
                If FunNum = 9 Then

                    ' The function 9 frame is 10 bytes: address, function, StartAddr as four
                    ' big-endian bytes, ReadLen as two bytes, then CRC low/high. StartAddr is not
                    ' offset by S1, so only function 10 moves the address across chunks.
                    ' WritePicture passes ByteLen 0, 1 and 2, which end up in the length field.
                    ReDim cArrBytesSend(9)
                    cArrBytesSend(0) = Addr
                    cArrBytesSend(1) = FunNum
                    cArrBytesSend(2) = StartAddr >> 24
                    cArrBytesSend(3) = (StartAddr >> 16) And &HFF
                    cArrBytesSend(4) = (StartAddr >> 8) And &HFF

                    cArrBytesSend(5) = StartAddr And &HFF
                    cArrBytesSend(6) = ReadLen >> 8
                    cArrBytesSend(7) = ReadLen And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    For j = 0 To 7
                        Call Calc_CRC(cArrBytesSend(j))
                    Next j
                    cArrBytesSend(8) = CRCL
                    cArrBytesSend(9) = CRCH

                ElseIf FunNum = 10 Then

                    '发送功能码10
                    ReDim cArrBytesSend(6 + ReadLen + 1 + 1)
                    ' The function 10 frame is address, function, StartAddr+S1 as four bytes, one
                    ' count byte, ReadLen data bytes parsed from ByteStr in hex pairs starting at
                    ' character 2*S1, then the CRC. For example, the second 60-byte chunk goes to
                    ' address +60 with data from character 120. Chunks of 52 or 60 fit the
                    ' one-byte count.
                    cArrBytesSend(0) = Addr
                    cArrBytesSend(1) = FunNum
                    cArrBytesSend(2) = (StartAddr + S1) >> 24
                    cArrBytesSend(3) = ((StartAddr + S1) >> 16) And &HFF
                    cArrBytesSend(4) = ((StartAddr + S1) >> 8) And &HFF
                    cArrBytesSend(5) = (StartAddr + S1) And &HFF
                    cArrBytesSend(6) = ReadLen
                    If ReadLen = 0 Then
                        cArrBytesSend(7) = CByte(("&h" + ByteStr.Substring(2 * S1, 2)))
                    ElseIf ReadLen >= 1 Then
                        For j = 0 To ReadLen - 1
                            cArrBytesSend(7 + j) = CByte(("&h" + ByteStr.Substring(2 * j + S1 * 2, 2)))
                        Next
                    End If

                    CRCH = &HFF
                    CRCL = &HFF
                    For j = 0 To 6 + ReadLen
                        Call Calc_CRC(cArrBytesSend(j))
                    Next j
                    cArrBytesSend(7 + ReadLen) = CRCL
                    cArrBytesSend(7 + ReadLen + 1) = CRCH
                End If


                ' Once a chunk has gone, the bar shows the share already sent: with 1056 in total
                ' and 996 left, 100 − 94.3 rounds to 6.
                If (TotalDL <> 0) And (TotalDL <> ByteLen) Then
                    ProgRate = 100 - ByteLen * 100 / TotalDL
                    SetProgressBarValue(ProgRate)
                    debugPrint("ByteLen数值" + CStr(ByteLen), False)
                    debugPrint("TotalDL数值" + CStr(TotalDL), False)
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWritePic发送数据" + vbTab + ByteArray2HexString(cArrBytesSend), False)
                If USB_Com Then
                    If WriteReport(cArrBytesSend) = 0 Then
                        GoTo ReadWriteData_Error
                    End If
                Else
                    If Not TCP_IP Then
                        debugPrint("发送波特率" + CStr(COM.BaudRate), False)
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        COM.DiscardOutBuffer() ' (&H4)    ' Clear output buffer 清除发送缓冲区
                        COM.DiscardInBuffer() ' (&H8)     ' Clear input buffer 清除接收缓冲区
                        ' Writes the whole frame length, unlike the fixed 8 bytes in
                        ' ReadWriteData.
                        COM.Write(cArrBytesSend, 0, cArrBytesSend.Length)
                    Else

                        If TCPClient IsNot Nothing Then
                            Thread.Sleep(100)
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWritePic" + vbTab + "TCP_IP发送数据" + vbTab + "起始地址：" + CStr(StartAddr + S1) + "功能码：" + CStr(FunNum) + "数据长度：" + CStr(ReadLen), False)
                            ' The TCP client also receives the built frame. Function 10 writes are
                            ' not awaited: no timer runs and success is taken after sending. Other
                            ' codes wait up to 5 s for ReadSuccess.
                            TCPClient.WriteAsyncData(StartAddr + S1, ReadLen, FunNum, cArrBytesSend)
                            If FunNum <> 10 Then
                                Tmr_Rxd_Flag = False
                                Tmr_Rxd.Interval = 5000
                                Tmr_Rxd.Enabled = True
                                While Tmr_Rxd_Flag = False
                                    If TCPClient IsNot Nothing Then
                                        If TCPClient.ReadSuccess Then
                                            cArrBytesSend = TCPClient.ReadData
                                            Exit While
                                        End If
                                    End If
                                    Application.DoEvents()
                                End While
                                '超时处理
                                If Tmr_Rxd_Flag = True Then
                                    ReTryNum = ReTryNum - 1
                                    If ReTryNum > 0 Then
                                        GoTo ReadLabel
                                    Else
                                        GoTo ReadWriteData_Error
                                    End If
                                End If
                            End If
                        Else
                            GoTo ReadWriteData_Error
                        End If
                        Tmr_Rxd.Enabled = False


                    End If
                End If

                ' The serial/USB reply buffer is 10 bytes for function 9 and 9 for function 10;
                ' TCP keeps the returned array.
                If Not TCP_IP Then
                    If FunNum = 9 Then
                        ReDim cArrBytesSend(9)
                    ElseIf FunNum = 10 Then
                        ReDim cArrBytesSend(8)
                    End If

                End If
                Nums1 = Now.Ticks
                If USB_Com Then
                    Do While (True)
                        ' An all-zero reply is read once more after 200 ms. After 2 s with no
                        ' report, the chunk is tried again.
                        If ReadReport(cArrBytesSend) Then
                            '处理LINUX系统读取存在全0的可能 
                            If cArrBytesSend(1) = 0 And cArrBytesSend(2) = 0 And cArrBytesSend(3) = 0 And cArrBytesSend(4) = 0 And cArrBytesSend(5) = 0 And cArrBytesSend(6) = 0 Then
                                Thread.Sleep(200)
                                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWritePic 收到全0数据, 则等待200ms再接收一次", False)
                                ReadReport(cArrBytesSend)
                            End If
                            '处理LINUX系统结束
                            Exit Do
                        Else
                            If ((Now.Ticks - Nums1) > 20000000) Then
                                debugPrint("接收超时", False)
                                ReTryNum = ReTryNum - 1
                                If ReTryNum > 0 Then
                                    GoTo ReadLabel
                                Else
                                    GoTo ReadWriteData_Error
                                End If
                            End If
                        End If
                    Loop
                Else
                    If TCP_IP = False Then
                        ' Spins on BytesToRead without pumping messages for up to 30,000,000 ticks
                        ' (3 s), waiting for exactly the buffer length; any other count uses up an
                        ' attempt.
                        Do Until COM.BytesToRead = cArrBytesSend.Length
                            If ((Now.Ticks - Nums1) > 30000000) Then
                                debugPrint("接收超时", False)
                                Exit Do
                            End If
                        Loop
                        If COM.BytesToRead = cArrBytesSend.Length Then
                            COM.Read(cArrBytesSend, 0, cArrBytesSend.Length)
                        Else
                            ReTryNum = ReTryNum - 1
                            If ReTryNum > 0 Then
                                GoTo ReadLabel
                            Else
                                GoTo ReadWriteData_Error
                            End If
                        End If

                    End If

                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWritePic收到数据" + vbTab + ByteArray2HexString(cArrBytesSend), False)

                ' Function 10 replies and all TCP replies are accepted without a CRC check;
                ' function 9 replies over serial or USB are checked low byte then high, as in
                ' ReadWriteData.
                If FunNum = 10 Or TCP_IP = True Then
                    rtn = True

                Else
                    CRCH = &HFF
                    CRCL = &HFF
                    For j = 0 To cArrBytesSend.Length - 3
                        Call Calc_CRC(cArrBytesSend(j))
                    Next j
                    If cArrBytesSend(cArrBytesSend.Length - 2) = CRCL And cArrBytesSend(cArrBytesSend.Length - 1) = CRCH Then
                        rtn = True

                    Else
                        ReTryNum = ReTryNum - 1
                        If ReTryNum > 0 Then
                            GoTo ReadLabel
                        Else
                            GoTo ReadWriteData_Error
                        End If
                    End If
                End If

                Exit Do
            Loop
            ' Pauses 500 ms after each chunk. The loop ends after the chunk covering the
            ' remainder; otherwise the offset advances and the attempt budget goes back to 10.
            Thread.Sleep(500)
            If (ByteLen <= MaxLen) Then Exit Do
            S1 = S1 + MaxLen
            ByteLen = ByteLen - MaxLen
            ReTryNum = 10

        Loop

' The single exit for success and exhausted retries: ComData_Err mirrors the result and Com_Hold
' is released.
ReadWriteData_Error:
        If Not rtn Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        ReadWritePic = rtn
    End Function

    ''' <summary>
    ''' Sends PicData to the device in a fixed sequence: function 9 with 0 at &amp;H803F000,
    ''' function 9 with 1 at the same address, function 10 writing the whole picture from
    ''' &amp;H803F000, then function 9 with 2 at &amp;H803F800. Any failed step returns False. The
    ''' bar is reset to 0 at the start and set to -1 at the end.
    ''' </summary>
    Function WritePicture() As Boolean
        '清空进度条
        SetProgressBarValue(0)

        Dim i As Integer
        Dim j As Integer
        Dim s As String = ""

        For i = 0 To PicDefine.PicData.GetLength(0) - 1
            For j = 0 To PicDefine.PicData.GetLength(1) - 1
                ' Row by row, two hex digits per byte (5 → "05"); an 8×132 array gives 2112
                ' characters, i.e. 1056 bytes for function 10.
                s += Right("0" + Hex(PicDefine.PicData(i, j)), 2)
            Next
        Next
        '发送图片数据

        If (ReadWritePic(ModAddr, 9, &H803F000, 0)) = False Then
            Return False
        End If

        ' Between steps: a 500 ms sleep, then a 100 ms one-shot timer waited out while pumping
        ' messages.
        Thread.Sleep(500)
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        While Tmr_Rxd_Flag = False
            Application.DoEvents()
        End While
        Tmr_Rxd.Enabled = False

        If (ReadWritePic(ModAddr, 9, &H803F000, 1)) = False Then
            Return False
        End If

        Thread.Sleep(500)
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        While Tmr_Rxd_Flag = False
            Application.DoEvents()
        End While
        Tmr_Rxd.Enabled = False


        ' Len(s)/2 converts the hex character count into a byte count.
        If (ReadWritePic(ModAddr, 10, &H803F000, Len(s) / 2, s)) = False Then
            Return False
        End If

        While Tmr_Rxd_Flag = False
            Application.DoEvents()
        End While
        Tmr_Rxd.Enabled = False


        If (ReadWritePic(ModAddr, 9, &H803F800, 2)) = False Then
            Return False
        End If


        SetProgressBarValue(-1)
        Return True

    End Function
    ''' <summary>
    ''' Reads 19 holding registers from 9900 (9900–9918). On failure it sets TestConnect so the next
    ''' ReadWriteData makes one attempt; on success it clears TestConnect, copies InData into
    ''' ModuleData (index n = register 9900+n) and builds the name, version and date texts.
    ''' BarValueStart stays at its default of -1, so no progress is shown. ModuleData must hold at
    ''' least 19 elements for CopyTo.
    ''' </summary>
    Function ReadMoudleInfo() As Boolean
        ReadMoudleInfo = False
        If (ReadWriteData(ModAddr, 3, 9900, 19,, , 100) = False) Then
            TestConnect = True
        Else
            TestConnect = False
            ReadMoudleInfo = True
            InData.CopyTo(ModuleData, 0)
            ContrMonitorName = getContrType(ModuleData(16))
            ' Version words are stored in tenths, so 12 → "V1.2"; each date part is padded to two
            ' digits, such as 7 → "07", and joined with "-".
            ContrMonitorSofVersion = "V" + Format((ModuleData(5) / 10), "0.0")
            ContrMonitorHardVersion = "V" + Format((ModuleData(10) / 10), "0.0")
            ContrMonitorSofVersionDate = Format(ModuleData(7), "00") + "-" + Format(ModuleData(8), "00") + "-" + Format(ModuleData(9), "00")
            ContrMonitorHardVersionDate = Format(ModuleData(12), "00") + "-" + Format(ModuleData(13), "00") + "-" + Format(ModuleData(14), "00")
        End If
    End Function

    ''' <summary>
    ''' Model name for the type code at register 9916 (ModuleData(16)): 200 + index into the table;
    ''' any other code gives "".
    ''' </summary>
    Function getContrType(ByVal code As UShort) As String
        Dim names() As String = {"HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS", "HAT600PT", "HAT660B", "HAT660BI", "HAT660S", "HAT820", "HAT880"}
        ' For example, code 203 picks the fourth name, while 211 equals the table length and gives
        ' "".
        If code >= 200 AndAlso code - 200 < names.Length Then Return names(code - 200)
        Return ""
    End Function

    ''' <summary>
    ''' Fills InitConfig with the defaults of the linked HAT600PT Initvalue_HAT600PT.vb, whose blocks
    ''' 2000-3600 lie at PY_ACVolt..PY_Net in the same order; the 5000 block stays 0.
    ''' </summary>
    Sub IndataConfig_Init()
        SetInitvalue()
        ' p advances by each block's length so the nine blocks sit end to end; CopyTo throws if
        ' their combined length exceeds PY_Total.
        ReDim InitConfig(PY_Total - 1)
        Dim p As Integer = 0
        For Each blk() As UShort In {InitValue_Config_2000, InitValue_Config_2200, InitValue_Config_2400, InitValue_Config_2600, InitValue_Config_2800, InitValue_Config_3000, InitValue_Config_3200, InitValue_Config_3400, InitValue_Config_3600}
            blk.CopyTo(InitConfig, p)
            p += blk.Length
        Next
    End Sub

    ''' <summary>
    ''' Shows the password dialog, topmost and modal, only when OperatePower is 0 or 2, returning
    ''' True only on OK; every other level passes without it.
    ''' </summary>
    Function showPassWordInput() As Boolean
        showPassWordInput = True
        If NorleNix.Common.OperatePower = 0 Or NorleNix.Common.OperatePower = 2 Then
            NorleNix.Common.inPw.TopMost = True
            showPassWordInput = (NorleNix.Common.inPw.ShowDialog() = DialogResult.OK)
        End If
        Return showPassWordInput
    End Function

    ''' <summary>
    ''' Cuts sender.Text so its byte count in the system default encoding is at most MaxByte. It
    ''' tries prefixes from MaxByte/2 characters upward and keeps the first that reaches exactly
    ''' MaxByte, or drops one character when a prefix overshoots. With MaxByte 20, if 10 characters
    ''' take 19 bytes and 11 take 21, 10 characters are kept. sender is late-bound and needs Text
    ''' and SelectionStart.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional MaxByte As Integer = 20)

        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then

            For i = Int(MaxByte / 2) To MaxByte
                Dim j As Integer = System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If j = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    Exit For
                ElseIf j > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    Exit For
                End If
            Next i

        End If
        ' The caret moves to the end whether or not the text was cut.
        sender.SelectionStart = sender.Text.Length
    End Sub
    ''' <summary>
    ''' Reads register 3403 into ContrPassword; a failed read gives 通讯失败. If it equals SoftPassword
    ''' the result is 密码正确 with no prompt. Otherwise the InPW dialog decides: OK gives 密码正确,
    ''' anything else 密码错误. Using disposes the dialog.
    ''' </summary>
    Function ReadModulePassword() As ReadPWResult
        ReadModulePassword = ReadPWResult.通讯失败
        If ReadWriteData(ModAddr, 3, 3403, 1,,,100) = False Then Exit Function
        ContrPassword = InData(0)
        '检测用户密码
        If ContrPassword <> SoftPassword Then
            Using inpw As New InPW
            If (inpw.ShowDialog() = DialogResult.OK) Then
                ReadModulePassword = ReadPWResult.密码正确
            Else
                ReadModulePassword = ReadPWResult.密码错误
            End If
            End Using
        Else
            ReadModulePassword = ReadPWResult.密码正确
        End If
    End Function

    '强制回复密码
    Sub RestoreInitPassword()
        ' Index 234 is the fourth entry of the Config_Module block (231–275), which SaveFile
        ' writes as N0003.
        IFWriteContrPassword = False
        IndataConfig(234) = InitConfig(234)
    End Sub

    Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum

    Enum ReadRCCResult
        遥调遥控使能
        遥控不使能
        遥调不使能
        遥调遥控不使能
        通讯失败
    End Enum

    ''' <summary>
    ''' Reads register 3408. Values 0, 1 and 2 map to the first three members in order, and any
    ''' other value to 遥调遥控不使能; a failed read gives 通讯失败.
    ''' </summary>
    Function ReadModuleRCC() As ReadRCCResult
        If ReadWriteData(ModAddr, 3, 3408, 1, ,,100) = False Then Return ReadRCCResult.通讯失败
        If InData(0) = 0 Then '遥调遥控使能
            Return ReadRCCResult.遥调遥控使能
        ElseIf InData(0) = 1 Then '遥控不使能
            Return ReadRCCResult.遥控不使能
        ElseIf InData(0) = 2 Then '遥调不使能
            Return ReadRCCResult.遥调不使能
        Else
            Return ReadRCCResult.遥调遥控不使能
        End If
    End Function
End Module
