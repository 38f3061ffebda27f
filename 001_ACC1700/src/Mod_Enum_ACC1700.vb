''' <summary>
''' The ACC1700 register map: base addresses of the monitor block, the calibration block and the nine
''' configuration groups, and the indexes the monitor page reads inside them. The device stand-in's
''' preset (stubs/Controller/ACC1700.txt) uses the same addresses.
''' </summary>
Public Module Mod_Enum_ACC1700
    ''' <summary>RealTimeData: 152 words (model code at +65, version at +66).</summary>
    Public Const JianKongAddr As UInt32 = 1000
    ''' <summary>JZSJData: 25 calibration words.</summary>
    Public Const CompanyJZAddr As UInt32 = 1200
    Public Const Addr_Config_Timer As UInt32 = 2000 '30
    Public Const Addr_Config_Engine As UInt32 = 2100 '100
    Public Const Addr_Config_Module As UInt32 = 2200 '50
    Public Const Addr_Config_Input As UInt32 = 2300 '75
    Public Const Addr_Config_Output As UInt32 = 2400 '86
    Public Const Addr_Config_SelectConfig As UInt32 = 2500 '50
    Public Const Addr_Config_Maintain As UInt32 = 2600 '200
    Public Const Addr_Config_Compressor As UInt32 = 2800 '6
    Public Const Addr_Config_Sensor As UInt32 = 3000 '353

    ''' <summary>Sensor group indexes of the five flexible sensors (blocks of 50).</summary>
    Public Enum Config_Sensor
        传感器1类型 = 0
        传感器1曲线类型 = 1
        传感器1显示单位 = 4
        传感器2类型 = 50
        传感器2曲线类型 = 51
        传感器2显示单位 = 54
        传感器3类型 = 100
        传感器3曲线类型 = 101
        传感器3显示单位 = 104
        传感器4类型 = 150
        传感器4曲线类型 = 151
        传感器4显示单位 = 154
        传感器5类型 = 200
        传感器5曲线类型 = 201
        传感器5显示单位 = 204
    End Enum

    ''' <summary>Input group: five inputs of 15 words; +0 is the function.</summary>
    Public Enum Config_Input
        开关量输入口1设置 = 0
        开关量输入口2设置 = 15
        开关量输入口3设置 = 30
        开关量输入口4设置 = 45
        开关量输入口5设置 = 60
    End Enum

    ''' <summary>
    ''' Output group: relays 1-4 at 0-7 (even = contact type, odd = function), custom periods 1-6 at
    ''' 8 + 7(n-1), custom combined outputs 1-6 at 50 + 6(n-1).
    ''' </summary>
    Public Enum Config_Output
        开关量输出口1类型 = 0
        开关量输出口1设置 = 1
        开关量输出口2类型 = 2
        开关量输出口2设置 = 3
        开关量输出口3类型 = 4
        开关量输出口3设置 = 5
        开关量输出口4类型 = 6
        开关量输出口4设置 = 7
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

    ''' <summary>RealTimeData indexes of the five flexible sensor values.</summary>
    Public Enum JianKong
        传感器1数值 = 6
        传感器2数值 = 7
        传感器3数值 = 8
        传感器4数值 = 9
        传感器5数值 = 10
    End Enum

    ''' <summary>Bits of BitData(35): bit 0 is the emergency stop, bits 1-5 the inputs.</summary>
    Public Enum JianKong35
        输入口1状态 = 1
        输入口2状态 = 2
        输入口3状态 = 3
        输入口4状态 = 4
        输入口5状态 = 5
    End Enum

    ''' <summary>Bits of BitData(37): bit 1 is the start LED, bits 2-5 the relay outputs.</summary>
    Public Enum JianKong37
        可编程输出口1状态 = 2
        可编程输出口2状态 = 3
        可编程输出口3状态 = 4
        可编程输出口4状态 = 5
    End Enum
End Module
