' Adapts the shared controller base to the HAT660 family: it picks the synchronised or
' non-synchronised I/O tables, builds the configuration tree and opens the matching settings form
' for each tree node. It also saves the parameter blocks to an XML ".hgm" file and loads them
' back. LoadTree gives every node a fixed Simplified Chinese key, and TreeViewEvents switches on
' that key, so only the visible text changes with the language. The form held in fr is shared
' state. SaveFile and LoadFile disable and re-enable it to move values between the screen and the
' BigConfig lists, so a form must already be open before either is called.
Imports System.Xml
Imports NorleNix
Public Class HAT660
    Inherits Common
    ''' <summary>
    ''' ContrMonitorName always takes _Name. ContrConfigName takes it only when ifSetContrName is
    ''' True; otherwise it keeps its existing value, and that value alone decides the sync test
    ''' below and the tree layout.
    ''' </summary>
    Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName = True Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        '控制器名称
        SetInitvalue()
        Initial_CurvePoint()

        ' The test is an exact, case-sensitive match, so only "HAT660S" gets the Sync tables. Any
        ' other name, for example "HAT660BI", falls through to the NoSync set.
        If ContrConfigName = "HAT660S" Then '同步控制器参数替换
            Input_C = Input_Sync_C
            Input_TW = Input_Sync_TW
            Input_E = Input_Sync_E
            Output_C = Output_Sync_C
            Output_TW = Output_Sync_TW
            Output_E = Output_Sync_E
        Else
            Input_C = Input_NoSync_C
            Input_TW = Input_NoSync_TW
            Input_E = Input_NoSync_E
            Output_C = Output_NoSync_C
            Output_TW = Output_NoSync_TW
            Output_E = Output_NoSync_E
        End If
    End Sub

    ''' <summary>
    ''' 加载配置树
    ''' </summary>
    ''' <param name="TV"></param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        ' Clearing first lets LoadTree be called again, for example after a language switch,
        ' without adding every node a second time.
        TV.Nodes.Clear()
        Dim NodesValue As TreeNodeCollection
        ' All three branches add the same keys in the same order and differ only in the display
        ' text (the second argument). Any new node must be added with an identical key in every
        ' branch, or TreeViewEvents will not find it in that language.
        Select Case Language
            Case _Language.ChineseSimpl
                With TV.Nodes
                    .Add("模块配置", "模块配置")
                    NodesValue = TV.Nodes("模块配置").Nodes
                    With NodesValue
                        .Add("交流设置", "交流设置")
                        .Add("开关设置", "开关设置")
                        .Add("输入口", "输入口")
                        .Add("输出口", "输出口")
                        .Add("模块设置", "模块设置")
                        .Add("发电机设置", "发电机设置")
                        .Add("定时开停机设置", "定时开停机设置")
                        .Add("负载设置", "负载设置")
                        ' The network node is added only for the "HAT660S" and "HAT660BI" names,
                        ' so other models show no network page.
                        If ContrConfigName = "HAT660S" Or ContrConfigName = "HAT660BI" Then .Add("网络设置", "网络设置")
                    End With
                    NodesValue = Nothing
                    ' Child collections are found by key. The key must match the one passed to Add
                    ' above exactly; a lookup that finds nothing returns Nothing, and reading
                    ' .Nodes from it throws.
                    NodesValue = TV.Nodes("模块配置").Nodes("交流设置").Nodes
                    With NodesValue

                        .Add("选项", "选项")
                        .Add("延时", "延时")
                        .Add("电压", "电压")
                        .Add("频率", "频率")
                    End With
                    NodesValue = Nothing

                    ' Only the sync model gets children under the switch node. On other models
                    ' that node stays a leaf, yet selecting it still opens Frm_ATS through its own
                    ' key.
                    If ContrConfigName = "HAT660S" Then
                        NodesValue = TV.Nodes("模块配置").Nodes("开关设置").Nodes
                        With NodesValue
                            ' The child key "开关" differs from its parent key "开关设置" so that the
                            ' two keys do not collide. TreeViewEvents maps both to the same form.
                            .Add("开关", "开关设置")
                            .Add("同步", "同步设置")
                        End With
                        NodesValue = Nothing
                    End If
                    NodesValue = TV.Nodes("模块配置").Nodes("输出口").Nodes
                    With NodesValue
                        .Add("输出口设置", "输出口设置")
                        .Add("自定义组合输出1-2", "自定义组合输出1-2")
                        .Add("自定义组合输出3-4", "自定义组合输出3-4")
                        .Add("自定义组合输出5-6", "自定义组合输出5-6")
                        .Add("自定义组合输出7", "自定义组合输出7")
                    End With
                    NodesValue = Nothing

                    ' The inner With has ended, so this Add goes to TV.Nodes and creates a second
                    ' top-level node, not a child of the configuration node.
                    .Add("模块监控", "模块监控")
                    NodesValue = TV.Nodes("模块监控").Nodes
                    With NodesValue
                        .Add("实时监控", "实时监控")
                        .Add("电力监控1", "电力监控1")
                        .Add("电力监控2", "电力监控2")
                        .Add("历史记录", "历史记录")
                        .Add("数据分析", "数据分析")
                    End With
                    NodesValue = Nothing

                    .Add("模块校准", "模块校准")
                    NodesValue = TV.Nodes("模块校准").Nodes
                    With NodesValue
                        .Add("日期/时间及累计数据", "日期/时间及累计数据")
                        .Add("通讯设置", "通讯设置")
                    End With
                    NodesValue = Nothing
                End With
            ' Traditional Chinese branch: same keys as above, with only the visible text
            ' translated.
            Case _Language.TW
                With TV.Nodes
                    .Add("模块配置", "模塊配置")
                    NodesValue = TV.Nodes("模块配置").Nodes
                    With NodesValue
                        .Add("交流设置", "交流設置")
                        .Add("开关设置", "開關設置")
                        .Add("输入口", "輸入口")
                        .Add("输出口", "輸出口")
                        .Add("模块设置", "模塊設置")
                        .Add("发电机设置", "發電機設置")
                        .Add("定时开停机设置", "定時開停機設置")
                        .Add("负载设置", "負載設置")
                        If ContrConfigName = "HAT660S" Or ContrConfigName = "HAT660BI" Then .Add("网络设置", "網絡設置")
                    End With
                    NodesValue = Nothing
                    NodesValue = TV.Nodes("模块配置").Nodes("交流设置").Nodes
                    With NodesValue
                        .Add("选项", "選項")
                        .Add("延时", "延時")
                        .Add("电压", "電壓")
                        .Add("频率", "頻率")
                    End With
                    NodesValue = Nothing
                    If ContrConfigName = "HAT660S" Then
                        NodesValue = TV.Nodes("模块配置").Nodes("开关设置").Nodes
                        With NodesValue
                            .Add("开关", "開關設置")
                            .Add("同步", "同步設置")

                        End With
                        NodesValue = Nothing
                    End If
                    NodesValue = TV.Nodes("模块配置").Nodes("输出口").Nodes
                    With NodesValue
                        .Add("输出口设置", "輸出口設置")
                        .Add("自定义组合输出1-2", "自定義組合輸出1-2")
                        .Add("自定义组合输出3-4", "自定義組合輸出3-4")
                        .Add("自定义组合输出5-6", "自定義組合輸出5-6")
                        .Add("自定义组合输出7", "自定義組合輸出7")
                    End With
                    NodesValue = Nothing
                    .Add("模块监控", "模塊監控")
                    NodesValue = TV.Nodes("模块监控").Nodes
                    With NodesValue
                        .Add("实时监控", "實時監控")
                        .Add("电力监控1", "電力監控1")
                        .Add("电力监控2", "電力監控2")
                        .Add("历史记录", "歷史記錄")
                        .Add("数据分析", "數據分析")
                    End With
                    NodesValue = Nothing

                    .Add("模块校准", "模塊校準")
                    NodesValue = TV.Nodes("模块校准").Nodes
                    With NodesValue
                        .Add("日期/时间及累计数据", "日期/時間及累計數據")
                        .Add("通讯设置", "通訊設置")
                    End With
                    NodesValue = Nothing
                End With

            ' Any language other than the two Chinese ones gets English text.
            Case Else
                With TV.Nodes
                    .Add("模块配置", "Module")
                    NodesValue = TV.Nodes("模块配置").Nodes
                    With NodesValue
                        .Add("交流设置", "AC Config")
                        .Add("开关设置", "Switch")
                        .Add("输入口", "Digital Inputs")
                        .Add("输出口", "Relay Outputs")
                        .Add("模块设置", "Module Settings")
                        .Add("发电机设置", "Generator")
                        .Add("定时开停机设置", "Scheduled")
                        .Add("负载设置", "Load")
                        If ContrConfigName = "HAT660S" Or ContrConfigName = "HAT660BI" Then .Add("网络设置", "Network Settings")
                    End With
                    NodesValue = Nothing

                    NodesValue = TV.Nodes("模块配置").Nodes("交流设置").Nodes
                    With NodesValue

                        .Add("选项", "Options")
                        .Add("延时", "Delay")
                        .Add("电压", "Voltage")
                        .Add("频率", "Frequency")
                    End With
                    NodesValue = Nothing

                    If ContrConfigName = "HAT660S" Then
                        NodesValue = TV.Nodes("模块配置").Nodes("开关设置").Nodes
                        With NodesValue

                            .Add("开关", "Switch")
                            .Add("同步", "Sync")
                        End With
                        NodesValue = Nothing
                    End If
                    NodesValue = TV.Nodes("模块配置").Nodes("输出口").Nodes
                    With NodesValue
                        .Add("输出口设置", "Relay Outputs")
                        .Add("自定义组合输出1-2", "Combined Output 1-2")
                        .Add("自定义组合输出3-4", "Combined Output 3-4")
                        .Add("自定义组合输出5-6", "Combined Output 5-6")
                        .Add("自定义组合输出7", "Combined Output 7")
                    End With
                    NodesValue = Nothing

                    .Add("模块监控", "Module Monitoring")
                    NodesValue = TV.Nodes("模块监控").Nodes
                    With NodesValue
                        .Add("实时监控", "Monitoring")
                        .Add("电力监控1", "Electricity Display 1")
                        .Add("电力监控2", "Electricity Display 2")
                        .Add("历史记录", "Event Log")
                        .Add("数据分析", "Data Analysis")
                    End With
                    NodesValue = Nothing
                    .Add("模块校准", "Module Calibrate")
                    NodesValue = TV.Nodes("模块校准").Nodes
                    With NodesValue
                        .Add("日期/时间及累计数据", "Data/Time and Accumulation")
                        .Add("通讯设置", "Communication")
                    End With
                    NodesValue = Nothing
                End With
        End Select
        TV.ExpandAll() '展开所有配置树
        ' Nodes(0) is always the configuration node, key "模块配置", which TreeViewEvents maps to
        ' Frm_Module.
        TV.SelectedNode = TV.Nodes(0) '选前第一个节点
    End Sub

    ''' <summary>
    ''' Tree发生事件
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Closing the previous form first keeps at most one settings form open inside the MDI
        ' parent at a time.
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If
        TopLable.Text = e.Node.Text
        '以下编写TAB内容
        Select Case e.Node.Name
            ' A parent node opens the same form as its first child. For example, both "交流设置" and
            ' its child "选项" open Frm_GenAC_Option.
            Case "模块配置", "模块设置"
                fr = New Frm_Module
            Case "交流设置", "选项"
                fr = New Frm_GenAC_Option
            Case "延时"
                fr = New Frm_Delay()
            Case "电压"
                fr = New Frm_ACVolt()
            Case "频率"
                fr = New Frm_GenAC_Frequency
            Case "开关设置", "开关"
                fr = New Frm_ATS()
            Case "同步"
                fr = New Frm_Sync()
            Case "输入口"
                fr = New Frm_Input()
            Case "发电机设置"
                fr = New Frm_Gen()
            Case "定时开停机设置"
                fr = New Frm_StartStop()
            Case "负载设置"
                fr = New Frm_Load()
            Case "输出口", "输出口设置"
                fr = New Frm_Output
            Case "自定义组合输出1-2"
                fr = New Frm_Out_Relay_Com()
                ' Frm_Out_Relay_Com serves four nodes, and the Tag string tells it which output
                ' range ("1-2", "3-4", "5-6" or "7") to show.
                fr.Tag = "1-2"
            Case "自定义组合输出3-4"
                fr = New Frm_Out_Relay_Com()
                fr.Tag = "3-4"
            Case "自定义组合输出5-6"
                fr = New Frm_Out_Relay_Com()
                fr.Tag = "5-6"
            Case "自定义组合输出7"
                fr = New Frm_Out_Relay_Com()
                fr.Tag = "7"
            Case "网络设置"
                fr = New Frm_Network()
            Case "模块监控", "实时监控"
                fr = New frmWatch()
            Case "电力监控1"
                fr = New Frm_Power()
            Case "电力监控2"
                fr = New Frm_Power_2()
            Case "历史记录"
                fr = New Frm_Event()
            Case "数据分析"
                fr = New Frm_DataAnalysis()
            Case "模块校准", "日期/时间及累计数据"
                fr = New Frm_DateTime_1()
            Case "通讯设置"
                fr = New Frm_Communication()
            Case "数据校准"
                fr = New frmAdjust()
        End Select
        ' A key that matches no case leaves fr as Nothing, because it was cleared above, so
        ' nothing is shown.
        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        ' The form is embedded in Frm_MDI, maximized and without a control box, so it fills the
        ' work area and is replaced only through tree selection.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False

        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub
    ''' <summary>
    ''' 保存参数文件
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim N As Integer = 0
        ' The name must have at least five characters and end in ".hgm", ignoring case. For
        ' "a.HGM", Len is 5, so Mid takes 4 characters from position 2, giving ".hgm", and the
        ' check passes. Failing names return False and write nothing.
        If Len(FileName) < 5 Then Return False
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Return False
        End If
        '刷新画面，把重新设置的配置参数保存在配置表中，保存完毕后需重新读写回控制器参数数据
        ReadValueFlag = False '设置为不读回参数
        fr.Enabled = False
        fr.Enabled = True '刷新画面
        '画面配置表参数显示完毕

        Dim xmlWriterSetting As New XmlWriterSettings()
        xmlWriterSetting.Indent = True
        Using xmlWrite As XmlWriter = XmlWriter.Create(FileName, xmlWriterSetting)
            ' Layout: Controller holds Info (version, model name, password flag) and then Config.
            ' Config holds one element per parameter block, named after the block, followed by
            ' Strs with the three description texts. LoadFile finds these elements by name with
            ' "//" searches.
            xmlWrite.WriteStartElement("Controller")
            xmlWrite.WriteStartElement("Info")
            xmlWrite.WriteElementString("Version", Application.ProductVersion)
            xmlWrite.WriteElementString("ConName", ContrConfigName)
            ' IIf yields 1 or 0, so the flag is stored as the text "1" or "0". LoadFile treats
            ' only a value of 1 as True.
            xmlWrite.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xmlWrite.WriteEndElement()

            xmlWrite.WriteStartElement("Config")
            ' The blocks are written in fixed ascending order. LoadBigConfig looks each one up by
            ' name, so the order of the blocks is not relied on when loading.
            xmlWrite.WriteStartElement(BigConfig_2000.Name)
            N = 0
            For Each ConfigV As Config In BigConfig_2000.ConfigList
                N += 1
                ' The counter restarts at 0 for every block and is zero-padded to four digits, so
                ' the 12th entry becomes N0012. These names are only labels; loading assigns
                ' values by position, not by name.
                xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                ' Only IndataValue is stored for each entry. The entry order in ConfigList is
                ' therefore the only link between a file value and its parameter.
                xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement(BigConfig_2200.Name)
            N = 0
            For Each ConfigV As Config In BigConfig_2200.ConfigList
                N += 1
                xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement(BigConfig_2400.Name)
            N = 0
            For Each ConfigV As Config In BigConfig_2400.ConfigList
                N += 1
                xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement(BigConfig_2600.Name)
            N = 0
            For Each ConfigV As Config In BigConfig_2600.ConfigList
                N += 1
                xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement(BigConfig_2800.Name)
            N = 0
            For Each ConfigV As Config In BigConfig_2800.ConfigList
                N += 1
                xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement(BigConfig_3000.Name)
            N = 0
            For Each ConfigV As Config In BigConfig_3000.ConfigList
                N += 1
                xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement(BigConfig_3200.Name)
            N = 0
            For Each ConfigV As Config In BigConfig_3200.ConfigList
                N += 1
                xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement(BigConfig_3400.Name)
            N = 0
            For Each ConfigV As Config In BigConfig_3400.ConfigList
                N += 1
                xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement(BigConfig_3600.Name)
            N = 0
            For Each ConfigV As Config In BigConfig_3600.ConfigList
                N += 1
                xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement("Strs")
            xmlWrite.WriteStartElement("Description1")
            xmlWrite.WriteAttributeString("Value", Config_string.控制器描述1)
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement("Description2")
            xmlWrite.WriteAttributeString("Value", Config_string.控制器描述2)
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement("Description3")
            xmlWrite.WriteAttributeString("Value", Config_string.控制器描述3)
            xmlWrite.WriteEndElement()
            xmlWrite.WriteEndElement()
            xmlWrite.WriteEndElement()
            xmlWrite.Flush()
            ' The result is set only after every element has been written. There is no Try here,
            ' so an exception from XmlWriter.Create or a write goes straight to the caller.
            SaveFile = True
        End Using

    End Function

    ''' <summary>
    ''' 加载参数文件
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument
        Try
            ' Any failure in this block, including an unreadable file, malformed XML or a missing
            ' IFWriteContrPassword element, returns False. Blocks already loaded before the
            ' failure keep their new values.
            xmlDoc.Load(FileName)
            Dim xmlNode As XmlNode
            xmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val turns the text into a number. "1" gives True, while "0", empty text or
            ' non-numeric text gives False.
            IFWriteContrPassword = IIf(Val(xmlNode.InnerText) = 1, True, False)

            ' Each block is filled independently. A block absent from the file keeps its current
            ' values, so older files with fewer blocks still load.
            LoadBigConfig(BigConfig_2000, xmlDoc)
            LoadBigConfig(BigConfig_2200, xmlDoc)
            LoadBigConfig(BigConfig_2400, xmlDoc)
            LoadBigConfig(BigConfig_2600, xmlDoc)
            LoadBigConfig(BigConfig_2800, xmlDoc)
            LoadBigConfig(BigConfig_3000, xmlDoc)
            LoadBigConfig(BigConfig_3200, xmlDoc)
            LoadBigConfig(BigConfig_3400, xmlDoc)
            LoadBigConfig(BigConfig_3600, xmlDoc)
            ' The inner Try makes the descriptions optional. If Description2 is missing,
            ' Description1 is already set and Description3 is skipped, but the load still
            ' succeeds.
            Try
                Config_string.控制器描述1 = xmlDoc.SelectSingleNode("//Description1").Attributes("Value").Value
                Config_string.控制器描述2 = xmlDoc.SelectSingleNode("//Description2").Attributes("Value").Value
                Config_string.控制器描述3 = xmlDoc.SelectSingleNode("//Description3").Attributes("Value").Value
            Catch ex As Exception

            End Try


            ' With ReadValueFlag True, toggling Enabled refreshes the open form so it shows the
            ' values just loaded into the lists. This must come after all blocks are filled.
            ReadValueFlag = True '设置为读回参数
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
    ''' Copies one block's values from the document into BigCon.ConfigList, matching the N-th child
    ''' element to the N-th entry, counting from 0.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim N As Integer = 0
        Dim xmlNode As XmlNode
        ' The "//" path returns the first element anywhere in the document whose name equals the
        ' block name. If there is none, the block is left untouched.
        xmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        Dim xmlN As XmlNode
        If xmlNode Is Nothing Then Exit Sub
        ' Child names are ignored, and only their order counts. A file with more children than the
        ' list has entries throws on the extra index, which LoadFile turns into a False result.
        For Each xmlN In xmlNode.ChildNodes
            ' Val reads the leading number of the attribute text. For example, "12.5" gives 12.5,
            ' and text with no leading digits gives 0. A child without a Value attribute throws.
            BigCon.ConfigList(N).IndataValue = Val(xmlN.Attributes("Value").Value)
            N += 1
        Next
    End Sub
    Public Overrides Sub Main_Cycle()
        ' The base cycle runs first, then Main_BigCycle, so the base work runs before the
        ' block-level processing on every cycle.
        MyBase.Main_Cycle()
        '调用CPB的主函数即可
        Main_BigCycle()
    End Sub

    Public Overrides Function ConvertConfigFile(Filename As String, tempStr As String) As Boolean

    End Function
End Class
