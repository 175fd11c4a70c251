Imports System.IO
Imports System.Windows.Forms
Imports System.Xml

''' <summary>The HAT820 controller part (HAT600Reserv1): its tree, its pages, its .hgm files and its work loop's rights check.</summary>
Public Class HAT820Tests

    <Fact>
    Public Sub LoadTree_builds_the_HAT820_tree_in_the_current_language()
        Dim tv As New TreeView
        Common.Language = Common._Language.English
        Dim contr As New HAT600Reserv1.HAT820("HAT820", True)
        contr.LoadTree(tv)
        Assert.Equal({"Module", "Module Monitoring", "Module Calibrate"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
        Assert.Equal({"实时监控", "电力监控2", "历史记录", "数据分析"}, tv.Nodes("模块监控").Nodes.Cast(Of TreeNode).Select(Function(n) n.Name).ToArray)
        Common.Language = Common._Language.TW
        contr.LoadTree(tv)
        Assert.Equal("模塊監控", tv.Nodes("模块监控").Text)
        Assert.Equal("HAT820", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub TreeViewEvents_opens_each_page_inside_the_main_window()
        Common.Frm_MDI = New Form With {.IsMdiContainer = True}
        Common.TopLable = New Label
        Common.Frm_MDI.Show()
        Dim contr As New HAT600Reserv1.HAT820("HAT820", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim adjust As TreeNode = tv.Nodes(2).Nodes.Add("数据校准", "数据校准")
        For Each node In {tv.Nodes(0).Nodes(0), tv.Nodes(0).Nodes(1), tv.Nodes(1).Nodes(0), tv.Nodes(1).Nodes(1), tv.Nodes(1).Nodes(2), tv.Nodes(1).Nodes(3), adjust}
            contr.TreeViewEvents(New TreeViewEventArgs(node))
            Assert.Same(Common.Frm_MDI, Common.fr.MdiParent)
            Assert.True(Common.fr.Visible)
            Assert.Equal(node.Text, Common.TopLable.Text)
        Next
        Assert.Equal("frm_Adjust", Common.fr.GetType.Name)
        Common.fr.Close() : Common.fr = Nothing
        Common.Frm_MDI.Close() : Common.Frm_MDI = Nothing
    End Sub

    <Fact>
    Public Sub The_genset_page_loads_and_keeps_its_values_beside_a_start_mode_it_does_not_list()
        Common.Frm_MDI = New Form With {.IsMdiContainer = True} : Common.TopLable = New Label
        Common.Frm_MDI.Show()
        Dim contr As New HAT600Reserv1.HAT820("HAT820", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        HAT600Reserv1.Define_820.BigConfig_2400.ConfigList(0).IndataValue = 33 : HAT600Reserv1.Define_820.BigConfig_2400.ConfigList(2).IndataValue = 9
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}   ' closes a "ReadValue() Error!"
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList.ForEach(Sub(f) f.Close())
        contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(0).Nodes("发电机设置")))
        Dim delay = CType(Common.fr.Controls.Find("EditConfig_1", True)(0), EditConfig_)
        Assert.Equal(33, CInt(delay.CValue))
        delay.CValue = 34
        Common.fr.Close() : Common.fr = Nothing
        closer.Dispose() : Common.Frm_MDI.Close() : Common.Frm_MDI = Nothing
        Assert.Equal(34, CInt(HAT600Reserv1.Define_820.BigConfig_2400.ConfigList(0).IndataValue))
        Assert.Equal(9, CInt(HAT600Reserv1.Define_820.BigConfig_2400.ConfigList(2).IndataValue))
    End Sub

    <Fact>
    Public Sub SaveFile_then_LoadFile_round_trips_a_changed_value()
        Dim contr As New HAT600Reserv1.HAT820("HAT820", True)
        Dim file As String = Path.Combine(Path.GetTempPath(), "hat820_test.hgm")
        Assert.True(contr.SaveFile(file))
        Dim doc As New XmlDocument
        doc.Load(file)
        Dim low As XmlAttribute = doc.SelectSingleNode("//Config_2000/N0001").Attributes("Value")
        Assert.Equal("10", low.Value)
        Assert.NotNull(doc.SelectSingleNode("//Config_3600"))
        low.Value = "12"
        doc.Save(file)

        Assert.True(contr.LoadFile(file))
        Assert.True(contr.SaveFile(file))
        doc.Load(file)
        Assert.Equal("12", doc.SelectSingleNode("//Config_2000/N0001").Attributes("Value").Value)
        Assert.False(contr.SaveFile(Path.ChangeExtension(file, ".xml")))
    End Sub

    <Fact>
    Public Sub Without_calibration_rights_the_work_loop_writes_no_factor()
        Const UsbPort As Integer = 15121
        Dim dir = Path.GetDirectoryName(New Uri(GetType(HAT820Tests).Assembly.CodeBase).LocalPath)
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(dir, "DeviceStandIn.exe") & """ --model HAT820") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("MODBUS_TCP_PORT") = "15120"
        info.EnvironmentVariables("USB_LINK_PORT") = CStr(UsbPort)
        Environment.SetEnvironmentVariable("USB_LINK_PORT", CStr(UsbPort))
        Using p As Process = Process.Start(info)
            Try
                Do
                Loop Until p.StandardOutput.ReadLine().EndsWith("ready")
                Common.USB_Com = True : Common.TCP_IP = False : Common.Com_Err = False : Common.TestConnect = False
                Common.ProgressBar = New ToolStripProgressBar
                Dim contr As New HAT600Reserv1.HAT820("HAT820", True)
                Dim factor As New BigConfig({1000}, 9001, 1, "K1")
                Assert.True(factor.WriteConfig(0, 0))

                ' The refusal is told in a message box; close it as it comes up.
                Dim closer As New Timer With {.Interval = 200, .Enabled = True}
                AddHandler closer.Tick, Sub()
                                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                                If f.Modal Then f.Close()
                                            Next
                                        End Sub
                Common.OperatePower = 0
                Common.ComCmd.WriteJZData = 9001
                contr.Main_Cycle()
                closer.Dispose()

                Assert.Equal(0UI, Common.ComCmd.WriteJZData)
                Assert.True(factor.ReadModValue())
                Assert.Equal(1000, CInt(factor.ConfigList(0).ModValue))
            Finally
                Common.USB_Com = False
                p.Kill()
            End Try
        End Using
    End Sub
End Class
