Imports System.IO.Ports

''' <summary>
''' The base of every controller class and the state the main window, the work loops and the pages share.
''' </summary>
Public Class Common

    Public Overridable Sub LoadTree(ByRef TV As TreeView)
    End Sub
    Public Overridable Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
    End Sub
    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean
        Return False
    End Function
    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean
        Return False
    End Function
    Public Overridable Sub Main_Cycle()
    End Sub
    Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Return False
    End Function

    Public Delegate Sub De_MsgboxShow(ByVal str As String)
    Public Delegate Sub De_ProgressBarShow(ByVal value As Integer)
    Public Delegate Sub De_Set_fr_From()
    Public Delegate Sub De_ChangeTreeview()

    ''' <summary>0 = simplified Chinese, 1 = English, 2 = traditional Chinese, under every spelling the files use.</summary>
    Public Enum _Language
        Chinese = 0
        CN = 0
        ChineseSimpl = 0
        Simpfied_C = 0
        SimpleChinese = 0
        _SimpChinese = 0
        简体 = 0
        简体中文 = 0
        语言中文 = 0
        English = 1
        TW = 2
        Taiwan = 2
        TraditionalChinese = 2
        Traditional_C = 2
        Chinese_FANTI = 2
        Chinese_Traditional = 2
        ChineseTW = 2
        Chinese_TW = 2
        TraditionChinese = 2
        _TraChinese = 2
        繁体 = 2
        繁体中文 = 2
        繁體中文 = 2
        语言繁体 = 2
    End Enum

    Public Enum UserRight
        Administrator = 0
        Engineer = 2
        WkConfig = 3
    End Enum

    ''' <summary>The commands the pages queue for the work loop.</summary>
    Public Structure ComCommand
        Public ReadUcode, RConfig, WConfig, RMonitorConfig, ReadJZData, ReadEventLog, ClrEventLog As Boolean
        Public ReadMoreEventLog_Big, ReadMoreEventLog_Small, ClrMoreEventLog As Boolean
        Public WriteChars, WriteClearFlash, WriteLangString, WritePicture, OnCommunicationSet As Boolean
        Public WriteJZData As UInteger
        Public RemoteControl, RData, times As Integer
    End Structure

    Public Shared ComCmd As ComCommand
    Public Shared WorkNum As Integer
    Public Shared Language As Integer
    Public Shared ContrConfigName As String = ""
    Public Shared ContrMonitorName As String = ""
    Public Shared ContrMonitorSofVersion, ContrMonitorSofVersionDate, ContrMonitorHardVersion, ContrMonitorHardVersionDate As String
    Public Shared ComPort As String = ""
    Public Shared ModAddr As Byte = 1
    Public Shared YzCode As Byte
    Public Shared CRCH, CRCL As Byte
    Public Shared OperatePW(1, 1) As String
    Public Shared OperatePower As Integer
    Public Shared _BaudRate As Integer = 9600
    Public Shared _Parity As Integer
    Public Shared ip1, ip2, ip3, ip4 As Integer
    Public Shared debugFlag, debugLogFile As Boolean
    Public Shared TCP_IP, USB_Com As Boolean
    Public Shared Com_Err, ComData_Err, Com_Hold, Com_Refresh, TestConnect As Boolean
    Public Shared JZCSFlag, ReadValueFlag, isLoadPicture As Boolean
    Public Shared 公共故障报警, 公共警告报警 As Boolean
    Public Shared COM As New SerialPort
    Public Shared TCPClient As ModbusTCP
    Public Shared RemoteContorlFlag As Integer
    Public Shared RemoteContorlValue As UShort
    Public Shared fr, Frm_MDI As Form
    Public Shared inPw As Form
    Public Shared ProgressBar As ToolStripProgressBar
    Public Shared TopLable, LableModeName As Label
    Public Shared userPagePic As Bitmap

    Public Shared Sub debugPrint(ByVal str As String, Optional ByVal flag As Boolean = True)
    End Sub

    ''' <summary>
    ''' Adds one byte to the running Modbus CRC-16 (reflected polynomial &amp;HA001) in CRCH:CRCL; seed both with &amp;HFF.
    ''' </summary>
    Public Shared Sub Calc_CRC(ByVal Va As Byte)
        CRCL = CRCL Xor Va
        For i1 As Integer = 0 To 7
            Dim carry As Boolean = (CRCL And &H1) = 1
            CRCL = CRCL \ 2
            If (CRCH And &H1) = 1 Then CRCL = CRCL Or &H80
            CRCH = CRCH \ 2
            If carry Then
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            End If
        Next
    End Sub

    Public Shared Sub ProgressBarShow(Optional ByVal value As Integer = -1)
    End Sub
    Public Shared Sub ExitButtonShow(ByVal show As Boolean)
    End Sub
    Public Shared Sub MsgboxShow(ByVal str As String)
    End Sub
    Public Shared Sub SetLabelText(ByVal lbl As Label, ByVal text As String)
    End Sub
    Public Shared Sub FromRefresh()
    End Sub
    Public Shared Sub UI_MsgboxShow(ByVal str As String)
    End Sub
    Public Shared Sub UI_ProgressBarShow(ByVal value As Integer)
    End Sub
    Public Shared Sub UI_Set_fr_From()
    End Sub
End Class
