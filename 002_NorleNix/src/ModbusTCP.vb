''' <summary>A Modbus TCP client.</summary>
Public Class ModbusTCP
    Public Connected As Boolean
    Public AsynConnecting As Boolean
    Public ReadSuccess As Boolean
    Public ReadData() As Byte
    Public Sub New(ByVal server As String, ByVal port As Integer)
    End Sub
    Public Function Connect() As Boolean
        Return False
    End Function
    Public Sub DisConnect()
    End Sub
    Public Sub WriteAsyncData(ByVal addr As UInteger, ByVal len As UShort, ByVal fun As Byte, ByVal data() As Byte)
    End Sub
End Class
