Namespace Global.UserControl
    ''' <summary>Four boxes that edit an IPv4 address; IpAddr_ValueChange is raised when the user edits one.</summary>
    Public Class IpAddr
        Inherits System.Windows.Forms.UserControl
        Public Event IpAddr_ValueChange(ByVal sender As Object, ByVal e As EventArgs)
        Private ReadOnly Boxes(3) As TextBox
        ''' <summary>
        ''' Setting mutes Box_TextChanged while code writes a box, so the Addr and IpAddress setters
        ''' raise no IpAddr_ValueChange.
        ''' </summary>
        Private Setting As Boolean

        Public Sub New()
            Size = New Size(151, 21)
            For i As Integer = 0 To 3
                ' Each box is 30 px wide and placed every 38 px, which leaves the gap at i * 38 +
                ' 30 for the dot label that follows the first three boxes.
                Boxes(i) = New TextBox With {.MaxLength = 3, .Text = "0", .TextAlign = HorizontalAlignment.Center,
                    .Width = 30, .Location = New Point(i * 38, 0)}
                AddHandler Boxes(i).TextChanged, AddressOf Box_TextChanged
                Controls.Add(Boxes(i))
                If i < 3 Then Controls.Add(New Label With {.Text = ".", .AutoSize = True, .Location = New Point(i * 38 + 30, 3)})
            Next
        End Sub

        ''' <summary>Keeps each box a number 0..255 and tells the user's edit on.</summary>
        Private Sub Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Setting Then Exit Sub
            Dim b As TextBox = CType(sender, TextBox)
            ' Val reads only the leading digits and the result is capped at 255: "300" gives 255,
            ' "2a" gives 2, and "" gives 0.
            Dim v As Long = Math.Min(CLng(Val(b.Text)), 255)
            ' A box is rewritten only when its text differs from the number it reads as, so "07"
            ' becomes "7" and "300" becomes "255", while an empty box stays empty so that the user
            ' can clear it; the caret then goes back to the end.
            If b.Text <> CStr(v) AndAlso b.Text <> "" Then
                SetBox(b, v)
                b.SelectionStart = b.Text.Length
            End If
            ' Because the rewrite above is muted, each user edit raises exactly one
            ' IpAddr_ValueChange.
            RaiseEvent IpAddr_ValueChange(Me, EventArgs.Empty)
        End Sub

        Private Sub SetBox(ByVal b As TextBox, ByVal v As Long)
            Setting = True
            b.Text = CStr(v)
            Setting = False
        End Sub

        Private Property Part(ByVal i As Integer) As Long
            Get
                ' An empty or non-numeric box reads as 0, so IpAddress then shows 0 in that place.
                Return CLng(Val(Boxes(i).Text))
            End Get
            Set(ByVal value As Long)
                SetBox(Boxes(i), value)
            End Set
        End Property

        Public Property Addr1 As Long
            Get
                Return Part(0)
            End Get
            Set(ByVal value As Long)
                Part(0) = value
            End Set
        End Property
        Public Property Addr2 As Long
            Get
                Return Part(1)
            End Get
            Set(ByVal value As Long)
                Part(1) = value
            End Set
        End Property
        Public Property Addr3 As Long
            Get
                Return Part(2)
            End Get
            Set(ByVal value As Long)
                Part(2) = value
            End Set
        End Property
        Public Property Addr4 As Long
            Get
                Return Part(3)
            End Get
            Set(ByVal value As Long)
                Part(3) = value
            End Set
        End Property
        ''' <summary>"a.b.c.d"; setting it fills the four boxes.</summary>
        Public Property IpAddress As String
            Get
                Return Addr1 & "." & Addr2 & "." & Addr3 & "." & Addr4
            End Get
            Set(ByVal value As String)
                ' Only as many boxes as there are parts are filled, up to four: "10.0.5" sets the
                ' first three and leaves the fourth as it was, and any parts after the fourth are
                ' ignored.
                Dim p() As String = value.Split("."c)
                For i As Integer = 0 To Math.Min(3, p.Length - 1)
                    Part(i) = CLng(Val(p(i)))
                Next
            End Set
        End Property
    End Class
End Namespace
