' Builds a factory default configuration as nine public arrays of 16-bit words, one per
' configuration area (timers, engine, module, sensors, inputs, outputs, selectable sets,
' maintenance, compressor). SetInitvalue fills the arrays in one pass, sets some display strings
' on Config_string, and then hands each array to a BigConfig constructor with an address constant,
' a word count and a label. The arrays are shared module state, so every write must happen before
' those constructors run at the end of SetInitvalue. The grouped areas (sensors, inputs,
' maintenance, selectable sets) are laid out as fixed-size blocks, so a slot's index is the block
' base plus the offset within the block. Words that SetInitvalue never names keep whatever value
' the array already holds, which is zero on a fresh array; the Imports line lets members of
' Mod_Enum_ACC1700 be used without qualification.
Imports ACC1700.Mod_Enum_ACC1700


''' <summary>
''' A VB Module has only shared members, reachable by unqualified name across the project, so there
''' is exactly one copy of each array and of SetInitvalue; any code that reads or writes these
''' arrays sees the same storage that SetInitvalue fills.
''' </summary>
Module InitValue_ACC1700
    ''''初始化值=====================================================================================
    Public InitValue_Config_Timer(29) As UShort '30
    ''' <summary>
    ''' In VB the number in parentheses is the upper bound, not the length, so (99) gives indices 0
    ''' to 99, which is 100 words. That 100 must stay equal to the count passed for Engine to
    ''' BigConfig at the end. SetInitvalue assigns only indices 0 to 73 here.
    ''' </summary>
    Public InitValue_Config_Engine(99) As UShort '100
    ''' <summary>
    ''' Fifty words. SetInitvalue assigns indices 0 to 23 and 30 to 33, and leaves 24 to 29 and 34
    ''' to 49 unwritten.
    ''' </summary>
    Public InitValue_Config_Module(49) As UShort '50
    ''' <summary>
    ''' 353 words: six 50-word sensor groups at indices 0 to 299, then a flat 53-word run at 300 to
    ''' 352 (6 × 50 + 53 = 353).
    ''' </summary>
    Public InitValue_Config_Sensor(352) As UShort '353
    ''' <summary>
    ''' 75 words, laid out as five 15-word input groups at 0, 15, 30, 45 and 60.
    ''' </summary>
    Public InitValue_Config_Input(74) As UShort '75
    ''' <summary>
    ''' 86 words. SetInitvalue writes every index from 0 to 85 explicitly, so the whole block is
    ''' reset on each call.
    ''' </summary>
    Public InitValue_Config_Output(85) As UShort '86
    ''' <summary>
    ''' Fifty words, but the loop near the end writes only 24 of them: three sets of eight at a
    ''' stride of 12.
    ''' </summary>
    Public InitValue_Config_SelectConfig(49) As UShort '50
    ''' <summary>
    ''' 200 words as ten 20-word blocks. Each block is filled with the same default pattern.
    ''' </summary>
    Public InitValue_Config_Maintain(199) As UShort '200
    ''' <summary>
    ''' Upper bound 5, so six words, matching the 6 passed to its BigConfig. UShort holds 0 to
    ''' 65535, and a constant outside that range assigned to any of these arrays would not compile.
    ''' </summary>
    Public InitValue_Config_Compressor(5) As UShort


    ''' <summary>
    ''' Takes no input and returns nothing. It writes fixed literals at fixed indices, sets
    ''' Config_string labels, and then replaces all nine BigConfig_ objects with new ones. Calling
    ''' it again rebuilds them from the same literals. It does not clear indices it never names, so
    ''' those keep any value written to them by other code. Any reference held to a previous
    ''' BigConfig_ instance is not updated when the field is reassigned.
    ''' </summary>
    Sub SetInitvalue()

        ''''''''''''''''''''''''''''''''''''Config Timer'''去掉12字节======================30个================================200
        InitValue_Config_Timer(0) = 1          '080A；发动机启动后启用加载延时，单位：秒     (可采用强制开出的继电器）
        ' Each Timer value's slot is its array index. The trailing hex notes count up from 080A,
        ' so index 1 pairs with 080B and index 14 with 0818.
        InitValue_Config_Timer(1) = 1          '080B；延时关闭启动马达   (燃油进油电磁阀)
        ' An explicit 0 is not redundant: it restores the default if other code changed this word
        ' before SetInitvalue runs again. The same holds for every literal 0 below.
        InitValue_Config_Timer(2) = 0         '08C0；未使用
        ' Timer indices 3, 4 and 5 hold 1, 8 and 10 in these defaults. Editing one does not touch
        ' the others, because each is a separate literal.
        InitValue_Config_Timer(3) = 1        '080D；启动尝试次数
        InitValue_Config_Timer(4) = 8         '080E；在两次启动尝试之间的延时，单位秒
        InitValue_Config_Timer(5) = 10        '080F；两次启动失败之间的延时,单位秒
        ' Indices 5, 6 and 7 all default to 10, and 10 and 11 default to 10 and 20. Equal values
        ' here are separate words, not links.
        InitValue_Config_Timer(6) = 10        '0810；机油压力延时
        InitValue_Config_Timer(7) = 10        '0811；机油压力正常状态延时时间，单位秒
        InitValue_Config_Timer(8) = 0       '0812延时关加热器，单位秒
        InitValue_Config_Timer(9) = 0      '0813；柴油燃烧时间，单位秒 '（减压）
        InitValue_Config_Timer(10) = 10       '0814；减速怠速运行时间，单位秒（输出2，人机显示）
        InitValue_Config_Timer(11) = 20       '0815；加速怠速运行时间，单位秒
        InitValue_Config_Timer(12) = 0        '0816；油滤压力延时
        InitValue_Config_Timer(13) = 0        '0817；
        ' Index 14 is the last Timer word assigned. Indices 15 to 29 of the 30-word block stay as
        ' they are, which is zero on a fresh array, and are still passed to BigConfig with the
        ' rest.
        InitValue_Config_Timer(14) = 0        '0818
        ''''''''''''''''''''''''''''''''''''Config Engine======================100个================================400

        InitValue_Config_Engine(0) = 0      '0830；第一处温度传感器选择(可能是频率输入）   0-关 1-输入  （为直升机不用）
        ' Engine notes follow 0830 plus the index in hexadecimal. For example, index 8 gives 0838
        ' and index 58 (hex 3A) gives 086A. Use this to find the index for an address named in the
        ' notes.
        InitValue_Config_Engine(1) = 0     '0831；第二处温度传感器选择
        InitValue_Config_Engine(2) = 904    '0832；环境气压，单位：毫巴
        ' Indices 3 and 4 default to 1180 and 2200. The literal 2200 is also written into each
        ' selectable set by the loop near the end, as a separate literal.
        InitValue_Config_Engine(3) = 1180     '0833；
        InitValue_Config_Engine(4) = 2200     '0834
        InitValue_Config_Engine(5) = 5        '0835；
        ' Selector words such as this one hold small codes. Most defaults here are 0 or 1, but
        ' index 9 holds 2 and index 12 holds 3, so a selector can take more than two values.
        InitValue_Config_Engine(6) = 0         '0836；在校准过程中是否保存值
        InitValue_Config_Engine(7) = 1    '0837；当油门信号丢失是设定占空比,频率输入     0-关 1-开
        ' Index 8 defaults to 1140, and the speeds at indices 14 and 15 (1100 and 1080) are both
        ' below it in these defaults. Keep that in mind when changing one of them alone.
        InitValue_Config_Engine(8) = 1140         '0838；最大转速，单位：rpm  *
        InitValue_Config_Engine(9) = 2    '0839；内置的调速器的型号       0-无功率补偿 1-Peacock  2-Woodwark
        InitValue_Config_Engine(10) = 0       '083A；最低输出电压，单位：毫伏
        InitValue_Config_Engine(11) = 500     '083B；最低输出电流，单位：毫安
        InitValue_Config_Engine(12) = 3   '083C；应急怠速设置，当PWM信号丢失时自动怠速，0-关 1-开
        InitValue_Config_Engine(13) = 1     '083D；速降和快怠速延时选择, 1---有处理电路
        ' Indices 14 and 15 (1100, 1080) pair with the voltages at 18 and 19 (550, 600), in the
        ' same order as their notes.
        InitValue_Config_Engine(14) = 1100        '083E；减速怠速转速 *
        InitValue_Config_Engine(15) = 1080        '083F；加速怠速转速 *
        ' Index 16 and index 20 both default to 5.
        InitValue_Config_Engine(16) = 5       '0840；怠速转速  ***
        InitValue_Config_Engine(17) = 0      '0841；过速时自动减少负载，1为有效
        InitValue_Config_Engine(18) = 550        '0842；减速怠速电压，单位：毫伏
        InitValue_Config_Engine(19) = 600         '0843；加速怠速电压，单位：毫伏
        InitValue_Config_Engine(20) = 5       '0844；怠速电压，单位：毫伏   ***
        ' Indices 21 to 25 carry no description in their notes. Their defaults are 240, 1, 120,
        ' 115 and 60, and nothing else in SetInitvalue reads them.
        InitValue_Config_Engine(21) = 240         '0845；
        InitValue_Config_Engine(22) = 1      '0846；
        InitValue_Config_Engine(23) = 120     '0847；
        InitValue_Config_Engine(24) = 115     '0848
        InitValue_Config_Engine(25) = 60      '0849；
        InitValue_Config_Engine(26) = 1       '084A；旁路电阻步进电机电位计设定
        InitValue_Config_Engine(27) = 85      '084B；
        InitValue_Config_Engine(28) = 90     '084C；
        InitValue_Config_Engine(29) = 60      '084D；
        InitValue_Config_Engine(30) = 1       '084E；活门关阀门加速度
        InitValue_Config_Engine(31) = 80      '084F
        InitValue_Config_Engine(32) = 100         '0850
        ' Index 33 defaults to 10, with its note giving rpm per second as the unit.
        InitValue_Config_Engine(33) = 10         '0851 速降速度rpm/s
        InitValue_Config_Engine(34) = 1       '0852；
        InitValue_Config_Engine(35) = 2   '0853；未使用
        InitValue_Config_Engine(36) = 0      '0854；接通电源时，设置目标为怠速，在启动之前2秒返回柴油Config值
        ' Indices 37, 38 and 40 default to 240, 200 and 180.
        InitValue_Config_Engine(37) = 240         '0855；应acc1600的联络
        InitValue_Config_Engine(38) = 200     '0856；acc1600  进给
        InitValue_Config_Engine(39) = 0       '0857；
        InitValue_Config_Engine(40) = 180         '0858；acc1600   进给
        InitValue_Config_Engine(41) = 1'0859；速度不稳定短时功能   0-关 1-开
        ' Index 42 holds 700, with a note giving milliseconds as the unit. Index 41 just before it
        ' is the on/off switch for the same feature.
        InitValue_Config_Engine(42) = 700         '085A；速度不稳定的 恢复 时间单位为ms
        InitValue_Config_Engine(43) = 0       '085B；
        InitValue_Config_Engine(44) = 0      '085C；
        InitValue_Config_Engine(45) = 0      '085D；
        InitValue_Config_Engine(46) = 0       '085E；
        ' Indices 47, 48 and 49 default to 200, 200 and 700. The selectable sets near the end
        ' write 700 under a note naming 0861 (index 49), but as their own literal.
        InitValue_Config_Engine(47) = 200     '085F；acc1600   比例
        InitValue_Config_Engine(48) = 200         '0860；acc1600  积分
        InitValue_Config_Engine(49) = 700         '0861；acc1600  微分
        InitValue_Config_Engine(50) = 600         '0862；
        InitValue_Config_Engine(51) = 2       '0863；
        InitValue_Config_Engine(52) = 5       '0864；
        InitValue_Config_Engine(53) = 0       '0865；
        InitValue_Config_Engine(54) = 90      '0866；
        InitValue_Config_Engine(55) = 100         '0867；
        ' Index 56 defaults to 640. The selectable-set loop writes 640 at offset 7 of each set,
        ' under a note naming 0868 (this index), independently of this assignment.
        InitValue_Config_Engine(56) = 640         '0868；
        InitValue_Config_Engine(57) = 3       '0869；
        InitValue_Config_Engine(58) = 700        '086A；放大当前转速值的增益，加到测量转速中
        InitValue_Config_Engine(59) = 1     '086B；带旁路电阻的发动机
        ' 65535 is the largest value a UShort can hold, and it is used for both index 60 and index
        ' 61.
        InitValue_Config_Engine(60) = 65535       '086C；
        InitValue_Config_Engine(61) = 65535       '086D；
        ' Index 62 defaults to 300.
        InitValue_Config_Engine(62) = 300         '086E；CAN对应发动机转速值
        InitValue_Config_Engine(63) = 0      '086F；未使用
        InitValue_Config_Engine(64) = 0      '0870；峰值开关
        InitValue_Config_Engine(65) = 40         '0871;最大圈数
        InitValue_Config_Engine(66) = 0      '0872
        InitValue_Config_Engine(67) = 0     '0873；
        InitValue_Config_Engine(68) = 0      '0874；
        ' Indices 69 and 70 default to 1050 and 950.
        InitValue_Config_Engine(69) = 1050      '0875；含40次范围的最大限定值         ***过速****
        InitValue_Config_Engine(70) = 950       '0876；28-35transient速度
        InitValue_Config_Engine(71) = 5       '0877；
        InitValue_Config_Engine(72) = 0       '0878
        ' Index 73 is the last Engine word assigned. Indices 74 to 99 of the 100-word block are
        ' never written by SetInitvalue.
        InitValue_Config_Engine(73) = 25         '0879
        ''''''''''''''''''''''''''''''''''''Config Module==========================50个============================150
        InitValue_Config_Module(0) = 0        '08A0；配置主机（自我或远程）
        ' Module notes follow 08A0 plus the index in hexadecimal; for example, index 30 gives
        ' 08BE.
        InitValue_Config_Module(1) = 1        '08A1；
        InitValue_Config_Module(2) = 0        '08A2；主机型号SG,SG1,HX5,HX6 等缩写数值
        ' 1234 is written at indices 3, 9 and 19 as three separate literals, so changing one
        ' leaves the other two as they are.
        InitValue_Config_Module(3) = 1234       '08A3；生产数
        InitValue_Config_Module(4) = 0        '08A4；
        InitValue_Config_Module(5) = 5        '08A5；
        InitValue_Config_Module(6) = 5         '08A6；    ACC ID
        InitValue_Config_Module(7) = 5         '08A7；
        InitValue_Config_Module(8) = 0       '08A8
        InitValue_Config_Module(9) = 1234        '08A9；
        InitValue_Config_Module(10) = 2       '08AA；
        InitValue_Config_Module(11) = 0       '08AB；
        InitValue_Config_Module(12) = 0      '08AC；
        InitValue_Config_Module(13) = 1       '08AD；
        InitValue_Config_Module(14) = 4       '08AE；
        InitValue_Config_Module(15) = 5    '08AF；ACC节点ID SIZE*
        InitValue_Config_Module(16) = 0      '08B0；ACC自动通讯节点ID
        InitValue_Config_Module(17) = 60      '08B1；
        ' Index 18 defaults to 9999, the largest Module value set here.
        InitValue_Config_Module(18) = 9999       '08B2；
        InitValue_Config_Module(19) = 1234        '08B3；
        InitValue_Config_Module(20) = 0       '08B4；
        InitValue_Config_Module(21) = 0       '08B5；
        InitValue_Config_Module(22) = 0       '08B6；
        InitValue_Config_Module(23) = 1       '08B7；
        ' After index 23 the assignments jump to 30, so indices 24 to 29 keep their previous
        ' contents. The four words at 30 to 33 are stored exactly as given and are not computed
        ' from anything else here.
        InitValue_Config_Module(30) = 17217     '08BE；
        InitValue_Config_Module(31) = 12611         '08BF；
        InitValue_Config_Module(32) = 12343         '08C0；
        ' Index 33 is the last Module word written. Indices 34 to 49 are not assigned.
        InitValue_Config_Module(33) = 48         '08C1
        ''''''''''''''''''''''''''''''''''''Config Sensor===============353个==================================1112
        ''0
        ''1
        ''2
        ''3
        ''4
        InitValue_Config_Sensor(0) = 1        '08A0；选择发动机温度传感器所使用的模块 **
        ' Each sensor occupies a 50-word group based at 0, 50, 100, 150, 200 and 250. Offset k of
        ' group n is at index 50n + k; for example, the alarm level at offset 6 of the second
        ' group is index 56, which holds 1000. The trailing hex notes in every group repeat this
        ' first group's notes, so the index alone decides the slot.
        InitValue_Config_Sensor(1) = 9       '08A1；选择所使用传感器的型号             **
        InitValue_Config_Sensor(2) = 0  '08A2；使用传感器的第几个端子
        ' Offsets 2 and 3 are 0 in every group except the fifth, which sets offset 3 (index 203)
        ' to 1.
        InitValue_Config_Sensor(3) = 0      '08A3；多功能模块所使用的端子的地址（ACC内部使用地址）
        ''5
        InitValue_Config_Sensor(5) = 1        '08A5；使用传感器的类型，0--非欧姆或频率  1--欧姆型传感器
        ' Alarm levels by group are 98, 1000, 100, 98, 1500 and 100. The first and fourth groups
        ' share the value, but each is a separate literal.
        InitValue_Config_Sensor(6) = 98        '08A6；报警等级
        ''7
        ''8
        InitValue_Config_Sensor(7) = 3        '08A7
        ' Offsets 7 and 10 hold 3 in all six groups. The ''7 and ''8 marker lines above are plain
        ' comments and do not shift where a value is stored.
        InitValue_Config_Sensor(8) = 0       '08A8
        ' Offset 8 is 0 in every group except the second (index 58 = 1). Offset 9 varies: 50, 103,
        ' 8, 50, 100 and 10.
        InitValue_Config_Sensor(9) = 50        '08A9
        ''10
        InitValue_Config_Sensor(10) = 3       '08AA
        ' Offset 11 is 1 in the first, fourth and fifth groups and 0 in the second, third and
        ' sixth.
        InitValue_Config_Sensor(11) = 1       '08AB；二级关系(and/or)，1—从属于一级报警选择，0—原始类型    0:and 1:or
        ''12
        InitValue_Config_Sensor(12) = 95       '08AC；
        ' In every group the word at offset 12 is larger than the one at offset 13: 95/93,
        ' 950/900, 90/80, 95/93, 1400/1300 and 90/80.
        InitValue_Config_Sensor(13) = 93        '08AD；
        ''14
        ''15
        InitValue_Config_Sensor(14) = 5        '08AE；
        ' Offset 14 is 5 in all six groups. Offset 15 is 1 only in the second and third groups
        ' (indices 65 and 115).
        InitValue_Config_Sensor(15) = 0        '08AF；A类     接地或开路为1  电源或开路为0
        ''16
        ''17
        ''18
        ''19
        InitValue_Config_Sensor(16) = 70        '08B0；报警上下限
        ' In every group offset 16 is below offset 17: 70/75, 124/138, 10/15, 70/75, 200/300 and
        ' 20/30.
        InitValue_Config_Sensor(17) = 75        '08B1；报警上下限
        ' Offset 18 is 5 in all six groups. Offset 19 is 0 everywhere except the fifth group,
        ' where index 219 holds 40.
        InitValue_Config_Sensor(18) = 5        '08B2；上下限报警持续时间
        InitValue_Config_Sensor(19) = 0        '08B3; 上下限的原始类型
        ''20
        ''21
        ''22
        ''23
        ''24
        ''25
        ''26
        ''27
        ''28
        ''29
        InitValue_Config_Sensor(20) = 21        '08B4；列表 页号数字，0-30位流点数
        ' Offsets 20 to 34 form a 15-entry list. Groups one, two, three, four and six all use 21,
        ' 28, 39, 56, 116, 258, 300, 140, 110, 100, 90, 80, 60, 40, 20; the fifth group uses seven
        ' 200s, a 0 and seven 2500s. Each group's copy is written separately, so a change must be
        ' repeated in every group that should carry it.
        InitValue_Config_Sensor(21) = 28        '08B5；
        InitValue_Config_Sensor(22) = 39        '08B6；
        InitValue_Config_Sensor(23) = 56        '08B7；
        InitValue_Config_Sensor(24) = 116       '08B8；
        InitValue_Config_Sensor(25) = 258       '08B9；
        InitValue_Config_Sensor(26) = 300        '08BA；
        InitValue_Config_Sensor(27) = 140        '08BB；
        InitValue_Config_Sensor(28) = 110        '08BC；
        InitValue_Config_Sensor(29) = 100        '08BD；
        InitValue_Config_Sensor(30) = 90         '08BE；
        InitValue_Config_Sensor(31) = 80         '08BF；
        InitValue_Config_Sensor(32) = 60         '08C0；
        InitValue_Config_Sensor(33) = 40         '08C1；
        InitValue_Config_Sensor(34) = 20         '08C2；
        ''详见excel表
        InitValue_Config_Sensor(35) = 3322        '08C3；
        InitValue_Config_Sensor(36) = 3578        '08C4；
        InitValue_Config_Sensor(37) = 3834        '08C5；
        InitValue_Config_Sensor(38) = 4090        '08C6；
        InitValue_Config_Sensor(39) = 4346        '08C7；
        InitValue_Config_Sensor(40) = 8224        '08C8；
        InitValue_Config_Sensor(41) = 8224        '08C9；
        InitValue_Config_Sensor(42) = 8224        '08CA；
        InitValue_Config_Sensor(43) = 8224        '08CB；
        ' Index 44 ends this group's written words. Offsets 45 to 49 (indices 45 to 49) are never
        ' assigned, and the same offsets stay unwritten in all six groups.
        InitValue_Config_Sensor(44) = 8224        '08CC
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        InitValue_Config_Sensor(50) = 2
        ' The second group starts at index 50. Its first word, offset 0, holds 2, where the first
        ' group holds 1, and offset 1 holds the same 9.
        InitValue_Config_Sensor(51) = 9       '08A1；选择所使用传感器的型号
        InitValue_Config_Sensor(52) = 0       '08A2；使用传感器的第几个端子
        InitValue_Config_Sensor(53) = 0       '08A3；多功能模块所使用的端子的地址（ACC内部使用地址）
        ''5
        InitValue_Config_Sensor(55) = 0        '08A5；使用传感器的类型，0--非欧姆或频率  1--欧姆型传感器
        ' Offset 5 is 1 in the first, fourth and fifth groups and 0 in the others. Offset 4 is
        ' left unwritten in this group (index 54) but is set to 2 in the third, fourth and fifth
        ' groups.
        InitValue_Config_Sensor(56) = 1000        '08A6；报警等级
        ''7
        ''8
        InitValue_Config_Sensor(57) = 3        '08A7
        ' Index 58 is the only nonzero offset-8 word among the six groups.
        InitValue_Config_Sensor(58) = 1       '08A8
        InitValue_Config_Sensor(59) = 103        '08A9
        ''10
        InitValue_Config_Sensor(60) = 3       '08AA
        InitValue_Config_Sensor(61) = 0       '08AB；二级关系(and/or)，1—从属于一级报警选择，0—原始类型    0:and 1:or
        ''12
        InitValue_Config_Sensor(62) = 950       '08AC；
        ' 950 and 900 are the largest offset-12/13 pair after the fifth group's 1400/1300.
        InitValue_Config_Sensor(63) = 900        '08AD；
        ''14
        ''15
        InitValue_Config_Sensor(64) = 5        '08AE；
        InitValue_Config_Sensor(65) = 1        '08AF；A类     接地或开路为1  电源或开路为0
        ''16
        ''17
        ''18
        ''19
        InitValue_Config_Sensor(66) = 124        '08B0；报警上下限
        ' 124 and 138 reappear as separate literals at indices 325 and 326 in the 53-word run, so
        ' editing one copy leaves the other unchanged.
        InitValue_Config_Sensor(67) = 138        '08B1；报警上下限
        InitValue_Config_Sensor(68) = 5        '08B2；上下限报警持续时间
        InitValue_Config_Sensor(69) = 0        '08B3; 上下限的原始类型
        ''20
        ''21
        ''22
        ''23
        ''24
        ''25
        ''26
        ''27
        ''28
        ''29
        InitValue_Config_Sensor(70) = 21        '08B4；列表 页号数字，0-30位流点数
        InitValue_Config_Sensor(71) = 28        '08B5；
        InitValue_Config_Sensor(72) = 39        '08B6；
        InitValue_Config_Sensor(73) = 56        '08B7；
        InitValue_Config_Sensor(74) = 116       '08B8；
        InitValue_Config_Sensor(75) = 258       '08B9；
        InitValue_Config_Sensor(76) = 300        '08BA；
        InitValue_Config_Sensor(77) = 140        '08BB；
        InitValue_Config_Sensor(78) = 110        '08BC；
        InitValue_Config_Sensor(79) = 100        '08BD；
        InitValue_Config_Sensor(80) = 90         '08BE；
        InitValue_Config_Sensor(81) = 80         '08BF；
        InitValue_Config_Sensor(82) = 60         '08C0；
        InitValue_Config_Sensor(83) = 40         '08C1；
        InitValue_Config_Sensor(84) = 20         '08C2；
        ''详见excel表
        InitValue_Config_Sensor(85) = 3322       '08C3；
        InitValue_Config_Sensor(86) = 3578        '08C4；
        InitValue_Config_Sensor(87) = 3834       '08C5；
        ' The first three of these words match the first group's (3322, 3578, 3834). At offsets 38
        ' and 39 this group has 4602 and 4858, where the first group has 4090 and 4346.
        InitValue_Config_Sensor(88) = 4602       '08C6；
        InitValue_Config_Sensor(89) = 4858       '08C7；
        InitValue_Config_Sensor(90) = 8224        '08C8；
        InitValue_Config_Sensor(91) = 8224        '08C9；
        InitValue_Config_Sensor(92) = 8224        '08CA；
        InitValue_Config_Sensor(93) = 8224        '08CB；
        InitValue_Config_Sensor(94) = 8224        '08CC
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        InitValue_Config_Sensor(100) = 3
        ' The third group starts at index 100, with offset 0 = 3 and type word 6.
        InitValue_Config_Sensor(101) = 6       '08A1；选择所使用传感器的型号
        InitValue_Config_Sensor(102) = 0       '08A2；使用传感器的第几个端子
        InitValue_Config_Sensor(103) = 0       '08A3；多功能模块所使用的端子的地址（ACC内部使用地址）
        ' Offset 4 is set to 2 here, as in the next two groups.
        InitValue_Config_Sensor(104) = 2
        ''5
        InitValue_Config_Sensor(105) = 0        '08A5；使用传感器的类型，0--非欧姆或频率  1--欧姆型传感器
        InitValue_Config_Sensor(106) = 100        '08A6；报警等级
        ''7
        ''8
        InitValue_Config_Sensor(107) = 3        '08A7
        InitValue_Config_Sensor(108) = 0       '08A8
        ' Offset 9 is 8 here, the smallest offset-9 value among the groups.
        InitValue_Config_Sensor(109) = 8       '08A9
        ''10
        InitValue_Config_Sensor(110) = 3      '08AA
        InitValue_Config_Sensor(111) = 0       '08AB；二级关系(and/or)，1—从属于一级报警选择，0—原始类型    0:and 1:or
        ''12
        InitValue_Config_Sensor(112) = 90       '08AC；
        InitValue_Config_Sensor(113) = 80        '08AD；
        ''14
        ''15
        InitValue_Config_Sensor(114) = 5        '08AE；
        InitValue_Config_Sensor(115) = 1        '08AF；A类     接地或开路为1  电源或开路为0
        ''16
        ''17
        ''18
        ''19
        InitValue_Config_Sensor(116) = 10        '08B0；报警上下限
        InitValue_Config_Sensor(117) = 15        '08B1；报警上下限
        InitValue_Config_Sensor(118) = 5        '08B2；上下限报警持续时间
        InitValue_Config_Sensor(119) = 0        '08B3; 上下限的原始类型
        ''20
        ''21
        ''22
        ''23
        ''24
        ''25
        ''26
        ''27
        ''28
        ''29
        InitValue_Config_Sensor(120) = 21        '08B4；列表 页号数字，0-30位流点数
        InitValue_Config_Sensor(121) = 28        '08B5；
        InitValue_Config_Sensor(122) = 39        '08B6；
        InitValue_Config_Sensor(123) = 56        '08B7；
        InitValue_Config_Sensor(124) = 116       '08B8；
        InitValue_Config_Sensor(125) = 258       '08B9；
        InitValue_Config_Sensor(126) = 300        '08BA；
        InitValue_Config_Sensor(127) = 140        '08BB；
        InitValue_Config_Sensor(128) = 110        '08BC；
        InitValue_Config_Sensor(129) = 100        '08BD；
        InitValue_Config_Sensor(130) = 90         '08BE；
        InitValue_Config_Sensor(131) = 80         '08BF；
        InitValue_Config_Sensor(132) = 60         '08C0；
        InitValue_Config_Sensor(133) = 40         '08C1；
        InitValue_Config_Sensor(134) = 20         '08C2；
        ''详见excel表
        InitValue_Config_Sensor(135) = 10746      '08C3；
        InitValue_Config_Sensor(136) = 4602       '08C4；
        InitValue_Config_Sensor(137) = 25594       '08C5；
        InitValue_Config_Sensor(138) = 8224        '08C6；
        InitValue_Config_Sensor(139) = 8224        '08C7；
        InitValue_Config_Sensor(140) = 8224        '08C8；
        InitValue_Config_Sensor(141) = 8224        '08C9；
        InitValue_Config_Sensor(142) = 8224        '08CA；
        InitValue_Config_Sensor(143) = 8224        '08CB；
        InitValue_Config_Sensor(144) = 8224        '08CC
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        InitValue_Config_Sensor(150) = 1
        ' The fourth group starts at 150. Its offsets 7 to 19 equal the first group's value for
        ' value, and it differs at offsets 1 (11 vs 9), 4 (2 vs unset) and 35 to 38.
        InitValue_Config_Sensor(151) = 11       '08A1；选择所使用传感器的型号
        InitValue_Config_Sensor(152) = 0       '08A2；使用传感器的第几个端子
        InitValue_Config_Sensor(153) = 0       '08A3；多功能模块所使用的端子的地址（ACC内部使用地址）
        InitValue_Config_Sensor(154) = 2
        ''5
        InitValue_Config_Sensor(155) = 1        '08A5；使用传感器的类型，0--非欧姆或频率  1--欧姆型传感器
        InitValue_Config_Sensor(156) = 98        '08A6；报警等级
        ''7
        ''8
        InitValue_Config_Sensor(157) = 3        '08A7
        InitValue_Config_Sensor(158) = 0       '08A8
        InitValue_Config_Sensor(159) = 50        '08A9
        ''10
        InitValue_Config_Sensor(160) = 3       '08AA
        InitValue_Config_Sensor(161) = 1       '08AB；二级关系(and/or)，1—从属于一级报警选择，0—原始类型    0:and 1:or
        ''12
        InitValue_Config_Sensor(162) = 95       '08AC；
        InitValue_Config_Sensor(163) = 93        '08AD；
        ''14
        ''15
        InitValue_Config_Sensor(164) = 5        '08AE；
        InitValue_Config_Sensor(165) = 0        '08AF；A类     接地或开路为1  电源或开路为0
        ''16
        ''17
        ''18
        ''19
        InitValue_Config_Sensor(166) = 70        '08B0；报警上下限
        InitValue_Config_Sensor(167) = 75        '08B1；报警上下限
        InitValue_Config_Sensor(168) = 5        '08B2；上下限报警持续时间
        InitValue_Config_Sensor(169) = 0       '08B3; 上下限的原始类型
        ''20
        ''21
        ''22
        ''23
        ''24
        ''25
        ''26
        ''27
        ''28
        ''29
        InitValue_Config_Sensor(170) = 21        '08B4；列表 页号数字，0-30位流点数
        InitValue_Config_Sensor(171) = 28        '08B5；
        InitValue_Config_Sensor(172) = 39        '08B6；
        InitValue_Config_Sensor(173) = 56        '08B7；
        InitValue_Config_Sensor(174) = 116       '08B8；
        InitValue_Config_Sensor(175) = 258       '08B9；
        InitValue_Config_Sensor(176) = 300        '08BA；
        InitValue_Config_Sensor(177) = 140        '08BB；
        InitValue_Config_Sensor(178) = 110        '08BC；
        InitValue_Config_Sensor(179) = 100        '08BD；
        InitValue_Config_Sensor(180) = 90         '08BE；
        InitValue_Config_Sensor(181) = 80         '08BF；
        InitValue_Config_Sensor(182) = 60         '08C0；
        InitValue_Config_Sensor(183) = 40         '08C1；
        InitValue_Config_Sensor(184) = 20         '08C2；
        ''详见excel表
        InitValue_Config_Sensor(185) = 26362       '08C3；                轴承
        InitValue_Config_Sensor(186) = 26618       '08C4；                轴承
        InitValue_Config_Sensor(187) = 4090      '08C5；
        InitValue_Config_Sensor(188) = 4346      '08C6；
        InitValue_Config_Sensor(189) = 8224        '08C7；
        InitValue_Config_Sensor(190) = 8224        '08C8；
        InitValue_Config_Sensor(191) = 8224        '08C9；
        InitValue_Config_Sensor(192) = 8224        '08CA；
        InitValue_Config_Sensor(193) = 8224        '08CB；
        InitValue_Config_Sensor(194) = 8224        '08CC
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        InitValue_Config_Sensor(200) = 2
        ' The fifth group starts at 200. It is the only group with a nonzero offset 3 (index 203 =
        ' 1) and a nonzero offset 19 (index 219 = 40).
        InitValue_Config_Sensor(201) = 2       '08A1；选择所使用传感器的型号
        InitValue_Config_Sensor(202) = 0       '08A2；使用传感器的第几个端子
        InitValue_Config_Sensor(203) = 1       '08A3；多功能模块所使用的端子的地址（ACC内部使用地址）
        InitValue_Config_Sensor(204) = 2
        ''5
        InitValue_Config_Sensor(205) = 1        '08A5；使用传感器的类型，0--非欧姆或频率  1--欧姆型传感器
        ' 1500 is the largest alarm-level word set in any group.
        InitValue_Config_Sensor(206) = 1500        '08A6；报警等级
        ''7
        ''8
        InitValue_Config_Sensor(207) = 3        '08A7
        InitValue_Config_Sensor(208) = 0       '08A8
        InitValue_Config_Sensor(209) = 100        '08A9
        ''10
        InitValue_Config_Sensor(210) = 3      '08AA
        InitValue_Config_Sensor(211) = 1       '08AB；二级关系(and/or)，1—从属于一级报警选择，0—原始类型    0:and 1:or
        ''12
        InitValue_Config_Sensor(212) = 1400       '08AC；
        InitValue_Config_Sensor(213) = 1300        '08AD；
        ''14
        ''15
        InitValue_Config_Sensor(214) = 5        '08AE；
        InitValue_Config_Sensor(215) = 0       '08AF；A类     接地或开路为1  电源或开路为0
        ''16
        ''17
        ''18
        ''19
        InitValue_Config_Sensor(216) = 200       '08B0；报警上下限
        InitValue_Config_Sensor(217) = 300        '08B1；报警上下限
        InitValue_Config_Sensor(218) = 5        '08B2；上下限报警持续时间
        InitValue_Config_Sensor(219) = 40       '08B3; 上下限的原始类型
        ''20
        ''21
        ''22
        ''23
        ''24
        ''25
        ''26
        ''27
        ''28
        ''29
        InitValue_Config_Sensor(220) = 200       '08B4；列表 页号数字，0-30位流点数
        ' In this group the list is seven 200s at 220 to 226, a 0 at 227 and seven 2500s at 228 to
        ' 234, unlike the shared list in the other groups.
        InitValue_Config_Sensor(221) = 200       '08B5；
        InitValue_Config_Sensor(222) = 200       '08B6；
        InitValue_Config_Sensor(223) = 200       '08B7；
        InitValue_Config_Sensor(224) = 200       '08B8；
        InitValue_Config_Sensor(225) = 200       '08B9；
        InitValue_Config_Sensor(226) = 200       '08BA；
        InitValue_Config_Sensor(227) = 0       '08BB；
        InitValue_Config_Sensor(228) = 2500         '08BC；
        InitValue_Config_Sensor(229) = 2500       '08BD；
        InitValue_Config_Sensor(230) = 2500       '08BE；
        InitValue_Config_Sensor(231) = 2500       '08BF；
        InitValue_Config_Sensor(232) = 2500       '08C0;
        InitValue_Config_Sensor(233) = 2500       '08C1；
        InitValue_Config_Sensor(234) = 2500       '08C2；
        ''详见excel表
        InitValue_Config_Sensor(235) = 26362        '08C3；
        InitValue_Config_Sensor(236) = 26618       '08C4；
        InitValue_Config_Sensor(237) = 4858       '08C5；
        InitValue_Config_Sensor(238) = 26874       '08C6；
        InitValue_Config_Sensor(239) = 8224        '08C7；
        InitValue_Config_Sensor(240) = 8224        '08C8；
        InitValue_Config_Sensor(241) = 8224        '08C9；
        InitValue_Config_Sensor(242) = 8224        '08CA；
        InitValue_Config_Sensor(243) = 8224        '08CB；
        InitValue_Config_Sensor(244) = 8224        '08CC
        ''''''''''''''''''''''''''''''''''''''''''''''
        InitValue_Config_Sensor(250) = 0
        ' The sixth group starts at 250, with offsets 0 to 3 all 0. Offset 4 (index 254) is not
        ' written.
        InitValue_Config_Sensor(251) = 0       '08A1；选择所使用传感器的型号
        InitValue_Config_Sensor(252) = 0       '08A2；使用传感器的第几个端子
        InitValue_Config_Sensor(253) = 0       '08A3；多功能模块所使用的端子的地址（ACC内部使用地址）
        ''5
        InitValue_Config_Sensor(255) = 0       '08A5；使用传感器的类型，0--非欧姆或频率  1--欧姆型传感器
        InitValue_Config_Sensor(256) = 100       '08A6；报警等级
        ''7
        ''8
        InitValue_Config_Sensor(257) = 3        '08A7
        InitValue_Config_Sensor(258) = 0       '08A8
        ' Offset 9 is 10 here, and offsets 16 and 17 below are 20 and 30.
        InitValue_Config_Sensor(259) = 10       '08A9
        ''10
        InitValue_Config_Sensor(260) = 3      '08AA
        InitValue_Config_Sensor(261) = 0       '08AB；二级关系(and/or)，1—从属于一级报警选择，0—原始类型    0:and 1:or
        ''12
        InitValue_Config_Sensor(262) = 90       '08AC；
        InitValue_Config_Sensor(263) = 80        '08AD；
        ''14
        ''15
        InitValue_Config_Sensor(264) = 5        '08AE；
        InitValue_Config_Sensor(265) = 0       '08AF；A类     接地或开路为1  电源或开路为0
        ''16
        ''17
        ''18
        ''19
        InitValue_Config_Sensor(266) = 20        '08B0；报警上下限
        InitValue_Config_Sensor(267) = 30        '08B1；报警上下限
        InitValue_Config_Sensor(268) = 5        '08B2；上下限报警持续时间
        InitValue_Config_Sensor(269) = 0         '08B3; 上下限的原始类型
        ''20
        ''21
        ''22
        ''23
        ''24
        ''25
        ''26
        ''27
        ''28
        ''29
        InitValue_Config_Sensor(270) = 21        '08B4；列表 页号数字，0-30位流点数
        InitValue_Config_Sensor(271) = 28        '08B5；
        InitValue_Config_Sensor(272) = 39        '08B6；
        InitValue_Config_Sensor(273) = 56        '08B7；
        InitValue_Config_Sensor(274) = 116       '08B8；
        InitValue_Config_Sensor(275) = 258       '08B9；
        InitValue_Config_Sensor(276) = 300        '08BA；
        InitValue_Config_Sensor(277) = 140        '08BB；
        InitValue_Config_Sensor(278) = 110        '08BC；
        InitValue_Config_Sensor(279) = 100        '08BD；
        InitValue_Config_Sensor(280) = 90         '08BE；
        InitValue_Config_Sensor(281) = 80         '08BF；
        InitValue_Config_Sensor(282) = 60         '08C0；
        InitValue_Config_Sensor(283) = 40         '08C1；
        InitValue_Config_Sensor(284) = 20         '08C2；
        ''详见excel表
        InitValue_Config_Sensor(285) = 8224       '08C3；
        InitValue_Config_Sensor(286) = 8224        '08C4；
        InitValue_Config_Sensor(287) = 8224        '08C5；
        InitValue_Config_Sensor(288) = 8224        '08C6；
        InitValue_Config_Sensor(289) = 8224        '08C7；
        InitValue_Config_Sensor(290) = 8224        '08C8；
        InitValue_Config_Sensor(291) = 8224        '08C9；
        InitValue_Config_Sensor(292) = 8224        '08CA；
        InitValue_Config_Sensor(293) = 8224        '08CB；
        InitValue_Config_Sensor(294) = 8224        '08CC
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        InitValue_Config_Sensor(300) = 1
        ' Indices 300 to 352 are one flat 53-word run with no per-word notes, written after the
        ' six groups. Some values echo group words: 98, 95, 93 at 302, 305, 306 match the first
        ' group's offsets 6, 12, 13. They are separate literals.
        InitValue_Config_Sensor(301) = 1
        InitValue_Config_Sensor(302) = 98
        InitValue_Config_Sensor(303) = 3
        InitValue_Config_Sensor(304) = 1
        InitValue_Config_Sensor(305) = 95
        InitValue_Config_Sensor(306) = 93
        InitValue_Config_Sensor(307) = 5
        InitValue_Config_Sensor(308) = 0
        InitValue_Config_Sensor(309) = 10
        InitValue_Config_Sensor(310) = 25
        InitValue_Config_Sensor(311) = 5
        InitValue_Config_Sensor(312) = 0
        InitValue_Config_Sensor(313) = 50
        InitValue_Config_Sensor(314) = 55
        InitValue_Config_Sensor(315) = 60
        InitValue_Config_Sensor(316) = 0
        InitValue_Config_Sensor(317) = 95
        InitValue_Config_Sensor(318) = 92
        InitValue_Config_Sensor(319) = 60
        InitValue_Config_Sensor(320) = 2
        ' The run at 320 opens with 2, 1, 103, 3, 1, 124, 138. This has the same shape as 300 to
        ' 306 (1, 1, 98, 3, 1, 95, 93), and 103, 124, 138 match the second group's offsets 9, 16,
        ' 17.
        InitValue_Config_Sensor(321) = 1
        InitValue_Config_Sensor(322) = 103
        InitValue_Config_Sensor(323) = 3
        InitValue_Config_Sensor(324) = 1
        InitValue_Config_Sensor(325) = 124
        InitValue_Config_Sensor(326) = 138
        InitValue_Config_Sensor(327) = 5
        InitValue_Config_Sensor(328) = 3
        InitValue_Config_Sensor(329) = 0
        InitValue_Config_Sensor(330) = 10
        InitValue_Config_Sensor(331) = 80
        InitValue_Config_Sensor(332) = 60
        InitValue_Config_Sensor(333) = 0
        ' Indices 334, 337, 338 and 341 hold 1000, 1100, 900 and 1200, the largest values in the
        ' run.
        InitValue_Config_Sensor(334) = 1000
        InitValue_Config_Sensor(335) = 5
        InitValue_Config_Sensor(336) = 0
        InitValue_Config_Sensor(337) = 1100
        InitValue_Config_Sensor(338) = 900
        InitValue_Config_Sensor(339) = 5
        InitValue_Config_Sensor(340) = 0
        InitValue_Config_Sensor(341) = 1200
        InitValue_Config_Sensor(342) = 5
        InitValue_Config_Sensor(343) = 4
        InitValue_Config_Sensor(344) = 0
        InitValue_Config_Sensor(345) = 0
        ' The pair 80, 75 appears twice, at 346/347 and at 350/351, each followed by a 0.
        InitValue_Config_Sensor(346) = 80
        InitValue_Config_Sensor(347) = 75
        InitValue_Config_Sensor(348) = 0
        InitValue_Config_Sensor(349) = 0
        InitValue_Config_Sensor(350) = 80
        InitValue_Config_Sensor(351) = 75
        ' 352 is the array's upper bound. A write to 353 would compile but raise
        ' IndexOutOfRangeException when SetInitvalue runs.
        InitValue_Config_Sensor(352) = 0

        ''''''''''''''''''''''''''''''''''''Config Input===============75个===============================300
        InitValue_Config_Input(0) = 3       '08D0；             psu采用
        ' Five 15-word input groups. Offset k of input n (counting from 1) is at 15(n − 1) + k.
        ' For example, the alarm level at offset 3 of the fifth input is index 63, which holds 1,
        ' the only nonzero alarm level among the inputs.
        InitValue_Config_Input(1) = 0      '08D1； 0开路 1低
        ' Offset 2 holds 0 for the first three inputs and 2 for inputs four and five (indices 47
        ' and 62), a value beside the 0 and 1 the note describes.
        InitValue_Config_Input(2) = 0      '08D2；     0：开路时为报警 1：低时报警
        InitValue_Config_Input(3) = 0      '08D3；报警等级
        ' Offset 4 is 20 in all five inputs. Offsets 5 to 14 are all 8224.
        InitValue_Config_Input(4) = 20        '08D4；
        InitValue_Config_Input(5) = 8224        '08D5；
        InitValue_Config_Input(6) = 8224        '08D6；
        InitValue_Config_Input(7) = 8224        '08D7；
        InitValue_Config_Input(8) = 8224        '08D8；
        InitValue_Config_Input(9) = 8224        '08D9；
        InitValue_Config_Input(10) = 8224       '08DA；
        InitValue_Config_Input(11) = 8224       '08DB；
        InitValue_Config_Input(12) = 8224       '08DC；
        InitValue_Config_Input(13) = 8224       '08DD；
        InitValue_Config_Input(14) = 8224       '08DE
        ' The second input starts at 15 with offset 0 = 26. Its notes restart at 08D0, so the
        ' offset is the index minus 15.
        InitValue_Config_Input(15) = 26       '08D0；             psu采用
        InitValue_Config_Input(16) = 0      '08D1； 0开路 1低
        InitValue_Config_Input(17) = 0      '08D2；     0：开路时为报警 1：低时报警
        InitValue_Config_Input(18) = 0      '08D3；报警等级
        InitValue_Config_Input(19) = 20        '08D4；
        InitValue_Config_Input(20) = 8224       '08D5；
        InitValue_Config_Input(21) = 8224       '08D6；
        InitValue_Config_Input(22) = 8224       '08D7；
        InitValue_Config_Input(23) = 8224       '08D8；
        InitValue_Config_Input(24) = 8224       '08D9；
        InitValue_Config_Input(25) = 8224       '08DA；
        InitValue_Config_Input(26) = 8224       '08DB；
        InitValue_Config_Input(27) = 8224       '08DC；
        InitValue_Config_Input(28) = 8224       '08DD；
        InitValue_Config_Input(29) = 8224       '08DE
        ' The third input starts at 30 with offset 0 = 27. The fourth and fifth inputs (45, 60)
        ' hold 0 at offset 0.
        InitValue_Config_Input(30) = 27       '08D0；             psu采用
        InitValue_Config_Input(31) = 0      '08D1； 0开路 1低
        InitValue_Config_Input(32) = 0      '08D2；     0：开路时为报警 1：低时报警
        InitValue_Config_Input(33) = 0      '08D3；报警等级
        InitValue_Config_Input(34) = 20        '08D4；
        InitValue_Config_Input(35) = 8224       '08D5；
        InitValue_Config_Input(36) = 8224       '08D6；
        InitValue_Config_Input(37) = 8224       '08D7；
        InitValue_Config_Input(38) = 8224       '08D8；
        InitValue_Config_Input(39) = 8224       '08D9；
        InitValue_Config_Input(40) = 8224       '08DA；
        InitValue_Config_Input(41) = 8224       '08DB；
        InitValue_Config_Input(42) = 8224       '08DC；
        InitValue_Config_Input(43) = 8224       '08DD；
        InitValue_Config_Input(44) = 8224       '08DE
        InitValue_Config_Input(45) = 0       '08D0；             psu采用
        InitValue_Config_Input(46) = 0      '08D1； 0开路 1低
        InitValue_Config_Input(47) = 2      '08D2；     0：开路时为报警 1：低时报警
        InitValue_Config_Input(48) = 0      '08D3；报警等级
        InitValue_Config_Input(49) = 20        '08D4；
        InitValue_Config_Input(50) = 8224       '08D5；
        InitValue_Config_Input(51) = 8224       '08D6；
        InitValue_Config_Input(52) = 8224       '08D7；
        InitValue_Config_Input(53) = 8224       '08D8；
        InitValue_Config_Input(54) = 8224       '08D9；
        InitValue_Config_Input(55) = 8224       '08DA；
        InitValue_Config_Input(56) = 8224       '08DB；
        InitValue_Config_Input(57) = 8224       '08DC；
        InitValue_Config_Input(58) = 8224       '08DD；
        InitValue_Config_Input(59) = 8224       '08DE
        InitValue_Config_Input(60) = 0       '08D0；             psu采用
        InitValue_Config_Input(61) = 0      '08D1； 0开路 1低
        InitValue_Config_Input(62) = 2       '08D2；     0：开路时为报警 1：低时报警
        InitValue_Config_Input(63) = 1      '08D3；报警等级
        InitValue_Config_Input(64) = 20        '08D4；
        InitValue_Config_Input(65) = 8224       '08D5；
        InitValue_Config_Input(66) = 8224       '08D6；
        InitValue_Config_Input(67) = 8224       '08D7；
        InitValue_Config_Input(68) = 8224       '08D8；
        InitValue_Config_Input(69) = 8224       '08D9；
        InitValue_Config_Input(70) = 8224       '08DA；
        InitValue_Config_Input(71) = 8224       '08DB；
        InitValue_Config_Input(72) = 8224       '08DC；
        InitValue_Config_Input(73) = 8224       '08DD；
        ' Index 74 is the last word of the 75-word Input array.
        InitValue_Config_Input(74) = 8224       '08DE

        ' Five sensor names, five input names and the three maintenance labels are set here. The
        ' input count matches the five 15-word Input groups above.
        Config_string.传感器1字符串 = "发动机温度"
        ' Config_string is not passed to any BigConfig constructor below, so these names travel
        ' separately from the word arrays. They must be set on Config_string itself.
        Config_string.传感器2字符串 = "发动机油压"
        Config_string.传感器3字符串 = "燃油位"
        Config_string.传感器4字符串 = "排气温度"
        Config_string.传感器5字符串 = "排气压力"
        ' The input and maintenance labels are assigned empty strings, so any text set before
        ' SetInitvalue runs is cleared on each call.
        Config_string.开关量输入口1显示字符串 = ""
        Config_string.开关量输入口2显示字符串 = ""
        Config_string.开关量输入口3显示字符串 = ""
        Config_string.开关量输入口4显示字符串 = ""
        Config_string.开关量输入口5显示字符串 = ""
        Config_string.维护8标签 = ""
        Config_string.维护9标签 = ""
        Config_string.维护10标签 = ""
        Config_string.蓝牙名称 = "ACC1700"
        ''''''''''''''''''''''''''''''''''''Config Output===============86个===============================258

        InitValue_Config_Output(0) = 0        '08F0；状态点
        ' Only indices 1, 3, 5 and 7 are nonzero (26, 42, 30, 29). Indices 0, 2, 4, 6 and every
        ' index from 8 to 85 are written as 0.
        InitValue_Config_Output(1) = 26        '08F1；
        InitValue_Config_Output(2) = 0        '08F2；
        InitValue_Config_Output(3) = 42        '08F3；
        InitValue_Config_Output(4) = 0       '08F4；
        InitValue_Config_Output(5) = 30        '08F5；
        InitValue_Config_Output(6) = 0       '08F6；
        InitValue_Config_Output(7) = 29        '08F7；
        InitValue_Config_Output(8) = 0        '08F8；
        ' After 08F9 the notes continue at 0900, but the array index stays continuous, going from
        ' 9 to 10.
        InitValue_Config_Output(9) = 0       '08F9
        InitValue_Config_Output(10) = 0      '0900
        InitValue_Config_Output(11) = 0      '0901
        InitValue_Config_Output(12) = 0       '0902
        InitValue_Config_Output(13) = 0       '0903
        InitValue_Config_Output(14) = 0       '0904
        InitValue_Config_Output(15) = 0        '0905
        InitValue_Config_Output(16) = 0        '0906
        InitValue_Config_Output(17) = 0        '0907
        InitValue_Config_Output(18) = 0        '0908
        InitValue_Config_Output(19) = 0        '0909
        InitValue_Config_Output(20) = 0        '090A
        InitValue_Config_Output(21) = 0        '090B
        InitValue_Config_Output(22) = 0        '090C
        InitValue_Config_Output(23) = 0        '090D
        InitValue_Config_Output(24) = 0        '090E
        InitValue_Config_Output(25) = 0        '090F
        InitValue_Config_Output(26) = 0        '0910
        InitValue_Config_Output(27) = 0        '0911
        InitValue_Config_Output(28) = 0        '0912
        InitValue_Config_Output(29) = 0        '0913
        InitValue_Config_Output(30) = 0        '0914
        InitValue_Config_Output(31) = 0        '0915
        InitValue_Config_Output(32) = 0        '0916
        InitValue_Config_Output(33) = 0        '0917
        InitValue_Config_Output(34) = 0        '0918
        InitValue_Config_Output(35) = 0        '0919
        InitValue_Config_Output(36) = 0        '091A
        InitValue_Config_Output(37) = 0        '091B
        InitValue_Config_Output(38) = 0        '091C
        InitValue_Config_Output(39) = 0        '091D
        InitValue_Config_Output(40) = 0        '091E
        InitValue_Config_Output(41) = 0        '091F
        InitValue_Config_Output(42) = 0        '0920
        InitValue_Config_Output(43) = 0        '0921
        InitValue_Config_Output(44) = 0        '0922
        InitValue_Config_Output(45) = 0        '0923
        InitValue_Config_Output(46) = 0        '0924
        InitValue_Config_Output(47) = 0        '0925
        InitValue_Config_Output(48) = 0        '0926
        InitValue_Config_Output(49) = 0        '0927
        InitValue_Config_Output(50) = 0        '0928
        InitValue_Config_Output(51) = 0        '0929
        InitValue_Config_Output(52) = 0        '092A
        InitValue_Config_Output(53) = 0        '092B
        InitValue_Config_Output(54) = 0        '092C
        InitValue_Config_Output(55) = 0        '092D
        InitValue_Config_Output(56) = 0       '092E
        InitValue_Config_Output(57) = 0       '092F
        InitValue_Config_Output(58) = 0       '0930
        InitValue_Config_Output(59) = 0       '0931
        InitValue_Config_Output(60) = 0       '0932
        InitValue_Config_Output(61) = 0       '0933
        InitValue_Config_Output(62) = 0       '0934
        InitValue_Config_Output(63) = 0       '0935
        InitValue_Config_Output(64) = 0       '0936
        InitValue_Config_Output(65) = 0       '0937
        InitValue_Config_Output(66) = 0       '0938
        InitValue_Config_Output(67) = 0       '0939
        InitValue_Config_Output(68) = 0       '093A
        InitValue_Config_Output(69) = 0       '093B
        InitValue_Config_Output(70) = 0       '093C
        InitValue_Config_Output(71) = 0       '093D
        InitValue_Config_Output(72) = 0       '093E
        InitValue_Config_Output(73) = 0       '093F
        InitValue_Config_Output(74) = 0       '0940
        InitValue_Config_Output(75) = 0       '0941
        InitValue_Config_Output(76) = 0       '0942
        InitValue_Config_Output(77) = 0       '0943
        InitValue_Config_Output(78) = 0       '0944
        InitValue_Config_Output(79) = 0       '0945
        InitValue_Config_Output(80) = 0       '0946
        InitValue_Config_Output(81) = 0       '0947
        InitValue_Config_Output(82) = 0       '0948
        InitValue_Config_Output(83) = 0       '0949
        InitValue_Config_Output(84) = 0       '094A
        ' Index 85 is the upper bound of the 86-word Output array.
        InitValue_Config_Output(85) = 0       '094B
        ''''''''''''''''''''''''''''''''''''Config MainTain===============200个===============================600
        ''APU
        InitValue_Config_Maintain(0) = 0     '08EC;polm
        ' Ten 20-word blocks at 0, 20, …, 180 (labelled APU, then BLOCK1 to BLOCK9). Word k of
        ' block b is at 20b + k; for example, the 450 of BLOCK9 is at index 183. Every block holds
        ' 0, 500, 0, 450, 0, 2, four 0s and ten 8224s.
        InitValue_Config_Maintain(1) = 500         '08ED;
        InitValue_Config_Maintain(2) = 0     '08EE;
        InitValue_Config_Maintain(3) = 450         '08EF;
        InitValue_Config_Maintain(4) = 0      '08F0;
        InitValue_Config_Maintain(5) = 2   '08F1;
        InitValue_Config_Maintain(6) = 0     '08F2;
        InitValue_Config_Maintain(7) = 0      '08F3;
        InitValue_Config_Maintain(8) = 0     '08F4
        InitValue_Config_Maintain(9) = 0      '08F5;
        ' Offsets 10 to 19 of each block are filled with 8224.
        InitValue_Config_Maintain(10) = 8224     '08F6;
        InitValue_Config_Maintain(11) = 8224     '08F7;
        InitValue_Config_Maintain(12) = 8224     '08F8;
        InitValue_Config_Maintain(13) = 8224     '08F9
        InitValue_Config_Maintain(14) = 8224     '08FA
        InitValue_Config_Maintain(15) = 8224     '08FB
        InitValue_Config_Maintain(16) = 8224     '08FC
        InitValue_Config_Maintain(17) = 8224     '08FD
        InitValue_Config_Maintain(18) = 8224     '08FE
        InitValue_Config_Maintain(19) = 8224     '08FF
        ''BLOCK1
        InitValue_Config_Maintain(20) = 0      '0900;
        ' BLOCK1 begins at 20 and repeats the first block word for word.
        InitValue_Config_Maintain(21) = 500         '0901;
        InitValue_Config_Maintain(22) = 0      '0902;
        InitValue_Config_Maintain(23) = 450         '0903;
        InitValue_Config_Maintain(24) = 0     '0904;
        InitValue_Config_Maintain(25) = 2         '0905;
        InitValue_Config_Maintain(26) = 0      '0906;
        InitValue_Config_Maintain(27) = 0    '0907;
        InitValue_Config_Maintain(28) = 0      '0908
        InitValue_Config_Maintain(29) = 0      '0909;
        InitValue_Config_Maintain(30) = 8224     '090A;
        InitValue_Config_Maintain(31) = 8224     '090B;
        InitValue_Config_Maintain(32) = 8224     '090C;
        InitValue_Config_Maintain(33) = 8224     '090D
        InitValue_Config_Maintain(34) = 8224     '090E
        InitValue_Config_Maintain(35) = 8224     '090F
        InitValue_Config_Maintain(36) = 8224     '0910
        InitValue_Config_Maintain(37) = 8224     '0911
        InitValue_Config_Maintain(38) = 8224     '0912
        InitValue_Config_Maintain(39) = 8224     '0913
        ''BLOCK2
        InitValue_Config_Maintain(40) = 0      '0914;
        InitValue_Config_Maintain(41) = 500         '0915;
        InitValue_Config_Maintain(42) = 0      '0916;
        InitValue_Config_Maintain(43) = 450         '0917;
        InitValue_Config_Maintain(44) = 0      '0918;
        InitValue_Config_Maintain(45) = 2         '0919;
        InitValue_Config_Maintain(46) = 0      '091A;
        InitValue_Config_Maintain(47) = 0       '091B;
        InitValue_Config_Maintain(48) = 0      '091C
        InitValue_Config_Maintain(49) = 0       '091D;
        InitValue_Config_Maintain(50) = 8224     '091E;
        InitValue_Config_Maintain(51) = 8224     '091F;
        InitValue_Config_Maintain(52) = 8224     '0920;
        InitValue_Config_Maintain(53) = 8224     '0921
        InitValue_Config_Maintain(54) = 8224     '0922
        InitValue_Config_Maintain(55) = 8224     '0923
        InitValue_Config_Maintain(56) = 8224     '0924
        InitValue_Config_Maintain(57) = 8224     '0925
        InitValue_Config_Maintain(58) = 8224     '0926
        InitValue_Config_Maintain(59) = 8224     '0927
        ''BLOCK3
        InitValue_Config_Maintain(60) = 0      '0928;
        ' BLOCK3 begins at 60, so its 500 is at 61 and its 2 at 65.
        InitValue_Config_Maintain(61) = 500         '0929;
        InitValue_Config_Maintain(62) = 0      '092A;
        InitValue_Config_Maintain(63) = 450         '092B;
        InitValue_Config_Maintain(64) = 0      '092C;
        InitValue_Config_Maintain(65) = 2         '092D;
        InitValue_Config_Maintain(66) = 0      '092E;
        InitValue_Config_Maintain(67) = 0       '092F;
        InitValue_Config_Maintain(68) = 0      '0930
        InitValue_Config_Maintain(69) = 0       '0931;
        InitValue_Config_Maintain(70) = 8224     '0932;
        InitValue_Config_Maintain(71) = 8224     '0933;
        InitValue_Config_Maintain(72) = 8224     '0934;
        InitValue_Config_Maintain(73) = 8224     '0935
        InitValue_Config_Maintain(74) = 8224     '0936
        InitValue_Config_Maintain(75) = 8224     '0937
        InitValue_Config_Maintain(76) = 8224     '0938
        InitValue_Config_Maintain(77) = 8224     '0939
        InitValue_Config_Maintain(78) = 8224     '093A
        InitValue_Config_Maintain(79) = 8224     '093B
        ''BLOCK4
        InitValue_Config_Maintain(80) = 0      '093C;
        InitValue_Config_Maintain(81) = 500         '093D;
        InitValue_Config_Maintain(82) = 0      '093E;
        InitValue_Config_Maintain(83) = 450         '093F;
        InitValue_Config_Maintain(84) = 0      '0940;
        InitValue_Config_Maintain(85) = 2         '0941;
        InitValue_Config_Maintain(86) = 0      '0942;
        InitValue_Config_Maintain(87) = 0       '0943;
        InitValue_Config_Maintain(88) = 0      '0944
        InitValue_Config_Maintain(89) = 0       '0945;
        InitValue_Config_Maintain(90) = 8224     '0946;
        InitValue_Config_Maintain(91) = 8224     '0947;
        InitValue_Config_Maintain(92) = 8224     '0948;
        InitValue_Config_Maintain(93) = 8224     '0949
        InitValue_Config_Maintain(94) = 8224     '094A
        InitValue_Config_Maintain(95) = 8224     '094B
        InitValue_Config_Maintain(96) = 8224     '094C
        InitValue_Config_Maintain(97) = 8224     '094D
        InitValue_Config_Maintain(98) = 8224     '094E
        InitValue_Config_Maintain(99) = 8224     '094F
        ''BLOCK5
        InitValue_Config_Maintain(100) = 0      '0950;
        InitValue_Config_Maintain(101) = 500         '0951;
        InitValue_Config_Maintain(102) = 0      '0952;
        InitValue_Config_Maintain(103) = 450         '0953;
        InitValue_Config_Maintain(104) = 0     '0954;
        InitValue_Config_Maintain(105) = 2         '0955;
        InitValue_Config_Maintain(106) = 0      '0956;
        InitValue_Config_Maintain(107) = 0      '0957;
        InitValue_Config_Maintain(108) = 0     '0958
        InitValue_Config_Maintain(109) = 0      '0959;
        InitValue_Config_Maintain(110) = 8224     '095A;
        InitValue_Config_Maintain(111) = 8224     '095B;
        InitValue_Config_Maintain(112) = 8224     '095C;
        InitValue_Config_Maintain(113) = 8224     '095D
        InitValue_Config_Maintain(114) = 8224     '095E
        InitValue_Config_Maintain(115) = 8224     '095F
        InitValue_Config_Maintain(116) = 8224     '0960
        InitValue_Config_Maintain(117) = 8224     '0961
        InitValue_Config_Maintain(118) = 8224     '0962
        InitValue_Config_Maintain(119) = 8224     '0963
        ''BLOCK6
        InitValue_Config_Maintain(120) = 0      '0964;
        ' BLOCK6 begins at 120, so its 450 is at 123.
        InitValue_Config_Maintain(121) = 500         '0965;
        InitValue_Config_Maintain(122) = 0      '0966;
        InitValue_Config_Maintain(123) = 450         '0967;
        InitValue_Config_Maintain(124) = 0      '0968;
        InitValue_Config_Maintain(125) = 2         '0969;
        InitValue_Config_Maintain(126) = 0       '096A;
        InitValue_Config_Maintain(127) = 0       '096B;
        InitValue_Config_Maintain(128) = 0      '096C
        InitValue_Config_Maintain(129) = 0       '096D;
        InitValue_Config_Maintain(130) = 8224     '096E;
        InitValue_Config_Maintain(131) = 8224     '096F;
        InitValue_Config_Maintain(132) = 8224     '0970;
        InitValue_Config_Maintain(133) = 8224     '0971
        InitValue_Config_Maintain(134) = 8224     '0972
        InitValue_Config_Maintain(135) = 8224     '0973
        InitValue_Config_Maintain(136) = 8224     '0974
        InitValue_Config_Maintain(137) = 8224     '0975
        InitValue_Config_Maintain(138) = 8224     '0976
        InitValue_Config_Maintain(139) = 8224     '0977
        ''BLOCK7
        InitValue_Config_Maintain(140) = 0      '0978;
        InitValue_Config_Maintain(141) = 500         '0979;
        InitValue_Config_Maintain(142) = 0      '097A;
        InitValue_Config_Maintain(143) = 450         '097B;
        InitValue_Config_Maintain(144) = 0      '097C;
        InitValue_Config_Maintain(145) = 2         '097D;
        InitValue_Config_Maintain(146) = 0      '097E;
        InitValue_Config_Maintain(147) = 0       '097F;
        InitValue_Config_Maintain(148) = 0      '0980
        InitValue_Config_Maintain(149) = 0       '0981;
        InitValue_Config_Maintain(150) = 8224     '0982;
        InitValue_Config_Maintain(151) = 8224     '0983;
        InitValue_Config_Maintain(152) = 8224     '0984;
        InitValue_Config_Maintain(153) = 8224     '0985
        InitValue_Config_Maintain(154) = 8224     '0986
        InitValue_Config_Maintain(155) = 8224     '0987
        InitValue_Config_Maintain(156) = 8224     '0988
        InitValue_Config_Maintain(157) = 8224     '0989
        InitValue_Config_Maintain(158) = 8224     '098A
        ' The BLOCK8 label sits at the end of this line's note. BLOCK8 still begins at the next
        ' index, 160.
        InitValue_Config_Maintain(159) = 8224     '098B'BLOCK8
        InitValue_Config_Maintain(160) = 0      '098C;
        InitValue_Config_Maintain(161) = 500         '098D;
        InitValue_Config_Maintain(162) = 0     '098E;
        InitValue_Config_Maintain(163) = 450         '098F;
        InitValue_Config_Maintain(164) = 0      '0990;
        InitValue_Config_Maintain(165) = 2         '0991;
        InitValue_Config_Maintain(166) = 0      '0992;
        InitValue_Config_Maintain(167) = 0       '0993;
        InitValue_Config_Maintain(168) = 0      '0994
        InitValue_Config_Maintain(169) = 0       '0995;
        InitValue_Config_Maintain(170) = 8224     '0996;
        InitValue_Config_Maintain(171) = 8224     '0997;
        InitValue_Config_Maintain(172) = 8224     '0998;
        InitValue_Config_Maintain(173) = 8224     '0999
        InitValue_Config_Maintain(174) = 8224     '099A
        InitValue_Config_Maintain(175) = 8224     '099B
        InitValue_Config_Maintain(176) = 8224     '099C
        InitValue_Config_Maintain(177) = 8224     '099D
        InitValue_Config_Maintain(178) = 8224     '099E
        ' The BLOCK9 label likewise trails this note. BLOCK9 begins at 180, and its first note
        ' reads 99C.
        InitValue_Config_Maintain(179) = 8224     '099F'BLOCK9
        InitValue_Config_Maintain(180) = 0      '99C;
        InitValue_Config_Maintain(181) = 500        '099D;
        InitValue_Config_Maintain(182) = 0      '099E;
        InitValue_Config_Maintain(183) = 450        '099F;
        InitValue_Config_Maintain(184) = 0      '09A0;
        InitValue_Config_Maintain(185) = 2         '09A1;
        InitValue_Config_Maintain(186) = 0      '09A2;
        InitValue_Config_Maintain(187) = 0       '09A3;
        InitValue_Config_Maintain(188) = 0      '09A4
        InitValue_Config_Maintain(189) = 0       '09A5;
        InitValue_Config_Maintain(190) = 8224     '09A6;
        InitValue_Config_Maintain(191) = 8224     '09A7;
        InitValue_Config_Maintain(192) = 8224     '09A8;
        InitValue_Config_Maintain(193) = 8224     '09A9
        InitValue_Config_Maintain(194) = 8224     '09AA
        InitValue_Config_Maintain(195) = 8224     '09AB
        InitValue_Config_Maintain(196) = 8224     '09AC
        InitValue_Config_Maintain(197) = 8224     '09AD
        InitValue_Config_Maintain(198) = 8224     '09AE
        ' 199 is the last Maintain index, matching the 200 passed to its BigConfig.
        InitValue_Config_Maintain(199) = 8224     '09AF
        ''''''''''''''''''''''''''''''''''''Config Compressor========================================15=========================
        InitValue_Config_Compressor(0) = 0           '08EA；
        ' The array holds six words, indices 0 to 5, and the count passed to its BigConfig is 6.
        ' Adding a word means raising the array's upper bound and that count together.
        InitValue_Config_Compressor(1) = 90           '08EB；
        InitValue_Config_Compressor(2) = 70           '08EC；
        InitValue_Config_Compressor(3) = 5           '08ED
        InitValue_Config_Compressor(4) = 30           '08EE；
        ' Index 5 holds 700, the largest Compressor default. Indices 1 to 4 hold 90, 70, 5 and 30.
        InitValue_Config_Compressor(5) = 700           '08EF；

        ''init SelectConfig config=========================================================================================
        '=============================================================================================================================
        For j As Integer = 0 To 2
            ' j runs 0, 1, 2 with a stride of 12, so the same eight defaults land at 0–7, 12–19
            ' and 24–31. For example, when j = 2 the 640 at offset 7 goes to index 31.
            InitValue_Config_SelectConfig(0 + j * 12) = 0               '08E00  Config Engine 0830
            ' These values are literals and are not read from InitValue_Config_Engine. Changing an
            ' Engine default above leaves the selectable sets unchanged, even where a note names
            ' that Engine address.
            InitValue_Config_SelectConfig(1 + j * 12) = 2200            '08E01  Config Engine 0834
            InitValue_Config_SelectConfig(2 + j * 12) = 700             '08E02  Config Engine 0861
            InitValue_Config_SelectConfig(3 + j * 12) = 700             '08E03  Config Engine 0862
            ' Offsets 4, 5 and 6 hold 600, 700 and 700. Offsets 2 and 3 both hold 700.
            InitValue_Config_SelectConfig(4 + j * 12) = 600             '08E04  Config Engine 0842
            InitValue_Config_SelectConfig(5 + j * 12) = 700             '08E05  Config Engine 0843
            InitValue_Config_SelectConfig(6 + j * 12) = 700             '08E06  Config Engine 0844
            ' Offsets 8 to 11 of each 12-word set (8–11, 20–23, 32–35) and indices 36 to 49 are
            ' never written by the loop.
            InitValue_Config_SelectConfig(7 + j * 12) = 640             '08E07  Config Engine 0868
        Next
        '===================================================================================================================================
        BigConfig_Timer = New BigConfig(InitValue_Config_Timer, Addr_Config_Timer, 30, "Timer")
        ' Each call passes a filled array, an Addr_Config_ constant, a word count and a label. In
        ' all nine calls the count equals the array's length (30, 100, 50, 353, 75, 86, 50, 200,
        ' 6), so resizing an array means updating its declaration and this argument together.
        BigConfig_Engine = New BigConfig(InitValue_Config_Engine, Addr_Config_Engine, 100, "Engine")
        BigConfig_Module = New BigConfig(InitValue_Config_Module, Addr_Config_Module, 50, "Module")
        ' Sensor passes 353: six 50-word groups plus the 53-word run.
        BigConfig_Sensor = New BigConfig(InitValue_Config_Sensor, Addr_Config_Sensor, 353, "Sensor")

        ' Input passes 75: five groups of 15.
        BigConfig_Input = New BigConfig(InitValue_Config_Input, Addr_Config_Input, 75, "Input")
        BigConfig_Output = New BigConfig(InitValue_Config_Output, Addr_Config_Output, 86, "Output")
        ' SelectConfig passes the full 50, although the loop writes only 24 of those words.
        BigConfig_SelectConfig = New BigConfig(InitValue_Config_SelectConfig, Addr_Config_SelectConfig, 50, "SelectConfig")
        BigConfig_Maintain = New BigConfig(InitValue_Config_Maintain, Addr_Config_Maintain, 200, "Maintain")
        ' This is the last statement in SetInitvalue. Every array and every Config_string label
        ' has been written by the time this constructor runs.
        BigConfig_Compressor = New BigConfig(InitValue_Config_Compressor, Addr_Config_Compressor, 6, "Compressor")
    End Sub
End Module
