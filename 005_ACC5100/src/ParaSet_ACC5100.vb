Imports NorleNix

''' <summary>
''' Every list is a triple: _C for Simplified Chinese, _TW for Traditional Chinese and _E for
''' English. An item's position is the value it stands for, so the three copies must keep the same
''' length and order, and an entry is never removed, only marked reserved.
''' </summary>
Module ParaSet_ACC5100
    ''' <summary>
    ''' Both Chinese names use a full-width underscore (＿) where LoadOutput_E uses an ASCII one, so
    ''' any reference must spell them with that exact character.
    ''' </summary>
    Public LoadOutput＿C() As String = {"0 加载控制", "1 加载控制1", "2 加载控制2", "3 加载控制3"}
    Public LoadOutput＿TW() As String = {"0 加載控制", "1 加載控制1", "2 加載控制2", "3 加載控制3"}
    Public LoadOutput_E() As String = {"0 Load Control", "1 Load Control 1", "2 Load Control 2", "3 Load Control 3"}

    ''' <summary>
    ''' Index 0 is a user-entered name. Items 1 to 10 appear in this same order as the
    ''' maintenance-due texts in ShutDown, Warn and Indicate, where the custom name has no entry of
    ''' its own.
    ''' </summary>
    Public Maintain_name_C() As String = {"自定义名称", "油滤器维护", "油分器维护", "空滤维护", "润滑油维护", "发动机机滤维护", "发动机油滤维护", "发动机润滑油维护", "维护8", "维护9", "维护10"}
    Public Maintain_name_TW() As String = {"自定義名稱", "油濾器維護", "油分器維護", "空濾維護", "潤滑油維護", "發動機機濾維護", "發動機油濾維護", "發動機潤滑油維護", "維護8", "維護9", "維護10"}
    Public Maintain_name_E() As String = {"Custom name", "Comp Oil Filter", "Oil Separator", "Comp Air Filter", "Compressor Oil", "Engine Oil Filter", "EngineFuel Filter", "Engine Oil", "Maintenance 8", "Maintenance 9", "Maintenance 10"}

    Public SDModule_C() As String = {"停机模式", "手动模式", "远程模式"}
    Public SDModule_TW() As String = {"停機模式", "手動模式", "遠程模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Remote Mode"}

    ''' <summary>
    ''' Only the first three entries are translated; the rest are English in all three lists, so
    ''' their positions match across languages.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "English", "其它", "Korean", "Russian", "Portuguese", "Spanish", "Italian", "French", "Turkey", "German"}
    Public Language_TW() As String = {"簡體中文", "English", "其它", "Korean", "Russian", "Portuguese", "Spanish", "Italian", "French", "Turkey", "German"}
    Public Language_E() As String = {"Simplified Chinese", "English", "Other", "Korean", "Russian", "Portuguese", "Spanish", "Italian", "French", "Turkey", "German"}

    ''' <summary>
    ''' Index 0 means two stop bits and index 1 means one, so the selected index is not the stop-bit
    ''' count.
    ''' </summary>
    Public StopBit_C() As String = {"2", "1"}
    Public StopBit_TW() As String = {"2", "1"}
    Public StopBit_E() As String = {"2", "1"}

    Public SpeedSignal_C() As String = {"0 转速传感器", "1 W/L"}
    Public SpeedSignal_TW() As String = {"0 轉速傳感器", "1 W/L"}
    Public SpeedSignal_E() As String = {"0 Speed Sensor", "1 W/L"}

    Public AdjSpeedType_C() As String = {"0 未使用", "1 继电器调速", "2 CAN调速"}
    Public AdjSpeedType_TW() As String = {"0 未使用", "1 繼電器調速", "2 CAN調速"}
    Public AdjSpeedType_E() As String = {"0 Not Used", "1 Relay AdjSpeed", "2 CAN AdjSpeed"}
    ''' <summary>
    ''' Indices 0 and 1 mean the same as in AdjSpeedType; only index 2 differs, GOV instead of CAN.
    ''' </summary>
    Public AdjSpeedType4000_C() As String = {"0 未使用", "1 继电器调速", "2 GOV调速"}
    Public AdjSpeedType4000_TW() As String = {"0 未使用", "1 繼電器調速", "2 GOV調速"}
    Public AdjSpeedType4000_E() As String = {"0 Not Used", "1 Relay AdjSpeed", "2 GOV AdjSpeed"}

    ''' <summary>
    ''' Flexible Sensor n is at index n + 2 here (sensor 1 is 3), at n + 1 in CorrelateSensorSet2
    ''' and CorrelateSensorSet3, and at n in CorrelateSensorSet and CorrelateSensorSet1. Index 0
    ''' means something different in each of these lists.
    ''' </summary>
    Public RightSelect_C() As String = {"0 排气温度", "1 电池电压", "2 尿素液位", "3 可编程传感器1", "4 可编程传感器2", "5 可编程传感器3", "6 可编程传感器4", "7 可编程传感器5"}
    Public RightSelect_TW() As String = {"0 排氣溫度", "1 電池電壓", "2 尿素液位", "3 可編程傳感器1", "4 可編程傳感器2", "5 可編程傳感器3", "6 可編程傳感器4", "7 可編程傳感器5"}
    Public RightSelect_E() As String = {"0 Discharge Temp", "1 Battery Voltage", "2 DEF Level", "3 Flexible Sensor 1", "4 Flexible Sensor 2", "5 Flexible Sensor 3", "6 Flexible Sensor 4", "7 Flexible Sensor 5"}

    Public RunTimeSelect_C() As String = {"0 控制器记录时间", "1 ECU记录时间"}
    Public RunTimeSelect_TW() As String = {"0 控製器記錄時間", "1 ECU記錄時間"}
    Public RunTimeSelect_E() As String = {"0 Module Records Time", "1 ECU Records Time"}

    ''' <summary>
    ''' There are 40 entries with the prefix equal to the index, 00 to 39. Codes 12, 23, 24, 35 and
    ''' 39 are reserved placeholders that keep the codes after them in place.
    ''' </summary>
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", _
                                        "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 保留", _
                                        "13 VOLVO-TIER4", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 DEUTZ-EMR2", "19 DEUTZ-EMR3", "20 SCANIA-S8", "21 SCANIA-KW2000", _
                                        "22 SCANIA-S8(5)", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", _
                                        "30 CUMMINS-QSG12", "31 YUCHAI_TIER4", "32 BOSCH", "33 YANMAR", "34 GTSC1", "35 保留", "36 YUCHAI", "37 DEUTZ", "38 CUMMINS-CM2880", "39 保留"}
    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", _
                                        "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 保留", _
                                        "13 VOLVO-TIER4", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 DEUTZ-EMR2", "19 DEUTZ-EMR3", "20 SCANIA-S8", "21 SCANIA-KW2000", _
                                        "22 SCANIA-S8(5)", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", _
                                        "30 CUMMINS-QSG12", "31 YUCHAI_TIER4", "32 BOSCH", "33 YANMAR", "34 GTSC1", "35 保留", "36 YUCHAI", "37 DEUTZ", "38 CUMMINS-CM2880", "39 保留"}
    Public EngineType_E() As String = {"00 Non-ECU", "01 General ECU", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", _
                                        "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 Reserved", _
                                        "13 VOLVO-TIER4", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 DEUTZ-EMR2", "19 DEUTZ-EMR3", "20 SCANIA-S8", "21 SCANIA-KW2000", _
                                        "22 SCANIA-S8(5)", "23 Reserved", "24 Reserved", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", _
                                        "30 CUMMINS-QSG12", "31 YUCHAI_TIER4", "32 BOSCH", "33 YANMAR", "34 GTSC1", "35 Reserved", "36 YUCHAI", "37 DEUTZ", "38 CUMMINS-CM2880", "39 Reserved"}

    ''' <summary>
    ''' Index 2 enables only under automatic speed adjustment, so a plain nonzero test treats it the
    ''' same as index 1.
    ''' </summary>
    Public UloadIdleRunEnable_C() As String = {"不使能", "使能", "仅自动调速时使能"}
    Public UloadIdleRunEnable_TW() As String = {"不使能", "使能", "僅自動調速時使能"}
    Public UloadIdleRunEnable_E() As String = {"Disable", "Enable", "Enable Only Auto Adjust Speed"}

    Public ActionType_C() As String = {"警告", "报警停机"}
    Public ActionType_TW() As String = {"警告", "報警停機"}
    Public ActionType_E() As String = {"Warning", "Shutdown"}

    Public InputAV_C() As String = {"闭合有效", "断开有效"}
    Public InputAV_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAV_E() As String = {"Close to Activate", "Open to Activate"}

    Public InputAT_C() As String = {"警告", "报警停机", "指示"}
    Public InputAT_TW() As String = {"警告", "報警停機", "指示"}
    Public InputAT_E() As String = {"Warning", "Shutdown", "Indication"}

    ''' <summary>
    ''' "Never" is 3 here; in AlarmRange the same text is 4, and "From Safety on" and "Always" are
    ''' swapped.
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    Public InputRanage_E() As String = {"From Safety on", "From Crank", "Always", "Never"}

    ''' <summary>
    ''' The two-digit prefix equals the index, from "00" to "53", giving 54 entries. The reserved
    ''' slots keep every later function at its number, and the TW and E lists must stay the same
    ''' length and order.
    ''' </summary>
    Public Input_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 紧急停机输入", "05 灯测试", _
                                   "06 面板按键禁止", "07 起动成功输入", "08 最小压力阀控制", "09 ECU测试模式", "10 远程开机禁止", "11 禁止调速", _
                                   "12 油分压差过大停机", "13 油分压差过大警告", "14 油滤压差大停机输入", "15 油滤压差大警告输入", "16 DPF手动再生请求", "17 DPF再生禁止", _
                                   "18 DPF再生测试模式", "19 保留", "20 保留", "21 报警停机禁止", "22 仪表模式", "23 保留", "24 保留", "25 外部充电器充电失败", _
                                   "26 温度高停机输入", "27 油压低停机输入", "28 远程开机输入", "29 冷却液位低停机输入", "30 保留", "31 保留", "32 保留", "33 保留", _
                                   "34 模拟停机按键", "35 模拟加载按键", "36 模拟卸载按键", "37 模拟起动按键", "38 模拟维护按键", "39 模拟复位按键", "40 保留", _
                                   "41 保留", "42 选择性配置1有效", "43 选择性配置2有效", "44 选择性配置3有效", "45 保留", "46 保留", "47 加载输入", "48 百叶窗开到位", "49 百叶窗关到位", "50 手动预热", "51 熄屏模式", "52 保留", "53 保留"}
    Public Input_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 緊急停機輸入", "05 燈測試", _
                                   "06 面板按鍵禁止", "07 起動成功輸入", "08 最小壓力閥控制", "09 ECU測試模式", "10 遠程開機禁止", "11 禁止調速", _
                                   "12 油分壓差過大停機", "13 油分壓差過大警告", "14 油濾壓差大停機輸入", "15 油濾壓差大警告輸入", "16 DPF手動再生請求", "17 DPF再生禁止", _
                                   "18 DPF再生測試模式", "19 保留", "20 保留", "21 報警停機禁止", "22 儀錶模式", "23 保留", "24 保留", "25 外部充電器充電失敗", _
                                   "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機輸入", "29 冷卻液位低停機輸入", "30 保留", "31 保留", "32 保留", "33 保留", _
                                   "34 模擬停機按鍵", "35 模擬加載按鍵", "36 模擬卸載按鍵", "37 模擬起動按鍵", "38 模擬維護按鍵", "39 模擬複位按鍵", "40 保留", _
                                   "41 保留", "42 選擇性配置1有效", "43 選擇性配置2有效", "44 選擇性配置3有效", "45 保留", "46 保留", "47 加載輸入", "48 百葉窗開到位", "49 百葉窗關到位", "50 手動預熱", "51 熄屏模式", "52 保留", "53 保留"}
    ''' <summary>
    ''' Some English entries carry trailing spaces, as do several SensorType_E entries, so text
    ''' comparisons against these lists must use the exact strings.
    ''' </summary>
    Public Input_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Alarm Reset", "04 Emergency Stop Input ", "05 Lamp Test", _
                                   "06 Panel Lock", "07 Crank Success Input", "08 MinimumPress.Control", "09 ECU Test Mode", "10 RemoteStart Inhibit", "11 Adjspeed Inhibit", _
                                   "12 High OilPartial ShutD.", "13 High OilPartial Alarm", "14 High OilFil. ShutD.", "15 High OilFil. Alarm", "16 DPF Manual Request", "17 DPF Inhibit", _
                                   "18 DPF Test Mode ", "19 Reserved ", "20 Reserved ", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Reserved", "24 Reserved", "25 External ChargeFail", _
                                   "26 High Temp Shutdown", "27 Low OP Shutdown", "28 Remote Start Input ", "29 Low Level Shutdown", "30 Reserved", "31 Reserved", "32 Reserved", "33 Reserved", _
                                   "34 Simulate Stop Key", "35 Simulate Onload Key", "36 Simulate Unload Key", "37 Simulate Start Key", "38 Simulate Maint. Key", "39 Simulate Reset Key", "40 Reserved", _
                                   "41 Reserved", "42 Alt.Config 1 Active", "43 Alt.Config 2 Active", "44 Alt.Config 3 Active", "45 Reserved", "46 Reserved", "47 Load Input", "48 Louver Opened", "49 Louver Closed", "50 Hand Preheat", "51 Screen off mode", "52 Reserved", "53 Reserved"}


    Public OutputAV_C() As String = {"常开输出", "常闭输出"}
    Public OutputAV_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputAV_E() As String = {"Output(N/O)", "Output(N/C)"}

    ''' <summary>
    ''' Index 0 closes the contact while the function is inactive, and index 1 closes it while
    ''' active. The English labels give only the state.
    ''' </summary>
    Public OutputAndAV_C() As String = {"无效时闭合", "有效时闭合"}
    Public OutputAndAV_TW() As String = {"無效時閉合", "有效時閉合"}
    Public OutputAndAV_E() As String = {"Deactivated", "Active"}

    ''' <summary>
    ''' The three-digit prefix equals the index, from "000" to "129", giving 130 entries. Reserved
    ''' slots such as 014, 041 and 049 hold their place so later codes keep their numbers. Output_TW
    ''' and Output_E must match this length and order.
    ''' </summary>
    Public Output_C() As String = {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", "005 自定义时间段输出5", _
    "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", "010 自定义组合输出4", "011 自定义组合输出5", _
    "012 自定义组合输出6", "013 设定速度输出", "014 保留", "015 风门控制", "016 音响报警", "017 百叶窗控制", _
    "018 燃油泵控制", "019 加热器控制", "020 冷却器控制", "021 预供油输出", "022 螺杆油冷却器控制1", "023 机油预润滑输出", _
    "024 远程控制", "025 螺杆油冷却器控制2", "026 加载控制", "027 最小压力阀输出", "028 起动继电器输出", "029 燃油继电器输出", _
    "030 怠速控制", "031 升速输出", "032 降速输出", "033 得电停机控制", "034 运行钥匙开关控制", "035 ECU停机", _
    "036 ECU电源", "037 后处理电源", "038 起动成功输出", "039 正常运行输出", "040 水套预热输出", "041 保留", _
    "042 公共报警", "043 公共停机报警", "044 公共警告报警", "045 手动预热", "046 电池电压过高", "047 电池电压过低", _
    "048 充电失败", "049 保留", "050 ECU警告报警", "051 ECU停机报警", "052 ECU通信失败", "053 空气预热", _
    "054 NCD灯输出", "055 再生请求灯输出", "056 再生禁止灯输出", "057 排气温度灯输出", "058 再生应答灯输出", "059 输入口1有效", _
    "060 输入口2有效", "061 输入口3有效", "062 输入口4有效", "063 输入口5有效", "064 输入口6有效", "065 油分压差过大停机", _
    "066 油分压差过大警告", "067 紧急停机报警", "068 起动失败报警", "069 停机失败警告", "070 自动排水阀2控制", "071 自动排水阀3控制", "072 发动机超速警告", _
    "073 发动机超速停机", "074 放空阀输出", "075 自动排水阀控制输出", "076 加载控制1", "077 加载控制2", "078 加载控制3", "079 发动机温度高警告", _
    "080 发动机温度低警告", "081 发动机温度高停机", "082 开机预警", "083 发动机油压低警告", "084 发动机油压低停机", "085 发动机油压开路", "086 起动放空阀输出", _
    "087 保留", "088 燃油位低警告", "089 保留", "090 燃油位低停机", "091 保留", "092 保留", _
    "093 排气压力高警告", "094 排气压力低警告", "095 排气压力高停机", "096 排气压力低停机", "097 排气温度高警告", "098 排气温度低警告", _
    "099 排气温度高停机", "100 排气温度低停机", "101 传感器1高警告", "102 传感器1低警告", "103 传感器1高停机", "104 传感器1低停机", _
    "105 传感器2高警告", "106 传感器2低警告", "107 传感器2高停机", "108 传感器2低停机", "109 传感器3高警告", "110 传感器3低警告", _
    "111 传感器3高停机", "112 传感器3低停机", "113 传感器4高警告", "114 传感器4低警告", "115 传感器4高停机", "116 传感器4低停机", _
    "117 传感器5高警告", "118 传感器5低警告", "119 传感器5高停机", "120 传感器5低停机", "121 传感器1输出控制", "122 传感器2输出控制", _
    "123 传感器3输出控制", "124 传感器4输出控制", "125 尿素液位低警告", "126 尿素液位低停机", "127 传感器5输出控制", "128 百叶窗打开", _
    "129 百叶窗关闭"}
    Public Output_TW() As String = {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", "005 自定義時間段輸出5", _
"006 自定義時間段輸出6", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", "010 自定義組合輸出4", "011 自定義組合輸出5", _
"012 自定義組合輸出6", "013 設定速度輸出", "014 保留", "015 風門控制", "016 音響報警", "017 百葉窗控制", _
"018 燃油泵控制", "019 加熱器控制", "020 冷卻器控制", "021 預供油輸出", "022 螺杆油冷卻器控制1", "023 機油預潤滑輸出", _
"024 遠程控制", "025 螺杆油冷卻器控制2", "026 加載控制", "027 最小壓力閥輸出", "028 起動繼電器輸出", "029 燃油繼電器輸出", _
"030 怠速控制", "031 升速輸出", "032 降速輸出", "033 得電停機控制", "034 運行鑰匙開關控制", "035 ECU停機", _
"036 ECU電源", "037 後處理電源", "038 起動成功輸出", "039 正常運行輸出", "040 水套預熱輸出", "041 保留", _
"042 公共報警", "043 公共停機報警", "044 公共警告報警", "045 手動預熱", "046 電池電壓過高", "047 電池電壓過低", _
"048 充電失敗", "049 保留", "050 ECU警告報警", "051 ECU停機報警", "052 ECU通信失敗", "053 空氣預熱", _
"054 NCD燈輸出", "055 再生請求燈輸出", "056 再生禁止燈輸出", "057 排氣溫度燈輸出", "058 再生應答燈輸出", "059 輸入口1有效", _
"060 輸入口2有效", "061 輸入口3有效", "062 輸入口4有效", "063 輸入口5有效", "064 輸入口6有效", "065 油分壓差過大停機", _
"066 油分壓差過大警告", "067 緊急停機報警", "068 起動失敗報警", "069 停機失敗警告", "070 自動排水閥2控制", "071 自動排水閥3控制", "072 發動機超速警告", _
"073 發動機超速停機", "074 放空閥輸出", "075 自動排水閥控制輸出", "076 加載控制1", "077 加載控制2", "078 加載控制3", "079 發動機溫度高警告", _
"080 發動機溫度低警告", "081 發動機溫度高停機", "082 開機預警", "083 發動機油壓低警告", "084 發動機油壓低停機", "085 發動機油壓開路", "086 起動放空閥輸出", _
"087 保留", "088 燃油位低警告", "089 保留", "090 燃油位低停機", "091 保留", "092 保留", _
"093 排氣壓力高警告", "094 排氣壓力低警告", "095 排氣壓力高停機", "096 排氣壓力低停機", "097 排氣溫度高警告", "098 排氣溫度低警告", _
"099 排氣溫度高停機", "100 排氣溫度低停機", "101 傳感器1高警告", "102 傳感器1低警告", "103 傳感器1高停機", "104 傳感器1低停機", _
"105 傳感器2高警告", "106 傳感器2低警告", "107 傳感器2高停機", "108 傳感器2低停機", "109 傳感器3高警告", "110 傳感器3低警告", _
"111 傳感器3高停機", "112 傳感器3低停機", "113 傳感器4高警告", "114 傳感器4低警告", "115 傳感器4高停機", "116 傳感器4低停機", _
"117 傳感器5高警告", "118 傳感器5低警告", "119 傳感器5高停機", "120 傳感器5低停機", "121 傳感器1輸出控制", "122 傳感器2輸出控制", _
"123 傳感器3輸出控制", "124 傳感器4輸出控制", "125 尿素液位低警告", "126 尿素液位低停機", "127 傳感器5輸出控制", "128 百葉窗打開", _
"129 百葉窗關閉"}
    Public Output_E() As String = {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", "005 Custom Period 5", _
        "006 Custom Period 6", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", "010 Custom Combined 4", "011 Custom Combined 5", _
        "012 Custom Combined 6", "013 Set Speed Output", "014 Reserved", "015 Air Flap Control", "016 Audible Alarm", "017 Louver Control", _
        "018 Fuel Pump Control", "019 Heater Control", "020 Cooler Control", "021 Fuel Pre-supply", "022 Screw Oil Cooler 1", "023 Pre-lubricate", _
        "024 Remote Control", "025 Screw Oil Cooler 2", "026 Load Control", "027 MinimumPress.Output", "028 Start Relay", "029 Fuel Relay", _
        "030 Idle Control", "031 Speed Raise Output", "032 Speed Drop Output", "033 Energise to Stop", "034 RunKeySwitchControl", "035 ECU Stop", _
        "036 ECU Power Supply", "037 AfterTreatmentPower", "038 Crank Success", "039 Normal Running", "040 Water Preheat Output", "041 Reserved", _
        "042 Common Alarm", "043 Common Shutdown", "044 Common Warning", "045 Hand Preheat", "046 Battery Overvolt", "047 Battery Undervolt", _
        "048 Failed to Charge", "049 Reserved", "050 ECU Warning", "051 ECU Shutdown", "052 ECU Comm.Fail", "053 Air Preheat", _
        "054 NCD Lamp Output", "055 Regen Req Lamp", "056 Regen Inhibit Lamp", "057 Exhaust Temp Lamp", "058 Regen Ack Lamp", "059 Input 1 Active", _
        "060 Input 2 Active", "061 Input 3 Active", "062 Input 4 Active", "063 Input 5 Active", "064 Input 6 Active", "065 High OilPartial ShutD.", _
        "066 High OilPartial Alarm", "067 Emergency Stop", "068 Failed to Start ", "069 Failed to Stop", "070 AutoDrain2 Control", "071 AutoDrain3 Control", "072 Over Speed Warn", _
        "073 OverSpeedShutdown", "074 Vent Valve Output", "075 Auto Drain Control", "076 Load Control 1", "077 Load Control 2", "078 Load Control 3", "079 High Temp Warning", _
        "080 Low Temp Warning", "081 High Temp Shutdown", "082 Start warning", "083 Engine Low OP Warn", "084 Engine Low OP Shut", "085 Engine OP Open", "086 StartVentValveOut", _
        "087 Reserved", "088 Low FuelLevel Warn", "089 Reserved", "090 Low FuelLevel Shut", "091 Reserved", "092 Reserved", _
        "093 High DP Warn", "094 Low DP Warn", "095 High DP Shut", "096 Low DP Shut", "097 High DT Warn", "098 Low DT Warn", _
        "099 High DT Shut", "100 Low DT Shut", "101 Sensor 1 High Warn", "102 Sensor 1 Low Warn", "103 Sensor 1 High Shut", "104 Sensor 1 Low Shut", _
        "105 Sensor 2 High Warn", "106 Sensor 2 Low Warn", "107 Sensor 2 High Shut", "108 Sensor 2 Low Shut", "109 Sensor 3 High Warn", "110 Sensor 3 Low Warn", _
        "111 Sensor 3 High Shut", "112 Sensor 3 Low Shut", "113 Sensor 4 High Warn", "114 Sensor 4 Low Warn", "115 Sensor 4 High Shut", "116 Sensor 4 Low Shut", _
        "117 Sensor 5 High Warn", "118 Sensor 5 Low Warn", "119 Sensor 5 High Shut", "120 Sensor 5 Low Shut", "121 Sensor 1 CTRL", "122 Sensor 2 CTRL", _
        "123 Sensor 3 CTRL", "124 Sensor 4 CTRL", "125 DEF Level Low Warn", "126 DEF Level Low Shut", "127 Sensor 5 CTRL", "128 Louver Open", _
        "129 Louver Close"}

    Public AdjustSpeedInterface_C() As String = {"0 未使用", "1 继电器调速", "2 CAN调速"}
    Public AdjustSpeedInterface_TW() As String = {"0 未使用", "1 繼電器調速", "2 CAN調速"}
    Public AdjustSpeedInterface_E() As String = {"0 Not Used", "1 Relay Adjust Speed", "2 CAN Adjust Speed"}

    Public AdjustSpeedTarget_C() As String = {"0 出水压力", "1 进水压力", "2 发动机转速", "3 手动调速"}
    Public AdjustSpeedTarget_TW() As String = {"0 出水壓力", "1 進水壓力", "2 發動機轉速", "3 手動調速"}
    Public AdjustSpeedTarget_E() As String = {"0 Outlet Pressure", "1 Inlet Pressure", "2 Engine Speed", "3 Manual Adjust Speed"}

    Public LoadMode_C() As String = {"不带载", "带载"}
    Public LoadMode_TW() As String = {"不帶載", "帶載"}
    Public LoadMode_E() As String = {"Off Load", "On Load"}

    Public CycleMode_C() As String = {"每月", "每周", "每天"}
    Public CycleMode_TW() As String = {"每月", "每周", "每天"}
    Public CycleMode_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Sunday is index 0 and Saturday is 6, the same numbering as System.DayOfWeek.
    ''' </summary>
    Public WeekList_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public WeekList_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public WeekList_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Index 2 combines both time sources, so it is not a third separate clock.
    ''' </summary>
    Public ClockType_C() As String = {"机组运行时间", "实时时钟", "机组运行时间+实时时钟"}
    Public ClockType_TW() As String = {"機組運行時間", "實時時鐘", "機組運行時間+實時時鐘"}
    Public ClockType_E() As String = {"Running Time", "Real Time Clock", "Running Time+Real Time Clock"}

    Public MaintainActionType_C() As String = {"无动作", "警告", "报警停机", "指示"}
    Public MaintainActionType_TW() As String = {"無動作", "警告", "報警停機", "指示"}
    Public MaintainActionType_E() As String = {"No Action", "Warning", "Shutdown", "Indication"}

    ''' <summary>
    ''' "No Action" is the last entry here (2), while MaintainActionType and DeadlineAction put it
    ''' first (0). Warning is 0 here, in ActionType, InputAT and Action, but 1 in those two lists.
    ''' </summary>
    Public SensorAction_C() As String = {"警告", "报警停机", "无动作"}
    Public SensorAction_TW() As String = {"警告", "報警停機", "無動作"}
    Public SensorAction_E() As String = {"Warning", "Shutdown", "No Action"}

    ''' <summary>
    ''' These unit lists are identical in every language, but a change still has to be made to all
    ''' three copies because each is read on its own.
    ''' </summary>
    Public TempUnit_C() As String = {"℃", "℉"}
    Public TempUnit_TW() As String = {"℃", "℉"}
    Public TempUnit_E() As String = {"℃", "℉"}

    Public LevelUnit_C() As String = {"%", "L"}
    Public LevelUnit_TW() As String = {"%", "L"}
    Public LevelUnit_E() As String = {"%", "L"}

    ''' <summary>
    ''' MPa is index 4 here but index 3 in WaterPressureUnit; index 3 here is "MPa(*100)".
    ''' PressureUnitAIN8 ends at psi, so indices 3 and 4 from this list have no entry there.
    ''' </summary>
    Public PressureUnit_C() As String = {"kPa", "bar", "psi", "MPa(*100)", "MPa"}
    Public PressureUnit_TW() As String = {"kPa", "bar", "psi", "MPa(*100)", "MPa"}
    Public PressureUnit_E() As String = {"kPa", "bar", "psi", "MPa(*100)", "MPa"}

    Public PressureUnitAIN8_C() As String = {"kPa", "bar", "psi"}
    Public PressureUnitAIN8_TW() As String = {"kPa", "bar", "psi"}
    Public PressureUnitAIN8_E() As String = {"kPa", "bar", "psi"}

    Public WaterPressureUnit_C() As String = {"kPa", "bar", "psi", "MPa"}
    Public WaterPressureUnit_TW() As String = {"kPa", "bar", "psi", "MPa"}
    Public WaterPressureUnit_E() As String = {"kPa", "bar", "psi", "MPa"}

    Public FlowUnit_C() As String = {"m³/h", "L/s"}
    Public FlowUnit_TW() As String = {"m³/h", "L/s"}
    Public FlowUnit_E() As String = {"m³/h", "L/s"}

    Public CorrelateSensorSet_C() As String = {"0 未使用", "1 可编程传感器1", "2 可编程传感器2", "3 可编程传感器3", "4 可编程传感器4", "5 可编程传感器5", "6 可编程传感器6"}
    Public CorrelateSensorSet_TW() As String = {"0 未使用", "1 可編程傳感器1", "2 可編程傳感器2", "3 可編程傳感器3", "4 可編程傳感器4", "5 可編程傳感器5", "6 可編程傳感器6"}
    Public CorrelateSensorSet_E() As String = {"0 Not Used", "1 Flexible Sensor 1", "2 Flexible Sensor 2", "3 Flexible Sensor 3", "4 Flexible Sensor 4", "5 Flexible Sensor 5", "6 Flexible Sensor 6"}

    ''' <summary>
    ''' Index 0 here is the discharge pressure sensor, a real selection, whereas in
    ''' CorrelateSensorSet index 0 is "Not Used".
    ''' </summary>
    Public CorrelateSensorSet1_C() As String = {"0 排气压力传感器", "1 可编程传感器1", "2 可编程传感器2", "3 可编程传感器3", "4 可编程传感器4", "5 可编程传感器5"}
    Public CorrelateSensorSet1_TW() As String = {"0 排氣壓力傳感器", "1 可編程傳感器1", "2 可編程傳感器2", "3 可編程傳感器3", "4 可編程傳感器4", "5 可編程傳感器5"}
    Public CorrelateSensorSet1_E() As String = {"0 DischargeP Sensor", "1 Flexible Sensor 1", "2 Flexible Sensor 2", "3 Flexible Sensor 3", "4 Flexible Sensor 4", "5 Flexible Sensor 5"}

    ''' <summary>
    ''' The order differs from InputRanage. "Always" is 0 here but 2 there, and "From Safety on" is
    ''' 2 here but 0 there. Only this list has "From Load", which pushes "Never" to 4. An index from
    ''' one list does not carry over to the other.
    ''' </summary>
    Public AlarmRange_C() As String = {"一直", "起动开始", "安全延时后", "加载后", "无效"}
    Public AlarmRange_TW() As String = {"一直", "起動開始", "安全延時後", "加載後", "無效"}
    Public AlarmRange_E() As String = {"Always", "From Crank", "From Safety on", "From Load", "Never"}

    Public CorrelateSensorSet2_C() As String = {"0 发动机温度", "1 机油温度", "2 可编程传感器1", "3 可编程传感器2", "4 可编程传感器3", "5 可编程传感器4", "6 可编程传感器5", "7 可编程传感器6"}
    Public CorrelateSensorSet2_TW() As String = {"0 發動機溫度", "1 機油溫度", "2 可編程傳感器1", "3 可編程傳感器2", "4 可編程傳感器3", "5 可編程傳感器4", "6 可編程傳感器5", "7 可編程傳感器6"}
    Public CorrelateSensorSet2_E() As String = {"0 Engine Temp", "1 Oil Temp", "2 Flexible Sensor 1", "3 Flexible Sensor 2", "4 Flexible Sensor 3", "5 Flexible Sensor 4", "6 Flexible Sensor 5", "7 Flexible Sensor 6"}

    Public CorrelateSensorSet3_C() As String = {"0 发动机温度", "1 排气温度", "2 可编程传感器1", "3 可编程传感器2", "4 可编程传感器3", "5 可编程传感器4", "6 可编程传感器5"}
    Public CorrelateSensorSet3_TW() As String = {"0 發動機溫度", "1 排氣溫度", "2 可編程傳感器1", "3 可編程傳感器2", "4 可編程傳感器3", "5 可編程傳感器4", "6 可編程傳感器5"}
    Public CorrelateSensorSet3_E() As String = {"0 Engine Temp.", "1 Discharge Temp.", "2 Flex. Sensor 1", "3 Flex. Sensor 2", "4 Flex. Sensor 3", "5 Flex. Sensor 4", "6 Flex. Sensor 5"}

    Public SelectAdjust_C() As String = {"0 排气压力", "1 容调压力"}
    Public SelectAdjust_TW() As String = {"0 排氣壓力", "1 容調壓力"}
    Public SelectAdjust_E() As String = {"0 Discharge Pressure", "1 CapacityAdj.Pressure"}

    Public Range_C() As String = {"安全运行前", "一直"}
    Public Range_TW() As String = {"安全運行前", "一直"}
    Public Range_E() As String = {"Before Safe Run", "Always"}

    ''' <summary>
    ''' There are sixteen codes, 00 to 15, with the prefix equal to the index; only 00 and 02 are
    ''' usable. The SensorSharkTypeI lists below hold the same entries.
    ''' </summary>
    Public SensorCureTypeI_C() As String = {"00 不使用", "01 保留", "02 自定义4-20mA曲线", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public SensorCureTypeI_TW() As String = {"00 不使用", "01 保留", "02 自定義4-20mA曲綫", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public SensorCureTypeI_E() As String = {"00 Not Used", "01 Reserved", "02 Custom 4-20mA Curve", "03 Reserved", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved" _
                                            , "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    Public SensorSharkTypeI_C() As String = {"00 不使用", "01 保留", "02 自定义4-20mA曲线", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public SensorSharkTypeI_TW() As String = {"00 不使用", "01 保留", "02 自定義4-20mA曲綫", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public SensorSharkTypeI_E() As String = {"00 Not Used", "01 Reserved", "02 Custom 4-20mA Curve", "03 Reserved", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved" _
                                            , "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' RIU lists offer custom resistance, 4-20mA and voltage curves at 01 to 03. The matching Res
    ''' lists reserve 02 and 03, so codes 04 to 13 name the same curve in both and only 02 and 03
    ''' differ.
    ''' </summary>
    Public TemperatureCureTypeRIU_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 VDO", "05 CURTIS", "06 VOLVO-EC", _
                                                   "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 保留", "15 保留"}
    Public TemperatureCureTypeRIU_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 VDO", "05 CURTIS", "06 VOLVO-EC", _
                                                   "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 保留", "15 保留"}

    Public TemperatureCureTypeRIU_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 VDO", "05 CURTIS", "06 VOLVO-EC", _
                                                   "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 Reserved", "15 Reserved"}

    Public TemperatureCureTypeRes_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 VDO", "05 CURTIS", "06 VOLVO-EC", _
                                                   "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 保留", "15 保留"}
    Public TemperatureCureTypeRes_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 VDO", "05 CURTIS", "06 VOLVO-EC", _
                                                   "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 保留", "15 保留"}
    Public TemperatureCureTypeRes_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Reserved", "03 Reserved", "04 VDO", "05 CURTIS", "06 VOLVO-EC", _
                                                   "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Codes 11 to 15 are reserved for pressure, while the temperature lists use 11 to 13 for
    ''' PT100, Cu50 and PT1000. A temperature curve code above 10 has no pressure meaning.
    ''' </summary>
    Public PressureCureTypeRIU_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", _
                                                   "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRIU_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", _
                                                    "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRIU_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", _
                                                    "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    Public PressureCureTypeRes_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", _
                                                    "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRes_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", _
                                                    "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRes_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Reserved", "03 Reserved", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", _
                                                    "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    Public LevelCureTypeRIU_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 SGD", "05 SGH", "06 保留", _
                                                "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRIU_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 SGD", "05 SGH", "06 保留", _
                                                "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRIU_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 SGD", "05 SGH", "06 Reserved", _
                                                "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' The Shark level lists keep codes 00 to 05 of the LevelCureType lists but reserve 06 to 15,
    ''' so the fixed resistance ranges at 07 to 10 are not offered here.
    ''' </summary>
    Public LevelSharkTypeRIU_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelSharkTypeRIU_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelSharkTypeRIU_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 SGD", "05 SGH", "06 Reserved", "07 Reserved", "08 Reserved" _
                                            , "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}


    Public LevelCureTypeRes_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 SGD", "05 SGH", "06 保留", _
                                                "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRes_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 SGD", "05 SGH", "06 保留", _
                                                "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRes_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Reserved", "03 Reserved", "04 SGD", "05 SGH", "06 Reserved", _
                                                "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    Public LevelSharkTypeRes_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelSharkTypeRes_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelSharkTypeRes_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Reserved", "03 Reserved", "04 SGD", "05 SGH", "06 Reserved", "07 Reserved", "08 Reserved" _
                                            , "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Only codes 00 to 03 are usable; the rest stay reserved so the list keeps the same
    ''' sixteen-code length as the other curve lists.
    ''' </summary>
    Public VibrationSensor_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public VibrationSensor_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留" _
                                            , "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public VibrationSensor_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved" _
                                            , "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    Public SensorType_C() As String = {"不使用", "温度传感器", "压力传感器", "液位传感器", "振动传感器"}
    Public SensorType_TW() As String = {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器", "振動傳感器"}
    Public SensorType_E() As String = {"Not Used", "Temperature Sensor   ", "Pressure Sensor  ", "Level Sensor", "Vibration Sensor"}

    ''' <summary>
    ''' There are 21 states, indices 0 to 20, and the TW and E lists follow the same order.
    ''' </summary>
    Public GensState_C() As String = {"发动机待机", "预热", "燃油输出", "起动", "起动间隔", "安全延时", "开机怠速", "高速暖机", "等待帯载", _
                                "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后", "电池检测延时", "预供油输出", "百叶窗打开", "百叶窗等待关闭", "百叶窗关闭"}

    Public GensState_TW() As String = {"發動機待機", "預熱", "燃油輸出", "起動", "起動間隔", "安全延時", "開機怠速", "高速暖機", "等待帯載", _
                                "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後", "電池檢測延時", "預供油輸出", "百葉窗打開", "百葉窓等待關閉", "百葉窗關閉"}
    Public GensState_E() As String = {"Standby", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Waiting For Load", _
                                "Normal Running", "Cooling Time", "Stop Idle", "Energise to Stop", "Wait Stop Time", "Failed to Stop", "After Stop", "Bat.Detect Delay ", "Fuel Pre-supply ", "Louver Open", "louver Wait Close", "Louver Close"}
    Public RemoteStartState_C() As String = {"待机", "开机延时", "停机延时"}
    Public RemoteStartState_TW() As String = {"待機", "開機延時", "停機延時"}
    Public RemoteStartState_E() As String = {"At Rest", "Start Delay", "Stop Delay"}

    Public LocalStartState_C() As String = {"---", "开机延时", "手动预热", "预热完成"}
    Public LocalStartState_TW() As String = {"---", "開機延時", "手動預熱", "預熱完成"}
    Public LocalStartState_E() As String = {"---", "Start Delay", "Manual Preheat", "Preheat Completed"}

    Public DeadlineAction_C() As String = {"无动作", "警告", "报警停机"}
    Public DeadlineAction_TW() As String = {"無動作", "警告", "報警停機"}
    Public DeadlineAction_E() As String = {"No Action", "Warn", "Shutdown"}

    ''' <summary>
    ''' These texts are looked up by info_Text value, so inserting or removing an entry anywhere but
    ''' the end moves every later message onto the wrong key. Entries 25 and 26 are sentence
    ''' fragments rather than whole messages. In English, 19 and 75 end with a colon, and 62 ends
    ''' with "V" so a version string can follow it directly, e.g. "Current Version:V" then "1.2".
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障!", "已连接", "此次操作将会从模块中彻底删除所有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除记录失败!", "清除记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件保存失败", "文件不存在", "缺少字库文件,请与厂家联系!", "保存记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误或无权操作!", "跳闸不停机!", "字库不正确,请与厂家联系!", "确定要取消?", "读记录成功", "读记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定义标签中存在新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "仅当端口通过USB连接时可用", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "您的版本号有误，请通知厂商!", "当前版本：V", "最新版本：", "您确定要更新吗?", "故 障 怠 速", "散 热 停 机", "当前配置模块与连接的模块型号不符，请选择正确的型号！", "故障怠速报警", "散热停机报警", "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：维护时间到", "通讯已连接，是否读取配置?", "同样的设置已经存在扩展输入口", "排气温度", "检验失败", "请选择打印机", "写字库失败", "字库超限,是否清空字库?清空字库后需要写重新配置和语言包(如果已写语言包)", "清空字库失败", "清空字库成功", "是否恢复字库?", "是否恢复到标准字库? 将清空新增加的字!清空字库后需要重新写配置和语言包(如果已写语言包)", "恢复成功", "恢复失败", "上位机版本低,请使用最新版本上位机!", "字库不正确,是否重写字库?", "曲线数据有误,已加载默认值", "排气压力", "燃油位"}
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障!", "已連接", "此次操作將會從模塊中徹底删除所有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除記錄失敗!", "清除記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件保存失敗", "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤或無權操作!", "跳閘不停機!", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀記錄成功", "讀記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定義標簽中存在新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "僅當端口通過USB連接時可用", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "您的版本號有誤，請通知廠商!", "當前版本：V", "最新版本：", "您確定要更新嗎?", "故 障 怠 速", "散 熱 停 機", "當前配置模塊與連接的模塊型號不符，請選擇正確的型號！", "故障怠速報警", "散熱停機報警", "文件錯誤,請與廠家聯繫", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：維護時間到", "通訊已連接，是否讀取配置?", "同樣的設置已經存在擴展輸入口", "排氣溫度", "檢驗失敗", "請選擇打印機", "寫字庫失敗", "字庫超限,是否清空字庫?清空字庫後需要重新寫配置和語言包(如果已寫語言包)", "清空字庫失敗", "清空字庫成功", "是否恢復字庫?", "是否恢復到標準字庫? 將清空新增加的字!清空字庫後需要重新寫配置和語言包(如果已寫語言包)", "恢復成功", "恢復失敗", "上位機版本低,請使用最新版本上位機!", "字庫不正確,是否重寫字庫?", "曲線數據有誤,已加載默認值", "排氣壓力", "燃油位"}
    Public info_Text_E() As String = {"Communication fail!", "Read data fail!", "Download data fail!", "Document type error!", "Open error!", "Info", "Warn", "Error", "Reads completely!", "Writes completely!", "COM Error!", "COM OK", "This operation will lead to clearance of all event logs thoroughly in the module.Are you sure to do like this?", "Character does NOT exist, please choose other characters!", "The data is out of range!", " WARNING ", " SHUTDOWN ", " TRIP ", "About", "The options already exist input:", "Are you sure to write the config in the module? Only professional personnel!", "Clear eventlog failed!", "Clear eventlog completely!", "Read config data fail!", "The config docunment does not exist,please contact the manufacturer!", "After modify", "Default config restart!", "Initialize error!", "Save", "Save completely!", "Save failure", "The document does not exist!", "The word stock document does not exist,please contact the manufacturer!", "Save eventlog completely", "Nothing to save", "This operation will create new file. Are you sure to do like this?", "The two passwords you entered did not match!", "Incorrect password or you do not have permission to operate!", "Trip!", "The word stock document is incorrect,please contact the manufacturer!", "Are you sure to cancel?", "Read eventlog completely.", "Read eventlog Fail!", "Start/Stop Event", "Shutdown Alarm", "Trip and Stop", "Network is failed!", "Trip ", "Enter remarks(e.g.High Temperature Warn).", "Enter description (e.g. North Urban Area; Genset 2.", "Are you sure to exit?", "Enter the sensor name(e.g. Temperature Sensor 2).", "This application has been opened!", "Print completely!", "Print fail!", "The new characters are included in user defined labels. You can write them via USB port, or you can choose other characters to instead.", "Enter display strings. (e.g. Maintenance Due).", "Enter output remarks.(e.g. Preheat Control)", "Please select the suitable model", "This port is available only when connect via the USB!", "The module's test software has not been upload yet.Please inform the manufacturer to add!", "Wrong version! Please inform the manufacturer!", "Current Version:V", "Latest Version:", "Are you sure to update?", "Fault Idle", "Trip and Stop", "Wrong module type! Please select the right one!", "Fault Idle", "Trip and Stop", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g.Maintenance Due).", "Communication has been connected.Read the configuration or not?", "The options already exist expansion input:", "ExhaustTemp", "Check Failure", "Please select printer", "Write fonts failed", "Font library is out of limit,whether to empty?After clearing,you need to write the config and language package again(if has been written)", "Clear Font library failed", "Clear Font library OK", "Restore the character database or not?", "Restore the standard character database or not? New character will be clear!After clearing,you need to write the config and language package again(if has been written)", "Restore OK", "Restore failed", "iGMP6 version is low,please use the latest version!", "Font library is incorrect,whether to rewrite?", "Curve Data Error，Default Values Loaded", "Discharge Pressure", "Fuel Level"}

    ''' <summary>
    ''' There are nine events; the last two are reserved placeholders.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程开机", "调度开机", "自动开机", "远程停机", "保留", "保留"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程開機", "調度開機", "自動開機 ", "遠程停機", "保留", "保留"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start", "Scheduled Run", "Auto Start", "Remote Stop", "Reserved", "Reserved"}

    ''' <summary>
    ''' ShutDown and Warn real arrays have no initializer and stay Nothing until assigned, so a
    ''' member call such as Length on them throws a NullReferenceException. The Indicate real arrays
    ''' start as empty arrays with Length 0.
    ''' </summary>
    Public ShutDown_C_real() As String
    Public ShutDown_TW_real() As String
    Public ShutDown_E_real() As String
    Public Warn_C_real() As String
    Public Warn_TW_real() As String
    Public Warn_E_real() As String
    Public Indicate_C_real() As String = {}
    Public Indicate_TW_real() As String = {}
    Public Indicate_E_real() As String = {}

    ''' <summary>
    ''' There are 128 entries, and sensor alarms come in blocks of four: open, high, low, reserved.
    ''' Engine temperature takes 24 to 27, and Flexible Sensor n opens at 44 + 4 × (n − 1), so
    ''' sensor 3 starts at 52. Inputs 1 to 6 are 64 to 69, maintenance items are 80 to 89, and AIN8
    ''' sensor n opens at 96 + 4 × (n − 1), so sensor 8 ends the array at 124 to 127.
    ''' </summary>
    Public ShutDown_C() As String = {"紧急停机报警", "发动机超速停机", "发动机欠速停机", "速度信号丢失报警", _
    "保留", "保留", "保留", "保留", "起动失败报警", "保留", "保留", "ECU报警停机", "保留", "尿素液位低停机", _
                                    "温度高输入报警停机", "油压低输入报警停机", "ECU通信失败报警停机", "ECU后处理报警停机", "AIN8通信失败", _
    "冷却液位低输入报警停机", "油分压差过大停机", "油分压差过大输入停机", "油滤压差过大输入停机", "保留", "发动机温度开路停机", _
    "发动机温度高停机", "发动机温度低停机", "保留", "发动机油压开路停机", "发动机油压高停机", _
    "发动机油压低停机", "保留", "燃油位开路停机", "燃油位高报警停机", "燃油位低报警停机", "保留", "排气压力开路停机", "排气压力高报警停机", _
    "排气压力低报警停机", "保留", "排气温度开路停机", "排气温度高报警停机", "排气温度低报警停机", "保留", _
    "可编程传感器1开路停机", "可编程1高报警停机", "可编程1低报警停机", "保留", "可编程传感器2开路停机", "可编程2高报警停机", _
                                    "可编程2低报警停机", "保留", "可编程传感器3开路停机", "可编程3高报警停机", _
    "可编程3低报警停机", "保留", "可编程传感器4开路停机", "可编程4高报警停机", "可编程4低报警停机", "保留", "可编程传感器5开路停机", _
    "可编程5高报警停机", "可编程5低报警停机", "保留", "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", _
    "输入口6停机", "保留", "保留", "保留", "保留", "保留", "保留", "授权时间到停机", "百叶窗开启失败停机", "百叶窗关闭失败停机", "保留", _
    "油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", "润滑油维护时间到", "发动机机滤维护时间到", _
                                    "发动机油滤维护时间到", "发动机润滑油维护时间到", "维护8维护时间到", "维护9维护时间到", _
                                    "维护10维护时间到", "保留", "保留", "保留", "保留", "保留", "保留", "AIN8传感器1开路", "AIN8传感器1高停机", "AIN8传感器1低停机", "保留", "AIN8传感器2开路", "AIN8传感器2高停机", _
                                    "AIN8传感器2低停机", "保留", "AIN8传感器3开路", "AIN8传感器3高停机", _
                                    "AIN8传感器3低停机", "保留", "AIN8传感器4开路", "AIN8传感器4高停机", "AIN8传感器4低停机", "保留", "AIN8传感器5开路", _
                                    "AIN8传感器5高停机", "AIN8传感器5低停机", "保留", "AIN8传感器6开路", "AIN8传感器6高停机", _
                                    "AIN8传感器6低停机", "保留", "AIN8传感器7开路", "AIN8传感器7高停机", "AIN8传感器7低停机", "保留", "AIN8传感器8开路", "AIN8传感器8高停机", _
                                    "AIN8传感器8低停机", "保留"}
    Public ShutDown_TW() As String = {"緊急停機報警", "發動機超速停機", "發動機欠速停機", "速度信號丟失報警", _
"保留", "保留", "保留", "保留", "起動失敗報警", "保留", "保留", "ECU報警停機", "保留", "尿素液位低停機", _
                                    "溫度高輸入報警停機", "油壓低輸入報警停機", "ECU通信失敗報警停機", "ECU後處理報警停機", "AIN8通信失敗", _
"冷卻液位低輸入報警停機", "油分壓差過大停機", "油分壓差過大輸入停機", "油濾壓差過大輸入停機", "保留", "發動機溫度開路停機", _
"發動機溫度高停機", "發動機溫度低停機", "保留", "發動機油壓開路停機", "發動機油壓高停機", _
"發動機油壓低停機", "保留", "燃油位開路停機", "燃油位高報警停機", "燃油位低報警停機", "保留", "排氣壓力開路停機", "排氣壓力高報警停機", _
"排氣壓力低報警停機", "保留", "排氣溫度開路停機", "排氣溫度高報警停機", "排氣溫度低報警停機", "保留", _
"可編程傳感器1開路停機", "可編程1高報警停機", "可編程1低報警停機", "保留", "可編程傳感器2開路停機", "可編程2高報警停機", _
                                    "可編程2低報警停機", "保留", "可編程傳感器3開路停機", "可編程3高報警停機", _
"可編程3低報警停機", "保留", "可編程傳感器4開路停機", "可編程4高報警停機", "可編程4低報警停機", "保留", "可編程傳感器5開路停機", _
"可編程5高報警停機", "可編程5低報警停機", "保留", "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", "輸入口5停機", _
"輸入口6停機", "保留", "保留", "保留", "保留", "保留", "保留", "授權時間到停機", "百葉窗開啟失敗停機", "百葉窗關閉失敗停機", "保留", _
"油濾器維護時間到", "油分器維護時間到", "空濾維護時間到", "潤滑油維護時間到", "發動機機濾維護時間到", _
                                    "發動機油濾維護時間到", "發動機潤滑油維護時間到", "維護8維護時間到", "維護9維護時間到", _
                                    "維護10維護時間到", "保留", "保留", "保留", "保留", "保留", "保留", "AIN8傳感器1開路", "AIN8傳感器1高停機", "AIN8傳感器1低停機", "保留", "AIN8傳感器2開路", "AIN8傳感器2高停機", _
                                    "AIN8傳感器2低停機", "保留", "AIN8傳感器3開路", "AIN8傳感器3高停機", _
                                    "AIN8傳感器3低停機", "保留", "AIN8傳感器4開路", "AIN8傳感器4高停機", "AIN8傳感器4低停機", "保留", "AIN8傳感器5開路", _
                                    "AIN8傳感器5高停機", "AIN8傳感器5低停機", "保留", "AIN8傳感器6開路", "AIN8傳感器6高停機", _
                                    "AIN8傳感器6低停機", "保留", "AIN8傳感器7開路", "AIN8傳感器7高停機", "AIN8傳感器7低停機", "保留", "AIN8傳感器8開路", "AIN8傳感器8高停機", _
                                    "AIN8傳感器8低停機", "保留"}
    Public ShutDown_E() As String = {"Emergency Stop", "Engine Overspeed Shut", "Engine Underspeed Shut", "Loss of Speed Signal", _
        "Reserved", "Reserved", "Reserved", "Reserved", "Failed to Start", "Reserved", "Reserved", "ECU Shutdown", "Reserved", "DEF Level Low Shutdown", _
                                    "High Temp. Shutdown", "Low Oil Press Shutdown", "ECU COM Fail Shutdown", "ECU Aftertreatment", "AIN8 Comm Fault", _
        "Low Level Shutdown", "High OilPartial ShutDown", "High InOilPartial ShutDown", "High InOilFil.ShutDown", "Reserved", "Temp Sensor Open Shut ", _
        "High Temp Shutdown", "Low Temp Shutdown", "Reserved", "OP Sensor Open Shut", "High OP Shutdown", _
        "Low OP Shutdown", "Reserved", "Fuel Level Open Shut", "HighFuelLevel Shutdown ", "Low FuelLevel Shutdown ", "Reserved", "DischargePressure Open", "HighDischargePressShut", _
        "LowDischargePress Shut", "Reserved", "DischargeTemp Open", "HighDischargeTempShut", "LowDischargeTemp Shut", "Reserved", _
        "Flexible Sensor 1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "Reserved", "Flexible Sensor 2 Open", "Flexible Sensor 2 High", _
                                    "Flexible Sensor 2 Low", "Reserved", "Flexible Sensor 3 Open", "Flexible Sensor 3 High", _
        "Flexible Sensor 3 Low", "Reserved", "Flexible Sensor 4 Open", "Flexible Sensor 4 High", "Flexible Sensor 4 Low", "Reserved", "Flexible Sensor 5 Open", _
        "Flexible Sensor 5 High", "Flexible Sensor 5 Low", "Reserved", "Input 1 Shutdown", "Input 2 Shutdown", "Input 3 Shutdown", "Input 4 Shutdown", "Input 5 Shutdown", _
        "Input 6 Shutdown", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "End Of Mandate Time", "Louver Open Fail", "Louver Close Fail", "Reserved", _
        "Oil Filter Time Over", "Oil Separator TimeOver", "Air Filter Time Over", "Lubrication Time Over", "Engine Oil Filter Over", _
                                    "Fuel Filter Time Over", "EngineLubrication Over", "Maintenance 8 Over", "Maintenance 9 Over", _
                                    "Maintenance 10 Over", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "AIN8 Sensor 1 Open", "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "Reserved", "AIN8 Sensor 2 Open", "AIN8 Sensor 2 High", _
                                    "AIN8 Sensor 2 Low", "Reserved", "AIN8 Sensor 3 Open", "AIN8 Sensor 3 High", _
                                    "AIN8 Sensor 3 Low", "Reserved", "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High", "AIN8 Sensor 4 Low", "Reserved", "AIN8 Sensor 5 Open", _
                                    "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", "Reserved", "AIN8 Sensor 6 Open", "AIN8 Sensor 6 High", _
                                    "AIN8 Sensor 6 Low", "Reserved", "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low", "Reserved", "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High", _
                                    "AIN8 Sensor 8 Low", "Reserved"}
    ''' <summary>
    ''' There are 64 entries. Each used slot sits 32 below the same item in ShutDown and Warn: input
    ''' 1 indication is 32 here and 64 there, and the first maintenance item is 48 here and 80
    ''' there. The reserved slots hold those positions.
    ''' </summary>
    Public Indicate_C() As String = {"保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                        "保留", "保留", "保留", "保留", "保留", "保留", _
                        "保留", "保留", "保留", "保留", "保留", "保留", _
                        "保留", "保留", "保留", "保留", "保留", "保留", _
                        "保留", "保留", "保留", "保留", "输入口1指示", "输入口2指示", _
                        "输入口3指示", "输入口4指示", "输入口5指示", "输入口6指示", "保留", "保留", _
                        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", _
                        "润滑油维护时间到", "发动机机滤维护时间到", "发动机油滤维护时间到", "发动机润滑油维护时间到", "维护8维护时间到", "维护9维护时间到", "维护10维护时间到", "保留", "保留", "保留", "保留", "保留", "保留"}
    Public Indicate_TW() As String = {"保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                "保留", "保留", "保留", "保留", "保留", "保留", _
                "保留", "保留", "保留", "保留", "保留", "保留", _
                "保留", "保留", "保留", "保留", "保留", "保留", _
                "保留", "保留", "保留", "保留", "輸入口1指示", "輸入口2指示", _
                "輸入口3指示", "輸入口4指示", "輸入口5指示", "輸入口6指示", "保留", "保留", _
                "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "油濾器維護時間到", "油分器維護時間到", "空濾維護時間到", _
                "潤滑油維護時間到", "發動機機濾維護時間到", "發動機油濾維護時間到", "發動機潤滑油維護時間到", "維護8維護時間到", "維護9維護時間到", "維護10維護時間到", "保留", "保留", "保留", "保留", "保留", "保留"}
    Public Indicate_E() As String = {"Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
        "Reserved", "Reserved", "Reserved", "Reserved", "Input 1 Indication", "Input 2 Indication", _
                            "Input 3 Indication", "Input 4 Indication", "Input 5 Indication", "Input 6 Indication", "Reserved", "Reserved", _
                            "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Oil Filter Time Over", "Oil Separator TimeOver", "Air Filter Time Over", _
                            "Lubrication Time Over", "Engine Oil Filter Over", "Fuel Filter Time Over", "EngineLubrication Over", "Maintenance 8 Over", "Maintenance 9 Over", "Maintenance 10 Over", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' This list is also 128 entries. From index 24 on, a slot names the same source as in
    ''' ShutDown: sensor blocks at 24 to 63, inputs at 64 to 69, maintenance at 80 to 89, AIN8 at 96
    ''' to 127. Here the fourth slot of each engine and flexible sensor block is a sensor error
    ''' instead of reserved. Below 24 the two lists are laid out differently; for example, AIN8 comm
    ''' failure is 4 here and 18 in ShutDown.
    ''' </summary>
    Public Warn_C() As String = {"发动机超速警告", "发动机欠速警告", "速度信号丢失警告", "请手动再生", "AIN8通信失败", "请立即再生", "保留", "保留", "停机失败警告", "充电失败警告", "电池过压警告", "电池欠压警告", _
"保留", "排气温度低禁止加载", "尿素液位低警告", "ECU警告", "保留", "ECU后处理警告", "油分压差过大警告", "油分压差过大输入警告", _
"油滤压差过大输入警告", "保留", "保留", "保留", "发动机温度开路警告", "发动机温度高警告", "发动机温度低警告", "发动机温度传感器错误", _
"发动机油压开路警告", "发动机油压高警告", "发动机油压低警告", "发动机油压传感器错误", "燃油位开路警告", "燃油位高警告", "燃油位低警告", "燃油位传感器错误", _
"排气压力开路警告", "排气压力高警告", "排气压力低警告", "排气压力传感器错误", "排气温度开路警告", "排气温度高警告", "排气温度低警告", _
"排气温度传感器错误", "可编程传感器1开路警告", "可编程传感器1高警告", "可编程传感器1低警告", "可编程传感器1错误", _
"可编程传感器2开路警告", "可编程传感器2高警告", "可编程传感器2低警告", "可编程传感器2错误", "可编程传感器3开路警告", _
"可编程传感器3高警告", "可编程传感器3低警告", "可编程传感器3错误", "可编程传感器4开路警告", "可编程传感器4高警告", "可编程传感器4低警告", _
"可编程传感器4错误", "可编程传感器5开路警告", "可编程传感器5高警告", "可编程传感器5低警告", "可编程传感器5错误", "输入口1警告", "输入口2警告", "输入口3警告", _
"输入口4警告", "输入口5警告", "输入口6警告", "保留", "保留", "保留", "保留", "电池亏电警告", "GSM通信失败警告", "授权时间到警告", "百叶窗打开失败", "百叶窗关闭失败", "保留", _
"油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", "润滑油维护时间到", "发动机机滤维护时间到", "发动机油滤维护时间到", "发动机润滑油维护时间到", "维护8维护时间到", _
"维护9维护时间到", "维护10维护时间到", "保留", "保留", "保留", "保留", "保留", "保留", "AIN8传感器1开路", "AIN8传感器1高警告", _
"AIN8传感器1低警告", "保留", "AIN8传感器2开路", "AIN8传感器2高警告", "AIN8传感器2低警告", "保留", "AIN8传感器3开路", "AIN8传感器3高警告", "AIN8传感器3低警告", "保留", "AIN8传感器4开路", "AIN8传感器4高警告", _
"AIN8传感器4低警告", "保留", "AIN8传感器5开路", "AIN8传感器5高警告", "AIN8传感器5低警告", "保留", "AIN8传感器6开路", "AIN8传感器6高警告", "AIN8传感器6低警告", "保留", "AIN8传感器7开路", "AIN8传感器7高警告", _
"AIN8传感器7低警告", "保留", "AIN8传感器8开路", "AIN8传感器8高警告", "AIN8传感器8低警告", "保留"}
    Public Warn_TW() As String = {"發動機超速警告", "發動機欠速警告", "速度信號丟失警告", "請手動再生", "AIN8通信失敗", "請立即再生", "保留", "保留", "停機失敗警告", "充電失敗警告", "電池過壓警告", "電池欠壓警告", _
"保留", "排氣溫度低禁止加載", "尿素液位低警告", "ECU警告", "保留", "ECU後處理警告", "油分壓差過大警告", "油分壓差過大輸入警告", _
"油濾壓差過大輸入警告", "保留", "保留", "保留", "發動機溫度開路警告", "發動機溫度高警告", "發動機溫度低警告", "發動機溫度傳感器錯誤", _
"發動機油壓開路警告", "發動機油壓高警告", "發動機油壓低警告", "發動機油壓傳感器錯誤", "燃油位開路警告", "燃油位高警告", "燃油位低警告", "燃油位傳感器錯誤", _
"排氣壓力開路警告", "排氣壓力高警告", "排氣壓力低警告", "排氣壓力傳感器錯誤", "排氣溫度開路警告", "排氣溫度高警告", "排氣溫度低警告", _
"排氣溫度傳感器錯誤", "可編程傳感器1開路警告", "可編程傳感器1高警告", "可編程傳感器1低警告", "可編程傳感器1錯誤", _
"可編程傳感器2開路警告", "可編程傳感器2高警告", "可編程傳感器2低警告", "可編程傳感器2錯誤", "可編程傳感器3開路警告", _
"可編程傳感器3高警告", "可編程傳感器3低警告", "可編程傳感器3錯誤", "可編程傳感器4開路警告", "可編程傳感器4高警告", "可編程傳感器4低警告", _
                                    "可編程傳感器4錯誤", "可編程傳感器5開路警告", "可編程傳感器5高警告", "可編程傳感器5低警告", "可編程傳感器5錯誤", "輸入口1警告", "輸入口2警告", "輸入口3警告", _
"輸入口4警告", "輸入口5警告", "輸入口6警告", "保留", "保留", "保留", "保留", "電池虧電警告", "GSM通信失敗警告", "授權時間到警告", "百葉窗打開失敗", "百葉窗關閉失敗", "保留", _
"油濾器維護時間到", "油分器維護時間到", "空濾維護時間到", "潤滑油維護時間到", "發動機機濾維護時間到", "發動機油濾維護時間到", "發動機潤滑油維護時間到", "維護8維護時間到", _
"維護9維護時間到", "維護10維護時間到", "保留", "保留", "保留", "保留", "保留", "保留", "AIN8傳感器1開路", "AIN8傳感器1高警告", _
"AIN8傳感器1低警告", "保留", "AIN8傳感器2開路", "AIN8傳感器2高警告", "AIN8傳感器2低警告", "保留", "AIN8傳感器3開路", "AIN8傳感器3高警告", "AIN8傳感器3低警告", "保留", "AIN8傳感器4開路", "AIN8傳感器4高警告", _
"AIN8傳感器4低警告", "保留", "AIN8傳感器5開路", "AIN8傳感器5高警告", "AIN8傳感器5低警告", "保留", "AIN8傳感器6開路", "AIN8傳感器6高警告", "AIN8傳感器6低警告", "保留", "AIN8傳感器7開路", "AIN8傳感器7高警告", _
"AIN8傳感器7低警告", "保留", "AIN8傳感器8開路", "AIN8傳感器8高警告", "AIN8傳感器8低警告", "保留"}
    Public Warn_E() As String = {"Over Speed Warn", "Under Speed Warn", "Loss of Speed Signal", "Manual Regen Required", "AIN8 Comm Fault", "Immediate Regeneration", "Reserved", "Reserved", "Failed to Stop", "Charge Alt Fail", "Battery Overvoltage", "Battery Undervoltage", _
        "Reserved", "LowTemp Inhibit Load", "DEF Level Low Warn", "ECU Warn", "Reserved", "ECU Aftertreatment", "High OilPartial Alarm", "High InOilPartial Alarm ", _
        "High InOilFil. Alarm", "Reserved", "Reserved", "Reserved", "Temp Sensor Open Warn", "High Temp Warn", "Low Temp Warn", "Temp Sensor Error", _
        "OP Sensor Open Warn ", "High OP Warn", "Low OP Warn", "OP Sensor Error", "Fuel Level Open Warn", "High FuelLevel Warn ", "Low FuelLevel Warn", "Fuel Sensor Error", _
        "DischargePressure Open", "HighDischargePressWarn", "LowDischargePress Warn", "DischargePress Error", "DischargeTemp Open", "HighDischargeTempWarn", _
        "LowDischargeTemp Warn", "DischargeTemp Error", "Flexible Sensor 1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "Flexible Sensor1 Error", _
                                    "Flexible Sensor 2 Open", "Flexible Sensor 2 High", "Flexible Sensor 2 Low", "Flexible Sensor2 Error", "Flexible Sensor 3 Open", _
        "Flexible Sensor 3 High", "Flexible Sensor 3 Low", "Flexible Sensor3 Error", "Flexible Sensor 4 Open", "Flexible Sensor 4 High", "Flexible Sensor 4 Low", _
        "Flexible Sensor4 Error", "Flexible Sensor 5 Open", "Flexible Sensor 5 High", "Flexible Sensor 5 Low", "Flexible Sensor5 Error", "Input 1 Warn", "Input 2 Warn", "Input 3 Warn", _
        "Input 4 Warn", "Input 5 Warn", "Input 6 Warn", "Reserved", "Reserved", "Reserved", "Reserved", "Bat.Start Undervolt", "GSM Com. Fail Warn", "End Of Mandate Time", "Louver Open Fail", "Louver Close Fail", "Reserved", _
        "Change Comp Oil Filter", "Change Oil Separator", "Change Comp Air Filter", "Change Compressor Oil", "Change EngineOilFilter", "Change Fuel Filter", "Change Engine Oil", "Maint 8 Time Out", _
                                    "Maint 9 Time Out", "Maint 10 Time Out", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "AIN8 Sensor 1 Open", _
                                    "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "Reserved", "AIN8 Sensor 2 Open", "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low", "Reserved", "AIN8 Sensor 3 Open", "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", "Reserved", "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High", _
                                    "AIN8 Sensor 4 Low", "Reserved", "AIN8 Sensor 5 Open", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", "Reserved", "AIN8 Sensor 6 Open", "AIN8 Sensor 6 High", "AIN8 Sensor 6 Low", "Reserved", "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", _
                                    "AIN8 Sensor 7 Low", "Reserved", "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High", "AIN8 Sensor 8 Low", "Reserved"}

    ''' <summary>
    ''' An upper bound of 47 gives 48 elements, indices 0 to 47, each Nothing until filled.
    ''' </summary>
    Public EventAlarmStr_C(47) As String
    Public EventAlarmStr_TW(47) As String
    Public EventAlarmStr_E(47) As String

    Public LockOption_C() As String = {"解锁", "锁机"}
    Public LockOption_TW() As String = {"解锁", "锁机"}
    Public LockOption_E() As String = {"Unlock", "Lock"}

    Public Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
    Public Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機", "指示"}
    Public Action_E() As String = {"Warn", "Shutdown", "ELE Trip", "Trip", "Indication"}

    ''' <summary>
    ''' Each member's value is an index into info_Text_C, info_Text_TW and info_Text_E, so all three
    ''' arrays must hold exactly 总数 entries (90 here) in member order. A member name is only a key;
    ''' what is shown is the text at its index. For example, 未连接 (10) shows "通讯故障!" / "COM Error!",
    ''' and 新建 (35) shows the create-new-file question. A new message takes the next value before
    ''' 总数, 总数 goes up by one, and its text is appended to all three arrays.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸报警 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件保存失败 = 30
        文件不存在 = 31
        缺少字库文件_请与厂家联系 = 32
        保存历史记录成功 = 33
        没有要保存的内容 = 34
        新建 = 35
        密码输入不一致 = 36
        密码错误或无权操作 = 37
        跳闸不停机 = 38
        字库不正确_请与厂家联系 = 39
        确定要取消 = 40
        读历史记录成功 = 41
        读历史记录失败 = 42
        开停机事件 = 43
        停机报警事件 = 44
        跳闸停机报警 = 45
        网络检测失败 = 46
        跳闸不停机报警 = 47
        输入显示内容 = 48
        输入站点信息 = 49
        退出 = 50
        输入传感器名称 = 51
        是否打开此应用程序 = 52
        打印完毕 = 53
        打印发生错误 = 54
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 55
        输入维护报警显示字符串 = 56
        输出口备注显示字符串 = 57
        请选择正确的控制器型号 = 58
        仅当端口通过USB连接时可用 = 59
        该控制器软件尚未上传_请通知厂商 = 60
        您的版本号有误_请通知厂商 = 61
        当前版本 = 62
        最新版本 = 63
        您确定要更新吗 = 64
        公共故障怠速报警 = 65
        公共散热停机报警 = 66
        当前模块与连接模块的型号不符 = 67
        故障怠速报警 = 68
        散热停机报警 = 69
        文件错误请与厂家联系 = 70
        该型号控制器的测试软件尚未上传 = 71
        网络连接超时 = 72
        输入维护标签 = 73
        通讯已连接是否读取配置 = 74
        同样的设置已经存在扩展输入口 = 75
        排气温度 = 76
        检验失败 = 77
        请选择打印机 = 78
        写字库失败 = 79
        字库超限 = 80
        清空字库失败 = 81
        清空字库成功 = 82
        是否恢复字库 = 83
        是否恢复到标准字库 = 84
        恢复成功 = 85
        恢复失败 = 86
        上位机版本低请使用最新版本上位机 = 87
        字库不正确是否重写字库 = 88
        曲线数据错误已使用默认值 = 89
        排气压力 = 90
        燃油位 = 91
        总数 = 92
    End Enum


    ''' <summary>Choice lists of the ACC5100 pages: correlated sensors, temperature protection, charge source and flexible sensor type.</summary>
    Public CorrelateSensorSet_ECU_C() As String = {"0 ECU", "1 可编程传感器1", "2 可编程传感器2", "3 可编程传感器3", "4 可编程传感器4", "5 可编程传感器5", "6 可编程传感器6"}
    Public CorrelateSensorSet_ECU_TW() As String = {"0 ECU", "1 可編程傳感器1", "2 可編程傳感器2", "3 可編程傳感器3", "4 可編程傳感器4", "5 可編程傳感器5", "6 可編程傳感器6"}
    Public CorrelateSensorSet_ECU_E() As String = {"0 ECU", "1 Flexible Sensor 1", "2 Flexible Sensor 2", "3 Flexible Sensor 3", "4 Flexible Sensor 4", "5 Flexible Sensor 5", "6 Flexible Sensor 6"}
    Public CorrelateSensorSet_Air_C() As String = {"0 未使用", "1 可编程传感器1", "2 可编程传感器2", "3 可编程传感器3", "4 可编程传感器4", "5 可编程传感器5", "6 可编程传感器6"}
    Public CorrelateSensorSet_Air_TW() As String = {"0 未使用", "1 可編程傳感器1", "2 可編程傳感器2", "3 可編程傳感器3", "4 可編程傳感器4", "5 可編程傳感器5", "6 可編程傳感器6"}
    Public CorrelateSensorSet_Air_E() As String = {"0 Not Used", "1 Flexible Sensor 1", "2 Flexible Sensor 2", "3 Flexible Sensor 3", "4 Flexible Sensor 4", "5 Flexible Sensor 5", "6 Flexible Sensor 6"}
    Public TempProtect_C() As String = {"安全延时后", "一直"}
    Public TempProtect_TW() As String = {"安全延時後", "一直"}
    Public TempProtect_E() As String = {"From Safety on", "Always"}
    Public SourceOfCharge_C() As String = {"0 ECU", "1 模拟量"}
    Public SourceOfCharge_TW() As String = {"0 ECU", "1 模擬量"}
    Public SourceOfCharge_E() As String = {"0 ECU", "1 Analog"}
    Public FlexSensorType_C() As String = {"0 未使用", "1 温度传感器", "2 压力传感器", "3 排气温度传感器", "4 压力传感器", "5 液位传感器"}
    Public FlexSensorType_TW() As String = {"0 未使用", "1 溫度傳感器", "2 壓力傳感器", "3 排氣溫度傳感器", "4 壓力傳感器", "5 液位傳感器"}
    Public FlexSensorType_E() As String = {"0 Not Used", "1 Temperature", "2 Pressure", "3 Exhaust Temp", "4 Pressure", "5 Level"}
    Public EnableSet_C() As String = {"0 不使能", "1 使能"}
    Public EnableSet_TW() As String = {"0 不使能", "1 使能"}
    Public EnableSet_E() As String = {"0 Disable", "1 Enable"}
End Module
