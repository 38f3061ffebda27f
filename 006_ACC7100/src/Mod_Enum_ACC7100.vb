'ACC7100 register map (the map the stand-in's presets ACC7100.txt / ACC7100-4G.txt follow).
'Fixed areas used by the code itself: 0..46 status bits, 3200 GSM, 10000.. event log,
'14000../20000.. glyph tables, 30000.. black box.
Module Mod_Enum_ACC7100
    Public Const Addr_Config_Timer As UInt16 = 1000
    Public Const Addr_Config_Engine As UInt16 = 1100
    Public Const Addr_Config_Compressor As UInt16 = 1200
    Public Const Addr_Config_Module As UInt16 = 1300
    Public Const Addr_Config_Optional As UInt16 = 1400
    Public Const Addr_Config_Sensor As UInt16 = 1500
    Public Const Addr_Config_Input As UInt16 = 2100
    Public Const Addr_Config_Output As UInt16 = 2200
    Public Const Addr_Config_Maintain As UInt16 = 2300
    Public Const Addr_Config_SensorAIN8 As UInt16 = 2600
    Public Const Addr_Config_RisePressCurve As UInt16 = 2960
    Public Const Addr_Config_RDPressCurve As UInt16 = 3010
    Public Const Addr_Config_3400 As UInt16 = 3400
    Public Const Addr_Config_String As UInt16 = 3500
    Public Const Addr_Config_6000 As UInt16 = 6000
    Public Const JianKongAddr As UInt16 = 4000
    Public Const JianKongAIN8Addr As UInt16 = 4200
    Public Const CompanyJZAddr As UInt16 = 4300

    Public Enum Config_Sensor
        传感器1类型 = 0
        传感器1曲线类型 = 1
        传感器1显示单位 = 3
        传感器2类型 = 52
        传感器2曲线类型 = 53
        传感器2显示单位 = 55
        传感器3类型 = 96
        传感器3曲线类型 = 97
        传感器3显示单位 = 99
        传感器4类型 = 140
        传感器4曲线类型 = 141
        传感器4显示单位 = 143
        传感器5类型 = 184
        传感器5曲线类型 = 185
        传感器5显示单位 = 187
        传感器6类型 = 228
        传感器6曲线类型 = 229
        传感器6显示单位 = 231
        传感器7类型 = 272
        传感器7曲线类型 = 273
        传感器7显示单位 = 275
        传感器8类型 = 316
        传感器8曲线类型 = 317
        传感器8显示单位 = 319
        传感器9类型 = 360
        传感器9曲线类型 = 361
        传感器9显示单位 = 363
        传感器10类型 = 404
        传感器10曲线类型 = 405
        传感器10显示单位 = 407
    End Enum

    Public Enum Config_SensorAIN8
        传感器1类型 = 2
        传感器1曲线类型 = 3
        传感器1显示单位 = 5
        传感器2类型 = 46
        传感器2曲线类型 = 47
        传感器2显示单位 = 49
        传感器3类型 = 90
        传感器3曲线类型 = 91
        传感器3显示单位 = 93
        传感器4类型 = 134
        传感器4曲线类型 = 135
        传感器4显示单位 = 137
        传感器5类型 = 178
        传感器5曲线类型 = 179
        传感器5显示单位 = 181
        传感器6类型 = 222
        传感器6曲线类型 = 223
        传感器6显示单位 = 225
        传感器7类型 = 266
        传感器7曲线类型 = 267
        传感器7显示单位 = 269
        传感器8类型 = 310
        传感器8曲线类型 = 311
        传感器8显示单位 = 313
    End Enum

    Public Enum Config_Input
        开关量输入口1设置 = 0
        开关量输入口2设置 = 15
        开关量输入口3设置 = 30
        开关量输入口4设置 = 45
        开关量输入口5设置 = 60
        开关量输入口6设置 = 75
    End Enum

    Public Enum Config_Output
        开关量输出口1设置 = 1
        开关量输出口2设置 = 3
        开关量输出口3设置 = 5
        开关量输出口4设置 = 7
        开关量输出口5设置 = 9
        开关量输出口6设置 = 11
        开关量输出口7设置 = 13
        开关量输出口8设置 = 15
    End Enum

    Public Enum JianKong
        传感器1电阻值 = 5
        传感器1数值 = 6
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
End Module
