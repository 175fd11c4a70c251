' Binds a network settings panel to entries of BigConfig_3600.ConfigList: an enable flag, four
' groups of four address octets, and six MAC bytes edited as two-digit hex text. ReadValue copies
' list values into the controls and WriteValue copies them back. These run on load, on close, and
' whenever the form becomes visible or enabled, with Common.ReadValueFlag choosing the direction.
' The six MAC boxes share key handlers that restrict input to hex digits and move focus between
' boxes.
Imports NorleNix
Public Class Frm_Network

    Private Sub Frm_Net_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
    End Sub

    ''' <summary>
    ''' Closing copies the current control values back into the shared config list, so edits reach
    ''' the list even if no later visibility change triggers a write.
    ''' </summary>
    Private Sub Frm_Net_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Net_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before values are loaded.
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored value of exactly 1 checks the box; 0 or any other number leaves it
            ' unchecked.
            CheckBox1.Checked = IIf(BigConfig_3600.ConfigList.Item(0).IndataValue = 1, True, False)
            IpAddr1.Addr1 = BigConfig_3600.ConfigList.Item(2).IndataValue
            IpAddr1.Addr2 = BigConfig_3600.ConfigList.Item(3).IndataValue
            IpAddr1.Addr3 = BigConfig_3600.ConfigList.Item(4).IndataValue
            IpAddr1.Addr4 = BigConfig_3600.ConfigList.Item(5).IndataValue
            IpAddr2.Addr1 = BigConfig_3600.ConfigList.Item(12).IndataValue
            IpAddr2.Addr2 = BigConfig_3600.ConfigList.Item(13).IndataValue
            IpAddr2.Addr3 = BigConfig_3600.ConfigList.Item(14).IndataValue
            IpAddr2.Addr4 = BigConfig_3600.ConfigList.Item(15).IndataValue
            IpAddr3.Addr1 = BigConfig_3600.ConfigList.Item(16).IndataValue
            IpAddr3.Addr2 = BigConfig_3600.ConfigList.Item(17).IndataValue
            IpAddr3.Addr3 = BigConfig_3600.ConfigList.Item(18).IndataValue
            IpAddr3.Addr4 = BigConfig_3600.ConfigList.Item(19).IndataValue
            IpAddr4.Addr1 = BigConfig_3600.ConfigList.Item(20).IndataValue
            IpAddr4.Addr2 = BigConfig_3600.ConfigList.Item(21).IndataValue
            IpAddr4.Addr3 = BigConfig_3600.ConfigList.Item(22).IndataValue
            IpAddr4.Addr4 = BigConfig_3600.ConfigList.Item(23).IndataValue
            ' Each MAC byte is shown as two uppercase hex digits. Hex gives no leading zero, so
            ' "00" is prepended and the last two characters are kept: 10 becomes "A", then "00A",
            ' then "0A", and 255 becomes "FF".
            MAC1.Text = Strings.Right("00" & Hex(BigConfig_3600.ConfigList.Item(6).IndataValue), 2)
            MAC2.Text = Strings.Right("00" & Hex(BigConfig_3600.ConfigList.Item(7).IndataValue), 2)
            MAC3.Text = Strings.Right("00" & Hex(BigConfig_3600.ConfigList.Item(8).IndataValue), 2)
            MAC4.Text = Strings.Right("00" & Hex(BigConfig_3600.ConfigList.Item(9).IndataValue), 2)
            MAC5.Text = Strings.Right("00" & Hex(BigConfig_3600.ConfigList.Item(10).IndataValue), 2)
            MAC6.Text = Strings.Right("00" & Hex(BigConfig_3600.ConfigList.Item(11).IndataValue), 2)
            ' CheckedChanged fires only when the value actually changes, so the handler is called
            ' directly to sync Panel2 with the loaded state.
            CheckBox1_CheckedChanged(New Object, New System.EventArgs)
        Catch ex As Exception
            ' Any exception ends the copy early: controls filled before the failure keep their new
            ' values and the rest keep their old ones.
            MsgBox(Me.Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try

            ' Mirrors ReadValue: a checked box stores 1 and an unchecked box stores 0.
            BigConfig_3600.ConfigList.Item(0).IndataValue = IIf(CheckBox1.Checked, 1, 0)

            BigConfig_3600.ConfigList.Item(2).IndataValue = IpAddr1.Addr1
            BigConfig_3600.ConfigList.Item(3).IndataValue = IpAddr1.Addr2
            BigConfig_3600.ConfigList.Item(4).IndataValue = IpAddr1.Addr3
            BigConfig_3600.ConfigList.Item(5).IndataValue = IpAddr1.Addr4
            BigConfig_3600.ConfigList.Item(12).IndataValue = IpAddr2.Addr1
            BigConfig_3600.ConfigList.Item(13).IndataValue = IpAddr2.Addr2
            BigConfig_3600.ConfigList.Item(14).IndataValue = IpAddr2.Addr3
            BigConfig_3600.ConfigList.Item(15).IndataValue = IpAddr2.Addr4
            BigConfig_3600.ConfigList.Item(16).IndataValue = IpAddr3.Addr1
            BigConfig_3600.ConfigList.Item(17).IndataValue = IpAddr3.Addr2
            BigConfig_3600.ConfigList.Item(18).IndataValue = IpAddr3.Addr3
            BigConfig_3600.ConfigList.Item(19).IndataValue = IpAddr3.Addr4
            BigConfig_3600.ConfigList.Item(20).IndataValue = IpAddr4.Addr1
            BigConfig_3600.ConfigList.Item(21).IndataValue = IpAddr4.Addr2
            BigConfig_3600.ConfigList.Item(22).IndataValue = IpAddr4.Addr3
            BigConfig_3600.ConfigList.Item(23).IndataValue = IpAddr4.Addr4

            ' Prefixing "&H0" makes CLng parse the text as hex and turns an empty box into 0. For
            ' example "0A" becomes "&H00A", which is 10.
            BigConfig_3600.ConfigList.Item(6).IndataValue = CLng("&H0" & MAC1.Text)
            BigConfig_3600.ConfigList.Item(7).IndataValue = CLng("&H0" & MAC2.Text)
            BigConfig_3600.ConfigList.Item(8).IndataValue = CLng("&H0" & MAC3.Text)
            BigConfig_3600.ConfigList.Item(9).IndataValue = CLng("&H0" & MAC4.Text)
            BigConfig_3600.ConfigList.Item(10).IndataValue = CLng("&H0" & MAC5.Text)
            BigConfig_3600.ConfigList.Item(11).IndataValue = CLng("&H0" & MAC6.Text)

        Catch ex As Exception
            ' As in ReadValue, entries already assigned before an exception keep their new values;
            ' nothing is rolled back.
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub
    Sub Linguister()

        ' Any language other than the two Chinese variants falls through to the English captions.
        If Common.Language = Common._Language.SimpleChinese Then
            CheckBox1.Text = "网络通信"
            Label5.Text = "IP地址"
            Label2.Text = "子网掩码"
            Label1.Text = "默认网关"
            Label3.Text = "DNS地址"
            Label4.Text = "MAC地址"
        ElseIf Common.Language = Common._Language.TraditionalChinese Then
            CheckBox1.Text = "網絡通信"
            Label5.Text = "IP地址"
            Label2.Text = "子網掩碼"
            Label1.Text = "默認網關"
            Label3.Text = "DNS地址"
            Label4.Text = "MAC地址"
        Else
            CheckBox1.Text = "NetWork"
            Label5.Text = "IP Address"
            Label2.Text = "Subnet Mask"
            Label1.Text = "Gateway"
            Label3.Text = "DNS Address"
            Label4.Text = "MAC Address"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The address and MAC fields are editable only while the enable box is checked.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub MAC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MAC1.KeyPress, MAC2.KeyPress, MAC3.KeyPress, MAC4.KeyPress, MAC5.KeyPress, MAC6.KeyPress
        ' Enter or a dot acts like a field separator and advances to the next MAC box with its
        ' text selected. MAC6 has no next box, so there the key is only swallowed.
        If e.KeyChar = ChrW(Keys.Return) Or e.KeyChar = "." Then
            Dim a
            ' Marking the key handled keeps the Enter or dot character out of the box.
            e.Handled = True
            a = sender.name
            If a = MAC1.Name Then
                MAC2.Focus() : MAC2.SelectAll()
            ElseIf a = MAC2.Name Then
                MAC3.Focus() : MAC3.SelectAll()
            ElseIf a = MAC3.Name Then
                MAC4.Focus() : MAC4.SelectAll()
            ElseIf a = MAC4.Name Then
                MAC5.Focus() : MAC5.SelectAll()
            ElseIf a = MAC5.Name Then
                MAC6.Focus() : MAC6.SelectAll()

            End If
        Else
            ' Every other key is filtered so that only hex digits and Backspace reach the box.
            Select Case e.KeyChar
                Case "0"c To "9"c

                Case ChrW(8)
                Case "."c
                Case "a"c To "f"c
                    ' Lowercase hex letters are converted to uppercase by subtracting 32 from the
                    ' character code, so "c" (99) becomes "C" (67). This keeps typed text in the
                    ' same case as the text ReadValue produces.
                    e.KeyChar = Chr(Asc(e.KeyChar) - 32)
                Case "A"c To "F"c
                Case Else
                    e.Handled = True

            End Select
        End If
    End Sub

    Private Sub MAC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MAC1.KeyDown, MAC2.KeyDown, MAC3.KeyDown, MAC4.KeyDown, MAC5.KeyDown, MAC6.KeyDown
        ' Backspace in an empty box moves focus to the previous box and puts the caret after its
        ' text. MAC1 has no previous box, so nothing happens there.
        If Len(sender.text) = 0 And e.KeyValue = Keys.Back Then
            Dim a
            a = sender.name
            If a = MAC6.Name Then
                MAC5.Focus() : MAC5.SelectionStart = Len(MAC5.Text)
            ElseIf a = MAC5.Name Then
                MAC4.Focus() : MAC4.SelectionStart = Len(MAC4.Text)
            ElseIf a = MAC4.Name Then
                MAC3.Focus() : MAC3.SelectionStart = Len(MAC3.Text)
            ElseIf a = MAC3.Name Then
                MAC2.Focus() : MAC2.SelectionStart = Len(MAC2.Text)
            ElseIf a = MAC2.Name Then
                MAC1.Focus() : MAC1.SelectionStart = Len(MAC1.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The handler runs on both visibility and enabled changes, but only while the form is visible.
    ''' Common.ReadValueFlag then decides whether the controls are refreshed from the config list or
    ''' pushed into it.
    ''' </summary>
    Private Sub Frm_Network_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged, Me.EnabledChanged
        If Me.Visible Then
            If Common.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub
End Class
