Public Class NorleNixTests
    ''' <summary>The Modbus CRC of a read request, as every transport sends it.</summary>
    <Fact>
    Public Sub Calc_CRC_gives_the_Modbus_CRC_of_a_request()
        Common.CRCH = &HFF : Common.CRCL = &HFF
        For Each b As Byte In New Byte() {1, 3, 0, 0, 0, 1}
            Common.Calc_CRC(b)
        Next
        Assert.Equal(&H84, CInt(Common.CRCL))
        Assert.Equal(&HA, CInt(Common.CRCH))
    End Sub

    ''' <summary>The files' many spellings of a language mean 0 simplified, 2 traditional, 1 English.</summary>
    <Fact>
    Public Sub Language_spellings_are_the_three_language_values()
        Assert.Equal(0, CInt(Common._Language.简体中文))
        Assert.Equal(2, CInt(Common._Language.Traditional_C))
        Assert.Equal(1, CInt(Common._Language.English))
    End Sub

    ''' <summary>Types text into the password dialog and presses its OK button.</summary>
    Private Shared Sub TypePassword(ByVal f As Frm_InputPassword, ByVal text As String)
        f.Controls("MaskedTextBox1").Text = text
        CType(f.Controls("OK_Button"), Button).PerformClick()
    End Sub

    ''' <summary>The technician's password "abc", stored as OperateSet stores it, with configuration rights only.</summary>
    Private Shared Sub StoreTechnicianPassword()
        Common.OperatePW(0, 0) = "676869"
        Common.OperatePW(0, 1) = "1"
        Common.OperatePW(1, 0) = ""
        Common.OperatePower = 0
    End Sub

    <Fact>
    Public Sub Password_dialog_refuses_a_wrong_password_and_keeps_the_rights()
        StoreTechnicianPassword()
        Using f As New Frm_InputPassword
            f.Show()
            TypePassword(f, "abd")
            Assert.Equal(0, Common.OperatePower)
            Assert.NotEqual(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub Password_dialog_accepts_the_stored_password_and_gives_its_rights()
        StoreTechnicianPassword()
        Using f As New Frm_InputPassword
            f.Show()
            TypePassword(f, "abc")
            Assert.Equal(2, Common.OperatePower)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    ''' <summary>With the shipped settings (no engineer password) an empty entry is the engineer's, who then sets the technician's password.</summary>
    <Fact>
    Public Sub An_empty_entry_matches_the_empty_engineer_password_and_OperateSet_sets_the_technicians()
        Common.OperatePW(0, 0) = "0" : Common.OperatePW(0, 1) = "0" : Common.OperatePW(1, 0) = "" : Common.OperatePower = 0
        Using f As New Frm_InputPassword
            f.Show()
            TypePassword(f, "")
            Assert.Equal(4, Common.OperatePower)
        End Using
        Using s As New HAT600P.OperateSet
            s.Show()
            s.CheckBox3.Checked = True
            s.MaskedTextBox1.Text = "abc" : s.MaskedTextBox2.Text = "abc"
            s.OK_Button.PerformClick()
        End Using
        Assert.Equal("676869", Common.OperatePW(0, 0))
        Common.OperatePW(0, 1) = "2"                                  ' the technician's rights 2 come back unchanged
        Using s As New HAT600P.OperateSet
            s.Show()
            s.OK_Button.PerformClick()
        End Using
        Assert.Equal("2", CStr(Common.OperatePW(0, 1)))
    End Sub
End Class
