' Specialises the common base class: the constructor records the controller names and initialises
' the shared defaults and curve points, LoadTree builds a three-branch navigation tree, and
' TreeViewEvents turns the selected node into the form shown inside the MDI window. Node keys are
' the same in all three languages, so the handler matches on Name and works whatever display text
' was chosen. SaveFile and LoadFile move the eight BigConfig blocks, the password flag and three
' description strings to and from an .hgm XML file, tying values back to list items by position
' rather than by element name. Both methods set ReadValueFlag back to True when they finish, and
' Main_Cycle runs the base cycle before this class's own big cycle.
Imports NorleNix.Public
Imports System.Xml

Public Class HAT600PT
    Inherits NorleNix.Common

    ''' <summary>
    ''' ContrConfigName is set only when ifSetContrName is True, while ContrMonitorName is always
    ''' set, so a caller can take the monitor name without replacing the configured name.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName = True Then ContrConfigName = _Name
        ContrMonitorName = _Name
        Initvalue_HAT600PT.SetInitvalue()
        Mod_SersorPoint.Initial_CurvePoint()
    End Sub


    ''' <summary>
    ''' Each language branch adds the same keys in the same order and changes only the display text,
    ''' so the root index 0, 1 and 2 used below and in the key lookups holds for every language.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)

        If Language = _Language.Chinese Then

            ' Clearing first makes the configuration root the first node added, which is why
            ' TV.Nodes(0) below refers to it.
            TV.Nodes.Clear()
            TV.BeginUpdate()


            '模块配置
            TV.Nodes.Add("模块配置", "模块配置")
            With TV.Nodes(0).Nodes

                .Add("交流设置", "交流设置")
                .Add("开关设置", "开关设置")
                .Add("发电机组设置", "发电机组设置")
                .Add("定时开停机设置", "定时开停机设置")
                .Add("负载设置", "负载设置")
                .Add("输入口", "可编程输入设置")
                .Add("输出口", "可编程输出设置")
                .Add("模块设置", "模块设置")
            End With

            ' The lookup uses the key string passed to Add just above, so the two must stay
            ' identical or this returns Nothing and the With block fails.
            With TV.Nodes(0).Nodes("交流设置").Nodes
                .Add("交流设置选项", "选项")
                .Add("交流设置延时", "延时")
                .Add("交流设置电压", "电压")
                .Add("交流设置频率", "频率")
            End With

            With TV.Nodes(0).Nodes("开关设置").Nodes
                .Add("开关", "开关")
            End With
            With TV.Nodes(0).Nodes("输出口").Nodes
                .Add("输出口设置", "输出口设置")
                .Add("自定义组合输出1-2", "自定义组合输出1-2")
                .Add("自定义组合输出3-4", "自定义组合输出3-4")
                .Add("自定义组合输出5-6", "自定义组合输出5-6")
            End With

            '模块监控
            TV.Nodes.Add("模块监控", "模块监控")
            With TV.Nodes(1).Nodes
                .Add("实时监控", "实时监控")
                .Add("电力监控1", "电力监控1")
                .Add("电力监控2", "电力监控2")
                .Add("谐波分析", "谐波分析")
                .Add("历史记录", "历史记录")
                ' Here the key and the display text differ, and TreeViewEvents matches this key,
                ' not the text.
                .Add("数据分析", "黑匣子")
            End With

            '模块校准
            TV.Nodes.Add("模块校准", "模块校准")
            With TV.Nodes(2).Nodes
                .Add("日期/时间及累计数据", "日期/时间及累计数据")
                .Add("通讯设置", "通讯设置")

            End With
            TV.EndUpdate()

        ElseIf Language = _Language.Chinese_TW Then

            TV.Nodes.Clear()
            TV.BeginUpdate()


            '模块配置
            TV.Nodes.Add("模块配置", "模塊配置")
            With TV.Nodes(0).Nodes

                .Add("交流设置", "交流設置")
                .Add("开关设置", "開關設置")
                .Add("发电机组设置", "發電機組設置")
                .Add("定时开停机设置", "定時開停機設置")
                .Add("负载设置", "負載設置")
                .Add("输入口", "可程式Aux輸入設定")
                .Add("输出口", "可程式Aux輸出設定")
                .Add("模块设置", "模組設定")
            End With

            With TV.Nodes(0).Nodes("交流设置").Nodes
                .Add("交流设置选项", "選項")
                .Add("交流设置延时", "延時")
                .Add("交流设置电压", "電壓")
                .Add("交流设置频率", "頻率")
            End With

            With TV.Nodes(0).Nodes("开关设置").Nodes
                .Add("开关", "開關")
            End With


            With TV.Nodes(0).Nodes("输出口").Nodes
                .Add("输出口设置", "輸出口設置")
                .Add("自定义组合输出1-2", "自定義組合輸出1-2")
                .Add("自定义组合输出3-4", "自定義組合輸出3-4")
                .Add("自定义组合输出5-6", "自定義組合輸出5-6")
            End With

            '模块监控
            TV.Nodes.Add("模块监控", "模塊監控")
            With TV.Nodes(1).Nodes
                .Add("实时监控", "實時監控")
                .Add("电力监控1", "電力監控1")
                .Add("电力监控2", "電力監控2")
                .Add("谐波分析", "諧波分析")
                .Add("历史记录", "歷史記錄")
                .Add("数据分析", "黑匣子")
            End With

            '模块校准
            TV.Nodes.Add("模块校准", "模塊校準")
            With TV.Nodes(2).Nodes
                .Add("日期/时间及累计数据", "日期/時間及累計數據")
                .Add("通讯设置", "通訊設置")

            End With
            TV.EndUpdate()

        Else
            TV.Nodes.Clear()
            TV.BeginUpdate()


            '模块配置
            TV.Nodes.Add("模块配置", "Module")
            With TV.Nodes(0).Nodes

                .Add("交流设置", "AC Config")
                .Add("开关设置", "Switch Config")
                .Add("发电机组设置", "Genset Config")
                .Add("定时开停机设置", "Scheduler Config")
                .Add("负载设置", "Load Config")
                .Add("输入口", "Digital Inputs Config")
                .Add("输出口", "Relay Outputs Config")
                .Add("模块设置", "Module  Config")
            End With

            With TV.Nodes(0).Nodes("交流设置").Nodes
                .Add("交流设置选项", "Options")
                .Add("交流设置延时", "Delay")
                .Add("交流设置电压", "Voltage")
                .Add("交流设置频率", "Frequency")
            End With

            With TV.Nodes(0).Nodes("开关设置").Nodes
                .Add("开关", "Switch")
            End With
            With TV.Nodes(0).Nodes("输出口").Nodes
                .Add("输出口设置", "Relay Outputs")
                .Add("自定义组合输出1-2", "Combined Output 1-2")
                .Add("自定义组合输出3-4", "Combined Output 3-4")
                .Add("自定义组合输出5-6", "Combined Output 5-6")
            End With

            '模块监控
            TV.Nodes.Add("模块监控", "Module Monitoring")
            With TV.Nodes(1).Nodes
                .Add("实时监控", "Monitoring")
                .Add("电力监控1", "Electricity Display 1")
                .Add("电力监控2", "Electricity Display 2")
                .Add("谐波分析", "Harmonics Analysis")
                .Add("历史记录", "Historical  Records")
                .Add("数据分析", "Black Box")
            End With


            '模块校准
            TV.Nodes.Add("模块校准", "Module Calibrate")
            With TV.Nodes(2).Nodes
                .Add("日期/时间及累计数据", "Date/Time and Accumulation")
                .Add("通讯设置", "Communication")

            End With
            TV.EndUpdate()

        End If

        ' Collapsing every root and then expanding only the configuration root leaves just its
        ' first level visible after a rebuild.
        TV.Nodes(0).Collapse()
        TV.Nodes(0).Expand()
        TV.Nodes(1).Collapse()
        TV.Nodes(2).Collapse()
        ' Setting SelectedNode makes the TreeView raise its selection events, which is how the
        ' first form gets opened after a rebuild.
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

        ' Closing the previous form first keeps at most one child form open, and resetting fr to
        ' Nothing lets the check after the Select Case detect a key that matched no case.
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name

            ' Parent nodes share a case with their first child, so clicking a branch opens the
            ' same form as its first leaf.
            Case "模块配置", "交流设置", "交流设置选项"
                fr = Frm_GenAC_Option


            Case "交流设置延时"
                fr = Frm_Delay

            Case "交流设置电压"
                fr = Frm_ACVolt


            Case "交流设置频率"
                fr = Frm_GenAC_Frequency

            Case "开关设置", "开关"
                fr = Frm_ATS


            Case "同步"
                fr = Frm_Sync

            Case "发电机组设置"
                fr = Frm_Gen
            Case "定时开停机设置"
                fr = Frm_StartStop

            Case "负载设置"
                fr = Frm_Load

            ' One form instance serves all three combined-output nodes, and only its Tag, "1-2",
            ' "3-4" or "5-6", tells them apart.
            Case "自定义组合输出1-2"
                fr = Frm_Out_Relay_Com
                Frm_Out_Relay_Com.Tag = "1-2"

            Case "自定义组合输出3-4"
                fr = Frm_Out_Relay_Com
                Frm_Out_Relay_Com.Tag = "3-4"

            Case "自定义组合输出5-6"
                fr = Frm_Out_Relay_Com
                Frm_Out_Relay_Com.Tag = "5-6"

            Case "输入口"
                fr = Frm_Input
            Case "输出口", "输出口设置"
                fr = Frm_Output


            Case "模块设置"
                fr = Frm_Module
            Case "网络设置"
                fr = Frm_Network

                ' 模块监控 
            Case "模块监控", "实时监控"
                fr = frmWatch

            Case "历史记录"
                fr = Frm_Event

            Case "数据分析"
                fr = Frm_DataAnalysis

                ' 监控 

            Case "电力监控1"
                fr = Frm_Power
            Case "电力监控2"
                fr = Frm_Power_2
            Case "谐波分析"
                fr = Frm_THD

                '校准 
            Case "模块校准", "日期/时间及累计数据"
                fr = Frm_DateTime_1
            Case "通讯设置"
                fr = Frm_Communication

            Case "数据校准"
                fr = frmAdjust

        End Select

        ' A node whose Name matches no case leaves fr as Nothing, so the previous form stays
        ' closed and nothing new is shown.
        If fr Is Nothing Then Exit Sub

        ' The form is shown as a maximised MDI child with no control box, titled with the node's
        ' display text, so it fills the parent window.
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()

    End Sub


    ''' <summary>
    ''' The method returns False without writing when the name is not an .hgm path. It returns True
    ''' only after the whole document has been written and flushed, and an exception from the writer
    ''' propagates to the caller after the Finally block has run.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim num As Integer = 0
        Dim bool As Boolean = False

        ' Five characters is the shortest name that can hold something before the extension; Mid
        ' takes the last four characters, so "a.HGM" (length 5) gives Mid from position 2, ".HGM",
        ' which LCase turns into ".hgm" and accepts.
        If Len(FileName) < 5 Then Return bool
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return bool

        ' ReadValueFlag stays False while the values are being written, and the Finally block sets
        ' it back to True even if writing fails.
        ReadValueFlag = False
        Try

        fr.Enabled = False
        fr.Enabled = True

        Dim Config_File As New System.Xml.XmlWriterSettings()
        Config_File.Indent = True

        ' The Using block disposes the writer on every path, which closes the file and closes the
        ' still-open Controller element.
        Using writer As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(FileName, Config_File)
            writer.WriteStartElement("Controller")
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            ' The flag is stored as 1 or 0, and LoadFile treats only the value 1 as True.
            writer.WriteElementString("IFWriteContrPassword", IIf(Define_HAT600PT.IFWriteContrPassword = True, 1, 0))

            writer.WriteEndElement()

            writer.WriteStartElement("Config")

            ' Each block becomes an element named after the block, with one child per list item
            ' named N0001, N0002 and so on in list order, so the third item is written as N0003
            ' with its value in the Value attribute.
            writer.WriteStartElement(Define_HAT600PT.BigConfig_2000.Name)
            num = 0
            For Each configItem As Config In Define_HAT600PT.BigConfig_2000.ConfigList

                num = num + 1
                '视图Numr配置
                writer.WriteStartElement("N" & Format(num, "0000"))
                writer.WriteAttributeString("Value", CUInt(configItem.IndataValue))
                writer.WriteEndElement()

            Next
            writer.WriteEndElement()

            writer.WriteStartElement(Define_HAT600PT.BigConfig_2200.Name)
            num = 0
            For Each configItem As Config In Define_HAT600PT.BigConfig_2200.ConfigList

                num = num + 1
                '视图Numr配置
                writer.WriteStartElement("N" & Format(num, "0000"))
                writer.WriteAttributeString("Value", CUInt(configItem.IndataValue))
                writer.WriteEndElement()

            Next
            writer.WriteEndElement()

            writer.WriteStartElement(Define_HAT600PT.BigConfig_2400.Name)
            num = 0
            For Each configItem As Config In Define_HAT600PT.BigConfig_2400.ConfigList

                num = num + 1
                '视图Numr配置
                writer.WriteStartElement("N" & Format(num, "0000"))
                writer.WriteAttributeString("Value", CUInt(configItem.IndataValue))
                writer.WriteEndElement()

            Next
            writer.WriteEndElement()


            writer.WriteStartElement(Define_HAT600PT.BigConfig_2600.Name)
            num = 0
            For Each configItem As Config In Define_HAT600PT.BigConfig_2600.ConfigList

                num = num + 1
                '视图Numr配置
                writer.WriteStartElement("N" & Format(num, "0000"))
                writer.WriteAttributeString("Value", CUInt(configItem.IndataValue))
                writer.WriteEndElement()

            Next
            writer.WriteEndElement()


            writer.WriteStartElement(Define_HAT600PT.BigConfig_2800.Name)
            num = 0
            For Each configItem As Config In Define_HAT600PT.BigConfig_2800.ConfigList

                num = num + 1
                '视图Numr配置
                writer.WriteStartElement("N" & Format(num, "0000"))
                writer.WriteAttributeString("Value", CUInt(configItem.IndataValue))
                writer.WriteEndElement()

            Next
            writer.WriteEndElement()


            writer.WriteStartElement(Define_HAT600PT.BigConfig_3000.Name)
            num = 0
            For Each configItem As Config In Define_HAT600PT.BigConfig_3000.ConfigList

                num = num + 1
                '视图Numr配置
                writer.WriteStartElement("N" & Format(num, "0000"))
                writer.WriteAttributeString("Value", CUInt(configItem.IndataValue))
                writer.WriteEndElement()

            Next
            writer.WriteEndElement()


            writer.WriteStartElement(Define_HAT600PT.BigConfig_3200.Name)
            num = 0
            For Each configItem As Config In Define_HAT600PT.BigConfig_3200.ConfigList

                num = num + 1
                '视图Numr配置
                writer.WriteStartElement("N" & Format(num, "0000"))
                writer.WriteAttributeString("Value", CUInt(configItem.IndataValue))
                writer.WriteEndElement()

            Next
            writer.WriteEndElement()


            writer.WriteStartElement(Define_HAT600PT.BigConfig_3400.Name)
            num = 0
            For Each configItem As Config In Define_HAT600PT.BigConfig_3400.ConfigList

                num = num + 1
                '视图Numr配置
                writer.WriteStartElement("N" & Format(num, "0000"))
                writer.WriteAttributeString("Value", CUInt(configItem.IndataValue))
                writer.WriteEndElement()

            Next
            writer.WriteEndElement()



            '存储的字符串
            writer.WriteStartElement("Strs")
            writer.WriteStartElement("Description1")
            writer.WriteAttributeString("Value", Define_HAT600PT.Config_string.控制器描述1)
            writer.WriteEndElement()
            writer.WriteStartElement("Description2")
            writer.WriteAttributeString("Value", Define_HAT600PT.Config_string.控制器描述2)
            writer.WriteEndElement()
            writer.WriteStartElement("Description3")
            writer.WriteAttributeString("Value", Define_HAT600PT.Config_string.控制器描述3)
            writer.WriteEndElement()
            writer.WriteEndElement()

            writer.WriteEndElement()
            writer.Flush()
            bool = True
        End Using
        Finally
            ReadValueFlag = True
        End Try
        Return bool
    End Function


    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New System.Xml.XmlDocument
        ' With no resolver, the document loads without fetching any external DTD or entity.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(FileName)

            ' The "//" query finds the element at any depth. If it is missing, passwordNode is
            ' Nothing, the member access throws, and the outer Catch returns False.
            Dim passwordNode As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            Define_HAT600PT.IFWriteContrPassword = IIf(Val(passwordNode.InnerText) = 1, True, False)

            ' Blocks load one by one, so if a later block throws, the blocks loaded before it keep
            ' their new values even though the method returns False.
            LoadBigConfig(Define_HAT600PT.BigConfig_2000, xmlDoc)
            LoadBigConfig(Define_HAT600PT.BigConfig_2200, xmlDoc)
            LoadBigConfig(Define_HAT600PT.BigConfig_2400, xmlDoc)
            LoadBigConfig(Define_HAT600PT.BigConfig_2600, xmlDoc)
            LoadBigConfig(Define_HAT600PT.BigConfig_2800, xmlDoc)
            LoadBigConfig(Define_HAT600PT.BigConfig_3000, xmlDoc)
            LoadBigConfig(Define_HAT600PT.BigConfig_3200, xmlDoc)
            LoadBigConfig(Define_HAT600PT.BigConfig_3400, xmlDoc)
            ' Config_String
            Try
                Define_HAT600PT.Config_string.控制器描述1 = xmlDoc.SelectSingleNode("//Description1").Attributes("Value").Value
                Define_HAT600PT.Config_string.控制器描述2 = xmlDoc.SelectSingleNode("//Description2").Attributes("Value").Value
                Define_HAT600PT.Config_string.控制器描述3 = xmlDoc.SelectSingleNode("//Description3").Attributes("Value").Value

            Catch ex As Exception
            End Try
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Return True
        Catch ex As Exception
            Return False
        Finally
            xmlDoc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Values are matched to list items by the position of each child element, and the N0001-style
    ''' names are ignored. If a file has fewer children than the list, the remaining items keep
    ''' their current values.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As System.Xml.XmlDocument)
        Dim configNode As XmlNode, num As Integer = 0
        ' Only the first element anywhere in the document with the block's name is used, and a
        ' block missing from the file is skipped without an error.
        configNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If configNode Is Nothing Then Exit Sub
        For Each element As XmlNode In configNode.ChildNodes
            ' Val reads the leading numeric part of the text and gives 0 for text that is not a
            ' number. CUShort throws for values above 65535, and a missing Value attribute or a
            ' child index past the list's end also throws. Each of these propagates out to
            ' LoadFile, which returns False.
            BigCon.ConfigList.Item(num).IndataValue = CUShort(Val(element.Attributes("Value").Value))
            num = num + 1
        Next

    End Sub


    ''' <summary>
    ''' The base class cycle runs first, so this class's big cycle runs after the common work on
    ''' each pass.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_HAT600PT.Main_BigCycle()
    End Sub


    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean

        Return False
    End Function

End Class
