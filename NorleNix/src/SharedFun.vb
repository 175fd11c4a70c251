''' <summary>Conversions and formatting the controller parts share.</summary>
Public NotInheritable Class SharedFun
    ''' <summary>
    ''' The bit index is taken mod 16, so bit 16 reads bit 0 and bit 17 reads bit 1; for example,
    ''' data 5 (binary 101) with bit 2 gives (5 &gt;&gt; 2) And 1 = 1, which is True.
    ''' </summary>
    Public Shared Function BitByteN(ByVal data As UShort, ByVal bit As UShort) As Boolean
        Return ((data >> (bit Mod 16)) And 1) = 1
    End Function
    ''' <summary>
    ''' Reads the 16 bits as two's complement: 65535 becomes -1 and 32768 becomes -32768, while 0 to
    ''' 32767 stay unchanged.
    ''' </summary>
    Public Shared Function Cint16(ByVal Data As UInt16) As Int16
        If Data >= 32768 Then Return CShort(CInt(Data) - 65536)
        Return CShort(Data)
    End Function
    ''' <summary>
    ''' The 32-bit version of Cint16: 4294967295 becomes -1, and values below 2147483648 pass
    ''' through unchanged.
    ''' </summary>
    Public Shared Function Cint32(ByVal Data As UInt32) As Int32
        If Data >= 2147483648UI Then Return CInt(CLng(Data) - 4294967296L)
        Return CInt(Data)
    End Function
    ''' <summary>
    ''' The inverse of Cint16: -1 becomes 65535, and values from 0 up stay unchanged.
    ''' </summary>
    Public Shared Function Cuint16(ByVal Data As Short) As UInt16
        If Data < 0 Then Return CUShort(65536 + Data)
        Return CUShort(Data)
    End Function
    ''' <summary>
    ''' Each byte gets a leading space, so {&amp;H0A, &amp;HFF} gives " 0A FF"; an empty array or
    ''' Nothing gives "".
    ''' </summary>
    Public Shared Function ByteArray2HexString(ByVal data() As Byte) As String
        Dim s As New System.Text.StringBuilder
        If data IsNot Nothing Then
            For Each b As Byte In data
                s.Append(" ").Append(b.ToString("X2"))
            Next
        End If
        Return s.ToString
    End Function
    ''' <summary>
    ''' Parts that are zero are left out and each part that is written ends in a space; 1500 gives
    ''' "1d " (1500 \ 1440 = 1), then "1h " (25 Mod 24 = 1), and no minutes (1500 Mod 60 = 0), so
    ''' the result is "1d 1h ".
    ''' </summary>
    Public Shared Function DisplayTime_min(ByVal mins As Integer) As String
        If mins = 0 Then Return "0min"
        Dim t As String = ""
        If mins \ 1440 > 0 Then t = CStr(mins \ 1440) + "d "
        If (mins \ 60) Mod 24 > 0 Then t += CStr((mins \ 60) Mod 24) + "h "
        If mins Mod 60 > 0 Then t += CStr(mins Mod 60) + "min "
        Return t
    End Function
    ''' <summary>
    ''' 3661 gives "1h 1min 1s ", and 86400 gives "1d ".
    ''' </summary>
    Public Shared Function DisplayTime_sec(ByVal secs As Integer) As String
        If secs = 0 Then Return "0s"
        Dim t As String = ""
        If secs \ 86400 > 0 Then t = CStr(secs \ 86400) + "d "
        If (secs \ 3600) Mod 24 > 0 Then t += CStr((secs \ 3600) Mod 24) + "h "
        If (secs \ 60) Mod 60 > 0 Then t += CStr((secs \ 60) Mod 60) + "min "
        If secs Mod 60 > 0 Then t += CStr(secs Mod 60) + "s "
        Return t
    End Function
End Class
