''' <summary>
''' Holds the default words for nine configuration register blocks and builds the BigConfig objects
''' that Define_660 declares. SetInitvalue writes every default into the module's nine public
''' arrays. It then hands each array, a start address, a word count and a name string to a new
''' BigConfig and stores the result in the matching BigConfig_ field of Define_660. Those fields
''' stay Nothing until SetInitvalue has run once, so it must be called before any code reads them.
''' Each array's length ties it to one block's count, and the start addresses place the blocks one
''' after another.
''' </summary>
Module Initvalue_660
    ''' <summary>
    ''' Each bound is an upper index, so InitValue_Config_2000(34) holds 35 words. Every array
    ''' length here equals the count passed for that block in SetInitvalue, for example 35 for 2000
    ''' and 72 for 3200. When adding a register, change the bound and the count together.
    ''' </summary>
    Public InitValue_Config_2000(34) As UInt16
    ''' <summary>
    ''' Bound 36 gives 37 words, and 2200 + 37 = 2237, below the next start 2400.
    ''' </summary>
    Public InitValue_Config_2200(36) As UInt16
    ''' <summary>
    ''' Bound 20 gives 21 words, and 2400 + 21 = 2421, below 2600.
    ''' </summary>
    Public InitValue_Config_2400(20) As UInt16
    ''' <summary>
    ''' Bound 22 gives 23 words, and 2600 + 23 = 2623, below 2800.
    ''' </summary>
    Public InitValue_Config_2600(22) As UInt16
    ''' <summary>
    ''' Bound 30 gives 31 words, and 2800 + 31 = 2831, below 3000.
    ''' </summary>
    Public InitValue_Config_2800(30) As UInt16
    ''' <summary>
    ''' Bound 23 gives 24 words, and 3000 + 24 = 3024, below 3200.
    ''' </summary>
    Public InitValue_Config_3000(23) As UInt16
    Public InitValue_Config_3200(71) As UInt16
    ''' <summary>
    ''' Bound 44 gives 45 words, and 3400 + 45 = 3445, below 3600.
    ''' </summary>
    Public InitValue_Config_3400(44) As UInt16
    ''' <summary>
    ''' Bound 65 gives 66 words, and 3600 + 66 = 3666 is the highest end of any block that takes a
    ''' literal start address.
    ''' </summary>
    Public InitValue_Config_3600(65) As UInt16


 
    ''' <summary>
    ''' Fills every default array first, then builds the nine BigConfig blocks from them. In this
    ''' order each block is built from arrays that already hold their defaults. The arrays are
    ''' public and can be changed elsewhere. Calling this again writes every listed index back to
    ''' its default and replaces all nine BigConfig objects with new ones.
    ''' </summary>
    Public Sub SetInitvalue()
        ' Indices 0 to 3 hold the pair 10, 5 twice.
        InitValue_Config_2000(0) = 10
        InitValue_Config_2000(1) = 5
        InitValue_Config_2000(2) = 10
        InitValue_Config_2000(3) = 5
        ' 65535 is the largest UInt16 value, with all 16 bits set. It appears in every block as a
        ' default in its own right.
        InitValue_Config_2000(4) = 65535
        InitValue_Config_2000(5) = 65535
        ' Indices 6 to 9 are four zeros between the two 65535 words and the pair of 100s at 10 and
        ' 11.
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 0
        InitValue_Config_2000(10) = 100
        InitValue_Config_2000(11) = 100
        InitValue_Config_2000(12) = 220
        ' From 13 to 29 the block holds four groups of four words, starting at 13, 17, 22 and 26.
        ' Each is shaped as 1, a value, a second value, then 0, and index 21, holding 500, sits
        ' between the second and third groups. In each group the second value differs from the
        ' first by 5 or 6. It goes down from 120 to 115 and from 110 to 104, and up from 80 to 85
        ' and from 90 to 96.
        InitValue_Config_2000(13) = 1
        InitValue_Config_2000(14) = 120
        InitValue_Config_2000(15) = 115
        InitValue_Config_2000(16) = 0
        InitValue_Config_2000(17) = 1
        InitValue_Config_2000(18) = 80
        InitValue_Config_2000(19) = 85
        InitValue_Config_2000(20) = 0
        InitValue_Config_2000(21) = 500
        InitValue_Config_2000(22) = 1
        InitValue_Config_2000(23) = 110
        InitValue_Config_2000(24) = 104
        InitValue_Config_2000(25) = 0
        InitValue_Config_2000(26) = 1
        InitValue_Config_2000(27) = 90
        InitValue_Config_2000(28) = 96
        InitValue_Config_2000(29) = 0
        InitValue_Config_2000(30) = 65535
        InitValue_Config_2000(31) = 1
        InitValue_Config_2000(32) = 0
        InitValue_Config_2000(33) = 65535
        InitValue_Config_2000(34) = 65535

        ' The explicit zeros matter on a repeat call. If other code changed these entries, they
        ' are set back to 0 here.
        InitValue_Config_2200(0) = 0
        ' Indices 1 and 2 share 50, 3 and 4 share 1, and 5 and 6 share 10, so these words come in
        ' equal pairs.
        InitValue_Config_2200(1) = 50
        InitValue_Config_2200(2) = 50
        InitValue_Config_2200(3) = 1
        InitValue_Config_2200(4) = 1
        InitValue_Config_2200(5) = 10
        InitValue_Config_2200(6) = 10
        InitValue_Config_2200(7) = 0
        InitValue_Config_2200(8) = 0
        InitValue_Config_2200(9) = 0
        InitValue_Config_2200(10) = 1
        InitValue_Config_2200(11) = 0
        InitValue_Config_2200(12) = 0
        InitValue_Config_2200(13) = 5
        InitValue_Config_2200(14) = 20
        InitValue_Config_2200(15) = 5
        InitValue_Config_2200(16) = 0
        InitValue_Config_2200(17) = 0
        InitValue_Config_2200(18) = 120
        InitValue_Config_2200(19) = 6
        ' Indices 20 and 21 are the only 65535 words in this block. The ten words from 27 to 36
        ' are all 0.
        InitValue_Config_2200(20) = 65535
        InitValue_Config_2200(21) = 65535
        InitValue_Config_2200(22) = 1
        InitValue_Config_2200(23) = 50
        InitValue_Config_2200(24) = 1
        InitValue_Config_2200(25) = 70
        InitValue_Config_2200(26) = 130
        InitValue_Config_2200(27) = 0
        InitValue_Config_2200(28) = 0
        InitValue_Config_2200(29) = 0
        InitValue_Config_2200(30) = 0
        InitValue_Config_2200(31) = 0
        InitValue_Config_2200(32) = 0
        InitValue_Config_2200(33) = 0
        InitValue_Config_2200(34) = 0
        InitValue_Config_2200(35) = 0
        InitValue_Config_2200(36) = 0


        ' Indices 3 and 4 both hold 720.
        InitValue_Config_2400(0) = 1
        InitValue_Config_2400(1) = 5
        InitValue_Config_2400(2) = 0
        InitValue_Config_2400(3) = 720
        InitValue_Config_2400(4) = 720
        ' Index 5 holds 120, the same value as index 18 of the 2200 block and index 7 of the 2800
        ' block.
        InitValue_Config_2400(5) = 120
        InitValue_Config_2400(6) = 65535
        InitValue_Config_2400(7) = 65535
        InitValue_Config_2400(8) = 0
        InitValue_Config_2400(9) = 0
        ' The pairs at 10, 11 and 14, 15 each differ by 5, upward from 100 to 105 and downward
        ' from 300 to 295. Each pair is followed by 60, at index 12 and at index 16.
        InitValue_Config_2400(10) = 100
        InitValue_Config_2400(11) = 105
        InitValue_Config_2400(12) = 60
        InitValue_Config_2400(13) = 0
        InitValue_Config_2400(14) = 300
        InitValue_Config_2400(15) = 295
        InitValue_Config_2400(16) = 60
        ' The last four words, 17 to 20, are 65535, as are the last four of the 2800 and 3000
        ' blocks.
        InitValue_Config_2400(17) = 65535
        InitValue_Config_2400(18) = 65535
        InitValue_Config_2400(19) = 65535
        InitValue_Config_2400(20) = 65535

        ' Indices 0 to 7 and 15 to 22 surround a run of six 65535 words at 9 to 14.
        InitValue_Config_2600(0) = 0
        InitValue_Config_2600(1) = 0
        InitValue_Config_2600(2) = 0
        InitValue_Config_2600(3) = 1
        InitValue_Config_2600(4) = 1
        InitValue_Config_2600(5) = 0
        InitValue_Config_2600(6) = 0
        InitValue_Config_2600(7) = 30
        ' 4095 appears here and again at index 15. Indices 16 to 22 repeat the values held at 1 to
        ' 7.
        InitValue_Config_2600(8) = 4095
        InitValue_Config_2600(9) = 65535
        InitValue_Config_2600(10) = 65535
        InitValue_Config_2600(11) = 65535
        InitValue_Config_2600(12) = 65535
        InitValue_Config_2600(13) = 65535
        InitValue_Config_2600(14) = 65535
        InitValue_Config_2600(15) = 4095
        InitValue_Config_2600(16) = 0
        InitValue_Config_2600(17) = 0
        InitValue_Config_2600(18) = 1
        InitValue_Config_2600(19) = 1
        InitValue_Config_2600(20) = 0
        InitValue_Config_2600(21) = 0
        InitValue_Config_2600(22) = 30

        ' Indices 1 to 3 share 500 and 4 to 5 share 200. The block has two runs of 65535, at 14 to
        ' 16 and at 27 to 30.
        InitValue_Config_2800(0) = 1
        InitValue_Config_2800(1) = 500
        InitValue_Config_2800(2) = 500
        InitValue_Config_2800(3) = 500
        InitValue_Config_2800(4) = 200
        InitValue_Config_2800(5) = 200
        InitValue_Config_2800(6) = 1
        InitValue_Config_2800(7) = 120
        InitValue_Config_2800(8) = 0
        InitValue_Config_2800(9) = 0
        InitValue_Config_2800(10) = 10
        InitValue_Config_2800(11) = 36
        InitValue_Config_2800(12) = 0
        InitValue_Config_2800(13) = 300
        InitValue_Config_2800(14) = 65535
        InitValue_Config_2800(15) = 65535
        InitValue_Config_2800(16) = 65535
        InitValue_Config_2800(17) = 0
        InitValue_Config_2800(18) = 90
        InitValue_Config_2800(19) = 5
        InitValue_Config_2800(20) = 100
        InitValue_Config_2800(21) = 1
        InitValue_Config_2800(22) = 0
        InitValue_Config_2800(23) = 50
        InitValue_Config_2800(24) = 5
        InitValue_Config_2800(25) = 3
        InitValue_Config_2800(26) = 0
        InitValue_Config_2800(27) = 65535
        InitValue_Config_2800(28) = 65535
        InitValue_Config_2800(29) = 65535
        InitValue_Config_2800(30) = 65535


        ' For indices 0 to 11, the values sit at even indices and every odd index is 0.
        InitValue_Config_3000(0) = 36
        InitValue_Config_3000(1) = 0
        ' The even-index values 36, 42, 37 and 43 form two pairs that each step up by 6, 36 to 42
        ' and 37 to 43.
        InitValue_Config_3000(2) = 42
        InitValue_Config_3000(3) = 0
        InitValue_Config_3000(4) = 37
        InitValue_Config_3000(5) = 0
        InitValue_Config_3000(6) = 43
        InitValue_Config_3000(7) = 0
        InitValue_Config_3000(8) = 1
        InitValue_Config_3000(9) = 0
        InitValue_Config_3000(10) = 8
        InitValue_Config_3000(11) = 0
        ' Indices 12 to 19 are eight zeros between the paired values and the closing run of 65535
        ' at 20 to 23.
        InitValue_Config_3000(12) = 0
        InitValue_Config_3000(13) = 0
        InitValue_Config_3000(14) = 0
        InitValue_Config_3000(15) = 0
        InitValue_Config_3000(16) = 0
        InitValue_Config_3000(17) = 0
        InitValue_Config_3000(18) = 0
        InitValue_Config_3000(19) = 0
        InitValue_Config_3000(20) = 65535
        InitValue_Config_3000(21) = 65535
        InitValue_Config_3000(22) = 65535
        InitValue_Config_3000(23) = 65535


        ' Only indices 0 to 65 are assigned, but the array holds 72 words. Indices 66 to 71 keep
        ' the array default of 0 and are still passed to the block with count 72. For indices 0 to
        ' 15, the values sit at odd indices and every even index is 0.
        InitValue_Config_3200(0) = 0
        InitValue_Config_3200(1) = 34
        InitValue_Config_3200(2) = 0
        ' The odd-index values at 1, 3, 5 and 7 read 34, 36, 35 and 37, two pairs that each step
        ' up by 2, much like the even-index pairs of the 3000 block.
        InitValue_Config_3200(3) = 36
        InitValue_Config_3200(4) = 0
        InitValue_Config_3200(5) = 35
        InitValue_Config_3200(6) = 0
        InitValue_Config_3200(7) = 37
        InitValue_Config_3200(8) = 0
        InitValue_Config_3200(9) = 32
        InitValue_Config_3200(10) = 0
        InitValue_Config_3200(11) = 11
        InitValue_Config_3200(12) = 0
        InitValue_Config_3200(13) = 1
        InitValue_Config_3200(14) = 0
        InitValue_Config_3200(15) = 49
        InitValue_Config_3200(16) = 0
        InitValue_Config_3200(17) = 0
        InitValue_Config_3200(18) = 0
        InitValue_Config_3200(19) = 0
        InitValue_Config_3200(20) = 0
        InitValue_Config_3200(21) = 0
        InitValue_Config_3200(22) = 0
        InitValue_Config_3200(23) = 0
        InitValue_Config_3200(24) = 0
        InitValue_Config_3200(25) = 23
        ' The odd-index pattern comes back at 25 and 27 with 23 and 25, then index 28 holds 1 at
        ' an even index. From 29 to 65 every word is 0.
        InitValue_Config_3200(26) = 0
        InitValue_Config_3200(27) = 25
        InitValue_Config_3200(28) = 1
        InitValue_Config_3200(29) = 0
        InitValue_Config_3200(30) = 0
        InitValue_Config_3200(31) = 0
        InitValue_Config_3200(32) = 0
        InitValue_Config_3200(33) = 0
        InitValue_Config_3200(34) = 0
        InitValue_Config_3200(35) = 0
        InitValue_Config_3200(36) = 0
        InitValue_Config_3200(37) = 0
        InitValue_Config_3200(38) = 0
        InitValue_Config_3200(39) = 0
        InitValue_Config_3200(40) = 0
        InitValue_Config_3200(41) = 0
        InitValue_Config_3200(42) = 0
        InitValue_Config_3200(43) = 0
        InitValue_Config_3200(44) = 0
        InitValue_Config_3200(45) = 0
        InitValue_Config_3200(46) = 0
        InitValue_Config_3200(47) = 0
        InitValue_Config_3200(48) = 0
        InitValue_Config_3200(49) = 0
        InitValue_Config_3200(50) = 0
        InitValue_Config_3200(51) = 0
        InitValue_Config_3200(52) = 0
        InitValue_Config_3200(53) = 0
        InitValue_Config_3200(54) = 0
        InitValue_Config_3200(55) = 0
        InitValue_Config_3200(56) = 0
        InitValue_Config_3200(57) = 0
        InitValue_Config_3200(58) = 0
        InitValue_Config_3200(59) = 0
        InitValue_Config_3200(60) = 0
        InitValue_Config_3200(61) = 0
        InitValue_Config_3200(62) = 0
        InitValue_Config_3200(63) = 0
        InitValue_Config_3200(64) = 0
        InitValue_Config_3200(65) = 0


        InitValue_Config_3400(0) = 0
        InitValue_Config_3400(1) = 1
        InitValue_Config_3400(2) = 0
        ' Index 3 holds 1234. A single 65535 sits at index 4, and a run of five more at 10 to 14
        ' comes just before the 8224 run.
        InitValue_Config_3400(3) = 1234
        InitValue_Config_3400(4) = 65535
        InitValue_Config_3400(5) = 2
        InitValue_Config_3400(6) = 1
        InitValue_Config_3400(7) = 0
        InitValue_Config_3400(8) = 0
        InitValue_Config_3400(9) = 5
        InitValue_Config_3400(10) = 65535
        InitValue_Config_3400(11) = 65535
        InitValue_Config_3400(12) = 65535
        InitValue_Config_3400(13) = 65535
        InitValue_Config_3400(14) = 65535
        ' Indices 15 through 44, thirty words, all hold the same value 8224.
        InitValue_Config_3400(15) = 8224
        InitValue_Config_3400(16) = 8224
        InitValue_Config_3400(17) = 8224
        InitValue_Config_3400(18) = 8224
        InitValue_Config_3400(19) = 8224
        InitValue_Config_3400(20) = 8224
        InitValue_Config_3400(21) = 8224
        InitValue_Config_3400(22) = 8224
        InitValue_Config_3400(23) = 8224
        InitValue_Config_3400(24) = 8224
        InitValue_Config_3400(25) = 8224
        InitValue_Config_3400(26) = 8224
        InitValue_Config_3400(27) = 8224
        InitValue_Config_3400(28) = 8224
        InitValue_Config_3400(29) = 8224
        InitValue_Config_3400(30) = 8224
        InitValue_Config_3400(31) = 8224
        InitValue_Config_3400(32) = 8224
        InitValue_Config_3400(33) = 8224
        InitValue_Config_3400(34) = 8224
        InitValue_Config_3400(35) = 8224
        InitValue_Config_3400(36) = 8224
        InitValue_Config_3400(37) = 8224
        InitValue_Config_3400(38) = 8224
        InitValue_Config_3400(39) = 8224
        InitValue_Config_3400(40) = 8224
        InitValue_Config_3400(41) = 8224
        InitValue_Config_3400(42) = 8224
        InitValue_Config_3400(43) = 8224
        InitValue_Config_3400(44) = 8224

        ' Indices 2 through 23 all hold values below 256, so each fits in one byte while stored as
        ' UInt16. Index 65 is never assigned and keeps 0, because the array holds 66 words.
        InitValue_Config_3600(0) = 0
        InitValue_Config_3600(1) = 0
        ' Indices 2 to 5 (192, 168, 0, 100) and 16 to 19 (192, 168, 0, 2) share their first three
        ' values and differ only in the fourth.
        InitValue_Config_3600(2) = 192
        InitValue_Config_3600(3) = 168
        InitValue_Config_3600(4) = 0
        InitValue_Config_3600(5) = 100
        InitValue_Config_3600(6) = 0
        InitValue_Config_3600(7) = 8
        ' Indices 8 and 9 both hold 220.
        InitValue_Config_3600(8) = 220
        InitValue_Config_3600(9) = 220
        InitValue_Config_3600(10) = 0
        InitValue_Config_3600(11) = 233
        ' Indices 12 to 14 hold 255, the largest value one byte can hold, so they sit at the top
        ' of the byte range noted above.
        InitValue_Config_3600(12) = 255
        InitValue_Config_3600(13) = 255
        InitValue_Config_3600(14) = 255
        InitValue_Config_3600(15) = 0
        InitValue_Config_3600(16) = 192
        InitValue_Config_3600(17) = 168
        InitValue_Config_3600(18) = 0
        InitValue_Config_3600(19) = 2
        InitValue_Config_3600(20) = 211
        InitValue_Config_3600(21) = 138
        InitValue_Config_3600(22) = 24
        InitValue_Config_3600(23) = 66
        ' Every word from 24 to 64 is 0, forty-one words in all.
        InitValue_Config_3600(24) = 0
        InitValue_Config_3600(25) = 0
        InitValue_Config_3600(26) = 0
        InitValue_Config_3600(27) = 0
        InitValue_Config_3600(28) = 0
        InitValue_Config_3600(29) = 0
        InitValue_Config_3600(30) = 0
        InitValue_Config_3600(31) = 0
        InitValue_Config_3600(32) = 0
        InitValue_Config_3600(33) = 0
        InitValue_Config_3600(34) = 0
        InitValue_Config_3600(35) = 0
        InitValue_Config_3600(36) = 0
        InitValue_Config_3600(37) = 0
        InitValue_Config_3600(38) = 0
        InitValue_Config_3600(39) = 0
        InitValue_Config_3600(40) = 0
        InitValue_Config_3600(41) = 0
        InitValue_Config_3600(42) = 0
        InitValue_Config_3600(43) = 0
        InitValue_Config_3600(44) = 0
        InitValue_Config_3600(45) = 0
        InitValue_Config_3600(46) = 0
        InitValue_Config_3600(47) = 0
        InitValue_Config_3600(48) = 0
        InitValue_Config_3600(49) = 0
        InitValue_Config_3600(50) = 0
        InitValue_Config_3600(51) = 0
        InitValue_Config_3600(52) = 0
        InitValue_Config_3600(53) = 0
        InitValue_Config_3600(54) = 0
        InitValue_Config_3600(55) = 0
        InitValue_Config_3600(56) = 0
        InitValue_Config_3600(57) = 0
        InitValue_Config_3600(58) = 0
        InitValue_Config_3600(59) = 0
        InitValue_Config_3600(60) = 0
        InitValue_Config_3600(61) = 0
        InitValue_Config_3600(62) = 0
        InitValue_Config_3600(63) = 0
        InitValue_Config_3600(64) = 0


        ' Only this block takes its start address from Mod_Enum_660; the others pass literal
        ' addresses. From 2200 upward, start addresses step by 200 and the largest count is 72.
        ' For example, 3200 + 72 = 3272 ends below 3400, so those ranges do not overlap. Each name
        ' string repeats the block's number.
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_660.Addr_Config_2000, 35, "Config_2000")
        BigConfig_2200 = New BigConfig(InitValue_Config_2200, 2200, 37, "Config_2200")
        BigConfig_2400 = New BigConfig(InitValue_Config_2400, 2400, 21, "Config_2400")
        BigConfig_2600 = New BigConfig(InitValue_Config_2600, 2600, 23, "Config_2600")
        BigConfig_2800 = New BigConfig(InitValue_Config_2800, 2800, 31, "Config_2800")
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, 3000, 24, "Config_3000")
        BigConfig_3200 = New BigConfig(InitValue_Config_3200, 3200, 72, "Config_3200")
        BigConfig_3400 = New BigConfig(InitValue_Config_3400, 3400, 45, "Config_3400")
        BigConfig_3600 = New BigConfig(InitValue_Config_3600, 3600, 66, "Config_3600")

    End Sub

End Module
