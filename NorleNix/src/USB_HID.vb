''' <summary>
''' The USB transport: a request frame goes to the controller as one report, and its reply, which may come in
''' several reports, is gathered until the caller's buffer is full.
''' </summary>
Public Class USB_HID
    Private Shared Received As New List(Of Byte)

    ''' <summary>Sends data as a report; returns the bytes sent, 0 on failure. A reply not yet read is dropped.</summary>
    Public Shared Function WriteReport(ByVal data() As Byte) As Integer
        Received.Clear()
        If Not UsbLink.HidDevice.Open() Then Return 0
        Return UsbLink.HidDevice.WriteReport(data)
    End Function

    ''' <summary>Fills data with the reply; False while fewer bytes than data holds have come.</summary>
    Public Shared Function ReadReport(ByRef data() As Byte) As Boolean
        Received.AddRange(UsbLink.HidDevice.ReadReport())
        If Received.Count < data.Length Then Return False
        Received.CopyTo(0, data, 0, data.Length)
        Received.Clear()
        Return True
    End Function
End Class
