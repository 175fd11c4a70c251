Imports System.Windows.Forms
Imports System.Xml

''' <summary>The HAT600PT controller part (HAT600PT): its tree, its .hgm files and its work loop's device checks.</summary>
Public Class HAT600PTTests

    <Fact>
    Public Sub LoadTree_builds_the_HAT600PT_tree_in_the_current_language()
        Dim tv As New TreeView
        ' The language is set before LoadTree, and the node texts follow it.
        Common.Language = Common._Language.English
        Dim contr As New HAT600PT.HAT600PT("HAT600PT")
        contr.LoadTree(tv)
        Assert.Equal({"Module", "Module Monitoring", "Module Calibrate"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
        Common.Language = Common._Language.Chinese_TW
        contr.LoadTree(tv)
        ' After reloading in traditional Chinese, the node is still found by its simplified key
        ' while its Text is the traditional form.
        Assert.Equal("模塊配置", tv.Nodes("模块配置").Text)
        Assert.Equal("HAT600PT", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub Each_node_of_the_tree_opens_its_page_in_the_main_window()
        Dim mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 850}
        mdi.Show()
        ' The shared Frm_MDI and TopLable are saved here and restored in Finally.
        Dim oldMdi As Form = Common.Frm_MDI, oldTop As Label = Common.TopLable
        Common.Frm_MDI = mdi : Common.TopLable = New Label
        Dim tv As New TreeView
        Dim contr As New HAT600PT.HAT600PT("HAT600PT")
        contr.LoadTree(tv)
        Dim nodes As New List(Of TreeNode)
        ' Walks the tree depth first, so every node at every level is collected, parents before
        ' their children.
        Dim walk As Action(Of TreeNodeCollection) = Sub(ns)
                                                         For Each n As TreeNode In ns
                                                             nodes.Add(n) : walk(n.Nodes)
                                                         Next
                                                     End Sub
        walk(tv.Nodes)
        Try
            For Each n As TreeNode In nodes
                ' Raises the node's selection as a click would; DoEvents lets the opened page show
                ' before the checks.
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Application.DoEvents()
                ' The node name is the failure message, so a failing assert points to the page
                ' that did not open as a visible child of mdi.
                Assert.True(Common.fr IsNot Nothing AndAlso Common.fr.Visible AndAlso Common.fr.MdiParent Is mdi, n.Name)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
        Finally
            If Common.fr IsNot Nothing Then Common.fr.Close()
            Common.fr = Nothing
            mdi.Close()
            Common.Frm_MDI = oldMdi : Common.TopLable = oldTop
        End Try
    End Sub

    <Fact>
    Public Sub SaveFile_then_LoadFile_round_trips_a_changed_value()
        Common.fr = New Form
        Dim contr As New HAT600PT.HAT600PT("HAT600PT")
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "hat600pt_test.hgm")
        Assert.True(contr.SaveFile(path))
        Dim doc As New XmlDocument
        doc.Load(path)
        ' The rated value is 220 in the saved file; the test edits the file directly to 230, loads
        ' it and saves again, and 230 must be in the new file.
        Dim rated As XmlAttribute = doc.SelectSingleNode("//Config_2000/N0013").Attributes("Value")
        Assert.Equal("220", rated.Value)
        rated.Value = "230"
        doc.Save(path)

        Assert.True(contr.LoadFile(path))
        Assert.True(contr.SaveFile(path))
        doc.Load(path)
        Assert.Equal("230", doc.SelectSingleNode("//Config_2000/N0013").Attributes("Value").Value)
        ' Saving with the .xml extension must return False.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(path, ".xml")))
    End Sub

    <Fact>
    Public Sub A_device_that_forbids_remote_configuration_refuses_the_write()
        Assert.False(WriteConfigThroughTheWorkLoop(2, 318)) ' 3408 = 2: remote configuration not allowed
    End Sub

    <Fact>
    Public Sub A_wrong_device_password_left_unconfirmed_refuses_the_write()
        ' 3408 = 0 allows remote configuration and 999 is in 3403; with typed Nothing, the closer
        ' cancels the password dialog instead of filling it.
        Assert.False(WriteConfigThroughTheWorkLoop(0, 999)) ' the password dialog is cancelled
    End Sub

    <Fact>
    Public Sub The_password_typed_for_the_device_is_the_one_read_from_it()
        ' "1234" is typed into the InPW dialog and accepted with its AcceptButton.
        Assert.True(WriteConfigThroughTheWorkLoop(0, 1234, "1234")) ' 3403 holds 1234, as after a read and a write
    End Sub

    <Fact>
    Public Sub A_value_changed_on_a_register_page_survives_leaving_the_page()
        Dim contr As New HAT600PT.HAT600PT("HAT600PT")
        ' Row 12, column 1 of the grid on 交流设置延时; the assert that follows expects the same row on
        ' another page to show the new value.
        OpenPage(contr, "交流设置延时").Item(1, 12).Value = "230" ' 2012, rated voltage
        Assert.Equal("230", OpenPage(contr, "交流设置选项").Item(1, 12).Value.ToString)
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub A_module_address_changed_on_the_communication_page_reaches_3401()
        OnTheStandIn(Sub(contr)
                         ' 318 is put into 3403 before the page edit, the same pair (0, 318) under
                         ' which A_device_that_forbids_remote_configuration_refuses_the_write sets
                         ' 3408 = 2.
                         Assert.True(New BigConfig({318US}, 3403, 1, "PW").WriteConfig(0, 0))
                         Dim grid As DataGridView = OpenPage(contr, "通讯设置")
                         grid.CurrentCell = grid.Item(1, 1) ' 3401
                         grid.BeginEdit(True)
                         ' Typing into the editing control and ending the edit commits the cell as
                         ' a user's edit would.
                         grid.EditingControl.Text = "7"
                         grid.EndEdit()
                         Common.fr.Close()
                         Common.ComCmd.ReadUcode = False
                         ' A single Main_Cycle at step 1 is run, then 3401 is read straight from
                         ' the device.
                         Common.WorkNum = 1
                         contr.Main_Cycle()
                         Dim addr As New BigConfig(Nothing, 3401, 1, "check")
                         Assert.True(addr.ReadModValue())
                         Assert.Equal(7, CInt(addr.ConfigList(0).ModValue))
                     End Sub)
    End Sub

    <Fact>
    Public Sub A_remote_command_the_device_refuses_switches_no_coil()
        OnTheStandIn(Sub(contr)
                         ' The timer ticks on the UI thread while Main_Cycle waits in a modal box,
                         ' and every 200 ms it closes every modal form.
                         Dim closer As New Timer With {.Interval = 200, .Enabled = True} ' closes the refusal message
                         AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList.ForEach(Sub(f) f.Close())
                         ' The first pass sets coil 15000; in the second pass the device refuses
                         ' the command and no coil may change, so the same byte is expected both
                         ' times.
                         For Each rcc As UShort In {0US, 1US} ' 3408 = 0: remote control allowed; 1: refused
                             Assert.True(New BigConfig({rcc}, 3408, 1, "RCC").WriteConfig(0, 0))
                             Common.RemoteContorlFlag = 1 : Common.ComCmd.RemoteControl = 1 : Common.WorkNum = 8 ' close S1 (coil 15000), step 9
                             contr.Main_Cycle()
                             ' With data Nothing this sends function 1 from address 14999 with a
                             ' count of 8; bit j of the reply byte is coil 14999 + j.
                             Common.TCPClient.WriteAsyncData(14999, 8, 1, Nothing) ' read coils 14999-15006
                             Do Until Common.TCPClient.ReadSuccess : Application.DoEvents() : Loop
                             ' 2 is binary 00000010: only bit 1, coil 15000, is on, and coils
                             ' 14999 and 15001-15006 are off.
                             Assert.Equal(2, CInt(Common.TCPClient.ReadData(0))) ' 15000 on, and never 14999
                         Next
                         closer.Dispose()
                     End Sub)
    End Sub

    ''' <summary>Opens the page of a tree node in a main window, as a click on the node does, and gives its grid.</summary>
    Private Function OpenPage(ByVal contr As HAT600PT.HAT600PT, ByVal node As String) As DataGridView
        ' The MDI container is created only when none is set, and it stays for later calls.
        If Common.Frm_MDI Is Nothing Then Common.Frm_MDI = New Form With {.IsMdiContainer = True} : Common.Frm_MDI.Show()
        Common.TopLable = New Label
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' Find with True searches node keys at every level; if no node has that key, (0) throws.
        contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find(node, True)(0)))
        ' Single throws unless the page holds exactly one DataGridView.
        Return Common.fr.Controls.OfType(Of DataGridView).Single
    End Function

    ''' <summary>
    ''' Sets the device stand-in's permission (3408) and password (3403) registers, asks the work loop of a new
    ''' HAT600PT to write its configuration (ComCmd.WConfig, step 4) and tells whether the rated voltage (2012,
    ''' 220 by default) reached the device. What is given is typed into the device password dialog; the message
    ''' boxes and dialogs that come up are closed (cancelled).
    ''' </summary>
    Private Function WriteConfigThroughTheWorkLoop(ByVal rcc As UShort, ByVal password As UShort, Optional ByVal typed As String = Nothing) As Boolean
        Dim written As Boolean
        OnTheStandIn(Sub(contr)
                         Assert.True(New BigConfig({rcc}, 3408, 1, "RCC").WriteConfig(0, 0))
                         Assert.True(New BigConfig({password}, 3403, 1, "PW").WriteConfig(0, 0))

                         Dim closer As New Timer With {.Interval = 200, .Enabled = True}
                         AddHandler closer.Tick, Sub()
                                                     ' A snapshot is taken with ToArray because closing
                                                     ' forms changes Application.OpenForms during the
                                                     ' loop.
                                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                                         If TypeOf f Is HAT600PT.InPW AndAlso typed IsNot Nothing Then
                                                             f.Controls.OfType(Of TextBox).Single.Text = typed
                                                             f.AcceptButton.PerformClick()
                                                         ElseIf f.Modal Then
                                                             f.Close()
                                                         End If
                                                     Next
                                                 End Sub
                         Common.ComCmd.WConfig = True
                         Common.WorkNum = 3
                         ' At most 20 cycles are run; the loop stops as soon as the work loop
                         ' clears WConfig, which must have happened either way.
                         For i As Integer = 1 To 20 ' the first write reads the character table first (steps 13-15, 2-4)
                             contr.Main_Cycle()
                             If Not Common.ComCmd.WConfig Then Exit For
                         Next
                         closer.Dispose()
                         Assert.False(Common.ComCmd.WConfig)

                         Dim rated As New BigConfig(Nothing, 2012, 1, "check")
                         Assert.True(rated.ReadModValue())
                         written = rated.ConfigList(0).ModValue = 220
                     End Sub)
        Return written
    End Function

    ''' <summary>Runs body with a new HAT600PT and the program connected over Modbus TCP to the device stand-in as HAT600PT.</summary>
    Private Sub OnTheStandIn(ByVal body As Action(Of HAT600PT.HAT600PT))
        ' 16100 serves Modbus TCP and 16101 the USB link, clear of DeviceTests' 15530 and 15531.
        Dim port As Integer = 16100
        Dim dev As New ProcessStartInfo("mono", """" & IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..\..\..\stubs\DeviceStandIn\bin\Debug\DeviceStandIn.exe".Replace("\", IO.Path.DirectorySeparatorChar))) & """ --model HAT600PT") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        dev.EnvironmentVariables("MODBUS_TCP_PORT") = port.ToString
        dev.EnvironmentVariables("USB_LINK_PORT") = (port + 1).ToString
        Using p As Process = Process.Start(dev)
            Try
                p.StandardOutput.ReadLine()
                Common.USB_Com = False : Common.TCP_IP = True : Common.Com_Err = False : Common.Com_Hold = False
                Common.TCPClient = New ModbusTCP("127.0.0.1", port)
                Assert.True(Common.TCPClient.Connect())
                ' Waits until ConnectDone has run, whether the connection succeeded or failed.
                Do While Common.TCPClient.AsynConnecting : Threading.Thread.Sleep(20) : Loop
                Common.ProgressBar = New ToolStripProgressBar
                body(New HAT600PT.HAT600PT("HAT600PT"))
            Finally
                Common.TCPClient.DisConnect()
                Common.TCP_IP = False
                p.Kill() : p.WaitForExit()
            End Try
        End Using
    End Sub
End Class
