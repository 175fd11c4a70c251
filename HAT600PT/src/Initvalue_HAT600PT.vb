''' <summary>
''' Holds the default word values of nine configuration blocks and turns each block into a BigConfig
''' object kept in the BigConfig_ variables that Define_HAT600PT declares. SetInitvalue first writes
''' every default into the public arrays here, then passes each array with a start number, a count
''' and a name string to the BigConfig constructor. The start numbers run from 2000 to 3600 in steps
''' of 200, the same number that ends each array's and variable's name. Because the arrays are
''' public and module-level, their contents are shared with any code that reads or writes them.
''' </summary>
Module Initvalue_HAT600PT
    ''' <summary>
    ''' Each bound is the last index, so an array holds one more value than its bound. 2000 holds
    ''' 35, 2200 holds 37 and 2400 holds 21, up to 3600 with 66. The counts passed to BigConfig
    ''' below repeat these lengths.
    ''' </summary>
    Public InitValue_Config_2000(34) As UShort
    ''' <summary>
    ''' These arrays exist with all elements zero as soon as the module is first touched, so code
    ''' that reads one before SetInitvalue runs gets zeros rather than the defaults below.
    ''' </summary>
    Public InitValue_Config_2200(36) As UShort
    Public InitValue_Config_2400(20) As UShort
    ''' <summary>
    ''' The lengths the summary above skips are 23 here, 31 for 2800, 24 for 3000, 60 for 3200 and
    ''' 45 for 3400, so the nine arrays hold 342 values in all.
    ''' </summary>
    Public InitValue_Config_2600(22) As UShort
    Public InitValue_Config_2800(30) As UShort
    Public InitValue_Config_3000(23) As UShort
    Public InitValue_Config_3200(59) As UShort
    Public InitValue_Config_3400(44) As UShort
    Public InitValue_Config_3600(65) As UShort
    ''' <summary>
    ''' Fills every default array, then builds the nine BigConfig objects from them, so each array
    ''' is complete before its constructor call. It must run before any BigConfig_ variable is used.
    ''' Calling it again assigns every index, zeros included, so any array changed elsewhere goes
    ''' back to these defaults, and all nine objects are built anew.
    ''' </summary>
    Public Sub SetInitvalue()

        ' Every index from 0 to the bound is set one at a time. An index past the bound throws
        ' IndexOutOfRangeException when this runs, not when it compiles.
        InitValue_Config_2000(0) = 10
        ' Indices 0 to 3 alternate 10 and 5, so 0 and 2 match, as do 1 and 3, but each is its own
        ' literal and must be changed separately.
        InitValue_Config_2000(1) = 5
        InitValue_Config_2000(2) = 10
        InitValue_Config_2000(3) = 5
        ' UInt16.MaxValue equals the 65535 written literally in the other blocks, so the two forms
        ' mean the same value.
        InitValue_Config_2000(4) = UInt16.MaxValue
        InitValue_Config_2000(5) = UInt16.MaxValue
        ' Indices 6 to 9 are four zeros in a row, and indices 10 and 11 both take 100.
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 0
        InitValue_Config_2000(10) = 100
        InitValue_Config_2000(11) = 100
        InitValue_Config_2000(12) = 220
        ' From here a four-word shape repeats: 1, two nonzero values, then 0, at indices 13 to 16,
        ' 17 to 20, 22 to 25 and 26 to 29. Index 21, holding 500, sits between the second and
        ' third groups and breaks the even stride.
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
        ' Counting indices 4 and 5, 65535 appears five times in this block: at 4, 5, 30, 33 and
        ' 34.
        InitValue_Config_2000(30) = 65535
        InitValue_Config_2000(31) = 1
        InitValue_Config_2000(32) = 0
        InitValue_Config_2000(33) = 65535
        InitValue_Config_2000(34) = 65535

        ' Any whole-number literal from 0 to 65535 fits a UShort element. A constant outside that
        ' range is rejected when the code compiles, unlike an index past the bound, which only
        ' fails at run time.
        InitValue_Config_2200(0) = 0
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
        ' Indices 20 and 21 are the only 65535 values in this block.
        InitValue_Config_2200(20) = 65535
        InitValue_Config_2200(21) = 65535
        InitValue_Config_2200(22) = 1
        InitValue_Config_2200(23) = 50
        InitValue_Config_2200(24) = 1
        InitValue_Config_2200(25) = 70
        InitValue_Config_2200(26) = 130
        ' Indices 27 to 36 are ten zeros, so the last nonzero value in this block is 130 at index
        ' 26.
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

        ' Index 2 is the only zero before the 65535 pair at 6 and 7, and indices 3 and 4 share
        ' 720.
        InitValue_Config_2400(0) = 1
        InitValue_Config_2400(1) = 5
        InitValue_Config_2400(2) = 0
        InitValue_Config_2400(3) = 720
        InitValue_Config_2400(4) = 720
        InitValue_Config_2400(5) = 120
        InitValue_Config_2400(6) = 65535
        InitValue_Config_2400(7) = 65535
        ' Indices 8 to 19 form three four-word groups: 1, 1, 450, 460, then 2, 1, 590, 580, then
        ' 2, 1, 580, 460. The last group reuses 580 from the second group and 460 from the first.
        InitValue_Config_2400(8) = 1
        InitValue_Config_2400(9) = 1
        InitValue_Config_2400(10) = 450
        InitValue_Config_2400(11) = 460
        InitValue_Config_2400(12) = 2
        InitValue_Config_2400(13) = 1
        InitValue_Config_2400(14) = 590
        InitValue_Config_2400(15) = 580
        InitValue_Config_2400(16) = 2
        InitValue_Config_2400(17) = 1
        InitValue_Config_2400(18) = 580
        InitValue_Config_2400(19) = 460
        ' Index 20 repeats the 720 set at indices 3 and 4.
        InitValue_Config_2400(20) = 720

        InitValue_Config_2600(0) = 0
        InitValue_Config_2600(1) = 0
        InitValue_Config_2600(2) = 0
        InitValue_Config_2600(3) = 1
        InitValue_Config_2600(4) = 1
        InitValue_Config_2600(5) = 0
        InitValue_Config_2600(6) = 0
        InitValue_Config_2600(7) = 30
        ' 4095 is the only value in this block that is neither 65535 nor at most 30, and it
        ' appears again at index 15.
        InitValue_Config_2600(8) = 4095
        ' Indices 9 to 14 are six 65535 values, lying between the first set of values and its
        ' repeat.
        InitValue_Config_2600(9) = 65535
        InitValue_Config_2600(10) = 65535
        InitValue_Config_2600(11) = 65535
        InitValue_Config_2600(12) = 65535
        InitValue_Config_2600(13) = 65535
        InitValue_Config_2600(14) = 65535
        ' Indices 15 to 22 repeat index 8 and then indices 1 to 7 (4095, then 0, 0, 1, 1, 0, 0,
        ' 30). The two sets are assigned separately, so changing one leaves the other as it was.
        InitValue_Config_2600(15) = 4095
        InitValue_Config_2600(16) = 0
        InitValue_Config_2600(17) = 0
        InitValue_Config_2600(18) = 1
        InitValue_Config_2600(19) = 1
        InitValue_Config_2600(20) = 0
        InitValue_Config_2600(21) = 0
        InitValue_Config_2600(22) = 30

        ' Indices 1 to 3 all hold 500, and indices 4 and 5 both hold 200.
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
        ' 65535 fills indices 14 to 16 and again 27 to 30, seven entries in all, and the second
        ' run closes the block.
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

        ' Only indices 0 and 2 are nonzero, holding 1 and 8, before the 65535 tail. Index 1 and
        ' indices 3 to 19 are eighteen zeros.
        InitValue_Config_3000(0) = 1
        InitValue_Config_3000(1) = 0
        InitValue_Config_3000(2) = 8
        InitValue_Config_3000(3) = 0
        InitValue_Config_3000(4) = 0
        InitValue_Config_3000(5) = 0
        InitValue_Config_3000(6) = 0
        InitValue_Config_3000(7) = 0
        InitValue_Config_3000(8) = 0
        InitValue_Config_3000(9) = 0
        InitValue_Config_3000(10) = 0
        InitValue_Config_3000(11) = 0
        InitValue_Config_3000(12) = 0
        InitValue_Config_3000(13) = 0
        InitValue_Config_3000(14) = 0
        InitValue_Config_3000(15) = 0
        InitValue_Config_3000(16) = 0
        InitValue_Config_3000(17) = 0
        InitValue_Config_3000(18) = 0
        InitValue_Config_3000(19) = 0
        ' The last four indices, 20 to 23, all hold 65535.
        InitValue_Config_3000(20) = 65535
        InitValue_Config_3000(21) = 65535
        InitValue_Config_3000(22) = 65535
        InitValue_Config_3000(23) = 65535

        ' Most of this block is 0, which a new UShort array already holds. Keeping the explicit
        ' zeros lets a repeat call reset indices that were changed since.
        InitValue_Config_3200(0) = 0
        ' Up to index 15, even indices hold 0 and odd indices hold the eight nonzero values. The
        ' same pairing returns at indices 25 and 27.
        InitValue_Config_3200(1) = 49
        InitValue_Config_3200(2) = 0
        InitValue_Config_3200(3) = 52
        InitValue_Config_3200(4) = 0
        InitValue_Config_3200(5) = 35
        InitValue_Config_3200(6) = 0
        InitValue_Config_3200(7) = 37
        InitValue_Config_3200(8) = 0
        InitValue_Config_3200(9) = 1
        InitValue_Config_3200(10) = 0
        InitValue_Config_3200(11) = 32
        InitValue_Config_3200(12) = 0
        InitValue_Config_3200(13) = 1
        InitValue_Config_3200(14) = 0
        InitValue_Config_3200(15) = 11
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
        InitValue_Config_3200(26) = 0
        InitValue_Config_3200(27) = 25
        ' Index 28 breaks the odd-index pattern with a 1. Indices 29 to 59, thirty-one entries,
        ' are all zero.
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

        ' Index 4 and indices 11 to 14 hold 65535. The only other nonzero values before index 15
        ' are 1, 1234, 2, 2 and 5, at indices 1, 3, 5, 6 and 9.
        InitValue_Config_3400(0) = 0
        InitValue_Config_3400(1) = 1
        InitValue_Config_3400(2) = 0
        InitValue_Config_3400(3) = 1234
        InitValue_Config_3400(4) = 65535
        InitValue_Config_3400(5) = 2
        InitValue_Config_3400(6) = 2
        InitValue_Config_3400(7) = 0
        InitValue_Config_3400(8) = 0
        InitValue_Config_3400(9) = 5
        InitValue_Config_3400(10) = 0
        InitValue_Config_3400(11) = 65535
        InitValue_Config_3400(12) = 65535
        InitValue_Config_3400(13) = 65535
        InitValue_Config_3400(14) = 65535
        ' The same value fills indices 15 to 44, which is 30 entries.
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

        ' Every value in this block is between 0 and 255.
        InitValue_Config_3600(0) = 0
        InitValue_Config_3600(1) = 0
        ' Indices 2 to 5 and 16 to 19 both begin with 192, 168, 0, so the two four-value groups
        ' share their first three entries and differ only in the fourth.
        InitValue_Config_3600(2) = 192
        InitValue_Config_3600(3) = 168
        InitValue_Config_3600(4) = 0
        InitValue_Config_3600(5) = 100
        InitValue_Config_3600(6) = 0
        InitValue_Config_3600(7) = 8
        InitValue_Config_3600(8) = 220
        InitValue_Config_3600(9) = 1
        InitValue_Config_3600(10) = 2
        InitValue_Config_3600(11) = 3
        ' Indices 12 to 14 are three 255 values, the largest in this block.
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
        ' Indices 24 to 65 are forty-two zeros, so the last nonzero value is 66 at index 23.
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
        InitValue_Config_3600(65) = 0

        ' The third argument must equal the array length, which is its bound plus one: 34 + 1 = 35
        ' here. Changing an array bound without changing this count makes the two disagree. Starts
        ' step by 200, and the longest block has 66 values, so even 3600 + 66 stays below the next
        ' multiple of 200.
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, 2000, 35, "Config_2000")
        ' By the same bound-plus-one rule, 36 + 1 = 37 here, and the calls below use 21, 23, 31,
        ' 24, 60, 45 and 66. The name string repeats the start number after Config_, but it is a
        ' separate literal from both the start argument and the variable name, so changing one
        ' leaves the others as they were. If any assignment above throws, none of these
        ' constructors runs and every BigConfig_ variable keeps what it held before the call.
        BigConfig_2200 = New BigConfig(InitValue_Config_2200, 2200, 37, "Config_2200")
        BigConfig_2400 = New BigConfig(InitValue_Config_2400, 2400, 21, "Config_2400")
        BigConfig_2600 = New BigConfig(InitValue_Config_2600, 2600, 23, "Config_2600")
        BigConfig_2800 = New BigConfig(InitValue_Config_2800, 2800, 31, "Config_2800")
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, 3000, 24, "Config_3000")
        BigConfig_3200 = New BigConfig(InitValue_Config_3200, 3200, 60, "Config_3200")
        BigConfig_3400 = New BigConfig(InitValue_Config_3400, 3400, 45, "Config_3400")
        ' The last block starts at 3600 and covers 66 values, 3600 through 3665.
        BigConfig_3600 = New BigConfig(InitValue_Config_3600, 3600, 66, "Config_3600")
    End Sub

End Module
