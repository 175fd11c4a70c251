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
End Class
