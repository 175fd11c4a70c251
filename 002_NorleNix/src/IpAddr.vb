Namespace Global.UserControl
    ''' <summary>Four boxes that edit an IPv4 address.</summary>
    Public Class IpAddr
        Inherits System.Windows.Forms.UserControl
        Public Event IpAddr_ValueChange(ByVal sender As Object, ByVal e As EventArgs)
        Public Property Addr1 As Long
        Public Property Addr2 As Long
        Public Property Addr3 As Long
        Public Property Addr4 As Long
        Public ReadOnly Property IpAddress As String
            Get
                Return Addr1 & "." & Addr2 & "." & Addr3 & "." & Addr4
            End Get
        End Property
    End Class
End Namespace
