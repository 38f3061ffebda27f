''' <summary>
''' Holds the default word arrays for each configuration block. SetInitvalue overwrites every word
''' it names and replaces all BigConfig objects on each call, so any edits made to these public
''' arrays before a call are lost. Words it does not name keep their current value, which is zero on
''' the first call.
''' </summary>
Module InitValue_ACC4100
    ''' <summary>
    ''' A VB array declaration gives the upper bound, not the length, so Timer(16) holds 17 words (0
    ''' to 16). Each block here is sized that way, and its length is passed as the count when the
    ''' block is wrapped below. Every element is UInt16, so a default must lie between 0 and 65535.
    ''' A constant outside that range is rejected at compile time.
    ''' </summary>
    Public InitValue_Config_Timer(16) As UInt16
    Public InitValue_Config_Engine(59) As UInt16
    Public InitValue_Config_Module(29) As UInt16
    Public InitValue_Config_Sensor(399) As UInt16
    Public InitValue_Config_Input(74) As UInt16
    Public InitValue_Config_Output(85) As UInt16
    Public InitValue_Config_Maintenance(119) As UInt16
    Public InitValue_Config_Maintain(199) As UInt16
    Public InitValue_Config_Compressor(13) As UInt16
    Public InitValue_Config_RDPressCurve(51) As UInt16
    ''' <summary>
    ''' Only indices 0 to 18 of this 21-word array are assigned in SetInitvalue. Indices 19 and 20
    ''' keep whatever value they already hold.
    ''' </summary>
    Public InitValue_Config_EngineKZ(20) As UInt16



    ''' <summary>
    ''' 所有控制配置项的初始化
    ''' </summary>
    ''' <remarks></remarks> 
    Public Sub SetInitvalue()

        '定时器配置的初始化===========================================================
        InitValue_Config_Timer(0) = 1  '开机是否需要声光报警 0:不需要, 1:需要
        InitValue_Config_Timer(1) = 1  '电压单位 0:KV, 1:V
        InitValue_Config_Timer(2) = 0  '是否显示服务信息 0:不显示, 1:显示
        InitValue_Config_Timer(3) = 1  '新发电机标记 0: 新发电机，1: 旧的发电机 用于判断停机电压一致性
        InitValue_Config_Timer(4) = 8  '同步制冷制热线圈电流阀值 默认8A
        InitValue_Config_Timer(5) = 10   '制冷用于判断运行状态模式时间 默认10s
        InitValue_Config_Timer(6) = 10   '制热用于判断运行状态模式时间 默认10s
        InitValue_Config_Timer(7) = 10   '电喷类型电流阀值 默认10A
        InitValue_Config_Timer(8) = 0   '保留屏蔽数字量(24小时定时启动位)
        InitValue_Config_Timer(9) = 0   '保留屏蔽数字量
        InitValue_Config_Timer(10) = 10   '燃气发电机低水箱延时 默认10s
        InitValue_Config_Timer(11) = 20   '燃气发电机高水箱延时 默认20s
        InitValue_Config_Timer(12) = 0   ' 保留
        InitValue_Config_Timer(13) = 0   ' 保留
        InitValue_Config_Timer(14) = 0   ' 保留
        InitValue_Config_Timer(15) = 2   '保留
        InitValue_Config_Timer(16) = 0   ' 保留

        '发动机参数=================================================================
        InitValue_Config_Engine(0) = 34         '过载保护常数
        InitValue_Config_Engine(1) = 0        '软件版本号
        InitValue_Config_Engine(2) = 904     '发电机额定电压
        InitValue_Config_Engine(3) = 1180     '发电机额定电压
        InitValue_Config_Engine(4) = 2200    '发电机额定电压
        InitValue_Config_Engine(5) = 5     '过流最少时间
        InitValue_Config_Engine(6) = 0     '交流点火模式
        InitValue_Config_Engine(7) = 1     '发电机额定功率
        InitValue_Config_Engine(8) = 1140     '发电机额定容量
        InitValue_Config_Engine(9) = 2     '发电机的实际频率
        InitValue_Config_Engine(10) = 0     '发电机的实际功率
        InitValue_Config_Engine(11) = 500     '发电机电容量
        InitValue_Config_Engine(12) = 3     '发电机电流变换器的变比
        InitValue_Config_Engine(13) = 1     '发电机电压的变比
        InitValue_Config_Engine(14) = 1100    '电网额定电压	1100.0V
        InitValue_Config_Engine(15) = 1080     '发电机额定功率
        InitValue_Config_Engine(16) = 5    '负载尖峰时间
        InitValue_Config_Engine(17) = 0     '未经同意运行
        InitValue_Config_Engine(18) = 550    '闭合同步时间
        InitValue_Config_Engine(19) = 600     '加载降载时间
        InitValue_Config_Engine(20) = 5     '控制周期
        InitValue_Config_Engine(21) = 240     '初始设定
        InitValue_Config_Engine(22) = 1     '设定值禁止
        InitValue_Config_Engine(23) = 120     '上极值
        InitValue_Config_Engine(24) = 115    '下极值
        InitValue_Config_Engine(25) = 60     '时间
        InitValue_Config_Engine(26) = 1     '允许的使能
        InitValue_Config_Engine(27) = 85     '上极值
        InitValue_Config_Engine(28) = 90   '下极值
        InitValue_Config_Engine(29) = 60    '时间
        InitValue_Config_Engine(30) = 1    '允许的使能
        InitValue_Config_Engine(31) = 80  '上极值
        InitValue_Config_Engine(32) = 100    '下极值
        InitValue_Config_Engine(33) = 10     '调节器速度
        InitValue_Config_Engine(34) = 3     '发动机脉冲的数量
        InitValue_Config_Engine(35) = 2     '最小对起动器的接通
        InitValue_Config_Engine(36) = 0    '在起动器交换机上作用一路电阻
        InitValue_Config_Engine(37) = 24     '参数58的确认时间
        InitValue_Config_Engine(38) = 200     '关闭发动机电压
        InitValue_Config_Engine(39) = 0    '发动机满载的运行时间
        InitValue_Config_Engine(40) = 180     '供油系统设定值
        InitValue_Config_Engine(41) = 1     '发动机在额定频率下运行的最小时间
        InitValue_Config_Engine(42) = 70     '同步时过载保护增益
        InitValue_Config_Engine(43) = 0     '无载保温阀值
        InitValue_Config_Engine(44) = 0     '模拟量继电器输出设置的点数  
        InitValue_Config_Engine(45) = 0     '无载保温速度
        InitValue_Config_Engine(46) = 0     '无载保温速度保持时间
        InitValue_Config_Engine(47) = 150    '开机油压上限
        InitValue_Config_Engine(48) = 30   '开机油压下限
        InitValue_Config_Engine(49) = 700    '开机电压上限
        InitValue_Config_Engine(50) = 600    '开机电压下限
        InitValue_Config_Engine(51) = 2     '待机时是否允许调速
        InitValue_Config_Engine(52) = 5     '油压检测时间
        InitValue_Config_Engine(53) = 0     '供油残量过低时故障清除
        InitValue_Config_Engine(54) = 90     '孤岛/同步投入
        InitValue_Config_Engine(55) = 100     '闭合同步键 / 卸载键
        InitValue_Config_Engine(56) = 70     '加载功率
        InitValue_Config_Engine(57) = 3     '性能报告的时间段
        InitValue_Config_Engine(58) = 0     '以百分比功率基数
        InitValue_Config_Engine(59) = 50     '过负荷值

        '标准模块配置项30个-----------------------------------------------------
        InitValue_Config_Module(0) = 0   '选择RS232
        InitValue_Config_Module(1) = 1   '提示语言的选择
        InitValue_Config_Module(2) = 0   '年，月，日
        InitValue_Config_Module(3) = 1234   '密码
        InitValue_Config_Module(4) = 0    '输出继电器连接到互锁
        InitValue_Config_Module(5) = 5    '发电机故障延时
        InitValue_Config_Module(6) = 5   '机组故障时间延迟
        InitValue_Config_Module(7) = 5   '燃气发电机端子故障延迟
        InitValue_Config_Module(8) = 0    '通用开关量扩展模块 1 模拟量扩展配置阀值
        InitValue_Config_Module(9) = 1234    '功能扩展模块 1 的密码
        InitValue_Config_Module(10) = 0    '功能扩展模块1 模拟量扩展开路
        InitValue_Config_Module(11) = 2200    '功能扩展模块1 模拟量扩展上限
        InitValue_Config_Module(12) = 70     '功能扩展模块1 模拟量扩展上限延时
        InitValue_Config_Module(13) = 700    '功能扩展模块1 模拟量扩展上限-2
        InitValue_Config_Module(14) = 600    '功能扩展模块1 模拟量扩展上限-2延时
        ' Extension modules 1, 2 and 3 each get a five-word group (10 to 14, 15 to 19, 20 to 24)
        ' with the same values: 0, 2200, 70, 700, 600. Module 1 also has words 8 and 9 before its
        ' group.
        InitValue_Config_Module(15) = 0    '功能扩展模块2 模拟量扩展输入(未开放)
        InitValue_Config_Module(16) = 2200    '功能扩展模块2 模拟量扩展上限
        InitValue_Config_Module(17) = 70     '功能扩展模块2 模拟量扩展上限延时
        InitValue_Config_Module(18) = 700    '功能扩展模块2 模拟量扩展上限-2
        InitValue_Config_Module(19) = 600    '功能扩展模块2 模拟量扩展上限-2延时
        InitValue_Config_Module(20) = 0    '功能扩展模块3 模拟量扩展输入(未开放)
        InitValue_Config_Module(21) = 2200    '功能扩展模块3 模拟量扩展上限
        InitValue_Config_Module(22) = 70     '功能扩展模块3 模拟量扩展上限延时
        InitValue_Config_Module(23) = 700    '功能扩展模块3 模拟量扩展上限-2
        InitValue_Config_Module(24) = 600    '功能扩展模块3 模拟量扩展上限-2延时
        '以下为50-59组态为数字，模拟或者阀值
        InitValue_Config_Module(25) = 70     'P50开机电池电压上限
        InitValue_Config_Module(26) = 70     'P51开机电池电压下限
        InitValue_Config_Module(27) = 70     'P52待机电池电压上限
        InitValue_Config_Module(28) = 70     'P53待机电池电压下限
        InitValue_Config_Module(29) = 0     'P54燃气发电机阀值1(数字量：0:U 1:g/h m3/h kg/hk 2:B)



        '传感器模块配置项400个----------------------------------
        InitValue_Config_Sensor(0) = 1       ' 传感器1:数字量输入
        ' The 400 sensor words go by position, not by the labels in the trailing comments. Words 0
        ' to 43 form one 44-word group. Words 44 to 51 sit outside any group. Seven more 44-word
        ' groups start at 52, 96, 140, 184, 228, 272 and 316. Words 360 to 399 form a 40-word
        ' tail. The total is 44 + 8 + 7 × 44 + 40 = 400.
        InitValue_Config_Sensor(1) = 9       ' 传感器1:停机
        InitValue_Config_Sensor(2) = 0       ' 传感器1:阀值1
        InitValue_Config_Sensor(3) = 0       ' 传感器1:阀值2
        InitValue_Config_Sensor(4) = 1       ' 传感器2:数字量输入
        InitValue_Config_Sensor(5) = 98      ' 传感器2:停机-    98
        InitValue_Config_Sensor(6) = 3       ' 传感器2:数字量输入
        InitValue_Config_Sensor(7) = 0       ' 传感器2:阀值1
        InitValue_Config_Sensor(8) = 0       ' 传感器2:阀值2
        InitValue_Config_Sensor(9) = 0       ' 传感器 3:选择,
        InitValue_Config_Sensor(10) = 1      ' 传感器3:数字量输入
        InitValue_Config_Sensor(11) = 95     ' 传感器3:停机 -   95
        InitValue_Config_Sensor(12) = 93     ' 传感器3:选择,
        InitValue_Config_Sensor(13) = 5      ' 传感器3:选择,
        InitValue_Config_Sensor(14) = 0      ' 传感器3:阀值1
        InitValue_Config_Sensor(15) = 70     ' 传感器3:阀值2
        InitValue_Config_Sensor(16) = 75     ' 传感器3:选择,
        InitValue_Config_Sensor(17) = 5      ' 传感器3:选择,
        ' From offset 18 in each 44-word group come two runs of eight words and then ten filler
        ' words. Here the runs are 10 to 80 at words 18 to 25 and 26 to 33, and the filler is at
        ' words 34 to 43. Moving any word shifts every later position the device reads.
        InitValue_Config_Sensor(18) = 10     ' 传感器3:延时 模拟量 停机
        InitValue_Config_Sensor(19) = 20     ' 传感器3:延时
        InitValue_Config_Sensor(20) = 30     ' 传感器3:延时
        InitValue_Config_Sensor(21) = 40     ' 传感器3:延时
        InitValue_Config_Sensor(22) = 50     ' 传感器3:延时
        InitValue_Config_Sensor(23) = 60     ' 传感器3:延时
        InitValue_Config_Sensor(24) = 70     ' 传感器3:延时
        InitValue_Config_Sensor(25) = 80     ' 传感器3:延时
        InitValue_Config_Sensor(26) = 10     ' 传感器3:选择,
        InitValue_Config_Sensor(27) = 20     ' 传感器3:选择,
        InitValue_Config_Sensor(28) = 30     ' 传感器3:选择,
        InitValue_Config_Sensor(29) = 40     ' 传感器3:选择,
        InitValue_Config_Sensor(30) = 50     ' 传感器3:选择,
        InitValue_Config_Sensor(31) = 60     ' 传感器3:选择,
        InitValue_Config_Sensor(32) = 70     ' 传感器3:选择,
        InitValue_Config_Sensor(33) = 80     ' 传感器3:选择,
        ' 8224 is the same value as &H2020, which the Maintenance block writes in hex for its
        ' filler words. Each 44-word group ends with ten of these.
        InitValue_Config_Sensor(34) = 8224       ' 传感器 3:选择,
        InitValue_Config_Sensor(35) = 8224       ' 传感器 3:选择,
        InitValue_Config_Sensor(36) = 8224       ' 传感器 3:选择,
        InitValue_Config_Sensor(37) = 8224       ' 传感器 3:选择,
        InitValue_Config_Sensor(38) = 8224       ' 传感器 3:选择,
        InitValue_Config_Sensor(39) = 8224       ' 传感器 3:选择,
        InitValue_Config_Sensor(40) = 8224       ' 传感器 3:选择,
        InitValue_Config_Sensor(41) = 8224       ' 传感器 3:选择,
        InitValue_Config_Sensor(42) = 8224       ' 传感器 3:选择,
        InitValue_Config_Sensor(43) = 8224       ' 传感器 3:选择,
        ' Words 44 to 51 come between the first group (0 to 43) and the second (52 to 95). They
        ' follow neither group's layout, so edit them by index.
        InitValue_Config_Sensor(44) = 0       ' 传感器 3:选择,
        InitValue_Config_Sensor(45) = 50      ' 传感器 3:警告
        InitValue_Config_Sensor(46) = 55      ' 传感器 3:警告
        InitValue_Config_Sensor(47) = 60      ' 传感器 3:警告
        InitValue_Config_Sensor(48) = 0       ' 传感器 3:保留的备用
        InitValue_Config_Sensor(49) = 80      ' 传感器 3:保留的备用
        InitValue_Config_Sensor(50) = 75      ' 传感器 3:保留的备用
        InitValue_Config_Sensor(51) = 60      ' 传感器 3:保留的备用
        ' This second 44-word group runs from 52 to 95. Its runs of 10 to 80 sit at 70 to 77 and
        ' 78 to 85 (52 + 18 = 70), and its filler is at 86 to 95.
        InitValue_Config_Sensor(52) = 2     ' 传感器 4:选择,
        InitValue_Config_Sensor(53) = 9     ' 传感器 4:选择,
        InitValue_Config_Sensor(54) = 0     ' 传感器 4:选择,
        InitValue_Config_Sensor(55) = 0     ' 传感器 4:选择,
        InitValue_Config_Sensor(56) = 0     ' 传感器 4:选择,
        InitValue_Config_Sensor(57) = 0     ' 传感器 4:选择,
        InitValue_Config_Sensor(58) = 0     ' 传感器 4:选择,
        InitValue_Config_Sensor(59) = 1     ' 传感器 4:选择,
        InitValue_Config_Sensor(60) = 103     ' 传感器 4:选择,
        InitValue_Config_Sensor(61) = 3     ' 传感器 4:选择,
        InitValue_Config_Sensor(62) = 0     ' 传感器 4:选择,
        InitValue_Config_Sensor(63) = 0     ' 传感器 4:选择,
        InitValue_Config_Sensor(64) = 0     ' 传感器 4:选择,
        InitValue_Config_Sensor(65) = 0     ' 传感器 4:自动-手动
        InitValue_Config_Sensor(66) = 1     ' 传感器 4:选择,
        InitValue_Config_Sensor(67) = 124     ' 传感器 4:选择,
        InitValue_Config_Sensor(68) = 138     ' 传感器 4:选择,
        InitValue_Config_Sensor(69) = 5     ' 传感器 4:选择,
        InitValue_Config_Sensor(70) = 10    ' 传感器 4:选择,
        InitValue_Config_Sensor(71) = 20     ' 传感器 4:选择,
        InitValue_Config_Sensor(72) = 30    ' 传感器 4:选择,
        InitValue_Config_Sensor(73) = 40    ' 传感器 4:选择,
        InitValue_Config_Sensor(74) = 50    ' 传感器 4:选择,
        InitValue_Config_Sensor(75) = 60    ' 传感器 4:选择,
        InitValue_Config_Sensor(76) = 70    ' 传感器 4:选择,
        InitValue_Config_Sensor(77) = 80    ' 传感器 4:选择,
        InitValue_Config_Sensor(78) = 10    ' 传感器 4:选择,
        InitValue_Config_Sensor(79) = 20    ' 传感器 4:选择,
        InitValue_Config_Sensor(80) = 30    ' 传感器 4:选择,
        InitValue_Config_Sensor(81) = 40    ' 传感器 4:选择,
        InitValue_Config_Sensor(82) = 50    ' 传感器 4:选择,
        InitValue_Config_Sensor(83) = 60    ' 传感器 4:选择,
        InitValue_Config_Sensor(84) = 70    ' 传感器 4:选择,
        InitValue_Config_Sensor(85) = 80    ' 传感器 4:选择,
        InitValue_Config_Sensor(86) = 8224       ' 传感器 4:选择,
        InitValue_Config_Sensor(87) = 8224       ' 传感器 4:选择,
        InitValue_Config_Sensor(88) = 8224       ' 传感器 4:选择,
        InitValue_Config_Sensor(89) = 8224       ' 传感器 4:选择,
        InitValue_Config_Sensor(90) = 8224       ' 传感器 4:选择,
        InitValue_Config_Sensor(91) = 8224       ' 传感器 4:选择,
        InitValue_Config_Sensor(92) = 8224       ' 传感器 4:选择,
        InitValue_Config_Sensor(93) = 8224       ' 传感器 4:选择,
        InitValue_Config_Sensor(94) = 8224       ' 传感器 4:选择,
        InitValue_Config_Sensor(95) = 8224       ' 传感器 4:选择,
        ' This group (96 to 139) matches the groups at 184, 228, 272 and 316 in every word except
        ' its first two, which are 5 and 4 here and 0 and 0 there.
        InitValue_Config_Sensor(96) = 5       ' 传感器 4:警告
        InitValue_Config_Sensor(97) = 4       ' 传感器 4:警告
        InitValue_Config_Sensor(98) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(99) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(100) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(101) = 100      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(102) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(103) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(104) = 10     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(105) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(106) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(107) = 90      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(108) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(109) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(110) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(111) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(112) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(113) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(114) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(115) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(116) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(117) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(118) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(119) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(120) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(121) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(122) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(123) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(124) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(125) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(126) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(127) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(128) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(129) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(130) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(131) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(132) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(133) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(134) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(135) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(136) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(137) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(138) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(139) = 8224       ' 传感器 4:保留的备用
        ' The group at 140 to 183 keeps the same positions as the others but holds different
        ' values. Offset 18 (word 158) is 40 followed by seven words of 200. Offset 26 (word 166)
        ' is 0 followed by seven words of 2500.
        InitValue_Config_Sensor(140) = 4       ' 传感器 4:警告
        InitValue_Config_Sensor(141) = 2       ' 传感器 4:警告
        InitValue_Config_Sensor(142) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(143) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(144) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(145) = 6000      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(146) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(147) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(148) = 100     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(149) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(150) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(151) = 5000      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(152) = 4500      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(153) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(154) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(155) = 200      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(156) = 300      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(157) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(158) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(159) = 200      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(160) = 200      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(161) = 200      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(162) = 200      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(163) = 200      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(164) = 200      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(165) = 200      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(166) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(167) = 2500      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(168) = 2500      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(169) = 2500      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(170) = 2500      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(171) = 2500      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(172) = 2500      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(173) = 2500      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(174) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(175) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(176) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(177) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(178) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(179) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(180) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(181) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(182) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(183) = 8224       ' 传感器 4:保留的备用
        ' The groups starting at 184, 228, 272 and 316 are identical word for word. An index
        ' inside one of them maps to the others by adding or subtracting a multiple of 44. For
        ' example, word 189 corresponds to 233, 277 and 321.
        InitValue_Config_Sensor(184) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(185) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(186) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(187) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(188) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(189) = 100      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(190) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(191) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(192) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(193) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(194) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(195) = 90      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(196) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(197) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(198) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(199) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(200) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(201) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(202) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(203) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(204) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(205) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(206) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(207) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(208) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(209) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(210) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(211) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(212) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(213) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(214) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(215) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(216) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(217) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(218) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(219) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(220) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(221) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(222) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(223) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(224) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(225) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(226) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(227) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(228) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(229) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(230) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(231) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(232) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(233) = 100      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(234) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(235) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(236) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(237) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(238) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(239) = 90      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(240) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(241) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(242) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(243) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(244) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(245) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(246) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(247) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(248) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(249) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(250) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(251) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(252) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(253) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(254) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(255) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(256) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(257) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(258) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(259) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(260) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(261) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(262) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(263) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(264) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(265) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(266) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(267) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(268) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(269) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(270) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(271) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(272) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(273) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(274) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(275) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(276) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(277) = 100      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(278) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(279) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(280) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(281) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(282) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(283) = 90      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(284) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(285) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(286) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(287) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(288) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(289) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(290) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(291) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(292) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(293) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(294) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(295) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(296) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(297) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(298) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(299) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(300) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(301) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(302) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(303) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(304) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(305) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(306) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(307) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(308) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(309) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(310) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(311) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(312) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(313) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(314) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(315) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(316) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(317) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(318) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(319) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(320) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(321) = 100      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(322) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(323) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(324) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(325) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(326) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(327) = 90      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(328) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(329) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(330) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(331) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(332) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(333) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(334) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(335) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(336) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(337) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(338) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(339) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(340) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(341) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(342) = 10      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(343) = 20      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(344) = 30      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(345) = 40      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(346) = 50      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(347) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(348) = 70      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(349) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(350) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(351) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(352) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(353) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(354) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(355) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(356) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(357) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(358) = 8224       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(359) = 8224       ' 传感器 4:保留的备用
        ' The last 40 words (360 to 399) are not a 44-word group and have no filler run, so each
        ' index here is its own setting.
        InitValue_Config_Sensor(360) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(361) = 0       ' 传感器 4:保留的备用
        InitValue_Config_Sensor(362) = 10     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(363) = 80     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(364) = 60     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(365) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(366) = 1000     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(367) = 0    ' 传感器 4:保留的备用
        InitValue_Config_Sensor(368) = 1234    ' 传感器 4:保留的备用
        InitValue_Config_Sensor(369) = 0     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(370) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(371) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(372) = 1000     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(373) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(374) = 1100     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(375) = 900      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(376) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(377) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(378) = 1200     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(379) = 5      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(380) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(381) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(382) = 75      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(383) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(384) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(385) = 80      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(386) = 75      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(387) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(388) = 300      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(389) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(390) = 0      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(391) = 60      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(392) = 9999      ' 传感器 4:保留的备用
        InitValue_Config_Sensor(393) = 1    ' 传感器 4:保留的备用
        ' 65535 is the largest value a UInt16 word can hold.
        InitValue_Config_Sensor(394) = 65535    ' 传感器 4:保留的备用
        InitValue_Config_Sensor(395) = 65535     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(396) = 0    ' 传感器 4:保留的备用
        InitValue_Config_Sensor(397) = 1    ' 传感器 4:保留的备用
        InitValue_Config_Sensor(398) = 2     ' 传感器 4:保留的备用
        InitValue_Config_Sensor(399) = 3    ' 传感器 4:保留的备用

        '数字量输入配置项每个15个-------------------------------------------------
        InitValue_Config_Input(0) = 3     '燃料/密封/水 泵切换
        ' The input block is five inputs of 15 words each (5 × 15 = 75). Input n starts at word (n
        ' − 1) × 15, so input 4 starts at 45. Offsets 0 to 4 are settings and offsets 5 to 14 are
        ' 8224 filler.
        InitValue_Config_Input(1) = 0     '内容日期选择
        InitValue_Config_Input(2) = 0     '输入方式
        InitValue_Config_Input(3) = 0     '备用
        InitValue_Config_Input(4) = 20     '开关量延时
        InitValue_Config_Input(5) = 8224       ' 
        InitValue_Config_Input(6) = 8224       ' 
        InitValue_Config_Input(7) = 8224       ' 
        InitValue_Config_Input(8) = 8224       ' 
        InitValue_Config_Input(9) = 8224       ' 
        InitValue_Config_Input(10) = 8224       ' 
        InitValue_Config_Input(11) = 8224       ' 
        InitValue_Config_Input(12) = 8224       ' 
        InitValue_Config_Input(13) = 8224       ' 
        InitValue_Config_Input(14) = 8224       ' 
        InitValue_Config_Input(15) = 26     '燃料/密封/水 泵切换
        InitValue_Config_Input(16) = 0     '内容日期选择
        InitValue_Config_Input(17) = 0     '输入方式
        InitValue_Config_Input(18) = 0     '备用
        InitValue_Config_Input(19) = 20     '开关量延时
        InitValue_Config_Input(20) = 8224       ' 
        InitValue_Config_Input(21) = 8224       ' 
        InitValue_Config_Input(22) = 8224       ' 
        InitValue_Config_Input(23) = 8224       ' 
        InitValue_Config_Input(24) = 8224       ' 
        InitValue_Config_Input(25) = 8224       ' 
        InitValue_Config_Input(26) = 8224       ' 
        InitValue_Config_Input(27) = 8224       ' 
        InitValue_Config_Input(28) = 8224       ' 
        InitValue_Config_Input(29) = 8224       ' 
        InitValue_Config_Input(30) = 27     '燃料/密封/水 泵切换
        InitValue_Config_Input(31) = 0     '内容日期选择
        InitValue_Config_Input(32) = 0     '输入方式
        InitValue_Config_Input(33) = 0     '备用
        InitValue_Config_Input(34) = 20     '开关量延时
        InitValue_Config_Input(35) = 8224       ' 
        InitValue_Config_Input(36) = 8224       ' 
        InitValue_Config_Input(37) = 8224       ' 
        InitValue_Config_Input(38) = 8224       ' 
        InitValue_Config_Input(39) = 8224       ' 
        InitValue_Config_Input(40) = 8224       ' 
        InitValue_Config_Input(41) = 8224       ' 
        InitValue_Config_Input(42) = 8224       ' 
        InitValue_Config_Input(43) = 8224       ' 
        InitValue_Config_Input(44) = 8224       ' 
        InitValue_Config_Input(45) = 0     '燃料/密封/水 泵切换
        InitValue_Config_Input(46) = 0     '内容日期选择
        InitValue_Config_Input(47) = 2     '输入方式
        InitValue_Config_Input(48) = 0    '备用
        InitValue_Config_Input(49) = 20     '开关量延时
        InitValue_Config_Input(50) = 8224       ' 
        InitValue_Config_Input(51) = 8224       ' 
        InitValue_Config_Input(52) = 8224       ' 
        InitValue_Config_Input(53) = 8224       ' 
        InitValue_Config_Input(54) = 8224       ' 
        InitValue_Config_Input(55) = 8224       ' 
        InitValue_Config_Input(56) = 8224       ' 
        InitValue_Config_Input(57) = 8224       ' 
        InitValue_Config_Input(58) = 8224       ' 
        InitValue_Config_Input(59) = 8224       ' 
        InitValue_Config_Input(60) = 0     '燃料/密封/水 泵切换
        InitValue_Config_Input(61) = 0     '内容日期选择
        InitValue_Config_Input(62) = 2     '输入方式
        InitValue_Config_Input(63) = 1     '备用
        InitValue_Config_Input(64) = 20     '开关量延时
        InitValue_Config_Input(65) = 8224     ' 
        InitValue_Config_Input(66) = 8224     ' 
        InitValue_Config_Input(67) = 8224     ' 
        InitValue_Config_Input(68) = 8224     ' 
        InitValue_Config_Input(69) = 8224     ' 
        InitValue_Config_Input(70) = 8224     ' 
        InitValue_Config_Input(71) = 8224     ' 
        InitValue_Config_Input(72) = 8224     ' 
        InitValue_Config_Input(73) = 8224     ' 
        InitValue_Config_Input(74) = 8224     ' 

        '数字量输入名称显示
        Config_string.传感器3字符串 = ""
        ' Display names are emptied on every call together with the numeric defaults. Names from
        ' an earlier load therefore do not stay once defaults are applied.
        Config_string.传感器4字符串 = ""
        Config_string.传感器5字符串 = ""
        Config_string.传感器6字符串 = ""
        Config_string.传感器7字符串 = ""
        Config_string.传感器8字符串 = ""

        Config_string.开关量输入口1显示字符串 = ""
        Config_string.开关量输入口2显示字符串 = ""
        Config_string.开关量输入口3显示字符串 = ""
        Config_string.开关量输入口4显示字符串 = ""
        Config_string.开关量输入口5显示字符串 = ""
        '数字量输出配置项------------------------------------------------------
        InitValue_Config_Output(0) = 0     '输出内容
        ' Words 0 to 13 are seven pairs. The even word is the content word, set to 0, and the odd
        ' word holds a code (29, 28, 30, 26, 39, 42, 0). Words 14 to 85 are twelve six-word
        ' groups, all zero, for a total of 14 + 12 × 6 = 86.
        InitValue_Config_Output(1) = 29     '停止7
        InitValue_Config_Output(2) = 0     '输出内容
        InitValue_Config_Output(3) = 28     '停止6
        InitValue_Config_Output(4) = 0     '输出内容
        InitValue_Config_Output(5) = 30     '停止8
        InitValue_Config_Output(6) = 0     '输出内容
        InitValue_Config_Output(7) = 26     '停止4
        InitValue_Config_Output(8) = 0     '输出内容
        InitValue_Config_Output(9) = 39     '停止5
        InitValue_Config_Output(10) = 0     '输出内容
        InitValue_Config_Output(11) = 42     '费城
        InitValue_Config_Output(12) = 0     '输出内容
        InitValue_Config_Output(13) = 0     '停止2
        InitValue_Config_Output(14) = 0     '输出内容
        InitValue_Config_Output(15) = 0     '输出继电器到N.C.
        InitValue_Config_Output(16) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(17) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(18) = 0     '输出继电器输出3
        InitValue_Config_Output(19) = 0     '输出继电器输出
        InitValue_Config_Output(20) = 0     '输出内容
        InitValue_Config_Output(21) = 0     '输出继电器到N.C.
        InitValue_Config_Output(22) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(23) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(24) = 0     '输出继电器输出3
        InitValue_Config_Output(25) = 0     '输出继电器输出
        InitValue_Config_Output(26) = 0     '输出内容
        InitValue_Config_Output(27) = 0     '输出继电器到N.C.
        InitValue_Config_Output(28) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(29) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(30) = 0     '输出继电器输出3
        InitValue_Config_Output(31) = 0     '输出继电器输出
        InitValue_Config_Output(32) = 0     '输出内容
        InitValue_Config_Output(33) = 0     '输出继电器到N.C.
        InitValue_Config_Output(34) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(35) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(36) = 0     '输出继电器输出3
        InitValue_Config_Output(37) = 0     '输出继电器输出
        InitValue_Config_Output(38) = 0     '输出内容
        InitValue_Config_Output(39) = 0     '输出继电器到N.C.
        InitValue_Config_Output(40) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(41) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(42) = 0     '输出继电器输出3
        InitValue_Config_Output(43) = 0     '输出继电器输出
        InitValue_Config_Output(44) = 0     '输出内容
        InitValue_Config_Output(45) = 0     '输出继电器到N.C.
        InitValue_Config_Output(46) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(47) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(48) = 0     '输出继电器输出3
        InitValue_Config_Output(49) = 0     '输出继电器输出
        InitValue_Config_Output(50) = 0     '输出内容
        InitValue_Config_Output(51) = 0     '输出继电器到N.C.
        InitValue_Config_Output(52) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(53) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(54) = 0     '输出继电器输出3
        InitValue_Config_Output(55) = 0     '输出继电器输出
        InitValue_Config_Output(56) = 0     '输出内容
        InitValue_Config_Output(57) = 0     '输出继电器到N.C.
        InitValue_Config_Output(58) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(59) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(60) = 0     '输出继电器输出3
        InitValue_Config_Output(61) = 0     '输出继电器输出
        InitValue_Config_Output(62) = 0     '输出内容
        InitValue_Config_Output(63) = 0     '输出继电器到N.C.
        InitValue_Config_Output(64) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(65) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(66) = 0     '输出继电器输出3
        InitValue_Config_Output(67) = 0     '输出继电器输出
        InitValue_Config_Output(68) = 0     '输出内容
        InitValue_Config_Output(69) = 0     '输出继电器到N.C.
        InitValue_Config_Output(70) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(71) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(72) = 0     '输出继电器输出3
        InitValue_Config_Output(73) = 0     '输出继电器输出
        InitValue_Config_Output(74) = 0     '输出内容
        InitValue_Config_Output(75) = 0     '输出继电器到N.C.
        InitValue_Config_Output(76) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(77) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(78) = 0     '输出继电器输出3
        InitValue_Config_Output(79) = 0     '输出继电器输出
        InitValue_Config_Output(80) = 0     '输出内容
        InitValue_Config_Output(81) = 0     '输出继电器到N.C.
        InitValue_Config_Output(82) = 0     '输出操作到 N.C. 阶段2
        InitValue_Config_Output(83) = 0     '激活约束条件即使输出继电器到N.O.0
        InitValue_Config_Output(84) = 0     '输出继电器输出3
        InitValue_Config_Output(85) = 0     '输出继电器输出

        '保养项 每个20个参数----------项有10个字节，保养时间开机是高字节1-255，低8个字节是保养时间单位1:秒2:分钟3:小时4:天5:月6:年
        '保养项1 机油
        InitValue_Config_Maintenance(0) = &H0 '2进制取高位，有效值1字节，第1个字节1-255，第2个字节1秒2分钟3小时4天5月6年
        ' The Maintenance block holds six items of 20 words (6 × 20 = 120), and item n starts at
        ' (n − 1) × 20. Items 1 to 5 share the same layout and values: ten setting words, then ten
        ' filler words. &H1E is 30 and &HA is 10.
        InitValue_Config_Maintenance(1) = &H1E '秒，低八位
        InitValue_Config_Maintenance(2) = &H0
        InitValue_Config_Maintenance(3) = &HA
        InitValue_Config_Maintenance(4) = &H0
        InitValue_Config_Maintenance(5) = &H2
        InitValue_Config_Maintenance(6) = &H0
        InitValue_Config_Maintenance(7) = &H0
        InitValue_Config_Maintenance(8) = &H0
        InitValue_Config_Maintenance(9) = &H0
        ' &H2020 is 8224 in decimal. This is the same filler that the Maintain, Input and Sensor
        ' blocks write in decimal.
        InitValue_Config_Maintenance(10) = &H2020
        InitValue_Config_Maintenance(11) = &H2020
        InitValue_Config_Maintenance(12) = &H2020
        InitValue_Config_Maintenance(13) = &H2020
        InitValue_Config_Maintenance(14) = &H2020
        InitValue_Config_Maintenance(15) = &H2020
        InitValue_Config_Maintenance(16) = &H2020
        InitValue_Config_Maintenance(17) = &H2020
        InitValue_Config_Maintenance(18) = &H2020
        InitValue_Config_Maintenance(19) = &H2020
        '保养项2 冷却液
        InitValue_Config_Maintenance(20) = &H0 '2进制取高位，有效值1字节，第1个字节1-255，第2个字节1秒2分钟3小时4天5月6年
        InitValue_Config_Maintenance(21) = &H1E '秒，低八位
        InitValue_Config_Maintenance(22) = &H0
        InitValue_Config_Maintenance(23) = &HA
        InitValue_Config_Maintenance(24) = &H0
        InitValue_Config_Maintenance(25) = &H2
        InitValue_Config_Maintenance(26) = &H0
        InitValue_Config_Maintenance(27) = &H0
        InitValue_Config_Maintenance(28) = &H0
        InitValue_Config_Maintenance(29) = &H0
        InitValue_Config_Maintenance(30) = &H2020
        InitValue_Config_Maintenance(31) = &H2020
        InitValue_Config_Maintenance(32) = &H2020
        InitValue_Config_Maintenance(33) = &H2020
        InitValue_Config_Maintenance(34) = &H2020
        InitValue_Config_Maintenance(35) = &H2020
        InitValue_Config_Maintenance(36) = &H2020
        InitValue_Config_Maintenance(37) = &H2020
        InitValue_Config_Maintenance(38) = &H2020
        InitValue_Config_Maintenance(39) = &H2020
        '保养项3 机油滤清器
        InitValue_Config_Maintenance(40) = &H0 '2进制取高位，有效值1字节，第1个字节1-255，第2个字节1秒2分钟3小时4天5月6年
        InitValue_Config_Maintenance(41) = &H1E '秒，低八位
        InitValue_Config_Maintenance(42) = &H0
        InitValue_Config_Maintenance(43) = &HA
        InitValue_Config_Maintenance(44) = &H0
        InitValue_Config_Maintenance(45) = &H2
        InitValue_Config_Maintenance(46) = &H0
        InitValue_Config_Maintenance(47) = &H0
        InitValue_Config_Maintenance(48) = &H0
        InitValue_Config_Maintenance(49) = &H0
        InitValue_Config_Maintenance(50) = &H2020
        InitValue_Config_Maintenance(51) = &H2020
        InitValue_Config_Maintenance(52) = &H2020
        InitValue_Config_Maintenance(53) = &H2020
        InitValue_Config_Maintenance(54) = &H2020
        InitValue_Config_Maintenance(55) = &H2020
        InitValue_Config_Maintenance(56) = &H2020
        InitValue_Config_Maintenance(57) = &H2020
        InitValue_Config_Maintenance(58) = &H2020
        InitValue_Config_Maintenance(59) = &H2020
        '保养项4 冷却液过滤器
        InitValue_Config_Maintenance(60) = &H0 '2进制取高位，有效值1字节，第1个字节1-255，第2个字节1秒2分钟3小时4天5月6年
        InitValue_Config_Maintenance(61) = &H1E '秒，低八位
        InitValue_Config_Maintenance(62) = &H0
        InitValue_Config_Maintenance(63) = &HA
        InitValue_Config_Maintenance(64) = &H0
        InitValue_Config_Maintenance(65) = &H2
        InitValue_Config_Maintenance(66) = &H0
        InitValue_Config_Maintenance(67) = &H0
        InitValue_Config_Maintenance(68) = &H0
        InitValue_Config_Maintenance(69) = &H0
        InitValue_Config_Maintenance(70) = &H2020
        InitValue_Config_Maintenance(71) = &H2020
        InitValue_Config_Maintenance(72) = &H2020
        InitValue_Config_Maintenance(73) = &H2020
        InitValue_Config_Maintenance(74) = &H2020
        InitValue_Config_Maintenance(75) = &H2020
        InitValue_Config_Maintenance(76) = &H2020
        InitValue_Config_Maintenance(77) = &H2020
        InitValue_Config_Maintenance(78) = &H2020
        InitValue_Config_Maintenance(79) = &H2020
        '保养项5 燃气过滤器
        InitValue_Config_Maintenance(80) = &H0 '2进制取高位，有效值1字节，第1个字节1-255，第2个字节1秒2分钟3小时4天5月6年
        InitValue_Config_Maintenance(81) = &H1E '秒，低八位
        InitValue_Config_Maintenance(82) = &H0
        InitValue_Config_Maintenance(83) = &HA
        InitValue_Config_Maintenance(84) = &H0
        InitValue_Config_Maintenance(85) = &H2
        InitValue_Config_Maintenance(86) = &H0
        InitValue_Config_Maintenance(87) = &H0
        InitValue_Config_Maintenance(88) = &H0
        InitValue_Config_Maintenance(89) = &H0
        InitValue_Config_Maintenance(90) = &H2020
        InitValue_Config_Maintenance(91) = &H2020
        InitValue_Config_Maintenance(92) = &H2020
        InitValue_Config_Maintenance(93) = &H2020
        InitValue_Config_Maintenance(94) = &H2020
        InitValue_Config_Maintenance(95) = &H2020
        InitValue_Config_Maintenance(96) = &H2020
        InitValue_Config_Maintenance(97) = &H2020
        InitValue_Config_Maintenance(98) = &H2020
        InitValue_Config_Maintenance(99) = &H2020
        '保养项6 空气过滤器
        InitValue_Config_Maintenance(100) = &H0 '2进制取高位，有效值1字节，第1个字节1-255，第2个字节1秒2分钟3小时4天5月6年
        ' Item 6 (words 100 to 119) breaks from the pattern of items 1 to 5 and has no filler run.
        ' In decimal its hex values are &H2BC = 700, &H28 = 40, &H1E = 30, &H4B0 = 1200, &H44C =
        ' 1100 and &H19 = 25.
        InitValue_Config_Maintenance(101) = &H0 '秒，低八位
        InitValue_Config_Maintenance(102) = &H1
        InitValue_Config_Maintenance(103) = &H0
        InitValue_Config_Maintenance(104) = &H0
        InitValue_Config_Maintenance(105) = &H0
        InitValue_Config_Maintenance(106) = &H0
        InitValue_Config_Maintenance(107) = &H2BC
        InitValue_Config_Maintenance(108) = &H2BC
        InitValue_Config_Maintenance(109) = &H2BC
        InitValue_Config_Maintenance(110) = &H0
        InitValue_Config_Maintenance(111) = &H28
        InitValue_Config_Maintenance(112) = &H0
        InitValue_Config_Maintenance(113) = &H1E
        InitValue_Config_Maintenance(114) = &H0
        InitValue_Config_Maintenance(115) = &H4B0
        InitValue_Config_Maintenance(116) = &H44C
        InitValue_Config_Maintenance(117) = &H5
        InitValue_Config_Maintenance(118) = &H0
        InitValue_Config_Maintenance(119) = &H19

        '保养配置 每项20个参数------------------------------------------------------
        '保养项1
        InitValue_Config_Maintain(0) = 0
        ' The Maintain block holds ten items of 20 words (10 × 20 = 200). Each item matches
        ' Maintenance items 1 to 5 word for word except word 1, which is 500 here and &H1E (30)
        ' there. Item n starts at (n − 1) × 20, so item 7 starts at 120.
        InitValue_Config_Maintain(1) = 500
        InitValue_Config_Maintain(2) = 0
        InitValue_Config_Maintain(3) = 10
        InitValue_Config_Maintain(4) = 0
        InitValue_Config_Maintain(5) = 2
        InitValue_Config_Maintain(6) = 0
        InitValue_Config_Maintain(7) = 0
        InitValue_Config_Maintain(8) = 0
        InitValue_Config_Maintain(9) = 0
        ' These are ten filler words per item, 8224 each, the same value as &H2020.
        InitValue_Config_Maintain(10) = 8224
        InitValue_Config_Maintain(11) = 8224
        InitValue_Config_Maintain(12) = 8224
        InitValue_Config_Maintain(13) = 8224
        InitValue_Config_Maintain(14) = 8224
        InitValue_Config_Maintain(15) = 8224
        InitValue_Config_Maintain(16) = 8224
        InitValue_Config_Maintain(17) = 8224
        InitValue_Config_Maintain(18) = 8224
        InitValue_Config_Maintain(19) = 8224
        '保养项2
        InitValue_Config_Maintain(20) = 0
        InitValue_Config_Maintain(21) = 500
        InitValue_Config_Maintain(22) = 0
        InitValue_Config_Maintain(23) = 10
        InitValue_Config_Maintain(24) = 0
        InitValue_Config_Maintain(25) = 2
        InitValue_Config_Maintain(26) = 0
        InitValue_Config_Maintain(27) = 0
        InitValue_Config_Maintain(28) = 0
        InitValue_Config_Maintain(29) = 0
        InitValue_Config_Maintain(30) = 8224
        InitValue_Config_Maintain(31) = 8224
        InitValue_Config_Maintain(32) = 8224
        InitValue_Config_Maintain(33) = 8224
        InitValue_Config_Maintain(34) = 8224
        InitValue_Config_Maintain(35) = 8224
        InitValue_Config_Maintain(36) = 8224
        InitValue_Config_Maintain(37) = 8224
        InitValue_Config_Maintain(38) = 8224
        InitValue_Config_Maintain(39) = 8224
        '保养项3
        InitValue_Config_Maintain(40) = 0
        InitValue_Config_Maintain(41) = 500
        InitValue_Config_Maintain(42) = 0
        InitValue_Config_Maintain(43) = 10
        InitValue_Config_Maintain(44) = 0
        InitValue_Config_Maintain(45) = 2
        InitValue_Config_Maintain(46) = 0
        InitValue_Config_Maintain(47) = 0
        InitValue_Config_Maintain(48) = 0
        InitValue_Config_Maintain(49) = 0
        InitValue_Config_Maintain(50) = 8224
        InitValue_Config_Maintain(51) = 8224
        InitValue_Config_Maintain(52) = 8224
        InitValue_Config_Maintain(53) = 8224
        InitValue_Config_Maintain(54) = 8224
        InitValue_Config_Maintain(55) = 8224
        InitValue_Config_Maintain(56) = 8224
        InitValue_Config_Maintain(57) = 8224
        InitValue_Config_Maintain(58) = 8224
        InitValue_Config_Maintain(59) = 8224
        '保养项4
        InitValue_Config_Maintain(60) = 0
        InitValue_Config_Maintain(61) = 500
        InitValue_Config_Maintain(62) = 0
        InitValue_Config_Maintain(63) = 10
        InitValue_Config_Maintain(64) = 0
        InitValue_Config_Maintain(65) = 2
        InitValue_Config_Maintain(66) = 0
        InitValue_Config_Maintain(67) = 0
        InitValue_Config_Maintain(68) = 0
        InitValue_Config_Maintain(69) = 0
        InitValue_Config_Maintain(70) = 8224
        InitValue_Config_Maintain(71) = 8224
        InitValue_Config_Maintain(72) = 8224
        InitValue_Config_Maintain(73) = 8224
        InitValue_Config_Maintain(74) = 8224
        InitValue_Config_Maintain(75) = 8224
        InitValue_Config_Maintain(76) = 8224
        InitValue_Config_Maintain(77) = 8224
        InitValue_Config_Maintain(78) = 8224
        InitValue_Config_Maintain(79) = 8224
        '保养项5
        InitValue_Config_Maintain(80) = 0
        InitValue_Config_Maintain(81) = 500
        InitValue_Config_Maintain(82) = 0
        InitValue_Config_Maintain(83) = 10
        InitValue_Config_Maintain(84) = 0
        InitValue_Config_Maintain(85) = 2
        InitValue_Config_Maintain(86) = 0
        InitValue_Config_Maintain(87) = 0
        InitValue_Config_Maintain(88) = 0
        InitValue_Config_Maintain(89) = 0
        InitValue_Config_Maintain(90) = 8224
        InitValue_Config_Maintain(91) = 8224
        InitValue_Config_Maintain(92) = 8224
        InitValue_Config_Maintain(93) = 8224
        InitValue_Config_Maintain(94) = 8224
        InitValue_Config_Maintain(95) = 8224
        InitValue_Config_Maintain(96) = 8224
        InitValue_Config_Maintain(97) = 8224
        InitValue_Config_Maintain(98) = 8224
        InitValue_Config_Maintain(99) = 8224
        '保养项6
        InitValue_Config_Maintain(100) = 0
        InitValue_Config_Maintain(101) = 500
        InitValue_Config_Maintain(102) = 0
        InitValue_Config_Maintain(103) = 10
        InitValue_Config_Maintain(104) = 0
        InitValue_Config_Maintain(105) = 2
        InitValue_Config_Maintain(106) = 0
        InitValue_Config_Maintain(107) = 0
        InitValue_Config_Maintain(108) = 0
        InitValue_Config_Maintain(109) = 0
        InitValue_Config_Maintain(110) = 8224
        InitValue_Config_Maintain(111) = 8224
        InitValue_Config_Maintain(112) = 8224
        InitValue_Config_Maintain(113) = 8224
        InitValue_Config_Maintain(114) = 8224
        InitValue_Config_Maintain(115) = 8224
        InitValue_Config_Maintain(116) = 8224
        InitValue_Config_Maintain(117) = 8224
        InitValue_Config_Maintain(118) = 8224
        InitValue_Config_Maintain(119) = 8224
        '保养项7
        InitValue_Config_Maintain(120) = 0
        InitValue_Config_Maintain(121) = 500
        InitValue_Config_Maintain(122) = 0
        InitValue_Config_Maintain(123) = 10
        InitValue_Config_Maintain(124) = 0
        InitValue_Config_Maintain(125) = 2
        InitValue_Config_Maintain(126) = 0
        InitValue_Config_Maintain(127) = 0
        InitValue_Config_Maintain(128) = 0
        InitValue_Config_Maintain(129) = 0
        InitValue_Config_Maintain(130) = 8224
        InitValue_Config_Maintain(131) = 8224
        InitValue_Config_Maintain(132) = 8224
        InitValue_Config_Maintain(133) = 8224
        InitValue_Config_Maintain(134) = 8224
        InitValue_Config_Maintain(135) = 8224
        InitValue_Config_Maintain(136) = 8224
        InitValue_Config_Maintain(137) = 8224
        InitValue_Config_Maintain(138) = 8224
        InitValue_Config_Maintain(139) = 8224
        '保养项8
        InitValue_Config_Maintain(140) = 0
        InitValue_Config_Maintain(141) = 500
        InitValue_Config_Maintain(142) = 0
        InitValue_Config_Maintain(143) = 10
        InitValue_Config_Maintain(144) = 0
        InitValue_Config_Maintain(145) = 2
        InitValue_Config_Maintain(146) = 0
        InitValue_Config_Maintain(147) = 0
        InitValue_Config_Maintain(148) = 0
        InitValue_Config_Maintain(149) = 0
        InitValue_Config_Maintain(150) = 8224
        InitValue_Config_Maintain(151) = 8224
        InitValue_Config_Maintain(152) = 8224
        InitValue_Config_Maintain(153) = 8224
        InitValue_Config_Maintain(154) = 8224
        InitValue_Config_Maintain(155) = 8224
        InitValue_Config_Maintain(156) = 8224
        InitValue_Config_Maintain(157) = 8224
        InitValue_Config_Maintain(158) = 8224
        InitValue_Config_Maintain(159) = 8224
        '保养项9
        InitValue_Config_Maintain(160) = 0
        InitValue_Config_Maintain(161) = 500
        InitValue_Config_Maintain(162) = 0
        InitValue_Config_Maintain(163) = 10
        InitValue_Config_Maintain(164) = 0
        InitValue_Config_Maintain(165) = 2
        InitValue_Config_Maintain(166) = 0
        InitValue_Config_Maintain(167) = 0
        InitValue_Config_Maintain(168) = 0
        InitValue_Config_Maintain(169) = 0
        InitValue_Config_Maintain(170) = 8224
        InitValue_Config_Maintain(171) = 8224
        InitValue_Config_Maintain(172) = 8224
        InitValue_Config_Maintain(173) = 8224
        InitValue_Config_Maintain(174) = 8224
        InitValue_Config_Maintain(175) = 8224
        InitValue_Config_Maintain(176) = 8224
        InitValue_Config_Maintain(177) = 8224
        InitValue_Config_Maintain(178) = 8224
        InitValue_Config_Maintain(179) = 8224
        '保养项10
        InitValue_Config_Maintain(180) = 0
        InitValue_Config_Maintain(181) = 500
        InitValue_Config_Maintain(182) = 0
        InitValue_Config_Maintain(183) = 10
        InitValue_Config_Maintain(184) = 0
        InitValue_Config_Maintain(185) = 2
        InitValue_Config_Maintain(186) = 0
        InitValue_Config_Maintain(187) = 0
        InitValue_Config_Maintain(188) = 0
        InitValue_Config_Maintain(189) = 0
        InitValue_Config_Maintain(190) = 8224
        InitValue_Config_Maintain(191) = 8224
        InitValue_Config_Maintain(192) = 8224
        InitValue_Config_Maintain(193) = 8224
        InitValue_Config_Maintain(194) = 8224
        InitValue_Config_Maintain(195) = 8224
        InitValue_Config_Maintain(196) = 8224
        InitValue_Config_Maintain(197) = 8224
        InitValue_Config_Maintain(198) = 8224
        InitValue_Config_Maintain(199) = 8224

        '压缩机配置------------------------------------------------------
        InitValue_Config_Compressor(0) = 0
        InitValue_Config_Compressor(1) = 90
        InitValue_Config_Compressor(2) = 70
        InitValue_Config_Compressor(3) = 5
        InitValue_Config_Compressor(4) = 30
        InitValue_Config_Compressor(5) = 700
        InitValue_Config_Compressor(6) = 0
        InitValue_Config_Compressor(7) = 10
        InitValue_Config_Compressor(8) = 0
        InitValue_Config_Compressor(9) = 0
        InitValue_Config_Compressor(10) = 1300
        InitValue_Config_Compressor(11) = 300
        InitValue_Config_Compressor(12) = 0
        InitValue_Config_Compressor(13) = 1450

        '压力曲线配置 每组12个------------------------------------------------------
        InitValue_Config_RDPressCurve(0) = 0
        ' The pressure curve is four groups of 12 words plus four tail words (4 × 12 + 4 = 52).
        ' Group 0 is written out here and the loop below repeats its values for groups 1 to 3, so
        ' all four start out identical. In each group the first six words ascend and the last six
        ' do not.
        InitValue_Config_RDPressCurve(1) = 10
        InitValue_Config_RDPressCurve(2) = 100
        InitValue_Config_RDPressCurve(3) = 150
        InitValue_Config_RDPressCurve(4) = 210
        InitValue_Config_RDPressCurve(5) = 300
        InitValue_Config_RDPressCurve(6) = 1800
        InitValue_Config_RDPressCurve(7) = 1800
        InitValue_Config_RDPressCurve(8) = 1700
        InitValue_Config_RDPressCurve(9) = 1600
        InitValue_Config_RDPressCurve(10) = 1400
        InitValue_Config_RDPressCurve(11) = 1400
        ' The loop copies group 0 into groups 1 to 3. For i = 2 it writes indices 36 to 47, which
        ' is the last full group. With a bound of 3 it would write index 48 onward, and index 52
        ' lies past the end of the 52-word array, so it would throw IndexOutOfRangeException.
        For i As Integer = 0 To 2
            ' Group i + 1 starts at 12 + i × 12. For example, i = 1 writes indices 24 to 35.
            InitValue_Config_RDPressCurve(12 + i * 12) = 0
            InitValue_Config_RDPressCurve(13 + i * 12) = 10
            InitValue_Config_RDPressCurve(14 + i * 12) = 100
            InitValue_Config_RDPressCurve(15 + i * 12) = 150
            InitValue_Config_RDPressCurve(16 + i * 12) = 210
            InitValue_Config_RDPressCurve(17 + i * 12) = 300
            InitValue_Config_RDPressCurve(18 + i * 12) = 1800
            InitValue_Config_RDPressCurve(19 + i * 12) = 1800
            InitValue_Config_RDPressCurve(20 + i * 12) = 1700
            InitValue_Config_RDPressCurve(21 + i * 12) = 1600
            InitValue_Config_RDPressCurve(22 + i * 12) = 1400
            InitValue_Config_RDPressCurve(23 + i * 12) = 1400
        Next
        ' The tail words 48 to 51 come after the four curve groups, so the loop never writes them.
        InitValue_Config_RDPressCurve(48) = 0
        InitValue_Config_RDPressCurve(49) = 0
        InitValue_Config_RDPressCurve(50) = 0
        InitValue_Config_RDPressCurve(51) = 1000

        '发动机控制配置------------------------------------------------------
        InitValue_Config_EngineKZ(0) = 0
        ' Words 0 to 8 are three identical triplets of 0, 20 and 150. Words 19 and 20 are not
        ' written here, yet they are still part of the 21-word count passed when the block is
        ' wrapped.
        InitValue_Config_EngineKZ(1) = 20
        InitValue_Config_EngineKZ(2) = 150
        InitValue_Config_EngineKZ(3) = 0
        InitValue_Config_EngineKZ(4) = 20
        InitValue_Config_EngineKZ(5) = 150
        InitValue_Config_EngineKZ(6) = 0
        InitValue_Config_EngineKZ(7) = 20
        InitValue_Config_EngineKZ(8) = 150
        InitValue_Config_EngineKZ(9) = 0
        InitValue_Config_EngineKZ(10) = 30
        InitValue_Config_EngineKZ(11) = 0
        InitValue_Config_EngineKZ(12) = 0
        InitValue_Config_EngineKZ(13) = 0
        InitValue_Config_EngineKZ(14) = 0
        InitValue_Config_EngineKZ(15) = 25
        InitValue_Config_EngineKZ(16) = 60
        InitValue_Config_EngineKZ(17) = 0
        InitValue_Config_EngineKZ(18) = 0

        '配置块对象
        BigConfig_Timer = New BigConfig(InitValue_Config_Timer, Mod_Enum_ACC4100.Addr_Config_Timer, 17, "Timer")
        BigConfig_Engine = New BigConfig(InitValue_Config_Engine, Mod_Enum_ACC4100.Addr_Config_Engine, 60, "Engine")
        BigConfig_Module = New BigConfig(InitValue_Config_Module, Mod_Enum_ACC4100.Addr_Config_Module, 30, "Module")
        BigConfig_Sensor = New BigConfig(InitValue_Config_Sensor, Mod_Enum_ACC4100.Addr_Config_Sensor, 400, "Sensor")
        BigConfig_Input = New BigConfig(InitValue_Config_Input, Mod_Enum_ACC4100.Addr_Config_Input, 75, "Input")
        BigConfig_Output = New BigConfig(InitValue_Config_Output, Mod_Enum_ACC4100.Addr_Config_Output, 86, "Output")
        BigConfig_Maintenance = New BigConfig(InitValue_Config_Maintenance, Mod_Enum_ACC4100.Addr_Config_Maintenance, 120, "Maintenance")
        BigConfig_Maintain = New BigConfig(InitValue_Config_Maintain, Mod_Enum_ACC4100.Addr_Config_Maintain, 200, "Maintain")
        ' The compressor block is 14 words (0 to 13), which matches the count 14.
        BigConfig_Compressor = New BigConfig(InitValue_Config_Compressor, Mod_Enum_ACC4100.Addr_Config_Compressor, 14, "Compressor")
        BigConfig_RDPressCurve = New BigConfig(InitValue_Config_RDPressCurve, Mod_Enum_ACC4100.Addr_Config_RDPressCurve, 52, "RDPressCurve")
        ' EngineKZ uses a count of 21 even though SetInitvalue assigns only words 0 to 18.
        BigConfig_EngineKZ = New BigConfig(InitValue_Config_EngineKZ, Mod_Enum_ACC4100.Addr_Config_EngineKZAddr, 21, "EngineKZ")
    End Sub
End Module
