''' <summary>
''' Register map of the ACC4100 family (ACC4100, ACC4100A, ACC4100B). The base addresses are this
''' build's choice; stubs/Controller/ACC4100*.txt hold the same values. Each enum value is the
''' index in its block's ConfigList, in RealTimeData, or the bit number in its BitData word.
''' </summary>
Module Mod_Enum_ACC4100
    Public Const JianKongAddr As UShort = 500
    Public Const CompanyJZAddr As UShort = 700
    Public Const Addr_Config_Module As UShort = 1000
    Public Const Addr_Config_Timer As UShort = 1100
    Public Const Addr_Config_Engine As UShort = 1200
    Public Const Addr_Config_Sensor As UShort = 1300
    Public Const Addr_Config_Input As UShort = 1700
    Public Const Addr_Config_Output As UShort = 1800
    Public Const Addr_Config_Maintenance As UShort = 1900
    Public Const Addr_Config_Maintain As UShort = 2100
    Public Const Addr_Config_Compressor As UShort = 2300
    Public Const Addr_Config_RDPressCurve As UShort = 2400
    Public Const Addr_Config_EngineKZAddr As UShort = 2500

    Public Enum Config_Sensor
        传感器3类型 = 96
        传感器3曲线类型 = 97
        传感器3显示单位 = 98
        传感器3第1个点X电阻 = 114
        传感器3第1个点Y值 = 122
        传感器4类型 = 140
        传感器4曲线类型 = 141
        传感器4显示单位 = 142
        传感器4第1个点X电阻 = 158
        传感器4第1个点Y值 = 166
        传感器5类型 = 184
        传感器5曲线类型 = 185
        传感器5显示单位 = 186
        传感器5第1个点X电阻 = 202
        传感器5第1个点Y值 = 210
        传感器6类型 = 228
        传感器6曲线类型 = 229
        传感器6显示单位 = 230
        传感器6第1个点X电阻 = 246
        传感器6第1个点Y值 = 254
        传感器7类型 = 272
        传感器7曲线类型 = 273
        传感器7显示单位 = 274
        传感器7第1个点X电阻 = 290
        传感器7第1个点Y值 = 298
        传感器8类型 = 316
        传感器8曲线类型 = 317
        传感器8显示单位 = 318
        传感器8第1个点X电阻 = 334
        传感器8第1个点Y值 = 342
    End Enum

    Public Enum Config_Input
        开关量输入口1设置 = 0
        开关量输入口2设置 = 15
        开关量输入口3设置 = 30
        开关量输入口4设置 = 45
        开关量输入口5设置 = 60
    End Enum

    Public Enum Config_Output
        开关量输出口1设置 = 1
        开关量输出口2设置 = 3
        开关量输出口3设置 = 5
        开关量输出口4设置 = 7
        开关量输出口5设置 = 9
        开关量输出口6设置 = 11
        自定义组合输出配置内容1或输出1内容 = 50
        自定义组合输出配置内容1或输出1有效类型 = 51
        自定义组合输出配置内容1或输出2内容 = 52
        自定义组合输出配置内容1或输出2有效类型 = 53
        自定义组合输出配置内容1与输出内容 = 54
        自定义组合输出配置内容1与输出有效类型 = 55
        自定义组合输出配置内容2或输出1内容 = 56
        自定义组合输出配置内容2或输出1有效类型 = 57
        自定义组合输出配置内容2或输出2内容 = 58
        自定义组合输出配置内容2或输出2有效类型 = 59
        自定义组合输出配置内容2与输出内容 = 60
        自定义组合输出配置内容2与输出有效类型 = 61
        自定义组合输出配置内容3或输出1内容 = 62
        自定义组合输出配置内容3或输出1有效类型 = 63
        自定义组合输出配置内容3或输出2内容 = 64
        自定义组合输出配置内容3或输出2有效类型 = 65
        自定义组合输出配置内容3与输出内容 = 66
        自定义组合输出配置内容3与输出有效类型 = 67
        自定义组合输出配置内容4或输出1内容 = 68
        自定义组合输出配置内容4或输出1有效类型 = 69
        自定义组合输出配置内容4或输出2内容 = 70
        自定义组合输出配置内容4或输出2有效类型 = 71
        自定义组合输出配置内容4与输出内容 = 72
        自定义组合输出配置内容4与输出有效类型 = 73
        自定义组合输出配置内容5或输出1内容 = 74
        自定义组合输出配置内容5或输出1有效类型 = 75
        自定义组合输出配置内容5或输出2内容 = 76
        自定义组合输出配置内容5或输出2有效类型 = 77
        自定义组合输出配置内容5与输出内容 = 78
        自定义组合输出配置内容5与输出有效类型 = 79
        自定义组合输出配置内容6或输出1内容 = 80
        自定义组合输出配置内容6或输出1有效类型 = 81
        自定义组合输出配置内容6或输出2内容 = 82
        自定义组合输出配置内容6或输出2有效类型 = 83
        自定义组合输出配置内容6与输出内容 = 84
        自定义组合输出配置内容6与输出有效类型 = 85
    End Enum

    Public Enum JianKong
        传感器3数值 = 14
        传感器4数值 = 16
        传感器5数值 = 18
        传感器6数值 = 20
        传感器7数值 = 22
        传感器8数值 = 24
    End Enum

    ''' <summary>Bits of BitData(35); bit 0 is the emergency stop.</summary>
    Public Enum JianKong35
        输入口1状态 = 1
        输入口2状态 = 2
        输入口3状态 = 3
        输入口4状态 = 4
        输入口5状态 = 5
    End Enum

    ''' <summary>Bits of BitData(37); bit 1 is the start lamp.</summary>
    Public Enum JianKong37
        可编程输出口1状态 = 2
        可编程输出口2状态 = 3
        可编程输出口3状态 = 4
        可编程输出口4状态 = 5
        可编程输出口5状态 = 6
        可编程输出口6状态 = 7
    End Enum
End Module
