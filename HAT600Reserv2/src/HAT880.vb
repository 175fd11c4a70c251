''' <summary>
''' The HAT880 controller as the program sees it (HAT600P SetContrClass): its tree, its pages, its .hgm files and its
''' work loop, in the style of HAT660.
''' </summary>
Public Class HAT880
    Inherits Common
    Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName = True Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        Initvalue_820.SetInitvalue()
        SetSyncTables(ContrConfigName = "HAT880S") ' the input/output names frmWatch820 shows, as HAT820 has them
    End Sub

    Private Shared Function NodeText(ByVal c As String, ByVal tw As String, ByVal e As String) As String
        If Language = _Language.Chinese Then Return c
        If Language = _Language.TW Then Return tw
        Return e
    End Function

    ''' <summary>
    ''' 加载配置树: the pages this part has. Root 2 "模块校准" must exist: FrmMain adds the hidden "数据校准" node there.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        TV.Nodes.Clear()
        With TV.Nodes.Add("模块配置", NodeText("模块配置", "模塊配置", "Module")).Nodes
            .Add("发电机设置", NodeText("发电机设置", "發電機設置", "Generator"))
            .Add("负载设置", NodeText("负载设置", "負載設置", "Load"))
        End With
        With TV.Nodes.Add("模块监控", NodeText("模块监控", "模塊監控", "Module Monitoring")).Nodes
            .Add("实时监控", NodeText("实时监控", "實時監控", "Monitoring"))
            .Add("电力监控2", NodeText("电力监控2", "電力監控2", "Electricity Display 2"))
            .Add("历史记录", NodeText("历史记录", "歷史記錄", "Event Log"))
            .Add("数据分析", NodeText("数据分析", "數據分析", "Data Analysis"))
        End With
        TV.Nodes.Add("模块校准", NodeText("模块校准", "模塊校準", "Module Calibrate")).Nodes.Add("通讯设置", NodeText("通讯设置", "通訊設置", "Communication"))
        TV.ExpandAll() '展开所有配置树
        TV.SelectedNode = TV.Nodes(0) '选前第一个节点
    End Sub

    ''' <summary>
    ''' Tree发生事件: opens the node's page inside the main window.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "模块配置", "发电机设置"
                fr = New Frm_Gen()
            Case "负载设置"
                fr = New Frm_Load()
            Case "模块监控", "实时监控"
                fr = New frmWatch820()
            Case "电力监控2"
                fr = New Frm_Power_880_2()
            Case "模块校准", "通讯设置"
                fr = New Frm_Communication()
            Case "历史记录"
                fr = New Frm_Event()
            Case "数据分析"
                fr = New Frm_DataAnalysis()
            Case "数据校准"
                fr = New frm_Adjust()
        End Select
        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text
        fr.AutoScroll = True ' (no AutoSize: a maximized auto-sizing page never paints under Mono)
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ' HAT880 reads and writes the blocks 2000 to 3400 only (WorkMain_880 ReadModConfig/WriteConfig).
    Private Shared Function Blocks() As BigConfig()
        Return HgmFile.Blocks_820().Take(8).ToArray()
    End Function

    ''' <summary>保存参数文件 (.hgm, as HAT660)</summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Return HgmFile.SaveHgm(FileName, Blocks())
    End Function

    ''' <summary>加载参数文件</summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Return HgmFile.LoadHgm(FileName, Blocks())
    End Function

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_880.Main_BigCycle()
    End Sub
End Class
