Option Explicit On
''' <summary>
''' Factory default register tables, one UInt16 per register word. The arrays are Public module
''' fields shared across the program, and SetInitvalue overwrites them in place rather than
''' allocating new ones.
''' </summary>
Module InitValue_ACC7200
    ''' <summary>
    ''' Each declared number is the highest index, not the count, so every table holds one more word
    ''' than the number shown. That count becomes the BigConfig block length in SetInitvalue.
    ''' </summary>
    Public InitValue_Config_Timer(15) As UInt16

    ''' <summary>
    ''' 65 words, indices 0 to 64. SetInitvalue writes each one, index 43 out of sequence, so
    ''' calling it again resets the whole table and leaves no earlier value behind.
    ''' </summary>
    Public InitValue_Config_Engine(64) As UInt16

    ''' <summary>
    ''' 35 words, indices 0 to 34, the same figure as the count in the Compressor section comment.
    ''' Each index is written by SetInitvalue.
    ''' </summary>
    Public InitValue_Config_Compressor(34) As UInt16

    ''' <summary>
    ''' 21 words, indices 0 to 20, matching the count of 21 in the Module section comment. Each is
    ''' assigned in SetInitvalue, most of them to 0.
    ''' </summary>
    Public InitValue_Config_Module(20) As UInt16

    ''' <summary>
    ''' 30 words: three eight-word groups at 0, 8 and 16 (3 * 8 = 24) plus six trailing words at 24
    ''' to 29, so 24 + 6 = 30 and the bound is 29.
    ''' </summary>
    Public InitValue_Config_Optional(29) As UInt16

    ''' <summary>
    ''' 476 words. The defaults fall into ten 44-word groups starting at 0, 44, 88 and so on up to
    ''' 396, then a 32-word section at 440 to 471 and four single words at 472 to 475: 10 * 44 + 32
    ''' + 4 = 476.
    ''' </summary>
    Public InitValue_Config_Sensor(475) As UInt16

    ''' <summary>
    ''' Ten 15-word blocks, 10 * 15 = 150 elements, so the bound is 149.
    ''' </summary>
    Public InitValue_Config_Input(149) As UInt16

    ''' <summary>
    ''' 86 words, indices 0 to 85. The non-zero defaults all lie between 3 and 15, and the later
    ''' words pair up as the Rly labels in SetInitvalue show.
    ''' </summary>
    Public InitValue_Config_Output(85) As UInt16

    ''' <summary>
    ''' 286 words. Going by the repeated pattern, the defaults sit in 23-word blocks at multiples of
    ''' 23 (0, 23, 46 up to 253), twelve blocks covering 0 to 275, followed by ten words at 276 to
    ''' 285: 12 * 23 + 10 = 286.
    ''' </summary>
    Public InitValue_Config_Maintain(285) As UInt16

    ''' <summary>
    ''' 136 words: two leading words, ten fill words at 2 to 11, ten 11-word phone blocks at 12 to
    ''' 121, and fourteen words at 122 to 135. 2 + 10 + 110 + 14 = 136.
    ''' </summary>
    Public InitValue_Config_GSM(135) As UInt16

    ''' <summary>
    ''' 67 words, indices 0 to 66, passed to BigConfig with the start address Addr_Config_3400.
    ''' </summary>
    Public InitValue_Config_Cloud(66) As UInt16

    ''' <summary>
    ''' Eight groups of four words, 8 * 4 = 32 elements, so the bound is 31.
    ''' </summary>
    Public InitValue_Config_SensorCtrl(31) As UInt16

    ''' <summary>
    ''' 354 words, made of two header words plus eight channels of 44 words: 2 + 8 * 44 = 354. The
    ''' loops in SetInitvalue write exactly up to index 353.
    ''' </summary>
    Public InitValue_Config_AIN8(353) As UInt16

    ''' <summary>
    ''' 271 words (bound 270 plus one). SetInitvalue fills only the low part, but the full length
    ''' goes to BigConfig.
    ''' </summary>
    Public InitValue_Config_Exp(270) As UInt16

    ''' <summary>
    ''' Same size and layout as InitValue_Config_AIN8: two header words plus eight 44-word channels.
    ''' </summary>
    Public InitValue_Config_AIN8_2(353) As UInt16

    ''' <summary>
    ''' Nothing in SetInitvalue writes this table; only its length, 210 words, is set by this
    ''' declaration.
    ''' </summary>
    Public InitValue_Config_Str(209) As UInt16

    ''' <summary>
    ''' Writes every default table in place, clears the display strings, and then rebuilds every
    ''' BigConfig block from the tables. Indices not assigned below keep whatever the array already
    ''' holds, which is 0 on a fresh array. A second call therefore restores only the listed
    ''' entries.
    ''' </summary>
    Public Sub SetInitvalue()
        ' Timer defaults: indices 0 to 15 are each written here, so a repeated call resets the
        ' whole Timer table. Those 16 words then become the Timer block length when
        ' BigConfig_Timer is built at the end of the routine.
        InitValue_Config_Timer(0) = 1
        InitValue_Config_Timer(1) = 1
        InitValue_Config_Timer(2) = 0
        InitValue_Config_Timer(3) = 1
        InitValue_Config_Timer(4) = 12
        InitValue_Config_Timer(5) = 10
        InitValue_Config_Timer(6) = 10
        ' Words 7 and 10 share the default 90, and words 14 and 15 share 60. Each is its own
        ' assignment, so editing one copy leaves the other unchanged.
        InitValue_Config_Timer(7) = 90
        InitValue_Config_Timer(8) = 0
        InitValue_Config_Timer(9) = 0
        InitValue_Config_Timer(10) = 90
        InitValue_Config_Timer(11) = 15
        InitValue_Config_Timer(12) = 0
        InitValue_Config_Timer(13) = 0
        InitValue_Config_Timer(14) = 60
        InitValue_Config_Timer(15) = 60
        '从15-00~81，一共是65个数据
        InitValue_Config_Engine(0) = 38 '平均温度 0-100 10
        InitValue_Config_Engine(1) = 0 ' GSM
        InitValue_Config_Engine(2) = 904 '00~81
        InitValue_Config_Engine(3) = 1180
        InitValue_Config_Engine(4) = 2000
        InitValue_Config_Engine(5) = 3 ' 蜂鸣器 警告 跳闸
        InitValue_Config_Engine(6) = 1 ' 显示屏 警告 跳闸 0
        InitValue_Config_Engine(7) = 1 ' 外部报警
        InitValue_Config_Engine(8) = 1030 ' GSM

        InitValue_Config_Engine(9) = 2 ' GSM
        InitValue_Config_Engine(10) = 0 ' GSM
        InitValue_Config_Engine(11) = 500 ' GSM
        InitValue_Config_Engine(12) = 3 'Logout
        InitValue_Config_Engine(13) = 1 ' 显示屏 警告 跳闸 0
        ' Words 14 and 15 (1020 and 1000) lie close to word 8 (1030). Each is written
        ' independently, and nothing in this routine links one to another.
        InitValue_Config_Engine(14) = 1020
        InitValue_Config_Engine(15) = 1000
        'ENGINE INDEX 12

        InitValue_Config_Engine(16) = 5
        ' From 17 the words fall into short runs. 17 to 20 is 0, 550, 600, 5, and 21 (240) stands
        ' alone. 22 to 25, 26 to 29 and 30 to 33 are four-word runs that each open with 1 and
        ' close with 5, 5 and 10 respectively.
        InitValue_Config_Engine(17) = 0
        InitValue_Config_Engine(18) = 550
        InitValue_Config_Engine(19) = 600
        InitValue_Config_Engine(20) = 5
        InitValue_Config_Engine(21) = 240
        InitValue_Config_Engine(22) = 1
        InitValue_Config_Engine(23) = 125
        InitValue_Config_Engine(24) = 115
        InitValue_Config_Engine(25) = 5
        InitValue_Config_Engine(26) = 1
        InitValue_Config_Engine(27) = 71
        InitValue_Config_Engine(28) = 90
        InitValue_Config_Engine(29) = 5
        InitValue_Config_Engine(30) = 1
        InitValue_Config_Engine(31) = 80
        InitValue_Config_Engine(32) = 100
        InitValue_Config_Engine(33) = 10
        InitValue_Config_Engine(34) = 1 '50-01
        InitValue_Config_Engine(35) = 0
        InitValue_Config_Engine(36) = 0 '回油时间
        InitValue_Config_Engine(37) = 19
        InitValue_Config_Engine(38) = 200
        InitValue_Config_Engine(39) = 0
        InitValue_Config_Engine(40) = 180
        InitValue_Config_Engine(41) = 1 '58-81
        InitValue_Config_Engine(42) = 675 '非探头分辨率

        InitValue_Config_Engine(44) = 0 'AM04 Am78 开机延时
        InitValue_Config_Engine(45) = 3666
        ' UInt16 cannot hold a negative constant, so -4 is stored as its 16-bit two's-complement
        ' pattern: 65536 - 4 = 65532. Anything that reads this word as signed sees -4.
        InitValue_Config_Engine(46) = 65536 - 4
        ' Words 47 to 50 are written as 0 rather than left out. A second call then clears any
        ' value loaded into them since the first call; an unwritten index would keep that value.
        InitValue_Config_Engine(47) = 0
        InitValue_Config_Engine(48) = 0
        InitValue_Config_Engine(49) = 0
        InitValue_Config_Engine(50) = 0
        InitValue_Config_Engine(51) = 2 'P2 PM03 50-01
        InitValue_Config_Engine(52) = 5
        InitValue_Config_Engine(53) = 0
        InitValue_Config_Engine(54) = 0
        ' 2200 also appears at Optional(1), (9), (17) and (27) to (29). These are separate
        ' literals, so they match only as long as each copy is edited.
        InitValue_Config_Engine(55) = 2200

        ' Engine(43) is assigned after 55, but it still lands between 42 and 44. Moving this line
        ' does not change the table.
        InitValue_Config_Engine(43) = 0 'Ti08
        ' The last nine words, 56 to 64, end exactly at the declared bound 64. Adding a word past
        ' 64 without raising the declaration would throw IndexOutOfRangeException when this line
        ' runs, because the array keeps its declared size.
        InitValue_Config_Engine(56) = 300
        InitValue_Config_Engine(57) = 0
        InitValue_Config_Engine(58) = 10
        InitValue_Config_Engine(59) = 5
        InitValue_Config_Engine(60) = 0
        InitValue_Config_Engine(61) = 20
        InitValue_Config_Engine(62) = 30
        InitValue_Config_Engine(63) = 5
        InitValue_Config_Engine(64) = 0

        '0d-00开始，到52-15结束，一共是35个数据
        InitValue_Config_Compressor(0) = 700 '00~81
        InitValue_Config_Compressor(1) = 2500
        InitValue_Config_Compressor(2) = 2400
        InitValue_Config_Compressor(3) = 150
        InitValue_Config_Compressor(4) = 30
        InitValue_Config_Compressor(5) = 0
        InitValue_Config_Compressor(6) = 0
        InitValue_Config_Compressor(7) = 20
        InitValue_Config_Compressor(8) = 0
        InitValue_Config_Compressor(9) = 20

        InitValue_Config_Compressor(10) = 150
        InitValue_Config_Compressor(11) = 150
        InitValue_Config_Compressor(12) = 0
        InitValue_Config_Compressor(13) = 0
        InitValue_Config_Compressor(14) = 90
        InitValue_Config_Compressor(15) = 70
        InitValue_Config_Compressor(16) = 5
        InitValue_Config_Compressor(17) = 30
        InitValue_Config_Compressor(18) = 700
        InitValue_Config_Compressor(19) = 20

        InitValue_Config_Compressor(20) = 0
        InitValue_Config_Compressor(21) = 120
        InitValue_Config_Compressor(22) = 110
        InitValue_Config_Compressor(23) = 5
        InitValue_Config_Compressor(24) = 150
        InitValue_Config_Compressor(25) = 700
        InitValue_Config_Compressor(26) = 0
        InitValue_Config_Compressor(27) = 1300
        InitValue_Config_Compressor(28) = 300
        InitValue_Config_Compressor(29) = 0

        ' The final five words, 30 to 34, reach the bound 34. Together with 0 to 29 they make the
        ' 35 words passed to BigConfig_Compressor, and every index in that range is assigned.
        InitValue_Config_Compressor(30) = 1 'NumOf Unload
        InitValue_Config_Compressor(31) = 100
        InitValue_Config_Compressor(32) = 0 'Time
        InitValue_Config_Compressor(33) = 1
        InitValue_Config_Compressor(34) = 20

        '52-16开始，到68-04结束，一共是21个数据
        InitValue_Config_Module(0) = 0 '00~81
        InitValue_Config_Module(1) = 1
        InitValue_Config_Module(2) = 0
        InitValue_Config_Module(3) = 2460
        InitValue_Config_Module(4) = 0
        InitValue_Config_Module(5) = 5
        InitValue_Config_Module(6) = 5
        InitValue_Config_Module(7) = 5
        InitValue_Config_Module(8) = 0
        InitValue_Config_Module(9) = 0

        InitValue_Config_Module(10) = 9999
        InitValue_Config_Module(11) = 0
        InitValue_Config_Module(12) = 1
        InitValue_Config_Module(13) = 0
        InitValue_Config_Module(14) = 8
        InitValue_Config_Module(15) = 0
        InitValue_Config_Module(16) = 0
        InitValue_Config_Module(17) = 0
        InitValue_Config_Module(18) = 0
        InitValue_Config_Module(19) = 0

        ' Index 20 is the declared bound, so this is the last of the 21 Module words and the block
        ' has no unwritten tail.
        InitValue_Config_Module(20) = 0

        '68-05开始，到85-06结束，一共是30个数据
        InitValue_Config_Optional(0) = 1 '00~81  工况的过热度设定
        InitValue_Config_Optional(1) = 2200
        InitValue_Config_Optional(2) = 700
        InitValue_Config_Optional(3) = 700
        InitValue_Config_Optional(4) = 600
        InitValue_Config_Optional(5) = 0
        InitValue_Config_Optional(6) = 650
        InitValue_Config_Optional(7) = 750

        ' This group repeats the group at 0 word for word. The three groups start at 0, 8 and 16
        ' and are eight words each.
        InitValue_Config_Optional(8) = 1 '工况的过热度设定
        InitValue_Config_Optional(9) = 2200
        InitValue_Config_Optional(10) = 700
        InitValue_Config_Optional(11) = 700
        InitValue_Config_Optional(12) = 600
        InitValue_Config_Optional(13) = 0
        InitValue_Config_Optional(14) = 650
        InitValue_Config_Optional(15) = 750

        ' The third group, 16 to 23, is again identical to 0 to 7. Its last word, 23, is followed
        ' directly by the six trailing words at 24 to 29.
        InitValue_Config_Optional(16) = 1 '工况的过热度设定
        InitValue_Config_Optional(17) = 2200
        InitValue_Config_Optional(18) = 700
        InitValue_Config_Optional(19) = 700
        InitValue_Config_Optional(20) = 600
        InitValue_Config_Optional(21) = 0
        InitValue_Config_Optional(22) = 650
        InitValue_Config_Optional(23) = 750

        ' The six trailing words are three 700s and three 2200s, the same values as words 2 and 1
        ' of each eight-word group above.
        InitValue_Config_Optional(24) = 700
        InitValue_Config_Optional(25) = 700
        InitValue_Config_Optional(26) = 700
        InitValue_Config_Optional(27) = 2200
        InitValue_Config_Optional(28) = 2200
        InitValue_Config_Optional(29) = 2200

        '85-07开始，到88-10结束，一共是476个数据
        InitValue_Config_Sensor(0) = 1 '00~81
        InitValue_Config_Sensor(1) = 9
        InitValue_Config_Sensor(2) = 0
        InitValue_Config_Sensor(3) = 0
        InitValue_Config_Sensor(4) = 1

        InitValue_Config_Sensor(5) = 103
        InitValue_Config_Sensor(6) = 0
        InitValue_Config_Sensor(7) = 0
        InitValue_Config_Sensor(8) = 0
        InitValue_Config_Sensor(9) = 0
        InitValue_Config_Sensor(10) = 1

        InitValue_Config_Sensor(11) = 100
        InitValue_Config_Sensor(12) = 97
        InitValue_Config_Sensor(13) = 5
        InitValue_Config_Sensor(14) = 0
        InitValue_Config_Sensor(15) = 70
        InitValue_Config_Sensor(16) = 75
        InitValue_Config_Sensor(17) = 5
        InitValue_Config_Sensor(18) = 10
        InitValue_Config_Sensor(19) = 20

        InitValue_Config_Sensor(20) = 30
        InitValue_Config_Sensor(21) = 40
        InitValue_Config_Sensor(22) = 50
        InitValue_Config_Sensor(23) = 60
        InitValue_Config_Sensor(24) = 70
        InitValue_Config_Sensor(25) = 80
        InitValue_Config_Sensor(26) = 10
        InitValue_Config_Sensor(27) = 20
        InitValue_Config_Sensor(28) = 30

        InitValue_Config_Sensor(29) = 40
        InitValue_Config_Sensor(30) = 50
        InitValue_Config_Sensor(31) = 60
        InitValue_Config_Sensor(32) = 70
        InitValue_Config_Sensor(33) = 80

        ' Ten zeros, 34 to 43, close group 0. The next group starts at 44 = 1 * 44.
        InitValue_Config_Sensor(34) = 0
        InitValue_Config_Sensor(35) = 0
        InitValue_Config_Sensor(36) = 0
        InitValue_Config_Sensor(37) = 0
        InitValue_Config_Sensor(38) = 0
        InitValue_Config_Sensor(39) = 0
        InitValue_Config_Sensor(40) = 0
        InitValue_Config_Sensor(41) = 0
        InitValue_Config_Sensor(42) = 0
        InitValue_Config_Sensor(43) = 0

        ' Group 1 spans 44 to 87. Its doubled 10-to-80 run sits at 62 to 77, which is 18 words
        ' into the group, the same offset as 18 to 33 in group 0.
        InitValue_Config_Sensor(44) = 2 '00~81
        InitValue_Config_Sensor(45) = 9
        InitValue_Config_Sensor(46) = 0
        InitValue_Config_Sensor(47) = 1
        InitValue_Config_Sensor(48) = 0
        InitValue_Config_Sensor(49) = 0
        InitValue_Config_Sensor(50) = 0
        InitValue_Config_Sensor(51) = 1

        InitValue_Config_Sensor(52) = 103
        InitValue_Config_Sensor(53) = 3
        InitValue_Config_Sensor(54) = 0
        InitValue_Config_Sensor(55) = 0
        InitValue_Config_Sensor(56) = 0
        InitValue_Config_Sensor(57) = 0
        InitValue_Config_Sensor(58) = 1
        InitValue_Config_Sensor(59) = 124
        InitValue_Config_Sensor(60) = 138
        InitValue_Config_Sensor(61) = 5
        InitValue_Config_Sensor(62) = 10
        InitValue_Config_Sensor(63) = 20
        InitValue_Config_Sensor(64) = 30
        InitValue_Config_Sensor(65) = 40
        InitValue_Config_Sensor(66) = 50
        InitValue_Config_Sensor(67) = 60
        InitValue_Config_Sensor(68) = 70
        InitValue_Config_Sensor(69) = 80
        InitValue_Config_Sensor(70) = 10
        InitValue_Config_Sensor(71) = 20
        InitValue_Config_Sensor(72) = 30
        InitValue_Config_Sensor(73) = 40
        InitValue_Config_Sensor(74) = 50
        InitValue_Config_Sensor(75) = 60
        InitValue_Config_Sensor(76) = 70
        InitValue_Config_Sensor(77) = 80

        ' Fifteen zeros, 78 to 92, finish group 1 at 87. They also fill the first five words of
        ' group 2 (88 to 92), so the repeated run begins at 93 = 2 * 44 + 5.
        InitValue_Config_Sensor(78) = 0
        InitValue_Config_Sensor(79) = 0
        InitValue_Config_Sensor(80) = 0
        InitValue_Config_Sensor(81) = 0
        InitValue_Config_Sensor(82) = 0
        InitValue_Config_Sensor(83) = 0
        InitValue_Config_Sensor(84) = 0
        InitValue_Config_Sensor(85) = 0
        InitValue_Config_Sensor(86) = 0
        InitValue_Config_Sensor(87) = 0
        InitValue_Config_Sensor(88) = 0
        InitValue_Config_Sensor(89) = 0
        InitValue_Config_Sensor(90) = 0
        InitValue_Config_Sensor(91) = 0
        InitValue_Config_Sensor(92) = 0

        ' The 13-value run starting here is repeated at 137, 181 and 401 and in the AIN8 channel
        ' offsets 7 to 19. In these four groups it is followed by 10 to 80 in steps of 10, written
        ' twice.
        InitValue_Config_Sensor(93) = 100 '00~81
        InitValue_Config_Sensor(94) = 5
        InitValue_Config_Sensor(95) = 0
        InitValue_Config_Sensor(96) = 10
        InitValue_Config_Sensor(97) = 5
        InitValue_Config_Sensor(98) = 0
        InitValue_Config_Sensor(99) = 90
        InitValue_Config_Sensor(100) = 80
        InitValue_Config_Sensor(101) = 5
        InitValue_Config_Sensor(102) = 0
        InitValue_Config_Sensor(103) = 20
        InitValue_Config_Sensor(104) = 30
        InitValue_Config_Sensor(105) = 5
        InitValue_Config_Sensor(106) = 10
        InitValue_Config_Sensor(107) = 20
        InitValue_Config_Sensor(108) = 30
        InitValue_Config_Sensor(109) = 40
        InitValue_Config_Sensor(110) = 50
        InitValue_Config_Sensor(111) = 60
        InitValue_Config_Sensor(112) = 70
        InitValue_Config_Sensor(113) = 80

        ' The second 10-to-80 run is 114 to 121. The fifteen zeros at 122 to 136 then close group
        ' 2 at 131 and pad 132 to 136 ahead of group 3.
        InitValue_Config_Sensor(114) = 10
        InitValue_Config_Sensor(115) = 20
        InitValue_Config_Sensor(116) = 30
        InitValue_Config_Sensor(117) = 40
        InitValue_Config_Sensor(118) = 50
        InitValue_Config_Sensor(119) = 60
        InitValue_Config_Sensor(120) = 70
        InitValue_Config_Sensor(121) = 80
        InitValue_Config_Sensor(122) = 0
        InitValue_Config_Sensor(123) = 0
        InitValue_Config_Sensor(124) = 0
        InitValue_Config_Sensor(125) = 0
        InitValue_Config_Sensor(126) = 0
        InitValue_Config_Sensor(127) = 0
        InitValue_Config_Sensor(128) = 0
        InitValue_Config_Sensor(129) = 0
        InitValue_Config_Sensor(130) = 0
        InitValue_Config_Sensor(131) = 0
        InitValue_Config_Sensor(132) = 0
        InitValue_Config_Sensor(133) = 0
        InitValue_Config_Sensor(134) = 0
        InitValue_Config_Sensor(135) = 0
        InitValue_Config_Sensor(136) = 0

        ' Group 3 starts at 132, and its run begins at 137 = 3 * 44 + 5. Words 137 to 180 repeat
        ' 93 to 136 word for word: the run to 149, the two 10-to-80 runs to 165, then fifteen
        ' zeros.
        InitValue_Config_Sensor(137) = 100 '00~81
        InitValue_Config_Sensor(138) = 5
        InitValue_Config_Sensor(139) = 0
        InitValue_Config_Sensor(140) = 10
        InitValue_Config_Sensor(141) = 5
        InitValue_Config_Sensor(142) = 0
        InitValue_Config_Sensor(143) = 90
        InitValue_Config_Sensor(144) = 80
        InitValue_Config_Sensor(145) = 5
        InitValue_Config_Sensor(146) = 0
        InitValue_Config_Sensor(147) = 20
        InitValue_Config_Sensor(148) = 30
        InitValue_Config_Sensor(149) = 5
        InitValue_Config_Sensor(150) = 10
        InitValue_Config_Sensor(151) = 20
        InitValue_Config_Sensor(152) = 30
        InitValue_Config_Sensor(153) = 40
        InitValue_Config_Sensor(154) = 50
        InitValue_Config_Sensor(155) = 60
        InitValue_Config_Sensor(156) = 70
        InitValue_Config_Sensor(157) = 80
        InitValue_Config_Sensor(158) = 10
        InitValue_Config_Sensor(159) = 20
        InitValue_Config_Sensor(160) = 30
        InitValue_Config_Sensor(161) = 40
        InitValue_Config_Sensor(162) = 50
        InitValue_Config_Sensor(163) = 60
        InitValue_Config_Sensor(164) = 70
        InitValue_Config_Sensor(165) = 80
        InitValue_Config_Sensor(166) = 0
        InitValue_Config_Sensor(167) = 0
        InitValue_Config_Sensor(168) = 0
        InitValue_Config_Sensor(169) = 0
        InitValue_Config_Sensor(170) = 0
        InitValue_Config_Sensor(171) = 0
        InitValue_Config_Sensor(172) = 0
        InitValue_Config_Sensor(173) = 0
        InitValue_Config_Sensor(174) = 0
        InitValue_Config_Sensor(175) = 0
        InitValue_Config_Sensor(176) = 0
        InitValue_Config_Sensor(177) = 0
        InitValue_Config_Sensor(178) = 0
        InitValue_Config_Sensor(179) = 0
        InitValue_Config_Sensor(180) = 0

        ' The run here starts at 181 = 4 * 44 + 5. After the two 10-to-80 runs (194 to 209), only
        ' ten zeros follow, 210 to 219. Group 4 therefore ends at 219, and the next section starts
        ' at 220 = 5 * 44.
        InitValue_Config_Sensor(181) = 100 '00~81
        InitValue_Config_Sensor(182) = 5
        InitValue_Config_Sensor(183) = 0
        InitValue_Config_Sensor(184) = 10
        InitValue_Config_Sensor(185) = 5
        InitValue_Config_Sensor(186) = 0
        InitValue_Config_Sensor(187) = 90
        InitValue_Config_Sensor(188) = 80
        InitValue_Config_Sensor(189) = 5
        InitValue_Config_Sensor(190) = 0
        InitValue_Config_Sensor(191) = 20
        InitValue_Config_Sensor(192) = 30
        InitValue_Config_Sensor(193) = 5
        InitValue_Config_Sensor(194) = 10
        InitValue_Config_Sensor(195) = 20
        InitValue_Config_Sensor(196) = 30
        InitValue_Config_Sensor(197) = 40
        InitValue_Config_Sensor(198) = 50
        InitValue_Config_Sensor(199) = 60
        InitValue_Config_Sensor(200) = 70
        InitValue_Config_Sensor(201) = 80
        InitValue_Config_Sensor(202) = 10
        InitValue_Config_Sensor(203) = 20
        InitValue_Config_Sensor(204) = 30
        InitValue_Config_Sensor(205) = 40
        InitValue_Config_Sensor(206) = 50
        InitValue_Config_Sensor(207) = 60
        InitValue_Config_Sensor(208) = 70
        InitValue_Config_Sensor(209) = 80
        InitValue_Config_Sensor(210) = 0
        InitValue_Config_Sensor(211) = 0
        InitValue_Config_Sensor(212) = 0
        InitValue_Config_Sensor(213) = 0
        InitValue_Config_Sensor(214) = 0
        InitValue_Config_Sensor(215) = 0
        InitValue_Config_Sensor(216) = 0
        InitValue_Config_Sensor(217) = 0
        ' Index 218 is offset 42 of the group starting at 176. The Str19 mark at 438 is offset 42
        ' of the group starting at 396.
        InitValue_Config_Sensor(218) = 0 'Str18
        InitValue_Config_Sensor(219) = 0

        ' Group 5 spans 220 to 263, and its section comment marks its first word, just as at 0,
        ' 44, 264, 308, 352 and 440, all of them multiples of 44.
        InitValue_Config_Sensor(220) = 3 '00~81
        InitValue_Config_Sensor(221) = 1
        InitValue_Config_Sensor(222) = 0
        InitValue_Config_Sensor(223) = 0
        InitValue_Config_Sensor(224) = 0

        ' The slot at 225 = 220 + 5 holds a variant of the repeated run: 100, 5, 1, 7, 5, 0, 90,
        ' 80, 5, 1, 15, 20, 5. Against 100, 5, 0, 10, 5, 0, 90, 80, 5, 0, 20, 30, 5 it differs in
        ' the third, fourth, tenth, eleventh and twelfth words.
        InitValue_Config_Sensor(225) = 100
        InitValue_Config_Sensor(226) = 5
        InitValue_Config_Sensor(227) = 1
        InitValue_Config_Sensor(228) = 7
        InitValue_Config_Sensor(229) = 5
        InitValue_Config_Sensor(230) = 0
        InitValue_Config_Sensor(231) = 90
        InitValue_Config_Sensor(232) = 80
        InitValue_Config_Sensor(233) = 5
        InitValue_Config_Sensor(234) = 1
        InitValue_Config_Sensor(235) = 15
        InitValue_Config_Sensor(236) = 20
        InitValue_Config_Sensor(237) = 5
        InitValue_Config_Sensor(238) = 4

        ' The pattern here is seven 125s, a single 0 at 246, then seven 100s from 247 to 253.
        InitValue_Config_Sensor(239) = 125
        InitValue_Config_Sensor(240) = 125
        InitValue_Config_Sensor(241) = 125
        InitValue_Config_Sensor(242) = 125
        InitValue_Config_Sensor(243) = 125
        InitValue_Config_Sensor(244) = 125
        InitValue_Config_Sensor(245) = 125
        InitValue_Config_Sensor(246) = 0
        InitValue_Config_Sensor(247) = 100
        InitValue_Config_Sensor(248) = 100

        InitValue_Config_Sensor(249) = 100
        InitValue_Config_Sensor(250) = 100
        InitValue_Config_Sensor(251) = 100
        InitValue_Config_Sensor(252) = 100
        InitValue_Config_Sensor(253) = 100
        ' Ten zeros, 254 to 263, close group 5 at its last word, 263 = 220 + 43.
        InitValue_Config_Sensor(254) = 0
        InitValue_Config_Sensor(255) = 0
        InitValue_Config_Sensor(256) = 0
        InitValue_Config_Sensor(257) = 0
        InitValue_Config_Sensor(258) = 0

        InitValue_Config_Sensor(259) = 0
        InitValue_Config_Sensor(260) = 0
        InitValue_Config_Sensor(261) = 0
        InitValue_Config_Sensor(262) = 0
        InitValue_Config_Sensor(263) = 0
        ' Group 6 starts at 264 = 6 * 44 and runs to 307.
        InitValue_Config_Sensor(264) = 2 '00~81 二次辅助压力
        InitValue_Config_Sensor(265) = 2
        InitValue_Config_Sensor(266) = 1
        InitValue_Config_Sensor(267) = 1
        InitValue_Config_Sensor(268) = 1
        ' The offset-5 slot of group 6 runs from 269 to 281. It opens with 4400 where the repeated
        ' run has 100.
        InitValue_Config_Sensor(269) = 4400

        InitValue_Config_Sensor(270) = 3
        InitValue_Config_Sensor(271) = 0
        InitValue_Config_Sensor(272) = 100
        InitValue_Config_Sensor(273) = 5
        InitValue_Config_Sensor(274) = 1
        ' 4350 and 4200 here, and 4400 at 269, also appear as Exp(112), (113) and (116). The two
        ' tables are written separately, so they match only while both are edited together.
        InitValue_Config_Sensor(275) = 4350
        InitValue_Config_Sensor(276) = 4200
        InitValue_Config_Sensor(277) = 3
        InitValue_Config_Sensor(278) = 0
        InitValue_Config_Sensor(279) = 200
        InitValue_Config_Sensor(280) = 300
        InitValue_Config_Sensor(281) = 5
        ' From 282 this matches the group starting at 370: 41, then seven 200s, a single 0, and
        ' seven 6000s.
        InitValue_Config_Sensor(282) = 41
        InitValue_Config_Sensor(283) = 200
        InitValue_Config_Sensor(284) = 200
        InitValue_Config_Sensor(285) = 200
        InitValue_Config_Sensor(286) = 200
        InitValue_Config_Sensor(287) = 200
        InitValue_Config_Sensor(288) = 200
        InitValue_Config_Sensor(289) = 200
        InitValue_Config_Sensor(290) = 0
        InitValue_Config_Sensor(291) = 6000

        InitValue_Config_Sensor(292) = 6000
        InitValue_Config_Sensor(293) = 6000
        InitValue_Config_Sensor(294) = 6000
        InitValue_Config_Sensor(295) = 6000
        InitValue_Config_Sensor(296) = 6000
        InitValue_Config_Sensor(297) = 6000
        ' Ten zeros, 298 to 307, end group 6 at 307 = 264 + 43.
        InitValue_Config_Sensor(298) = 0
        InitValue_Config_Sensor(299) = 0
        InitValue_Config_Sensor(300) = 0
        InitValue_Config_Sensor(301) = 0
        InitValue_Config_Sensor(302) = 0
        InitValue_Config_Sensor(303) = 0
        InitValue_Config_Sensor(304) = 0
        InitValue_Config_Sensor(305) = 0
        InitValue_Config_Sensor(306) = 0
        InitValue_Config_Sensor(307) = 0

        ' Group 7 spans 308 to 351.
        InitValue_Config_Sensor(308) = 1 '00~81 主压缩机过载 高压开关 低压模式
        InitValue_Config_Sensor(309) = 11
        InitValue_Config_Sensor(310) = 1
        InitValue_Config_Sensor(311) = 0
        InitValue_Config_Sensor(312) = 1
        ' The slot at 313 = 308 + 5 opens with 128 where the run has 100. It has 1 at 318 where
        ' the run has 0, and 125, 120, 3 at 319 to 321 where the run has 90, 80, 5.
        InitValue_Config_Sensor(313) = 128
        InitValue_Config_Sensor(314) = 5
        InitValue_Config_Sensor(315) = 0
        InitValue_Config_Sensor(316) = 10
        InitValue_Config_Sensor(317) = 5
        InitValue_Config_Sensor(318) = 1
        InitValue_Config_Sensor(319) = 125
        InitValue_Config_Sensor(320) = 120
        InitValue_Config_Sensor(321) = 3
        InitValue_Config_Sensor(322) = 0
        InitValue_Config_Sensor(323) = 20
        InitValue_Config_Sensor(324) = 30
        InitValue_Config_Sensor(325) = 5

        'T2050 化霜传感器
        InitValue_Config_Sensor(326) = 80
        InitValue_Config_Sensor(327) = 91
        InitValue_Config_Sensor(328) = 102
        InitValue_Config_Sensor(329) = 112
        InitValue_Config_Sensor(330) = 122
        InitValue_Config_Sensor(331) = 133
        InitValue_Config_Sensor(332) = 143
        InitValue_Config_Sensor(333) = 154

        'T2060 化霜压力
        InitValue_Config_Sensor(334) = 65486
        InitValue_Config_Sensor(335) = 65513
        InitValue_Config_Sensor(336) = 4
        InitValue_Config_Sensor(337) = 31
        InitValue_Config_Sensor(338) = 58
        InitValue_Config_Sensor(339) = 85
        InitValue_Config_Sensor(340) = 112
        InitValue_Config_Sensor(341) = 140


        ' Ten zeros, 342 to 351, end group 7.
        InitValue_Config_Sensor(342) = 0
        InitValue_Config_Sensor(343) = 0
        InitValue_Config_Sensor(344) = 0
        InitValue_Config_Sensor(345) = 0
        InitValue_Config_Sensor(346) = 0
        InitValue_Config_Sensor(347) = 0
        InitValue_Config_Sensor(348) = 0
        InitValue_Config_Sensor(349) = 0
        InitValue_Config_Sensor(350) = 0
        InitValue_Config_Sensor(351) = 0

        ' Group 8 starts at 352 = 8 * 44 and runs to 395.
        InitValue_Config_Sensor(352) = 2 '00~81 辅助压缩机过载 高压开关 低压模式
        InitValue_Config_Sensor(353) = 2
        InitValue_Config_Sensor(354) = 2
        InitValue_Config_Sensor(355) = 1
        InitValue_Config_Sensor(356) = 0
        InitValue_Config_Sensor(357) = 100
        '64-05    事故运行设置
        InitValue_Config_Sensor(358) = 5
        InitValue_Config_Sensor(359) = 0
        InitValue_Config_Sensor(360) = 10
        InitValue_Config_Sensor(361) = 5
        InitValue_Config_Sensor(362) = 0
        InitValue_Config_Sensor(363) = 90
        InitValue_Config_Sensor(364) = 80
        InitValue_Config_Sensor(365) = 5
        InitValue_Config_Sensor(366) = 0
        InitValue_Config_Sensor(367) = 350
        InitValue_Config_Sensor(368) = 360
        InitValue_Config_Sensor(369) = 5
        InitValue_Config_Sensor(370) = 41
        InitValue_Config_Sensor(371) = 200
        InitValue_Config_Sensor(372) = 200
        InitValue_Config_Sensor(373) = 200
        InitValue_Config_Sensor(374) = 200
        InitValue_Config_Sensor(375) = 200
        InitValue_Config_Sensor(376) = 200
        InitValue_Config_Sensor(377) = 200
        InitValue_Config_Sensor(378) = 0
        InitValue_Config_Sensor(379) = 6000
        InitValue_Config_Sensor(380) = 6000
        InitValue_Config_Sensor(381) = 6000
        InitValue_Config_Sensor(382) = 6000
        InitValue_Config_Sensor(383) = 6000
        InitValue_Config_Sensor(384) = 6000
        InitValue_Config_Sensor(385) = 6000
        ' The subtraction is folded at compile time to 46055. The result must stay within 0 to
        ' 65535, or the constant no longer converts to UInt16 and the line does not compile.
        InitValue_Config_Sensor(386) = 58471 - 12416 'Th 压缩机 A T2110
        ' Words 387 to 391 are plain literals, and unlike 386 they involve no arithmetic. All six
        ' words from 386 to 391 are above 32767, so a signed 16-bit reader would see each one as
        ' negative.
        InitValue_Config_Sensor(387) = 59323
        InitValue_Config_Sensor(388) = 40891
        InitValue_Config_Sensor(389) = 36581
        InitValue_Config_Sensor(390) = 58763
        InitValue_Config_Sensor(391) = 39818
        ' Nine zeros, 392 to 400, close group 8 at 395 and pad 396 to 400. The next run therefore
        ' starts at 401 = 9 * 44 + 5.
        InitValue_Config_Sensor(392) = 0
        InitValue_Config_Sensor(393) = 0
        InitValue_Config_Sensor(394) = 0
        InitValue_Config_Sensor(395) = 0
        InitValue_Config_Sensor(396) = 0
        InitValue_Config_Sensor(397) = 0
        InitValue_Config_Sensor(398) = 0
        InitValue_Config_Sensor(399) = 0
        InitValue_Config_Sensor(400) = 0

        InitValue_Config_Sensor(401) = 100 '00~81 等待解锁过热度
        InitValue_Config_Sensor(402) = 5
        InitValue_Config_Sensor(403) = 0
        InitValue_Config_Sensor(404) = 10
        InitValue_Config_Sensor(405) = 5
        InitValue_Config_Sensor(406) = 0
        InitValue_Config_Sensor(407) = 90
        InitValue_Config_Sensor(408) = 80
        InitValue_Config_Sensor(409) = 5
        InitValue_Config_Sensor(410) = 0
        InitValue_Config_Sensor(411) = 20
        InitValue_Config_Sensor(412) = 30
        InitValue_Config_Sensor(413) = 5
        InitValue_Config_Sensor(414) = 10
        InitValue_Config_Sensor(415) = 20
        InitValue_Config_Sensor(416) = 30
        InitValue_Config_Sensor(417) = 40
        InitValue_Config_Sensor(418) = 50
        InitValue_Config_Sensor(419) = 60
        InitValue_Config_Sensor(420) = 70
        InitValue_Config_Sensor(421) = 80
        InitValue_Config_Sensor(422) = 10
        InitValue_Config_Sensor(423) = 20
        InitValue_Config_Sensor(424) = 30
        InitValue_Config_Sensor(425) = 40
        InitValue_Config_Sensor(426) = 50
        InitValue_Config_Sensor(427) = 60
        InitValue_Config_Sensor(428) = 70
        InitValue_Config_Sensor(429) = 80
        ' Ten zeros, 430 to 439, close group 9 at 439 = 396 + 43. Index 438 among them carries the
        ' Str19 mark.
        InitValue_Config_Sensor(430) = 0
        InitValue_Config_Sensor(431) = 0
        InitValue_Config_Sensor(432) = 0
        InitValue_Config_Sensor(433) = 0
        InitValue_Config_Sensor(434) = 0
        InitValue_Config_Sensor(435) = 0
        InitValue_Config_Sensor(436) = 0
        InitValue_Config_Sensor(437) = 0
        InitValue_Config_Sensor(438) = 0 'Str19
        InitValue_Config_Sensor(439) = 0

        ' The section from 440 to 471 is 32 words, not 44, and none of it follows the repeated
        ' run. The pair 80, 75 appears at 447 to 448, 464 to 465 and 468 to 469, each written
        ' separately.
        InitValue_Config_Sensor(440) = 1 '00~81 等待解锁温度 相对于蒸发压力的 过热度
        InitValue_Config_Sensor(441) = 30
        InitValue_Config_Sensor(442) = 0
        InitValue_Config_Sensor(443) = 50
        InitValue_Config_Sensor(444) = 55
        InitValue_Config_Sensor(445) = 60
        InitValue_Config_Sensor(446) = 0
        InitValue_Config_Sensor(447) = 80
        InitValue_Config_Sensor(448) = 75
        InitValue_Config_Sensor(449) = 60
        InitValue_Config_Sensor(450) = 0
        InitValue_Config_Sensor(451) = 10
        InitValue_Config_Sensor(452) = 80
        InitValue_Config_Sensor(453) = 60
        InitValue_Config_Sensor(454) = 0
        InitValue_Config_Sensor(455) = 1000

        InitValue_Config_Sensor(456) = 0
        InitValue_Config_Sensor(457) = 1100
        InitValue_Config_Sensor(458) = 900
        InitValue_Config_Sensor(459) = 5
        InitValue_Config_Sensor(460) = 0
        InitValue_Config_Sensor(461) = 1200
        InitValue_Config_Sensor(462) = 5
        InitValue_Config_Sensor(463) = 0
        InitValue_Config_Sensor(464) = 80
        InitValue_Config_Sensor(465) = 75
        InitValue_Config_Sensor(466) = 0
        InitValue_Config_Sensor(467) = 0
        InitValue_Config_Sensor(468) = 80
        InitValue_Config_Sensor(469) = 75

        ' Indices 470 and 471 are the last two words of the 32-word section that began at 440.
        InitValue_Config_Sensor(470) = 0 'Str20
        InitValue_Config_Sensor(471) = 0

        ' The four words 472 to 475 reach the declared bound 475. Sensor has no gap from 0 to 475,
        ' so every one of its 476 words is set by this routine.
        InitValue_Config_Sensor(472) = 0 '00~81 返回温度来源
        InitValue_Config_Sensor(473) = 4 '00~81 返回温度来源
        InitValue_Config_Sensor(474) = 5 '00~81 返回温度来源
        InitValue_Config_Sensor(475) = 6 '00~81 返回温度来源

        ' Input blocks are 15 words each, starting at 0, 15, 30 and so on up to 135. Ten blocks
        ' fill indices 0 to 149, the declared bound. Word 0 of each block differs (48, 49, 47, 42,
        ' 43, 44, 34, 37, 0, 0), and word 4 is 20 in every block.
        InitValue_Config_Input(0) = 48 '把字符串转换为BcdString的时候，高位在前，低位在后，所以编码的时候，应该把高位放在前面，这样蓝牙上才可以看到高位的字符在前面，字符0在最后面。
        InitValue_Config_Input(1) = 0
        InitValue_Config_Input(2) = 0
        InitValue_Config_Input(3) = 0
        InitValue_Config_Input(4) = 20
        InitValue_Config_Input(5) = 0 '0 继电器输出用 1 油位开关
        InitValue_Config_Input(6) = 0 '0 正常 1 ON 2 OFF
        InitValue_Config_Input(7) = 0 '0 报警用 1 显示用
        InitValue_Config_Input(8) = 0
        InitValue_Config_Input(9) = 0
        InitValue_Config_Input(10) = 0
        InitValue_Config_Input(11) = 0 '工况累计接通的时间控制限制
        InitValue_Config_Input(12) = 0 '高压自锁可复位次数限制
        InitValue_Config_Input(13) = 0
        InitValue_Config_Input(14) = 0
        '停机原压
        InitValue_Config_Input(15) = 49
        InitValue_Config_Input(16) = 0
        InitValue_Config_Input(17) = 0
        InitValue_Config_Input(18) = 0
        InitValue_Config_Input(19) = 20
        InitValue_Config_Input(20) = 0
        InitValue_Config_Input(21) = 0
        InitValue_Config_Input(22) = 0
        InitValue_Config_Input(23) = 0
        InitValue_Config_Input(24) = 0
        InitValue_Config_Input(25) = 0
        InitValue_Config_Input(26) = 0
        InitValue_Config_Input(27) = 0
        InitValue_Config_Input(28) = 0
        InitValue_Config_Input(29) = 0
        '低压自锁
        InitValue_Config_Input(30) = 47
        InitValue_Config_Input(31) = 0
        InitValue_Config_Input(32) = 0
        InitValue_Config_Input(33) = 0
        InitValue_Config_Input(34) = 20
        InitValue_Config_Input(35) = 0
        InitValue_Config_Input(36) = 0
        InitValue_Config_Input(37) = 0
        InitValue_Config_Input(38) = 0
        InitValue_Config_Input(39) = 0
        InitValue_Config_Input(40) = 0
        InitValue_Config_Input(41) = 0
        InitValue_Config_Input(42) = 0
        InitValue_Config_Input(43) = 0
        InitValue_Config_Input(44) = 0

        'Input10  Input11 分离Input RT08
        InitValue_Config_Input(45) = 42
        InitValue_Config_Input(46) = 0
        InitValue_Config_Input(47) = 2
        InitValue_Config_Input(48) = 0
        InitValue_Config_Input(49) = 20
        InitValue_Config_Input(50) = 0
        InitValue_Config_Input(51) = 0
        InitValue_Config_Input(52) = 0
        InitValue_Config_Input(53) = 0
        InitValue_Config_Input(54) = 0
        InitValue_Config_Input(55) = 0
        InitValue_Config_Input(56) = 0
        InitValue_Config_Input(57) = 0
        InitValue_Config_Input(58) = 0
        InitValue_Config_Input(59) = 0

        'Input12 Input13 油泵管路压力低报警 止回阀动作控制（切地） Input Real Time 9
        InitValue_Config_Input(60) = 43
        InitValue_Config_Input(61) = 0
        InitValue_Config_Input(62) = 2
        InitValue_Config_Input(63) = 0
        InitValue_Config_Input(64) = 20
        InitValue_Config_Input(65) = 0
        InitValue_Config_Input(66) = 0
        InitValue_Config_Input(67) = 0
        InitValue_Config_Input(68) = 0
        InitValue_Config_Input(69) = 0
        InitValue_Config_Input(70) = 0
        InitValue_Config_Input(71) = 0
        InitValue_Config_Input(72) = 0
        InitValue_Config_Input(73) = 0
        InitValue_Config_Input(74) = 0


        'Input14 排气温度控制
        InitValue_Config_Input(75) = 44
        InitValue_Config_Input(76) = 0
        InitValue_Config_Input(77) = 2
        InitValue_Config_Input(78) = 0
        InitValue_Config_Input(79) = 20
        InitValue_Config_Input(80) = 0
        InitValue_Config_Input(81) = 0
        InitValue_Config_Input(82) = 0
        InitValue_Config_Input(83) = 0
        InitValue_Config_Input(84) = 0
        InitValue_Config_Input(85) = 0
        InitValue_Config_Input(86) = 0
        InitValue_Config_Input(87) = 0
        InitValue_Config_Input(88) = 0
        InitValue_Config_Input(89) = 0
        'EVI
        InitValue_Config_Input(90) = 34
        InitValue_Config_Input(91) = 0
        InitValue_Config_Input(92) = 2
        InitValue_Config_Input(93) = 0
        InitValue_Config_Input(94) = 20
        InitValue_Config_Input(95) = 0
        InitValue_Config_Input(96) = 0
        InitValue_Config_Input(97) = 0
        InitValue_Config_Input(98) = 0
        InitValue_Config_Input(99) = 0
        InitValue_Config_Input(100) = 0
        InitValue_Config_Input(101) = 0
        InitValue_Config_Input(102) = 0
        InitValue_Config_Input(103) = 0
        InitValue_Config_Input(104) = 0

        '水量开关
        InitValue_Config_Input(105) = 37
        InitValue_Config_Input(106) = 0
        InitValue_Config_Input(107) = 2
        InitValue_Config_Input(108) = 0
        InitValue_Config_Input(109) = 20
        InitValue_Config_Input(110) = 0
        InitValue_Config_Input(111) = 0
        InitValue_Config_Input(112) = 0
        InitValue_Config_Input(113) = 0
        InitValue_Config_Input(114) = 0
        InitValue_Config_Input(115) = 0
        InitValue_Config_Input(116) = 0
        InitValue_Config_Input(117) = 0
        InitValue_Config_Input(118) = 0
        InitValue_Config_Input(119) = 0

        'TX1 TX2
        InitValue_Config_Input(120) = 0
        InitValue_Config_Input(121) = 0
        InitValue_Config_Input(122) = 2
        InitValue_Config_Input(123) = 0
        InitValue_Config_Input(124) = 20
        InitValue_Config_Input(125) = 0
        InitValue_Config_Input(126) = 0
        InitValue_Config_Input(127) = 0
        InitValue_Config_Input(128) = 0
        InitValue_Config_Input(129) = 0
        InitValue_Config_Input(130) = 0
        InitValue_Config_Input(131) = 0
        InitValue_Config_Input(132) = 0
        InitValue_Config_Input(133) = 0
        InitValue_Config_Input(134) = 0

        '防冻温度限制 排气温度限制
        InitValue_Config_Input(135) = 0
        InitValue_Config_Input(136) = 0
        InitValue_Config_Input(137) = 2
        InitValue_Config_Input(138) = 0
        InitValue_Config_Input(139) = 20
        InitValue_Config_Input(140) = 0
        InitValue_Config_Input(141) = 0
        InitValue_Config_Input(142) = 0
        InitValue_Config_Input(143) = 0
        InitValue_Config_Input(144) = 0
        InitValue_Config_Input(145) = 0
        InitValue_Config_Input(146) = 0
        InitValue_Config_Input(147) = 0
        InitValue_Config_Input(148) = 0
        InitValue_Config_Input(149) = 0

        ' Display strings are reset together with the numeric tables, so restoring defaults does
        ' not leave labels from a previously loaded configuration. 传感器9字符串 is the only one given a
        ' non-empty default.
        Config_string.传感器3字符串 = ""
        Config_string.传感器4字符串 = ""
        Config_string.传感器5字符串 = ""
        Config_string.传感器6字符串 = ""
        Config_string.传感器7字符串 = ""
        Config_string.传感器8字符串 = ""
        Config_string.传感器9字符串 = "系统压力"
        Config_string.传感器10字符串 = ""
        ' There are ten of these input labels, the same number as the Input blocks above. The code
        ' here does not connect any label to a block.
        Config_string.开关量输入口1显示字符串 = ""
        Config_string.开关量输入口2显示字符串 = ""
        Config_string.开关量输入口3显示字符串 = ""
        Config_string.开关量输入口4显示字符串 = ""
        Config_string.开关量输入口5显示字符串 = ""
        Config_string.开关量输入口6显示字符串 = ""
        Config_string.开关量输入口7显示字符串 = ""
        Config_string.开关量输入口8显示字符串 = ""
        Config_string.开关量输入口9显示字符串 = ""
        Config_string.开关量输入口10显示字符串 = ""
        ' The _Str companions are cleared too, including the one for 传感器9, so the only non-empty
        ' default stays on 传感器9字符串 itself.
        Config_string.传感器3字符串_Str = ""
        Config_string.传感器4字符串_Str = ""
        Config_string.传感器5字符串_Str = ""
        Config_string.传感器6字符串_Str = ""
        Config_string.传感器7字符串_Str = ""
        Config_string.传感器8字符串_Str = ""
        Config_string.传感器9字符串_Str = ""
        Config_string.传感器10字符串_Str = ""
        Config_string.开关量输入口1显示字符串_Str = ""
        Config_string.开关量输入口2显示字符串_Str = ""
        Config_string.开关量输入口3显示字符串_Str = ""
        Config_string.开关量输入口4显示字符串_Str = ""
        Config_string.开关量输入口5显示字符串_Str = ""
        Config_string.开关量输入口6显示字符串_Str = ""
        Config_string.开关量输入口7显示字符串_Str = ""
        Config_string.开关量输入口8显示字符串_Str = ""
        Config_string.开关量输入口9显示字符串_Str = ""
        Config_string.开关量输入口10显示字符串_Str = ""
        ' Only the _Str forms of the 维护8, 维护9 and 维护10 labels are assigned here. This routine
        ' writes no plain-named counterparts for them.
        Config_string.维护8标签_Str = ""
        Config_string.维护9标签_Str = ""
        Config_string.维护10标签_Str = ""

        ' Output words 0 to 2 are 0. Going by the trailing labels, Rly1 to Rly4 sit at 4, 6, 8 and
        ' 10, and from Rly8 on relay n sits at 2 * n - 5: for example, Rly11 at 17 and Rly45 at
        ' 85.
        InitValue_Config_Output(0) = 0 '00~81
        InitValue_Config_Output(1) = 0
        InitValue_Config_Output(2) = 0
        InitValue_Config_Output(3) = 28
        InitValue_Config_Output(4) = 1 '0A0D 10 Rly1
        InitValue_Config_Output(5) = 26
        InitValue_Config_Output(6) = 0 '0E 11 Rly2
        InitValue_Config_Output(7) = 13
        InitValue_Config_Output(8) = 0 '0E 11 Rly3
        InitValue_Config_Output(9) = 14
        InitValue_Config_Output(10) = 0 '21 12 Rly4
        ' Words 11, 13 and 15 hold 34, 40 and 41, and each is followed by a 0 at 12, 14 and 16.
        ' All non-zero Output defaults lie between indices 3 and 15.
        InitValue_Config_Output(11) = 34 '0E 11 Rly8 AOUT1
        InitValue_Config_Output(12) = 0
        InitValue_Config_Output(13) = 40 '21 12 Rly9 INV1_SPEED
        InitValue_Config_Output(14) = 0
        InitValue_Config_Output(15) = 41 '21 12 Rly10 FM_FAN_VOLTAGE
        InitValue_Config_Output(16) = 0
        ' From Rly11 onward both words of every pair are 0 up to index 85, the declared bound, so
        ' the Output block is 86 words long.
        InitValue_Config_Output(17) = 0 '21 12 Rly11
        InitValue_Config_Output(18) = 0
        InitValue_Config_Output(19) = 0 '21 12 Rly12
        InitValue_Config_Output(20) = 0
        InitValue_Config_Output(21) = 0 '21 12 Rly13
        InitValue_Config_Output(22) = 0
        InitValue_Config_Output(23) = 0 '21 12 Rly14
        InitValue_Config_Output(24) = 0
        InitValue_Config_Output(25) = 0 '21 12 Rly15
        InitValue_Config_Output(26) = 0
        InitValue_Config_Output(27) = 0 '21 12 Rly16
        InitValue_Config_Output(28) = 0
        InitValue_Config_Output(29) = 0 '21 12 Rly17
        InitValue_Config_Output(30) = 0
        InitValue_Config_Output(31) = 0 '21 12 Rly18
        InitValue_Config_Output(32) = 0
        InitValue_Config_Output(33) = 0 '21 12 Rly19
        InitValue_Config_Output(34) = 0
        InitValue_Config_Output(35) = 0 '21 12 Rly20
        InitValue_Config_Output(36) = 0
        InitValue_Config_Output(37) = 0 '21 12 Rly21
        InitValue_Config_Output(38) = 0
        InitValue_Config_Output(39) = 0 '21 12 Rly22
        InitValue_Config_Output(40) = 0
        InitValue_Config_Output(41) = 0 '21 12 Rly23
        InitValue_Config_Output(42) = 0
        InitValue_Config_Output(43) = 0 '21 12 Rly24
        InitValue_Config_Output(44) = 0
        InitValue_Config_Output(45) = 0 '21 12 Rly25
        InitValue_Config_Output(46) = 0
        InitValue_Config_Output(47) = 0 '21 12 Rly26
        InitValue_Config_Output(48) = 0
        InitValue_Config_Output(49) = 0 '21 12 Rly27
        InitValue_Config_Output(50) = 0
        InitValue_Config_Output(51) = 0 '21 12 Rly28
        InitValue_Config_Output(52) = 0
        InitValue_Config_Output(53) = 0 '21 12 Rly29
        InitValue_Config_Output(54) = 0
        InitValue_Config_Output(55) = 0 '21 12 Rly30
        InitValue_Config_Output(56) = 0
        InitValue_Config_Output(57) = 0 '21 12 Rly31
        InitValue_Config_Output(58) = 0
        InitValue_Config_Output(59) = 0 '21 12 Rly32
        InitValue_Config_Output(60) = 0
        InitValue_Config_Output(61) = 0 '21 12 Rly33
        InitValue_Config_Output(62) = 0
        InitValue_Config_Output(63) = 0 '21 12 Rly34
        InitValue_Config_Output(64) = 0
        InitValue_Config_Output(65) = 0 '21 12 Rly35
        InitValue_Config_Output(66) = 0
        InitValue_Config_Output(67) = 0 '21 12 Rly36
        InitValue_Config_Output(68) = 0
        InitValue_Config_Output(69) = 0 '21 12 Rly37
        InitValue_Config_Output(70) = 0
        InitValue_Config_Output(71) = 0 '21 12 Rly38
        InitValue_Config_Output(72) = 0
        InitValue_Config_Output(73) = 0 '21 12 Rly39
        InitValue_Config_Output(74) = 0
        InitValue_Config_Output(75) = 0 '21 12 Rly40
        InitValue_Config_Output(76) = 0
        InitValue_Config_Output(77) = 0 '21 12 Rly41
        InitValue_Config_Output(78) = 0
        InitValue_Config_Output(79) = 0 '21 12 Rly42
        InitValue_Config_Output(80) = 0
        InitValue_Config_Output(81) = 0 '21 12 Rly43
        InitValue_Config_Output(82) = 0
        InitValue_Config_Output(83) = 0 '21 12 Rly44
        InitValue_Config_Output(84) = 0
        InitValue_Config_Output(85) = 0 '21 12 Rly45

        '空调的压力维护——高压
        InitValue_Config_Maintain(0) = 1 '00~81  主压缩机压力
        InitValue_Config_Maintain(1) = 800
        InitValue_Config_Maintain(2) = 1
        InitValue_Config_Maintain(3) = 800
        InitValue_Config_Maintain(4) = 0
        InitValue_Config_Maintain(5) = 2
        InitValue_Config_Maintain(6) = 0
        InitValue_Config_Maintain(7) = 0
        InitValue_Config_Maintain(8) = 0
        InitValue_Config_Maintain(9) = 20
        InitValue_Config_Maintain(10) = 1
        InitValue_Config_Maintain(11) = 1
        InitValue_Config_Maintain(12) = 0
        InitValue_Config_Maintain(13) = 0
        InitValue_Config_Maintain(14) = 0
        InitValue_Config_Maintain(15) = 0
        InitValue_Config_Maintain(16) = 0
        InitValue_Config_Maintain(17) = 0
        InitValue_Config_Maintain(18) = 0
        InitValue_Config_Maintain(19) = 0
        InitValue_Config_Maintain(20) = 0
        InitValue_Config_Maintain(21) = 0
        InitValue_Config_Maintain(22) = 0

        ' This block is identical to the one at 0, shifted to start at index 23.
        InitValue_Config_Maintain(23) = 1 '00~81  主压缩机压力
        InitValue_Config_Maintain(24) = 800
        InitValue_Config_Maintain(25) = 1
        InitValue_Config_Maintain(26) = 800
        InitValue_Config_Maintain(27) = 0
        InitValue_Config_Maintain(28) = 2
        InitValue_Config_Maintain(29) = 0
        InitValue_Config_Maintain(30) = 0
        InitValue_Config_Maintain(31) = 0
        InitValue_Config_Maintain(32) = 20
        InitValue_Config_Maintain(33) = 1
        InitValue_Config_Maintain(34) = 1
        InitValue_Config_Maintain(35) = 0
        InitValue_Config_Maintain(36) = 0
        InitValue_Config_Maintain(37) = 0
        InitValue_Config_Maintain(38) = 0
        InitValue_Config_Maintain(39) = 0
        InitValue_Config_Maintain(40) = 0
        InitValue_Config_Maintain(41) = 0
        InitValue_Config_Maintain(42) = 0
        InitValue_Config_Maintain(43) = 0
        InitValue_Config_Maintain(44) = 0
        InitValue_Config_Maintain(45) = 0


        ' Block 2, 46 to 68, repeats block 0 with nothing changed, so blocks 0 to 3 are all equal.
        ' A change to one of them needs copying to the other three.
        InitValue_Config_Maintain(46) = 1 '00~81  辅助压缩机压力
        InitValue_Config_Maintain(47) = 800
        InitValue_Config_Maintain(48) = 1
        InitValue_Config_Maintain(49) = 800
        InitValue_Config_Maintain(50) = 0
        InitValue_Config_Maintain(51) = 2
        InitValue_Config_Maintain(52) = 0
        InitValue_Config_Maintain(53) = 0
        InitValue_Config_Maintain(54) = 0
        InitValue_Config_Maintain(55) = 20
        InitValue_Config_Maintain(56) = 1
        InitValue_Config_Maintain(57) = 1
        InitValue_Config_Maintain(58) = 0
        InitValue_Config_Maintain(59) = 0
        InitValue_Config_Maintain(60) = 0
        InitValue_Config_Maintain(61) = 0
        InitValue_Config_Maintain(62) = 0
        InitValue_Config_Maintain(63) = 0
        InitValue_Config_Maintain(64) = 0
        InitValue_Config_Maintain(65) = 0
        InitValue_Config_Maintain(66) = 0
        InitValue_Config_Maintain(67) = 0
        InitValue_Config_Maintain(68) = 0

        ' This block is identical to the one at 46, shifted to start at 69.
        InitValue_Config_Maintain(69) = 1 '00~81  辅助压缩机压力
        InitValue_Config_Maintain(70) = 800
        InitValue_Config_Maintain(71) = 1
        InitValue_Config_Maintain(72) = 800
        InitValue_Config_Maintain(73) = 0
        InitValue_Config_Maintain(74) = 2
        InitValue_Config_Maintain(75) = 0
        InitValue_Config_Maintain(76) = 0
        InitValue_Config_Maintain(77) = 0
        InitValue_Config_Maintain(78) = 20
        InitValue_Config_Maintain(79) = 1
        InitValue_Config_Maintain(80) = 1
        InitValue_Config_Maintain(81) = 0
        InitValue_Config_Maintain(82) = 0
        InitValue_Config_Maintain(83) = 0
        InitValue_Config_Maintain(84) = 0
        InitValue_Config_Maintain(85) = 0
        InitValue_Config_Maintain(86) = 0
        InitValue_Config_Maintain(87) = 0
        InitValue_Config_Maintain(88) = 0
        InitValue_Config_Maintain(89) = 0
        InitValue_Config_Maintain(90) = 0
        InitValue_Config_Maintain(91) = 0

        ' Block 4 starts at 92 = 4 * 23. It keeps the shape but puts 250 in words 1 and 3, at 93
        ' and 95.
        InitValue_Config_Maintain(92) = 1 '00~81  油泵压力
        InitValue_Config_Maintain(93) = 250
        InitValue_Config_Maintain(94) = 1
        InitValue_Config_Maintain(95) = 250
        InitValue_Config_Maintain(96) = 0
        InitValue_Config_Maintain(97) = 2
        InitValue_Config_Maintain(98) = 0
        InitValue_Config_Maintain(99) = 0
        InitValue_Config_Maintain(100) = 0
        InitValue_Config_Maintain(101) = 20
        InitValue_Config_Maintain(102) = 1
        InitValue_Config_Maintain(103) = 1
        InitValue_Config_Maintain(104) = 0
        InitValue_Config_Maintain(105) = 0
        InitValue_Config_Maintain(106) = 0
        InitValue_Config_Maintain(107) = 0
        InitValue_Config_Maintain(108) = 0
        InitValue_Config_Maintain(109) = 0
        InitValue_Config_Maintain(110) = 0
        InitValue_Config_Maintain(111) = 0
        InitValue_Config_Maintain(112) = 0
        InitValue_Config_Maintain(113) = 0
        InitValue_Config_Maintain(114) = 0

        ' Blocks 5 and 6, at 115 and 138, are copies of block 4, with 250 in words 1 and 3.
        InitValue_Config_Maintain(115) = 1 '00~81  油泵高压开放
        InitValue_Config_Maintain(116) = 250
        InitValue_Config_Maintain(117) = 1
        InitValue_Config_Maintain(118) = 250
        InitValue_Config_Maintain(119) = 0
        InitValue_Config_Maintain(120) = 2
        InitValue_Config_Maintain(121) = 0
        InitValue_Config_Maintain(122) = 0
        InitValue_Config_Maintain(123) = 0
        InitValue_Config_Maintain(124) = 20
        InitValue_Config_Maintain(125) = 1
        InitValue_Config_Maintain(126) = 1
        InitValue_Config_Maintain(127) = 0
        InitValue_Config_Maintain(128) = 0
        InitValue_Config_Maintain(129) = 0
        InitValue_Config_Maintain(130) = 0
        InitValue_Config_Maintain(131) = 0
        InitValue_Config_Maintain(132) = 0
        InitValue_Config_Maintain(133) = 0
        InitValue_Config_Maintain(134) = 0
        InitValue_Config_Maintain(135) = 0
        InitValue_Config_Maintain(136) = 0
        InitValue_Config_Maintain(137) = 0

        InitValue_Config_Maintain(138) = 1 '00~81  油泵高压开放
        InitValue_Config_Maintain(139) = 250
        InitValue_Config_Maintain(140) = 1
        InitValue_Config_Maintain(141) = 250
        InitValue_Config_Maintain(142) = 0
        InitValue_Config_Maintain(143) = 2
        InitValue_Config_Maintain(144) = 0
        InitValue_Config_Maintain(145) = 0
        InitValue_Config_Maintain(146) = 0
        InitValue_Config_Maintain(147) = 20
        InitValue_Config_Maintain(148) = 1
        InitValue_Config_Maintain(149) = 1
        InitValue_Config_Maintain(150) = 0
        InitValue_Config_Maintain(151) = 0
        InitValue_Config_Maintain(152) = 0
        InitValue_Config_Maintain(153) = 0
        InitValue_Config_Maintain(154) = 0
        InitValue_Config_Maintain(155) = 0
        InitValue_Config_Maintain(156) = 0
        InitValue_Config_Maintain(157) = 0
        InitValue_Config_Maintain(158) = 0
        InitValue_Config_Maintain(159) = 0
        InitValue_Config_Maintain(160) = 0

        ' Block 7 starts at 161 = 7 * 23 and uses 100 in words 1 and 3.
        InitValue_Config_Maintain(161) = 1 '00~81  主压缩机排气压力
        InitValue_Config_Maintain(162) = 100
        InitValue_Config_Maintain(163) = 1
        InitValue_Config_Maintain(164) = 100
        InitValue_Config_Maintain(165) = 0
        InitValue_Config_Maintain(166) = 2
        InitValue_Config_Maintain(167) = 0
        InitValue_Config_Maintain(168) = 0
        InitValue_Config_Maintain(169) = 0
        InitValue_Config_Maintain(170) = 20
        InitValue_Config_Maintain(171) = 1
        InitValue_Config_Maintain(172) = 1
        InitValue_Config_Maintain(173) = 0
        InitValue_Config_Maintain(174) = 0
        InitValue_Config_Maintain(175) = 0
        InitValue_Config_Maintain(176) = 0
        InitValue_Config_Maintain(177) = 0
        InitValue_Config_Maintain(178) = 0
        InitValue_Config_Maintain(179) = 0
        InitValue_Config_Maintain(180) = 0
        InitValue_Config_Maintain(181) = 0
        InitValue_Config_Maintain(182) = 0
        InitValue_Config_Maintain(183) = 0

        ' Block 8 starts at 184 = 8 * 23 and uses 350 in words 1 and 3.
        InitValue_Config_Maintain(184) = 1 '00~81  主压缩机吸气压力
        InitValue_Config_Maintain(185) = 350
        InitValue_Config_Maintain(186) = 1
        InitValue_Config_Maintain(187) = 350
        InitValue_Config_Maintain(188) = 0
        InitValue_Config_Maintain(189) = 2
        InitValue_Config_Maintain(190) = 0
        InitValue_Config_Maintain(191) = 0
        InitValue_Config_Maintain(192) = 0
        InitValue_Config_Maintain(193) = 20
        InitValue_Config_Maintain(194) = 1
        InitValue_Config_Maintain(195) = 1
        InitValue_Config_Maintain(196) = 0
        InitValue_Config_Maintain(197) = 0
        InitValue_Config_Maintain(198) = 0
        InitValue_Config_Maintain(199) = 0
        InitValue_Config_Maintain(200) = 0
        InitValue_Config_Maintain(201) = 0
        InitValue_Config_Maintain(202) = 0
        InitValue_Config_Maintain(203) = 0
        InitValue_Config_Maintain(204) = 0
        InitValue_Config_Maintain(205) = 0
        InitValue_Config_Maintain(206) = 0

        ' Block 9 starts at 207 = 9 * 23 and uses 50 in words 1 and 3.
        InitValue_Config_Maintain(207) = 1 '00~81  油泵高压开放
        InitValue_Config_Maintain(208) = 50
        InitValue_Config_Maintain(209) = 1
        InitValue_Config_Maintain(210) = 50
        InitValue_Config_Maintain(211) = 0
        InitValue_Config_Maintain(212) = 2
        InitValue_Config_Maintain(213) = 0
        InitValue_Config_Maintain(214) = 0
        InitValue_Config_Maintain(215) = 0
        InitValue_Config_Maintain(216) = 20
        InitValue_Config_Maintain(217) = 1
        InitValue_Config_Maintain(218) = 1
        InitValue_Config_Maintain(219) = 0
        InitValue_Config_Maintain(220) = 0
        InitValue_Config_Maintain(221) = 0
        InitValue_Config_Maintain(222) = 0
        InitValue_Config_Maintain(223) = 0
        InitValue_Config_Maintain(224) = 0
        InitValue_Config_Maintain(225) = 0
        InitValue_Config_Maintain(226) = 0
        InitValue_Config_Maintain(227) = 0
        InitValue_Config_Maintain(228) = 0
        InitValue_Config_Maintain(229) = 0

        ' Block 10 starts at 230 = 10 * 23 and departs from the shape. Words 0 and 2 are 0, and
        ' words 1 and 3 differ (500 and 450). Words 5, 9, 10 and 11 (235, 239, 240 and 241) still
        ' hold 2, 20, 1 and 1.
        InitValue_Config_Maintain(230) = 0 '00~81  油泵高压开放
        InitValue_Config_Maintain(231) = 500 '水侧压力传感器3的传感器零点和量程、压力控制、压力差控制、显示缩小的有效量程、警报范围
        InitValue_Config_Maintain(232) = 0
        InitValue_Config_Maintain(233) = 450
        InitValue_Config_Maintain(234) = 0
        InitValue_Config_Maintain(235) = 2
        InitValue_Config_Maintain(236) = 0
        InitValue_Config_Maintain(237) = 0
        InitValue_Config_Maintain(238) = 0
        InitValue_Config_Maintain(239) = 20
        InitValue_Config_Maintain(240) = 1
        InitValue_Config_Maintain(241) = 1
        InitValue_Config_Maintain(242) = 0
        InitValue_Config_Maintain(243) = 0
        InitValue_Config_Maintain(244) = 0
        InitValue_Config_Maintain(245) = 0
        InitValue_Config_Maintain(246) = 0
        InitValue_Config_Maintain(247) = 0
        InitValue_Config_Maintain(248) = 0
        InitValue_Config_Maintain(249) = 0
        InitValue_Config_Maintain(250) = 0
        InitValue_Config_Maintain(251) = 0
        InitValue_Config_Maintain(252) = 0
        InitValue_Config_Maintain(253) = 0

        ' By the 23-word spacing, block 11 starts at 253 = 11 * 23, whose 0 is written among the
        ' zeros above. That makes 254 word 1 of block 11 (500) and 256 its word 3 (450). Words
        ' 258, 262, 263 and 264 hold 2, 20, 1 and 1, the same layout as block 10.
        InitValue_Config_Maintain(254) = 500 '00~81  输入压力传感器4
        InitValue_Config_Maintain(255) = 0 '水侧压力传感器3的传感器零点和量程、压力控制、压力差控制、显示缩小的有效量程、警报范围
        InitValue_Config_Maintain(256) = 450
        InitValue_Config_Maintain(257) = 0
        InitValue_Config_Maintain(258) = 2
        InitValue_Config_Maintain(259) = 0
        InitValue_Config_Maintain(260) = 0
        InitValue_Config_Maintain(261) = 0
        InitValue_Config_Maintain(262) = 20
        InitValue_Config_Maintain(263) = 1
        InitValue_Config_Maintain(264) = 1
        InitValue_Config_Maintain(265) = 0
        InitValue_Config_Maintain(266) = 0
        InitValue_Config_Maintain(267) = 0
        InitValue_Config_Maintain(268) = 0
        InitValue_Config_Maintain(269) = 0
        InitValue_Config_Maintain(270) = 0
        InitValue_Config_Maintain(271) = 0
        InitValue_Config_Maintain(272) = 0
        InitValue_Config_Maintain(273) = 0
        InitValue_Config_Maintain(274) = 0
        InitValue_Config_Maintain(275) = 0

        ' The final ten words, from 276 = 12 * 23 to 285, do not follow the block shape. 276 holds
        ' 1007, 284 holds 4, and all the others are 0.
        InitValue_Config_Maintain(276) = 1007 '00~81  输入压力传感器4
        InitValue_Config_Maintain(278) = 0
        InitValue_Config_Maintain(279) = 0
        InitValue_Config_Maintain(280) = 0
        InitValue_Config_Maintain(281) = 0
        InitValue_Config_Maintain(282) = 0 '12-287
        InitValue_Config_Maintain(283) = 0
        InitValue_Config_Maintain(284) = 4
        InitValue_Config_Maintain(285) = 0
        ' Index 277 is written after 285. Only the index decides where a value lands, so the order
        ' of assignments inside a table does not change the result.
        InitValue_Config_Maintain(277) = 0

        'modem 的set、setone数据
        InitValue_Config_GSM(0) = 0 '0 6000 3200
        InitValue_Config_GSM(1) = 0
        ' 8224 is &H2020, the same fill word the AIN8 loops write into offsets 36 to 45, with both
        ' bytes 0x20. Phone number blocks 01 to 04 are filled with it, and blocks 05 to 10 are
        ' filled with zeros.
        InitValue_Config_GSM(2) = 8224 '3 3002
        InitValue_Config_GSM(3) = 8224
        InitValue_Config_GSM(4) = 8224
        InitValue_Config_GSM(5) = 8224
        InitValue_Config_GSM(6) = 8224
        InitValue_Config_GSM(7) = 8224
        InitValue_Config_GSM(8) = 8224
        InitValue_Config_GSM(9) = 8224
        InitValue_Config_GSM(10) = 8224
        InitValue_Config_GSM(11) = 8224

        'Phone Number 01
        InitValue_Config_GSM(12) = 0
        InitValue_Config_GSM(13) = 8224
        InitValue_Config_GSM(14) = 8224
        InitValue_Config_GSM(15) = 8224
        InitValue_Config_GSM(16) = 8224
        InitValue_Config_GSM(17) = 8224
        InitValue_Config_GSM(18) = 8224
        InitValue_Config_GSM(19) = 8224
        InitValue_Config_GSM(20) = 8224
        InitValue_Config_GSM(21) = 8224
        InitValue_Config_GSM(22) = 8224

        'Phone Number 02
        InitValue_Config_GSM(23) = 0
        InitValue_Config_GSM(24) = 8224
        InitValue_Config_GSM(25) = 8224
        InitValue_Config_GSM(26) = 8224
        InitValue_Config_GSM(27) = 8224
        InitValue_Config_GSM(28) = 8224
        InitValue_Config_GSM(29) = 8224
        InitValue_Config_GSM(30) = 8224
        InitValue_Config_GSM(31) = 8224
        InitValue_Config_GSM(32) = 8224
        InitValue_Config_GSM(33) = 8224

        'Phone Number 03
        InitValue_Config_GSM(34) = 0
        InitValue_Config_GSM(35) = 8224
        InitValue_Config_GSM(36) = 8224
        InitValue_Config_GSM(37) = 8224
        InitValue_Config_GSM(38) = 8224
        InitValue_Config_GSM(39) = 8224
        InitValue_Config_GSM(40) = 8224
        InitValue_Config_GSM(41) = 8224
        InitValue_Config_GSM(42) = 8224
        InitValue_Config_GSM(43) = 8224
        InitValue_Config_GSM(44) = 8224

        'Phone Number 04
        InitValue_Config_GSM(45) = 0
        InitValue_Config_GSM(46) = 8224
        InitValue_Config_GSM(47) = 8224
        InitValue_Config_GSM(48) = 8224
        InitValue_Config_GSM(49) = 8224
        InitValue_Config_GSM(50) = 8224
        InitValue_Config_GSM(51) = 8224
        InitValue_Config_GSM(52) = 8224
        InitValue_Config_GSM(53) = 8224
        InitValue_Config_GSM(54) = 8224
        InitValue_Config_GSM(55) = 8224
        'Phone Number 05
        InitValue_Config_GSM(56) = 0
        InitValue_Config_GSM(57) = 0
        InitValue_Config_GSM(58) = 0
        InitValue_Config_GSM(59) = 0
        InitValue_Config_GSM(60) = 0
        InitValue_Config_GSM(61) = 0
        InitValue_Config_GSM(62) = 0
        InitValue_Config_GSM(63) = 0
        InitValue_Config_GSM(64) = 0
        InitValue_Config_GSM(65) = 0
        InitValue_Config_GSM(66) = 0
        'Phone Number 06
        InitValue_Config_GSM(67) = 0
        InitValue_Config_GSM(68) = 0
        InitValue_Config_GSM(69) = 0
        InitValue_Config_GSM(70) = 0
        InitValue_Config_GSM(71) = 0
        InitValue_Config_GSM(72) = 0
        InitValue_Config_GSM(73) = 0
        InitValue_Config_GSM(74) = 0
        InitValue_Config_GSM(75) = 0
        InitValue_Config_GSM(76) = 0
        InitValue_Config_GSM(77) = 0

        'Phone Number 07
        InitValue_Config_GSM(78) = 0
        InitValue_Config_GSM(79) = 0
        InitValue_Config_GSM(80) = 0
        InitValue_Config_GSM(81) = 0
        InitValue_Config_GSM(82) = 0
        InitValue_Config_GSM(83) = 0
        InitValue_Config_GSM(84) = 0
        InitValue_Config_GSM(85) = 0
        InitValue_Config_GSM(86) = 0
        InitValue_Config_GSM(87) = 0
        InitValue_Config_GSM(88) = 0
        'Phone Number 08
        InitValue_Config_GSM(89) = 0
        InitValue_Config_GSM(90) = 0
        InitValue_Config_GSM(91) = 0
        InitValue_Config_GSM(92) = 0
        InitValue_Config_GSM(93) = 0
        InitValue_Config_GSM(94) = 0
        InitValue_Config_GSM(95) = 0
        InitValue_Config_GSM(96) = 0
        InitValue_Config_GSM(97) = 0
        InitValue_Config_GSM(98) = 0
        InitValue_Config_GSM(99) = 0
        'Phone Number 09
        InitValue_Config_GSM(100) = 0
        InitValue_Config_GSM(101) = 0
        InitValue_Config_GSM(102) = 0
        InitValue_Config_GSM(103) = 0
        InitValue_Config_GSM(104) = 0
        InitValue_Config_GSM(105) = 0
        InitValue_Config_GSM(106) = 0
        ' Index 107 is word 7 of block 09 (100 + 7). It is the only non-zero word in blocks 05 to
        ' 10.
        InitValue_Config_GSM(107) = 1
        InitValue_Config_GSM(108) = 0
        InitValue_Config_GSM(109) = 0
        InitValue_Config_GSM(110) = 0
        'Phone Number 10
        InitValue_Config_GSM(111) = 0
        InitValue_Config_GSM(112) = 0
        InitValue_Config_GSM(113) = 0
        InitValue_Config_GSM(114) = 0
        InitValue_Config_GSM(115) = 0
        InitValue_Config_GSM(116) = 0
        InitValue_Config_GSM(117) = 0
        InitValue_Config_GSM(118) = 0
        InitValue_Config_GSM(119) = 0
        InitValue_Config_GSM(120) = 0
        InitValue_Config_GSM(121) = 0

        'modem 的set、setone数据
        InitValue_Config_GSM(122) = 0 '0 6000 3200
        InitValue_Config_GSM(123) = 0
        InitValue_Config_GSM(124) = 0
        InitValue_Config_GSM(125) = 0
        InitValue_Config_GSM(126) = 0
        InitValue_Config_GSM(127) = 0
        InitValue_Config_GSM(128) = 1
        ' The five words 18256, 1729, 8064, 526 and 1000 are repeated in
        ' InitValue_Config_Cloud(59) to (63). Changing one set leaves the other at the old values.
        InitValue_Config_GSM(129) = 18256
        InitValue_Config_GSM(130) = 1729
        InitValue_Config_GSM(131) = 8064

        InitValue_Config_GSM(132) = 526
        InitValue_Config_GSM(133) = 1000
        InitValue_Config_GSM(134) = 0 '0 6000 3200
        InitValue_Config_GSM(135) = 1
        'cloud 的set、setone数据
        InitValue_Config_Cloud(0) = 0 '0 6000 3200
        InitValue_Config_Cloud(1) = 0
        InitValue_Config_Cloud(2) = 0
        InitValue_Config_Cloud(3) = 0
        InitValue_Config_Cloud(4) = 0
        InitValue_Config_Cloud(5) = 0
        InitValue_Config_Cloud(6) = 0
        InitValue_Config_Cloud(7) = 0
        InitValue_Config_Cloud(8) = 0
        InitValue_Config_Cloud(9) = 0
        InitValue_Config_Cloud(10) = 0
        InitValue_Config_Cloud(11) = 0
        InitValue_Config_Cloud(12) = 0
        InitValue_Config_Cloud(13) = 0
        InitValue_Config_Cloud(14) = 0
        InitValue_Config_Cloud(15) = 0
        InitValue_Config_Cloud(16) = 0
        InitValue_Config_Cloud(17) = 0
        InitValue_Config_Cloud(18) = 0
        InitValue_Config_Cloud(19) = 0
        '4000
        InitValue_Config_Cloud(20) = 30583
        InitValue_Config_Cloud(21) = 11895
        InitValue_Config_Cloud(22) = 28525
        InitValue_Config_Cloud(23) = 26990
        InitValue_Config_Cloud(24) = 28532
        InitValue_Config_Cloud(25) = 31090
        InitValue_Config_Cloud(26) = 28277
        InitValue_Config_Cloud(27) = 25390
        InitValue_Config_Cloud(28) = 28015
        InitValue_Config_Cloud(29) = 0
        '4010
        InitValue_Config_Cloud(30) = 0
        InitValue_Config_Cloud(31) = 0
        InitValue_Config_Cloud(32) = 0
        InitValue_Config_Cloud(33) = 0
        InitValue_Config_Cloud(34) = 0
        InitValue_Config_Cloud(35) = 0
        InitValue_Config_Cloud(36) = 0
        InitValue_Config_Cloud(37) = 0
        InitValue_Config_Cloud(38) = 0
        InitValue_Config_Cloud(39) = 0
        ' Words 40 to 47 and 50 to 52 are further fixed literals, each group followed by zeros (48
        ' to 49 and 53 to 57).
        InitValue_Config_Cloud(40) = 27987
        InitValue_Config_Cloud(41) = 29281
        InitValue_Config_Cloud(42) = 18292
        InitValue_Config_Cloud(43) = 28261
        InitValue_Config_Cloud(44) = 16672
        InitValue_Config_Cloud(45) = 17219
        InitValue_Config_Cloud(46) = 12599
        InitValue_Config_Cloud(47) = 12336
        InitValue_Config_Cloud(48) = 0
        InitValue_Config_Cloud(49) = 0
        InitValue_Config_Cloud(50) = 12849
        InitValue_Config_Cloud(51) = 13363
        InitValue_Config_Cloud(52) = 13877
        InitValue_Config_Cloud(53) = 0
        InitValue_Config_Cloud(54) = 0
        InitValue_Config_Cloud(55) = 0
        InitValue_Config_Cloud(56) = 0
        InitValue_Config_Cloud(57) = 0

        ' Cloud(58) = 91 is the only value between the zero run 53 to 57 and the five words shared
        ' with GSM.
        InitValue_Config_Cloud(58) = 91
        ' These five words match InitValue_Config_GSM(129) to (133) value for value, and the two
        ' sets are assigned independently.
        InitValue_Config_Cloud(59) = 18256
        InitValue_Config_Cloud(60) = 1729
        InitValue_Config_Cloud(61) = 8064
        InitValue_Config_Cloud(62) = 526
        InitValue_Config_Cloud(63) = 1000
        InitValue_Config_Cloud(64) = 0 '0 6000 3200
        '4100 10分钟一次
        InitValue_Config_Cloud(65) = 10
        InitValue_Config_Cloud(66) = 5

        'SensorCtrl
        For i = 0 To 7 Step 1
            ' Group i writes indices 4 * i to 4 * i + 3, and every group gets 0, 80, 70, 0. For i
            ' = 5 that is 20 to 23, and for i = 7 it is 28 to 31, the declared bound.
            InitValue_Config_SensorCtrl(i * 4 + 0) = 0
            InitValue_Config_SensorCtrl(i * 4 + 1) = 80
            InitValue_Config_SensorCtrl(i * 4 + 2) = 70
            InitValue_Config_SensorCtrl(i * 4 + 3) = 0
        Next

        ' Header words 0 and 1 sit before the first channel, which is why every channel offset in
        ' the loop starts at i * 44 + 2.
        InitValue_Config_AIN8(0) = 0 '一次
        InitValue_Config_AIN8(1) = 0
        'ain8
        For i = 0 To 7
            ' Channel i occupies i * 44 + 2 to i * 44 + 45. For i = 3 that is 134 to 177, and for
            ' i = 7 it is 310 to 353. Offsets 2 to 6 are 0 in every channel.
            InitValue_Config_AIN8(i * 44 + 2) = 0
            InitValue_Config_AIN8(i * 44 + 3) = 0
            InitValue_Config_AIN8(i * 44 + 4) = 0
            InitValue_Config_AIN8(i * 44 + 5) = 0
            InitValue_Config_AIN8(i * 44 + 6) = 0

            ' Offsets 7 to 19 carry the 13-value run 100, 5, 0, 10, 5, 0, 90, 80, 5, 0, 20, 30, 5.
            ' The Sensor table uses the same run at 93, 137, 181 and 401, and each copy is a
            ' separate literal, so editing one leaves the others unchanged.
            InitValue_Config_AIN8(i * 44 + 7) = 100 '70-69
            InitValue_Config_AIN8(i * 44 + 8) = 5
            InitValue_Config_AIN8(i * 44 + 9) = 0
            InitValue_Config_AIN8(i * 44 + 10) = 10
            InitValue_Config_AIN8(i * 44 + 11) = 5
            InitValue_Config_AIN8(i * 44 + 12) = 0
            InitValue_Config_AIN8(i * 44 + 13) = 90
            InitValue_Config_AIN8(i * 44 + 14) = 80
            InitValue_Config_AIN8(i * 44 + 15) = 5
            InitValue_Config_AIN8(i * 44 + 16) = 0
            InitValue_Config_AIN8(i * 44 + 17) = 20
            InitValue_Config_AIN8(i * 44 + 18) = 30
            InitValue_Config_AIN8(i * 44 + 19) = 5
            InitValue_Config_AIN8(i * 44 + 20) = 0
            ' Offset 20 is 0. Offsets 21 to 27 rise through 21, 28, 39, 56, 116, 258 and 300, and
            ' offsets 28 to 35 fall through 140, 110, 100, 90, 80, 60, 40 and 20.
            InitValue_Config_AIN8(i * 44 + 21) = 21
            InitValue_Config_AIN8(i * 44 + 22) = 28
            InitValue_Config_AIN8(i * 44 + 23) = 39 '6227-O-00~40
            InitValue_Config_AIN8(i * 44 + 24) = 56
            InitValue_Config_AIN8(i * 44 + 25) = 116
            InitValue_Config_AIN8(i * 44 + 26) = 258
            InitValue_Config_AIN8(i * 44 + 27) = 300
            InitValue_Config_AIN8(i * 44 + 28) = 140
            InitValue_Config_AIN8(i * 44 + 29) = 110
            InitValue_Config_AIN8(i * 44 + 30) = 100
            InitValue_Config_AIN8(i * 44 + 31) = 90
            InitValue_Config_AIN8(i * 44 + 32) = 80
            InitValue_Config_AIN8(i * 44 + 33) = 60
            InitValue_Config_AIN8(i * 44 + 34) = 40
            InitValue_Config_AIN8(i * 44 + 35) = 20
            ' Ten &H2020 fill words at offsets 36 to 45 close each channel. InitValue_Config_GSM
            ' writes the same value in decimal as 8224.
            InitValue_Config_AIN8(i * 44 + 36) = &H2020
            InitValue_Config_AIN8(i * 44 + 37) = &H2020
            InitValue_Config_AIN8(i * 44 + 38) = &H2020
            InitValue_Config_AIN8(i * 44 + 39) = &H2020
            InitValue_Config_AIN8(i * 44 + 40) = &H2020
            InitValue_Config_AIN8(i * 44 + 41) = &H2020
            InitValue_Config_AIN8(i * 44 + 42) = &H2020
            InitValue_Config_AIN8(i * 44 + 43) = &H2020
            InitValue_Config_AIN8(i * 44 + 44) = &H2020
            InitValue_Config_AIN8(i * 44 + 45) = &H2020
        Next
        'ain8_2
        InitValue_Config_AIN8_2(0) = 0 '一次
        InitValue_Config_AIN8_2(1) = 0
        ' This uses the same 44-word layout and the same defaults as the AIN8 loop, but on a
        ' separate array. A default edited in one loop is not picked up by the other, and the 353
        ' bound applies here too.
        For i = 0 To 7
            InitValue_Config_AIN8_2(i * 44 + 2) = 0
            InitValue_Config_AIN8_2(i * 44 + 3) = 0
            InitValue_Config_AIN8_2(i * 44 + 4) = 0
            InitValue_Config_AIN8_2(i * 44 + 5) = 0
            InitValue_Config_AIN8_2(i * 44 + 6) = 0

            ' Offsets 7 to 19 again carry the 13-value run. For i = 0 that is indices 7 to 19, and
            ' for i = 7 it is 315 to 327.
            InitValue_Config_AIN8_2(i * 44 + 7) = 100 '70-69
            InitValue_Config_AIN8_2(i * 44 + 8) = 5
            InitValue_Config_AIN8_2(i * 44 + 9) = 0
            InitValue_Config_AIN8_2(i * 44 + 10) = 10
            InitValue_Config_AIN8_2(i * 44 + 11) = 5
            InitValue_Config_AIN8_2(i * 44 + 12) = 0
            InitValue_Config_AIN8_2(i * 44 + 13) = 90
            InitValue_Config_AIN8_2(i * 44 + 14) = 80
            InitValue_Config_AIN8_2(i * 44 + 15) = 5
            InitValue_Config_AIN8_2(i * 44 + 16) = 0
            InitValue_Config_AIN8_2(i * 44 + 17) = 20
            InitValue_Config_AIN8_2(i * 44 + 18) = 30
            InitValue_Config_AIN8_2(i * 44 + 19) = 5
            InitValue_Config_AIN8_2(i * 44 + 20) = 0
            InitValue_Config_AIN8_2(i * 44 + 21) = 21
            InitValue_Config_AIN8_2(i * 44 + 22) = 28
            InitValue_Config_AIN8_2(i * 44 + 23) = 39 '6227-O-00~40
            InitValue_Config_AIN8_2(i * 44 + 24) = 56
            InitValue_Config_AIN8_2(i * 44 + 25) = 116
            InitValue_Config_AIN8_2(i * 44 + 26) = 258
            InitValue_Config_AIN8_2(i * 44 + 27) = 300
            InitValue_Config_AIN8_2(i * 44 + 28) = 140
            InitValue_Config_AIN8_2(i * 44 + 29) = 110
            InitValue_Config_AIN8_2(i * 44 + 30) = 100
            InitValue_Config_AIN8_2(i * 44 + 31) = 90
            InitValue_Config_AIN8_2(i * 44 + 32) = 80
            InitValue_Config_AIN8_2(i * 44 + 33) = 60
            InitValue_Config_AIN8_2(i * 44 + 34) = 40
            InitValue_Config_AIN8_2(i * 44 + 35) = 20
            ' These are the fill words at offsets 36 to 45. For i = 7 they reach 7 * 44 + 45 =
            ' 353, the last index of AIN8_2.
            InitValue_Config_AIN8_2(i * 44 + 36) = &H2020
            InitValue_Config_AIN8_2(i * 44 + 37) = &H2020
            InitValue_Config_AIN8_2(i * 44 + 38) = &H2020
            InitValue_Config_AIN8_2(i * 44 + 39) = &H2020
            InitValue_Config_AIN8_2(i * 44 + 40) = &H2020
            InitValue_Config_AIN8_2(i * 44 + 41) = &H2020
            InitValue_Config_AIN8_2(i * 44 + 42) = &H2020
            InitValue_Config_AIN8_2(i * 44 + 43) = &H2020
            InitValue_Config_AIN8_2(i * 44 + 44) = &H2020
            InitValue_Config_AIN8_2(i * 44 + 45) = &H2020
        Next

        ' Eight labels per AIN8 table, one per channel filled by the loops above. Both AIN8 and
        ' AIN8_2 labels are cleared.
        Config_string.AIN8传感器1字符串 = ""
        Config_string.AIN8传感器2字符串 = ""
        Config_string.AIN8传感器3字符串 = ""
        Config_string.AIN8传感器4字符串 = ""
        Config_string.AIN8传感器5字符串 = ""
        Config_string.AIN8传感器6字符串 = ""
        Config_string.AIN8传感器7字符串 = ""
        Config_string.AIN8传感器8字符串 = ""

        Config_string.AIN8_2传感器1字符串 = ""
        Config_string.AIN8_2传感器2字符串 = ""
        Config_string.AIN8_2传感器3字符串 = ""
        Config_string.AIN8_2传感器4字符串 = ""
        Config_string.AIN8_2传感器5字符串 = ""
        Config_string.AIN8_2传感器6字符串 = ""
        Config_string.AIN8_2传感器7字符串 = ""
        Config_string.AIN8_2传感器8字符串 = ""

        'Exp
        InitValue_Config_Exp(0) = 0 '一次
        InitValue_Config_Exp(1) = 0
        InitValue_Config_Exp(2) = 0
        InitValue_Config_Exp(3) = 0
        InitValue_Config_Exp(4) = 0
        InitValue_Config_Exp(5) = 0
        InitValue_Config_Exp(6) = 0
        InitValue_Config_Exp(7) = 0
        InitValue_Config_Exp(8) = 0
        InitValue_Config_Exp(9) = 0
        InitValue_Config_Exp(10) = 0
        InitValue_Config_Exp(11) = 0
        InitValue_Config_Exp(12) = 0
        InitValue_Config_Exp(13) = 0
        InitValue_Config_Exp(14) = 0
        InitValue_Config_Exp(15) = 0

        ' From 16 the defaults come mostly in four-word groups: 16 to 19 and 20 to 23, a pair at
        ' 24 and 25, then 26 to 29 and every four words up to 66 to 69. Each group carries its
        ' trailing comment on its first word.
        InitValue_Config_Exp(16) = 2000 '四个主压缩机低压开关压力保护点
        InitValue_Config_Exp(17) = 2100
        InitValue_Config_Exp(18) = 2200
        InitValue_Config_Exp(19) = 2300

        InitValue_Config_Exp(20) = 2400 '四个辅助压缩机低压开关压力保护点
        InitValue_Config_Exp(21) = 2490
        InitValue_Config_Exp(22) = 2510
        InitValue_Config_Exp(23) = 2700

        InitValue_Config_Exp(24) = 2500 '规定时间内发生过N次低压开关跳闸，报警停机
        InitValue_Config_Exp(25) = 2000

        InitValue_Config_Exp(26) = 1990 '主压缩机0蒸发压力下限
        InitValue_Config_Exp(27) = 1980
        InitValue_Config_Exp(28) = 1970
        InitValue_Config_Exp(29) = 1950

        ' Words 30 to 33 all hold 1350, and 1350 also fills 48 to 51 and 66 to 69. These are
        ' twelve separate assignments.
        InitValue_Config_Exp(30) = 1350 '辅助压缩机0蒸发压力下限
        InitValue_Config_Exp(31) = 1350
        InitValue_Config_Exp(32) = 1350
        InitValue_Config_Exp(33) = 1350

        InitValue_Config_Exp(34) = 2400 '主压缩机0蒸发压力上限
        InitValue_Config_Exp(35) = 2500
        InitValue_Config_Exp(36) = 2600
        InitValue_Config_Exp(37) = 2700

        InitValue_Config_Exp(38) = 2900 '辅助压缩机0蒸发压力上限
        InitValue_Config_Exp(39) = 3000
        InitValue_Config_Exp(40) = 3010
        InitValue_Config_Exp(41) = 3350

        InitValue_Config_Exp(42) = 3000 '等待解锁蒸发压力上限
        InitValue_Config_Exp(43) = 1900
        InitValue_Config_Exp(44) = 1880
        InitValue_Config_Exp(45) = 1860

        InitValue_Config_Exp(46) = 1840 '等待解锁蒸发压力下限
        InitValue_Config_Exp(47) = 1800
        InitValue_Config_Exp(48) = 1350
        InitValue_Config_Exp(49) = 1350

        InitValue_Config_Exp(50) = 1350 '高压开关保护点压力
        InitValue_Config_Exp(51) = 1350
        InitValue_Config_Exp(52) = 2800
        InitValue_Config_Exp(53) = 3000

        InitValue_Config_Exp(54) = 3200 '全部冷凝器0冷凝压力上限
        InitValue_Config_Exp(55) = 3400
        InitValue_Config_Exp(56) = 3500
        InitValue_Config_Exp(57) = 3800

        InitValue_Config_Exp(58) = 3810 '等待解锁冷凝压力上限
        InitValue_Config_Exp(59) = 4200
        InitValue_Config_Exp(60) = 4000
        InitValue_Config_Exp(61) = 1800

        InitValue_Config_Exp(62) = 1750 '等待解锁冷凝压力下限
        InitValue_Config_Exp(63) = 1700
        InitValue_Config_Exp(64) = 1650
        InitValue_Config_Exp(65) = 1600

        InitValue_Config_Exp(66) = 1350 '高压开关保护点压力
        InitValue_Config_Exp(67) = 1350
        InitValue_Config_Exp(68) = 1350
        InitValue_Config_Exp(69) = 1350

        ' Index 70 stands alone between the four-word group ending at 69 and the group starting at
        ' 71.
        InitValue_Config_Exp(70) = 0 '排气压力保护点

        InitValue_Config_Exp(71) = 1800 '排气压力保护延时
        InitValue_Config_Exp(72) = 110
        InitValue_Config_Exp(73) = 3
        InitValue_Config_Exp(74) = 120

        InitValue_Config_Exp(75) = 0
        InitValue_Config_Exp(76) = 0
        InitValue_Config_Exp(77) = 0
        InitValue_Config_Exp(78) = 30 '排气压力不足报警延时

        ' Three rounds start at 81, 94 and 107, each 13 apart. Each round is a value, then 200,
        ' 20, 10, 1, a descending pair, 5, 1, a higher value and 3. The first two rounds go on
        ' with 0 and 800, and the third stops at 117.
        InitValue_Config_Exp(79) = 0
        InitValue_Config_Exp(80) = 800
        InitValue_Config_Exp(81) = 2300 '排气压力不足报警
        InitValue_Config_Exp(82) = 200
        InitValue_Config_Exp(83) = 20
        InitValue_Config_Exp(84) = 10
        InitValue_Config_Exp(85) = 1

        InitValue_Config_Exp(86) = 2900 '下限
        InitValue_Config_Exp(87) = 2800
        InitValue_Config_Exp(88) = 5
        InitValue_Config_Exp(89) = 1

        InitValue_Config_Exp(90) = 3000 '排气压力过高报警
        InitValue_Config_Exp(91) = 3
        InitValue_Config_Exp(92) = 0
        InitValue_Config_Exp(93) = 800

        InitValue_Config_Exp(94) = 2800 '排气压力不足报警
        InitValue_Config_Exp(95) = 200
        InitValue_Config_Exp(96) = 20
        InitValue_Config_Exp(97) = 10
        InitValue_Config_Exp(98) = 1

        InitValue_Config_Exp(99) = 3400 '下限
        InitValue_Config_Exp(100) = 3350
        InitValue_Config_Exp(101) = 5
        InitValue_Config_Exp(102) = 1

        InitValue_Config_Exp(103) = 3500 '排气压力过高报警
        InitValue_Config_Exp(104) = 3
        InitValue_Config_Exp(105) = 0
        InitValue_Config_Exp(106) = 800

        InitValue_Config_Exp(107) = 3300 '排气压力不足报警
        InitValue_Config_Exp(108) = 200
        InitValue_Config_Exp(109) = 20
        InitValue_Config_Exp(110) = 10
        InitValue_Config_Exp(111) = 1

        InitValue_Config_Exp(112) = 4350 '下限
        InitValue_Config_Exp(113) = 4200
        InitValue_Config_Exp(114) = 5
        InitValue_Config_Exp(115) = 1

        InitValue_Config_Exp(116) = 4400 '排气压力过高报警
        InitValue_Config_Exp(117) = 3

        ' The last words written, 119 to 127, form three three-word groups at 119, 122 and 125.
        ' Each group is 1 and 95 followed by 60, 3 or 0.
        InitValue_Config_Exp(119) = 1
        InitValue_Config_Exp(120) = 95
        InitValue_Config_Exp(121) = 60
        InitValue_Config_Exp(122) = 1

        InitValue_Config_Exp(123) = 95
        InitValue_Config_Exp(124) = 3

        ' 127 is the highest Exp index written. 128 to 270, which is 143 words, go to
        ' BigConfig_Exp with whatever they held before, 0 on a fresh array.
        InitValue_Config_Exp(125) = 1
        InitValue_Config_Exp(126) = 95
        InitValue_Config_Exp(127) = 0

        ' The length passed to each BigConfig is UBound - LBound + 1. A Visual Basic array
        ' declared as X(n) has LBound 0, so the length is always the declared bound plus one. For
        ' example, Timer(15) gives 16, Engine(64) gives 65 and Sensor(475) gives 476. A table can
        ' be lengthened by changing only its declaration.
        BigConfig_Timer = New BigConfig(InitValue_Config_Timer, Addr_Config_Timer, UBound(InitValue_Config_Timer) - LBound(InitValue_Config_Timer) + 1, "Timer")
        ' 65 words from Engine(64). The count stated at the top of the Engine section gives the
        ' same figure.
        BigConfig_Engine = New BigConfig(InitValue_Config_Engine, Addr_Config_Engine, UBound(InitValue_Config_Engine) - LBound(InitValue_Config_Engine) + 1, "Engine")
        ' Compressor gives 34 - 0 + 1 = 35 words. Every call creates new BigConfig instances and
        ' assigns them to the shared BigConfig_ fields. Code that still holds an earlier instance
        ' keeps it, while later readers of a field see the new one. All constructions run after
        ' every table above has been written, so each constructor sees the finished defaults when
        ' it runs.
        BigConfig_Compressor = New BigConfig(InitValue_Config_Compressor, Addr_Config_Compressor, UBound(InitValue_Config_Compressor) - LBound(InitValue_Config_Compressor) + 1, "Compressor")
        ' Module gives 20 - 0 + 1 = 21 words.
        BigConfig_Module = New BigConfig(InitValue_Config_Module, Addr_Config_Module, UBound(InitValue_Config_Module) - LBound(InitValue_Config_Module) + 1, "Module")
        ' Optional gives 29 - 0 + 1 = 30 words: three eight-word groups and six trailing words.
        BigConfig_Optional = New BigConfig(InitValue_Config_Optional, Addr_Config_Optional, UBound(InitValue_Config_Optional) - LBound(InitValue_Config_Optional) + 1, "Optional")
        ' 476 words from Sensor(475). Index 472 is written in SetInitvalue, so it is reset along
        ' with its neighbours.
        BigConfig_Sensor = New BigConfig(InitValue_Config_Sensor, Addr_Config_Sensor, UBound(InitValue_Config_Sensor) - LBound(InitValue_Config_Sensor) + 1, "Sensor")
        ' Input gives 149 - 0 + 1 = 150 words, ten blocks of 15.
        BigConfig_Input = New BigConfig(InitValue_Config_Input, Addr_Config_Input, UBound(InitValue_Config_Input) - LBound(InitValue_Config_Input) + 1, "Input")
        ' Output gives 85 - 0 + 1 = 86 words.
        BigConfig_Output = New BigConfig(InitValue_Config_Output, Addr_Config_Output, UBound(InitValue_Config_Output) - LBound(InitValue_Config_Output) + 1, "Output")
        ' Maintain gives 285 - 0 + 1 = 286 words: twelve 23-word blocks plus ten.
        BigConfig_Maintain = New BigConfig(InitValue_Config_Maintain, Addr_Config_Maintain, UBound(InitValue_Config_Maintain) - LBound(InitValue_Config_Maintain) + 1, "Maintain")
        ' GSM, Exp and Str take literal UInteger start addresses (3200, 4100, 4900) rather than
        ' named Addr_ constants. Relocating these blocks means editing the literals here.
        BigConfig_GSM = New BigConfig(InitValue_Config_GSM, 3200UI, UBound(InitValue_Config_GSM) - LBound(InitValue_Config_GSM) + 1, "Config_GSM")
        ' Cloud gives 66 - 0 + 1 = 67 words at Addr_Config_3400.
        BigConfig_Cloud = New BigConfig(InitValue_Config_Cloud, Addr_Config_3400, UBound(InitValue_Config_Cloud) - LBound(InitValue_Config_Cloud) + 1, "Config_Cloud")
        ' SensorCtrl gives 31 - 0 + 1 = 32 words, eight groups of four, at Addr_Config_3500.
        BigConfig_SensorCtrl = New BigConfig(InitValue_Config_SensorCtrl, Addr_Config_3500, UBound(InitValue_Config_SensorCtrl) - LBound(InitValue_Config_SensorCtrl) + 1, "SensorCtrl")

        ' AIN8 gives 353 - 0 + 1 = 354 words, two header words and eight 44-word channels.
        BigConfig_AIN8 = New BigConfig(InitValue_Config_AIN8, Addr_Config_SensorAIN8, UBound(InitValue_Config_AIN8) - LBound(InitValue_Config_AIN8) + 1, "AIN8")
        ' Exp gives 270 - 0 + 1 = 271 words, starting at 4100.
        BigConfig_Exp = New BigConfig(InitValue_Config_Exp, 4100UI, UBound(InitValue_Config_Exp) - LBound(InitValue_Config_Exp) + 1, "Exp")
        ' AIN8_2 gives 354 words, the same as AIN8. Its name string is "AIN8-2" with a hyphen,
        ' while the field and array names use an underscore.
        BigConfig_AIN8_2 = New BigConfig(InitValue_Config_AIN8_2, Addr_Config_SensorAIN8_2, UBound(InitValue_Config_AIN8_2) - LBound(InitValue_Config_AIN8_2) + 1, "AIN8-2")
        ' InitValue_Config_Str is never assigned in this routine. This 210-word block is built
        ' from whatever the array already holds, which is all zeros on a fresh array.
        BigConfig_Str = New BigConfig(InitValue_Config_Str, 4900UI, UBound(InitValue_Config_Str) - LBound(InitValue_Config_Str) + 1, "Str")
    End Sub

End Module
