''' <summary>
''' Register map of the ACC7201 family: base addresses of the live data and configuration blocks, and
''' the index names the pages use inside them. The device stand-in's presets (stubs/Controller/ACC7201*.txt)
''' use the same addresses. A class (not a module) so that its enum names do not clash with the Define
''' fields of the same names; both projects import it.
''' </summary>
Public NotInheritable Class Mod_Enum_ACC7200
    Public Const JianKongAddr As UInteger = 100
    Public Const JianKongAIN8Addr As UInteger = 240
    Public Const JianKongAIN8_2Addr As UInteger = 260
    Public Const CompanyJZAddr As UInteger = 300
    Public Const Addr_Config_Timer As UInteger = 1000
    Public Const Addr_Config_Engine As UInteger = 1100
    Public Const Addr_Config_Compressor As UInteger = 1200
    Public Const Addr_Config_Module As UInteger = 1300
    Public Const Addr_Config_Optional As UInteger = 1400
    Public Const Addr_Config_Sensor As UInteger = 1500
    Public Const Addr_Config_Input As UInteger = 2000
    Public Const Addr_Config_Output As UInteger = 2200
    Public Const Addr_Config_Maintain As UInteger = 2300
    Public Const Addr_Config_SensorAIN8 As UInteger = 2600
    Public Const Addr_Config_3400 As UInteger = 3400
    Public Const Addr_Config_3500 As UInteger = 3500
    Public Const Addr_Config_SensorAIN8_2 As UInteger = 3600
    Public Const JZGPSON As UInteger = &H30
    Public Const JZGPSTIME As UInteger = &H31
    Public Const JZYSZGH As UInteger = &H35
    Public Enum JianKong
        传感器2电阻值 = 7
        传感器2数值 = 8
        传感器3电阻值 = 9
        传感器3数值 = 10
        传感器4电阻值 = 11
        传感器4数值 = 12
        传感器5电阻值 = 13
        传感器5数值 = 14
        传感器6电阻值 = 15
        传感器6数值 = 16
        传感器7电阻值 = 17
        传感器7数值 = 18
        传感器8电阻值 = 19
        传感器8数值 = 20
        传感器9电阻值 = 21
        传感器9数值 = 22
        传感器10电阻值 = 23
        传感器10数值 = 24
    End Enum
    Public Enum Config_Sensor
        传感器1类型 = 1
        传感器1曲线类型 = 2
        传感器1显示单位 = 3
        传感器1第1个点X电阻 = 18
        传感器1第1个点Y值 = 26
        传感器2类型 = 45
        传感器2曲线类型 = 46
        传感器2显示单位 = 47
        传感器2第1个点X电阻 = 62
        传感器2第1个点Y值 = 70
        传感器3类型 = 89
        传感器3曲线类型 = 90
        传感器3显示单位 = 91
        传感器3第1个点X电阻 = 106
        传感器3第1个点Y值 = 114
        传感器4类型 = 133
        传感器4曲线类型 = 134
        传感器4显示单位 = 135
        传感器4第1个点X电阻 = 150
        传感器4第1个点Y值 = 158
        传感器5类型 = 177
        传感器5曲线类型 = 178
        传感器5显示单位 = 179
        传感器5第1个点X电阻 = 194
        传感器5第1个点Y值 = 202
        传感器6类型 = 221
        传感器6曲线类型 = 222
        传感器6显示单位 = 223
        传感器6第1个点X电阻 = 238
        传感器6第1个点Y值 = 246
        传感器7类型 = 265
        传感器7曲线类型 = 266
        传感器7显示单位 = 267
        传感器7第1个点X电阻 = 282
        传感器7第1个点Y值 = 290
        传感器8类型 = 309
        传感器8曲线类型 = 310
        传感器8显示单位 = 311
        传感器8第1个点X电阻 = 326
        传感器8第1个点Y值 = 334
        传感器9类型 = 353
        传感器9曲线类型 = 354
        传感器9显示单位 = 355
        传感器9第1个点X电阻 = 370
        传感器9第1个点Y值 = 378
        传感器10类型 = 397
        传感器10曲线类型 = 398
        传感器10显示单位 = 399
        传感器10第1个点X电阻 = 414
        传感器10第1个点Y值 = 422
    End Enum
    Public Enum Config_SensorAIN8
        传感器1类型 = 3
        传感器1曲线类型 = 4
        传感器1显示单位 = 5
        传感器1第1个点X电阻 = 20
        传感器1第1个点Y值 = 28
        传感器2类型 = 47
        传感器2曲线类型 = 48
        传感器2显示单位 = 49
        传感器2第1个点X电阻 = 64
        传感器2第1个点Y值 = 72
        传感器3类型 = 91
        传感器3曲线类型 = 92
        传感器3显示单位 = 93
        传感器3第1个点X电阻 = 108
        传感器3第1个点Y值 = 116
        传感器4类型 = 135
        传感器4曲线类型 = 136
        传感器4显示单位 = 137
        传感器4第1个点X电阻 = 152
        传感器4第1个点Y值 = 160
        传感器5类型 = 179
        传感器5曲线类型 = 180
        传感器5显示单位 = 181
        传感器5第1个点X电阻 = 196
        传感器5第1个点Y值 = 204
        传感器6类型 = 223
        传感器6曲线类型 = 224
        传感器6显示单位 = 225
        传感器6第1个点X电阻 = 240
        传感器6第1个点Y值 = 248
        传感器7类型 = 267
        传感器7曲线类型 = 268
        传感器7显示单位 = 269
        传感器7第1个点X电阻 = 284
        传感器7第1个点Y值 = 292
        传感器8类型 = 311
        传感器8曲线类型 = 312
        传感器8显示单位 = 313
        传感器8第1个点X电阻 = 328
        传感器8第1个点Y值 = 336
        传感器9类型 = 355
        传感器9曲线类型 = 356
        传感器9显示单位 = 357
        传感器9第1个点X电阻 = 372
        传感器9第1个点Y值 = 380
        传感器10类型 = 399
        传感器10曲线类型 = 400
        传感器10显示单位 = 401
        传感器10第1个点X电阻 = 416
        传感器10第1个点Y值 = 424
    End Enum
    Public Enum Config_Input
        开关量输入口1设置 = 0
        开关量输入口2设置 = 15
        开关量输入口3设置 = 30
        开关量输入口4设置 = 45
        开关量输入口5设置 = 60
        开关量输入口6设置 = 75
        开关量输入口7设置 = 90
        开关量输入口8设置 = 105
        开关量输入口9设置 = 120
        开关量输入口10设置 = 135
    End Enum
    Public Enum Config_Output
        开关量输出口1设置 = 3
        开关量输出口2设置 = 5
        开关量输出口3设置 = 7
        开关量输出口4设置 = 9
        开关量输出口5设置 = 11
        开关量输出口6设置 = 13
        开关量输出口7设置 = 15
        开关量输出口8设置 = 17
        开关量输出口9设置 = 19
        开关量输出口10设置 = 21
    End Enum
    Public Enum Config_SensorList
        温度传感器 = 1
        压力传感器 = 2
        液位传感器 = 3
        柔性流量传感器 = 4
    End Enum
    Public Enum Curve_Unit_Flexible
        m3 = 0
        L = 1
    End Enum
    Public Enum Curve_Unit_YaLi
        Mpa = 3
    End Enum
    Public Enum _SensorType
        ResistSensor = 1
        CurrentSensor = 2
    End Enum
    Public Enum E7201_Form_Name
        电压电流传感器 = 0
        油位自发 = &H1E
        水位自发 = &H1F
        蓄电池类型 = &H24
        出厂日期 = &H25
    End Enum
    Public Enum E7201_Config_Name
        PB1输入量配置 = 221
        PB2输入量配置 = 265
        PB3输入量配置 = 309
        PB4输入量配置 = 353
        PB5输入量配置 = 397
    End Enum
    Public Enum BigConfig_Maintain
        维护1 = 0
        维护2 = 23
        维护3 = 46
        维护4 = 69
        维护5 = 92
        维护6 = 115
        维护7 = 138
        维护8 = 161
        维护9 = 184
        维护10 = 207
    End Enum
    Public Enum BigConfig_Module
        遥控模式 = 8
    End Enum
    Public Enum BigConfig_Engine
        发动机类型 = 0
        SCR后处理器车型 = 47
    End Enum
    Public Enum BigConfig_Sensor
        主供油压力显示单位类型 = 47
        油位传感器类型及显示格式 = 454
        油位传感器满量程 = 455
        选检传感器4 = 473
    End Enum
    Public Enum BitData
        系统状态 = 0
        控制模式和系统状态第01字节 = 0
        保留06_11H = 6
        保留01_4H = 25
        功率控制增减载滞后 = 31
        保留03_2H = 34
        开入17_32 = 35
        开出1_16 = 37
        控制模式和系统状态第42字节 = 41
        控制模式和系统状态第43字节 = 42
        开出33_48 = 43
        点火模件第1字节 = 44
    End Enum
    Public Enum RealTimeData
        转速 = 2
        Gen_三相线电压平均值 = 3
        Gen_三相相电压平均值 = 4
        Engine_发动机冷却液显示值 = 6
        Engine_主供油压力显示 = 8
        油位32数值 = 10
        Engine_涡轮1后排气温度1 = 27
        Engine_涡轮2后排气温度2 = 28
        Engine_进气压力 = 29
        Engine_发动机油量百分比 = 30
        Engine_主供油压力 = 31
        Engine_主供油温度 = 32
        Engine_主回油温度 = 33
        Engine_润滑油温度 = 34
        Engine_润滑油压力 = 35
        Engine_发动机冷却液温度 = 36
        Engine_瞬时油耗 = 37
        Engine_累积油耗低位 = 38
        Engine_累积油耗高位 = 39
        Engine_DEF油位 = 40
        SCR_DPF后处理1剩余油寿命 = 41
        Engine_发电机负荷 = 42
        SCR_SCR后处理器1氮氧化物传感器后电装置处理前的NOx浓度 = 43
        SCR_SCR后处理器1怠速调节状态 = 44
        SCR_SCR后处理器1氮氧化物传感器后宣传装置处理后的NOx浓度 = 45
        机组状态 = 46
        机组状态时间 = 47
        远程开机状态 = 48
        远程开机状态时间 = 49
        累计加载时间_时 = 53
        累计加载时间_分 = 54
        累计加载时间_秒 = 55
        启动次数 = 56
        累计时间_时 = 57
        累计时间_分 = 58
        累计时间_秒 = 59
        油位 = 62
        主供油压力数值 = 63
        主供油温度数值 = 64
        型号品牌 = 65
        机型 = 66
        年 = 73
        月 = 74
        日 = 75
        星期 = 76
        时 = 77
        分 = 78
        秒 = 79
        维护1_1_时 = 87
        维护1_1_分 = 88
        维护1_1_秒 = 89
        维护2_1_时 = 90
        维护2_1_分 = 91
        维护2_1_秒 = 92
        维护3_1_时 = 93
        维护3_1_分 = 94
        维护3_1_秒 = 95
        维护4_1_时 = 96
        维护4_1_分 = 97
        维护4_1_秒 = 98
        维护5_1_时 = 99
        维护5_1_分 = 100
        维护5_1_秒 = 101
        维护6_1_时 = 102
        维护6_1_分 = 103
        维护6_1_秒 = 104
        维护7_1_时 = 105
        维护7_1_分 = 106
        维护7_1_秒 = 107
        维护8_1_时 = 108
        维护8_1_分 = 109
        维护8_1_秒 = 110
        维护9_1_时 = 111
        维护9_1_分 = 112
        维护9_1_秒 = 113
        维护10_1_时 = 114
        维护10_1_分 = 115
        维护10_1_秒 = 116
    End Enum
End Class
