Imports System.Net.Sockets

''' <summary>
''' A Modbus TCP client. A request is the MBAP header and the PDU of the RTU frame the parts send (no slave address,
''' no CRC); ReadData is the reply as the parts' TCP branches take it: the data bytes alone.
''' </summary>
Public Class ModbusTCP
    Public Connected As Boolean
    Public AsynConnecting As Boolean
    Public ReadSuccess As Boolean
    Public ReadData() As Byte
    Private ReadOnly Server As String
    Private ReadOnly Port As Integer
    Private Client As TcpClient
    Private TransId As UShort

    Public Sub New(ByVal server As String, ByVal port As Integer)
        Me.Server = server
        Me.Port = port
    End Sub

    ''' <summary>Starts connecting; AsynConnecting stays True until it has succeeded (Connected) or failed.</summary>
    Public Function Connect() As Boolean
        Try
            Client = New TcpClient
            AsynConnecting = True
            Client.BeginConnect(Server, Port, AddressOf ConnectDone, Client)
            Return True
        Catch ex As Exception
            AsynConnecting = False
            Return False
        End Try
    End Function

    Private Sub ConnectDone(ByVal ar As IAsyncResult)
        Try
            CType(ar.AsyncState, TcpClient).EndConnect(ar)
            Connected = True
            Dim t As New Threading.Thread(AddressOf Receive) With {.IsBackground = True}
            t.Start()
        Catch ex As Exception
            Connected = False
        End Try
        AsynConnecting = False
    End Sub

    Public Sub DisConnect()
        Connected = False
        If Client IsNot Nothing Then Client.Close()
    End Sub

    ''' <summary>
    ''' Sends one request. With data Nothing the PDU is fun, addr, len (FC 1/3/4: len = count; FC 5/6: len = the
    ''' value); otherwise data is the whole RTU frame the caller built (address byte first, CRC last), sent without
    ''' those three bytes. ReadSuccess turns True once the whole reply to this request has come.
    ''' </summary>
    Public Sub WriteAsyncData(ByVal addr As UInteger, ByVal len As UShort, ByVal fun As Byte, ByVal data() As Byte)
        Dim pdu() As Byte
        If data Is Nothing Then
            pdu = {fun, CByte(addr >> 8 And &HFF), CByte(addr And &HFF), CByte(len >> 8), CByte(len And &HFF)}
        Else
            pdu = data.Skip(1).Take(data.Length - 3).ToArray
        End If
        ReadSuccess = False
        TransId = CUShort((TransId + 1) And &HFFFF)
        Dim frame As New List(Of Byte) From {CByte(TransId >> 8), CByte(TransId And &HFF), 0, 0,
            CByte((pdu.Length + 1) >> 8), CByte((pdu.Length + 1) And &HFF), Common.ModAddr}
        frame.AddRange(pdu)
        Try
            Client.GetStream.Write(frame.ToArray, 0, frame.Count)
        Catch ex As Exception
            Connected = False
        End Try
    End Sub

    ''' <summary>Takes the replies as they come; the one to the latest request sets ReadData and ReadSuccess.</summary>
    Private Sub Receive()
        Try
            Dim s As NetworkStream = Client.GetStream
            Do
                Dim head() As Byte = ReadBytes(s, 7)
                Dim pdu() As Byte = ReadBytes(s, head(4) * 256 + head(5) - 1)
                If head(0) * 256 + head(1) <> TransId OrElse pdu.Length = 0 OrElse pdu(0) >= &H80 Then Continue Do
                Select Case pdu(0)
                    Case 1, 3, 4 : ReadData = pdu.Skip(2).ToArray      ' byte count, then the data
                    Case 5, 6, 16 : ReadData = pdu.Skip(3).ToArray     ' address, then the value or count
                    Case Else : ReadData = pdu.Skip(1).ToArray
                End Select
                ReadSuccess = True
            Loop
        Catch ex As Exception
        End Try
        Connected = False
    End Sub

    Private Shared Function ReadBytes(ByVal s As NetworkStream, ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte, got As Integer
        While got < n
            Dim k As Integer = s.Read(b, got, n - got)
            If k = 0 Then Throw New IO.EndOfStreamException
            got += k
        End While
        Return b
    End Function
End Class
