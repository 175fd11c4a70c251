''' <summary>One register of a block.</summary>
Public Class Config
    Public Address As UShort
    Public InitValue As UShort
    Public IndataValue As UShort
    Public ModValue As UShort
End Class

''' <summary>A block of consecutive holding registers, its file name and its values.</summary>
Public Class BigConfig
    Public Name As String
    Public ConfigList As New List(Of Config)
    Public Sub New(ByVal InitValues() As UShort, ByVal StartAddr As Integer, ByVal Count As Integer, ByVal Name As String)
        Me.Name = Name
        For i As Integer = 0 To Count - 1
            Dim c As New Config With {.Address = CUShort(StartAddr + i)}
            If InitValues IsNot Nothing AndAlso i < InitValues.Length Then c.InitValue = InitValues(i)
            c.IndataValue = c.InitValue
            ConfigList.Add(c)
        Next
    End Sub

    ''' <summary>Reads the block from the device into ModValue and IndataValue.</summary>
    Public Function ReadConfig() As Boolean
        If Not ReadModValue() Then Return False
        For Each c As Config In ConfigList
            c.IndataValue = c.ModValue
        Next
        Return True
    End Function

    ''' <summary>Reads the block from the device into ModValue (FC 3).</summary>
    Public Function ReadModValue() As Boolean
        Dim d() As Byte = Exchange(3, ConfigList(0).Address, CUShort(ConfigList.Count))
        If d Is Nothing OrElse d.Length < 2 * ConfigList.Count Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).ModValue = CUShort(d(2 * i) * 256 + d(2 * i + 1))
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes each register whose IndataValue differs from the ModValue read before (FC 6), moving the progress bar
    ''' from progressStart by progressStep over the block. Like the parts' own WriteConfig it writes nothing while
    ''' another exchange holds the port (Com_Hold).
    ''' </summary>
    Public Function WriteConfig(ByVal progressStart As Integer, ByVal progressStep As Integer) As Boolean
        If Common.Com_Hold Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            Dim c As Config = ConfigList(i)
            If c.IndataValue <> c.ModValue Then
                If Exchange(6, c.Address, c.IndataValue) Is Nothing Then Return False
                c.ModValue = c.IndataValue
            End If
            Common.ProgressBarShow(progressStart + progressStep * (i + 1) \ ConfigList.Count)
        Next
        Return True
    End Function

    ''' <summary>
    ''' One Modbus request to ModAddr over USB, TCP or the serial port as the parts' ReadWriteData send it (FC 3:
    ''' value = count; FC 6: value = the register's value); returns the reply's data bytes (FC 3: the registers,
    ''' FC 6: the value echoed), or Nothing once the tries are used up.
    ''' </summary>
    Private Shared Function Exchange(ByVal fc As Byte, ByVal addr As UShort, ByVal value As UShort) As Byte()
        Dim n As Integer = If(fc = 3, value * 2 + 5, 8), first As Integer = If(fc = 3, 3, 4)
        Dim result() As Byte = Nothing
        Common.Com_Hold = True
        For tries As Integer = If(Common.TestConnect, 1, 3) To 1 Step -1
            Try
                If Common.Com_Err Then Exit For
                Dim f() As Byte = {Common.ModAddr, fc, CByte(addr >> 8), CByte(addr And &HFF), CByte(value >> 8), CByte(value And &HFF), 0, 0}
                If Common.USB_Com Then
                    If Common.YzCode = 255 Then Common.YzCode = 0
                    Common.YzCode += 1
                    f(0) = Common.YzCode
                End If
                Common.CRCH = &HFF : Common.CRCL = &HFF
                For i As Integer = 0 To 5 : Common.Calc_CRC(f(i)) : Next
                f(6) = Common.CRCL : f(7) = Common.CRCH
                Dim r(n - 1) As Byte, got As Boolean, t0 As Long = Now.Ticks
                If Common.USB_Com Then
                    If USB_HID.WriteReport(f) = 0 Then Continue For
                    Do Until got OrElse Now.Ticks - t0 > 20000000
                        got = USB_HID.ReadReport(r)
                        Application.DoEvents()
                    Loop
                ElseIf Common.TCP_IP Then
                    If Common.TCPClient Is Nothing OrElse Not Common.TCPClient.Connected Then Exit For
                    Common.TCPClient.WriteAsyncData(addr, value, fc, Nothing)
                    Do Until Common.TCPClient.ReadSuccess OrElse Now.Ticks - t0 > 50000000
                        Application.DoEvents()
                    Loop
                    If Common.TCPClient.ReadSuccess Then result = Common.TCPClient.ReadData : Exit For
                    Continue For
                Else
                    Common.COM.WriteTimeout = 1000
                    Common.COM.DiscardInBuffer()
                    Common.COM.Write(f, 0, 8)
                    Do Until Common.COM.BytesToRead >= n OrElse Now.Ticks - t0 > 20000000
                        Application.DoEvents()
                    Loop
                    got = Common.COM.BytesToRead >= n AndAlso Common.COM.Read(r, 0, n) = n
                End If
                If Not got Then Continue For
                Common.CRCH = &HFF : Common.CRCL = &HFF
                For i As Integer = 0 To n - 3 : Common.Calc_CRC(r(i)) : Next
                If r(n - 2) = Common.CRCL AndAlso r(n - 1) = Common.CRCH AndAlso r(1) = fc Then
                    result = r.Skip(first).Take(n - 2 - first).ToArray
                    Exit For
                End If
            Catch ex As Exception
                Common.debugPrint("BigConfig.Exchange " & ex.Message)
            End Try
        Next
        Common.ComData_Err = result Is Nothing
        Common.Com_Hold = False
        Return result
    End Function
End Class
