Imports System.Xml
''' <summary>
''' The .hgm configuration file of HAT820 and HAT880 (HAT600Reserv2 links this file): the layout HAT660.SaveFile writes.
''' </summary>
Module HgmFile
    ' The blocks a .hgm file holds, in file order.
    Public Function Blocks_820() As BigConfig()
        ' The array order fixes the order of elements under Config on save and the order of blocks
        ' filled on load. Both SaveHgm and LoadHgm walk it.
        Return {Define_820.BigConfig_2000, Define_820.BigConfig_2200, Define_820.BigConfig_2400, Define_820.BigConfig_2600,
                Define_820.BigConfig_2800, Define_820.BigConfig_3000, Define_820.BigConfig_3200, Define_820.BigConfig_3400,
                Define_820.BigConfig_3600}
    End Function

    ''' <summary>
    ''' 保存参数文件 (.hgm): Controller/Info, Controller/Config with one element per block and Strs, as HAT660.
    ''' </summary>
    Public Function SaveHgm(ByVal FileName As String, ByVal blocks() As BigConfig) As Boolean
        ' Names shorter than five characters cannot hold a name plus ".hgm". Such names return
        ' False before any file is touched.
        If Len(FileName) < 5 Then Return False
        ' Mid takes the last four characters and LCase lowers them, so "A.HGM" passes: length 5,
        ' Mid from position 2 gives ".HGM", which becomes ".hgm".
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return False
        ' The open page pushes its values into the blocks (this part's pages do so when hidden).
        ReadValueFlag = False '设置为不读回参数
        ' This must run before the writer loop so the blocks hold the page's current values when
        ' they are written.
        UI_Set_fr_From()
        Dim xmlWriterSetting As New XmlWriterSettings()
        xmlWriterSetting.Indent = True
        ' Using disposes the writer, which closes the file on every exit from this block.
        Using xmlWrite As XmlWriter = XmlWriter.Create(FileName, xmlWriterSetting)
            xmlWrite.WriteStartElement("Controller")
            xmlWrite.WriteStartElement("Info")
            xmlWrite.WriteElementString("Version", Application.ProductVersion)
            xmlWrite.WriteElementString("ConName", ContrConfigName)
            ' The flag is written as 1 or 0, and LoadHgm compares the stored text against 1.
            xmlWrite.WriteElementString("IFWriteContrPassword", IIf(Define_820.IFWriteContrPassword, 1, 0))
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement("Config")
            For Each block As BigConfig In blocks
                xmlWrite.WriteStartElement(block.Name)
                Dim N As Integer = 0
                For Each ConfigV As Config In block.ConfigList
                    N += 1
                    ' Elements are named by position, so the 12th entry becomes N0012. LoadHgm
                    ' ignores these names and goes by child order.
                    xmlWrite.WriteStartElement("N" & Format(N, "0000"))
                    xmlWrite.WriteAttributeString("Value", ConfigV.IndataValue)
                    xmlWrite.WriteEndElement()
                Next
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteStartElement("Strs")
            xmlWrite.WriteStartElement("Description1")
            xmlWrite.WriteAttributeString("Value", Define_820.Config_string.控制器描述1)
            xmlWrite.WriteEndElement()
            xmlWrite.WriteStartElement("Description2")
            xmlWrite.WriteAttributeString("Value", Define_820.Config_string.控制器描述2)
            xmlWrite.WriteEndElement()
            xmlWrite.WriteEndElement()
            xmlWrite.WriteEndElement()
            xmlWrite.Flush()
            ' The result becomes True only after the flush. The extension checks above return
            ' False instead.
            SaveHgm = True
        End Using
    End Function

    ''' <summary>
    ''' 加载参数文件
    ''' </summary>
    Public Function LoadHgm(ByVal FileName As String, ByVal blocks() As BigConfig) As Boolean
        Dim xmlDoc As New XmlDocument
        Try
            xmlDoc.Load(FileName)
            ' If the IFWriteContrPassword element is missing, SelectSingleNode returns Nothing,
            ' InnerText throws, and the outer Catch returns False.
            Define_820.IFWriteContrPassword = IIf(Val(xmlDoc.SelectSingleNode("//IFWriteContrPassword").InnerText) = 1, True, False)
            For Each block As BigConfig In blocks
                ' A block element absent from the file is skipped, so that block keeps its current
                ' values.
                Dim blockNode As XmlNode = xmlDoc.SelectSingleNode("//" & block.Name)
                If blockNode Is Nothing Then Continue For
                Dim N As Integer = 0
                ' The Nth child is assigned to ConfigList(N) by its position, not by its N name.
                For Each xmlN As XmlNode In blockNode.ChildNodes
                    block.ConfigList(N).IndataValue = Val(xmlN.Attributes("Value").Value)
                    N += 1
                Next
            Next
            ' Missing description elements are ignored here, leaving the current texts, and the
            ' load still succeeds.
            Try
                Define_820.Config_string.控制器描述1 = xmlDoc.SelectSingleNode("//Description1").Attributes("Value").Value
                Define_820.Config_string.控制器描述2 = xmlDoc.SelectSingleNode("//Description2").Attributes("Value").Value
            Catch ex As Exception
            End Try
            ReadValueFlag = True '设置为读回参数
            ' This runs only after every block is filled, so the page shows the loaded values.
            UI_Set_fr_From()
            Return True
        Catch ex As Exception
            ' Blocks assigned before the exception keep their new values.
            Return False
        End Try
    End Function

End Module
