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
    ''' <summary>
    ''' One pass of the controller's work loop, which the controller classes add after this. The base has no step of
    ''' its own: the main window reopens the port when a loop asks for it through Com_Refresh.
    ''' </summary>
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
    ''' <summary>The main window's cancel button that ExitButtonShow shows and hides (set by FrmMain's start-up).</summary>
    Public Shared ExitButton As Control
    ''' <summary>The value the progress bar was last given (-1 = hidden).</summary>
    Public Shared ProBarCurrentValue As Integer = -1
    Private Shared ReadOnly LogLock As New Object

    ''' <summary>
    ''' Writes one line to the Debug output and, when debugLogFile is set, appends it to debug.log beside the
    ''' program. flag puts the time in front; the callers that write the time themselves pass False.
    ''' </summary>
    Public Shared Sub debugPrint(ByVal str As String, Optional ByVal flag As Boolean = True)
        If flag Then str = Format(Now, "yyyy-MM-dd HH:mm:ss.fff") & " " & str
        Debug.WriteLine(str)
        If Not debugLogFile Then Exit Sub
        SyncLock LogLock
            Try
                IO.File.AppendAllText(IO.Path.Combine(Application.StartupPath, "debug.log"), str & vbCrLf)
            Catch ex As Exception
            End Try
        End SyncLock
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

    ''' <summary>Runs act on the main window's thread (at once when there is no main window or this is its thread).</summary>
    Private Shared Sub OnUI(ByVal act As MethodInvoker)
        If Frm_MDI IsNot Nothing AndAlso Frm_MDI.InvokeRequired Then
            Frm_MDI.Invoke(act)
        Else
            act()
        End If
    End Sub

    ''' <summary>The work loop's calls: each acts on the main window's controls on its thread.</summary>
    Public Shared Sub ProgressBarShow(Optional ByVal value As Integer = -1)
        OnUI(Sub() UI_ProgressBarShow(value))
    End Sub
    Public Shared Sub ExitButtonShow(ByVal show As Boolean)
        OnUI(Sub() If ExitButton IsNot Nothing Then ExitButton.Visible = show)
    End Sub
    Public Shared Sub MsgboxShow(ByVal str As String)
        OnUI(Sub() UI_MsgboxShow(str))
    End Sub
    Public Shared Sub SetLabelText(ByVal lbl As Label, ByVal text As String)
        OnUI(Sub() If lbl IsNot Nothing Then lbl.Text = text)
    End Sub
    Public Shared Sub FromRefresh()
        OnUI(AddressOf UI_Set_fr_From)
    End Sub

    Public Shared Sub UI_MsgboxShow(ByVal str As String)
        MsgBox(str)
    End Sub
    ''' <summary>-1 hides the progress bar, 0..100 shows it at that value.</summary>
    Public Shared Sub UI_ProgressBarShow(ByVal value As Integer)
        ProBarCurrentValue = value
        If ProgressBar Is Nothing Then Exit Sub
        If value < 0 Then
            ProgressBar.Visible = False
        Else
            ProgressBar.Value = Math.Min(value, ProgressBar.Maximum)
            ProgressBar.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The pages read their values (ReadValueFlag True) or write them back (False) as they become visible, so the
    ''' open page is hidden and shown again.
    ''' </summary>
    Public Shared Sub UI_Set_fr_From()
        If fr Is Nothing OrElse fr.IsDisposed OrElse Not fr.Visible Then Exit Sub
        fr.Visible = False
        fr.Visible = True
    End Sub
End Class
