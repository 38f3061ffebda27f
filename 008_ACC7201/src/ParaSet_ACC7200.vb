''' <summary>
''' Holds fixed display text for parameter options, alarms, engine states and program messages, each
''' kept as three parallel arrays: _C in simplified Chinese, _TW in traditional Chinese and _E in
''' English. An option's position in an array is the value it stands for. A caller picks the array
''' for the current language and indexes it with a stored value. Many lists also print that value as
''' a numeric prefix, which must stay equal to the position. The info_Text enum names the message
''' positions, and the _real and EventAlarmStr arrays start empty or unset and must be filled before
''' they are read.
''' </summary>
Module ParaSet_ACC7200

    ''' <summary>
    ''' Load-control output choices, four positions whose leading digit equals the index, so a
    ''' stored 2 shows as "2 加载控制2". The two Chinese array names contain a full-width underscore
    ''' while LoadOutput_E uses an ordinary one, so every reference has to spell each name exactly
    ''' as declared.
    ''' </summary>
    Public LoadOutput＿C() As String = {"0 加载控制", "1 加载控制1", "2 加载控制2", "3 加载控制3"}
    Public LoadOutput＿TW() As String = {"0 加載控制", "1 加載控制1", "2 加載控制2", "3 加載控制3"}
    ''' <summary>
    ''' English load-control choices. Keep the length at four, like the Chinese arrays, so any
    ''' stored value from 0 to 3 indexes all three languages.
    ''' </summary>
    Public LoadOutput_E() As String = {"0 Load Control", "1 Load Control 1", "2 Load Control 2", "3 Load Control 3"}

    ''' <summary>
    ''' Maintenance item names, 11 entries. Index 0 is the user's own name, and 1 to 10 name fixed
    ''' items in the same order as the "time over" texts at positions 80 to 89 of ShutDown and Warn
    ''' and 48 to 57 of Indicate. Item n therefore lines up with position 79 + n there, for example
    ''' item 3, the air filter, with 82.
    ''' </summary>
    Public Maintain_name_C() As String = {"自定义名称", "油滤器维护", "油分器维护", "空滤维护", "润滑油维护", "发动机机滤维护", "发动机油滤维护", "发动机润滑油维护", "发动机首保维护", "空压机首保维护", "冷凝水排放维护"}
    Public Maintain_name_TW() As String = {"自定義名稱", "油濾器維護", "油分器維護", "空濾維護", "潤滑油維護", "發動機機濾維護", "發動機油濾維護", "發動機潤滑油維護", "發動機首保維護", "空壓機首保維護", "冷凝水排放維護"}
    ''' <summary>
    ''' The trailing underscore continues the initializer onto the next line, so both lines form one
    ''' 11-entry array that matches the Chinese lists position for position.
    ''' </summary>
    Public Maintain_name_E() As String = {"Custom name", "Oil Filter", "Oil Separator", "Air Filter", "Lubrication", "Engine Oil Filter", "Fuel Filter", _
                                          "EngineLubrication Life", "Engine first Maintenance", "Compressor first Maintenance", "Condensate Discharge"}

    ''' <summary>
    ''' Controller mode names: 0 stop mode, 1 manual mode, 2 remote mode, identical in order across
    ''' the three languages.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "远程模式"}
    Public SDModule_TW() As String = {"停機模式", "手動模式", "遠程模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Remote Mode"}

    ''' <summary>
    ''' Display language choices indexed by the stored language setting. Entries 3 to 5 are written
    ''' in English in all three arrays, so only positions 0 to 2 change with the current language.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其它", "Korean", "Russian", "Italian"}
    Public Language_TW() As String = {"簡體中文", "英文", "其它", "Korean", "Russian", "Italian"}
    Public Language_E() As String = {"Simplified Chinese", "English", "Other", "Korean", "Russian", "Italian"}

    ''' <summary>
    ''' Stop-bit choices, the same in every language. Index 0 shows "2" and index 1 shows "1", so a
    ''' stored 0 means the text "2" and the index cannot be read as the bit count itself.
    ''' </summary>
    Public StopBit_C() As String = {"2", "1"}
    Public StopBit_TW() As String = {"2", "1"}
    Public StopBit_E() As String = {"2", "1"}

    ''' <summary>
    ''' Speed signal source: 0 is the speed sensor and 1 is W/L, and the numeric prefix matches the
    ''' index.
    ''' </summary>
    Public SpeedSignal_C() As String = {"0 转速传感器", "1 W/L"}
    Public SpeedSignal_TW() As String = {"0 轉速傳感器", "1 W/L"}
    Public SpeedSignal_E() As String = {"0 Speed Sensor", "1 W/L"}

    ''' <summary>
    ''' Speed adjustment method: 0 not used, 1 relay, 2 CAN, with each prefix equal to its index.
    ''' </summary>
    Public AdjSpeedType_C() As String = {"0 未使用", "1 继电器调速", "2 CAN调速"}
    Public AdjSpeedType_TW() As String = {"0 未使用", "1 繼電器調速", "2 CAN調速"}
    Public AdjSpeedType_E() As String = {"0 Not Used", "1 Relay AdjSpeed", "2 CAN AdjSpeed"}

    ''' <summary>
    ''' Same three positions as AdjSpeedType, but position 2 names GOV adjustment instead of CAN, so
    ''' a stored 2 reads differently depending on which of the two lists a screen binds.
    ''' </summary>
    Public AdjSpeedType4000_C() As String = {"0 未使用", "1 继电器调速", "2 GOV调速"}
    Public AdjSpeedType4000_TW() As String = {"0 未使用", "1 繼電器調速", "2 GOV調速"}
    Public AdjSpeedType4000_E() As String = {"0 Not Used", "1 Relay AdjSpeed", "2 GOV AdjSpeed"}

    ''' <summary>
    ''' Engine type list of 40 entries, 00 to 39, where the two-digit prefix equals the index. A
    ''' stored 13 picks "13 VOLVO-TIER4" and 38 picks "38 CUMMINS-CM2880". The 保留 slots keep the
    ''' numbering dense, so an added engine type takes over the reserved entry at its own index
    ''' instead of being inserted, which would shift every later value.
    ''' </summary>
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", _
                              "02 保留", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", _
                              "09 CUMMINS-QSZ13", "10 保留", "11 保留", "12 保留", "13 VOLVO-TIER4", "14 保留", "15 保留", "16 VOLVO-EMS2b", _
                              "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", _
                              "30 CUMMINS-QSG12", "31 保留", "32 保留", "33 YANMAR", "34 GTSC1", "35 保留", "36 保留", "37 保留", "38 CUMMINS-CM2880", "39 保留"}
    ''' <summary>
    ''' Traditional Chinese copy with the same 40 positions. Only 00 and 01 and the reserved word
    ''' are translated, and the engine model names are identical across languages.
    ''' </summary>
    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", _
                              "02 保留", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", _
                              "09 CUMMINS-QSZ13", "10 保留", "11 保留", "12 保留", "13 VOLVO-TIER4", "14 保留", "15 保留", "16 VOLVO-EMS2b", _
                              "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", _
                              "30 CUMMINS-QSG12", "31 保留", "32 保留", "33 YANMAR", "34 GTSC1", "35 保留", "36 保留", "37 保留", "38 CUMMINS-CM2880", "39 保留"}
    ''' <summary>
    ''' English engine types. The count must stay at 40 so that a value valid in one language is
    ''' valid in all three.
    ''' </summary>
    Public EngineType_E() As String = {"00 Non-ECU", "01 General ECU", _
                              "02 Reserved", "03 Reserved", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", _
                              "09 CUMMINS-QSZ13", "10 Reserved", "11 Reserved", "12 Reserved", "13 VOLVO-TIER4", "14 Reserved", "15 Reserved", "16 VOLVO-EMS2b", _
                              "17 Reserved", "18 Reserved", "19 Reserved", "20 Reserved", "21 Reserved", "22 Reserved", "23 Reserved", "24 Reserved", "25 Reserved", "26 Reserved", "27 Reserved", "28 Reserved", "29 Reserved", _
                              "30 CUMMINS-QSG12", "31 Reserved", "32 Reserved", "33 YANMAR", "34 GTSC1", "35 Reserved", "36 Reserved", "37 Reserved", "38 CUMMINS-CM2880", "39 Reserved"}

    ''' <summary>
    ''' Unload idle-run setting with three states. Positions 0 and 1 carry the same text as the
    ''' Enable list, and position 2 enables the feature only while speed is adjusted automatically.
    ''' </summary>
    Public UloadIdleRunEnable_C() As String = {"不使能", "使能", "仅自动调速时使能"}
    Public UloadIdleRunEnable_TW() As String = {"不使能", "使能", "僅自動調速時使能"}
    Public UloadIdleRunEnable_E() As String = {"Disable", "Enable", "Enable Only Auto Adjust Speed"}

    ''' <summary>
    ''' Generic two-state switch: 0 disabled, 1 enabled, so a flag stored as 0 or 1 indexes it
    ''' directly.
    ''' </summary>
    Public Enable_C() As String = {"不使能", "使能"}
    Public Enable_TW() As String = {"不使能", "使能"}
    Public Enable_E() As String = {"Disable", "Enable"}

    ''' <summary>
    ''' Two-choice action: 0 warning, 1 shutdown. Other action lists in this module put related
    ''' meanings at different positions: SensorAction adds No Action at 2, and MaintainActionType
    ''' puts it at 0. An index is therefore only meaningful together with the list it was read from.
    ''' </summary>
    Public ActionType_C() As String = {"警告", "报警停机"}
    Public ActionType_TW() As String = {"警告", "報警停機"}
    Public ActionType_E() As String = {"Warning", "Shutdown"}

    ''' <summary>
    ''' Digital input polarity: 0 means the input is active when closed, 1 when open.
    ''' </summary>
    Public InputAV_C() As String = {"闭合有效", "断开有效"}
    Public InputAV_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAV_E() As String = {"Close to Activate", "Open to Activate"}


    ''' <summary>
    ''' Input alarm action with three positions: 0 warning, 1 shutdown, 2 indication only.
    ''' </summary>
    Public InputAT_C() As String = {"警告", "报警停机", "指示"}
    Public InputAT_TW() As String = {"警告", "報警停機", "指示"}
    Public InputAT_E() As String = {"Warning", "Shutdown", "Indication"}

    ''' <summary>
    ''' When an input is monitored: 0 after the safety delay, 1 from cranking, 2 always, 3 never.
    ''' AlarmRange holds similar texts in a different order, with Always at 0, so a value from one
    ''' list must not be displayed with the other.
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    Public InputRanage_E() As String = {"From Safety on", "From Crank", "Always", "Never"}

    ''' <summary>
    ''' Digital input function list of 54 entries, 00 to 53, with each prefix equal to its index.
    ''' Entry 00 is user configured, and the rest are fixed functions or 保留 placeholders. For
    ''' example, stored function 28 shows "28 远程开机输入", and 42 to 44 are the three load-active
    ''' inputs.
    ''' </summary>
    Public Input_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 紧急停机输入", "05 灯测试", "06 面板按键禁止", _
                                "07 起动成功输入", "08 最小压力阀控制", "09 保留", "10 远程开机禁止", "11 保留", "12 保留", _
                                "13 保留", "14 保留", "15 保留", "16 DPF手动再生请求", "17 DPF再生禁止", "18 DPF再生测试模式", _
                                "19 保留", "20 保留", "21 报警停机禁止", "22 仪表模式", "23 保留", "24 保留", "25 外部充电器充电失败", _
                                "26 温度高停机输入", "27 油压低停机输入", "28 远程开机输入", "29 ECU测试模式", "30 保留", "31 保留", "32 保留", _
                                "33 保留", "34 模拟停机按键", "35 模拟加载按键", "36 模拟卸载按键", _
                                "37 模拟起动按键", "38 模拟维护按键", "39 模拟复位按键", "40 保留", _
                                "41 保留", "42 加载1有效", "43 加载2有效", "44 加载3有效", "45 保留", "46 保留", "47 加载输入", "48 辅助1输入", "49 辅助2输入", "50 保留", "51 保留", "52 保留", "53 保留"}

    ''' <summary>
    ''' Traditional Chinese input functions, position for position with Input_C, so a function
    ''' number selects the same meaning in each language.
    ''' </summary>
    Public Input_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 緊急停機輸入", "05 燈測試", "06 面板按鍵禁止", _
                                "07 起動成功輸入", "08 最小壓力閥控制", "09 保留", "10 遠程開機禁止", "11 保留", "12 保留", _
                                "13 保留", "14 保留", "15 保留", "16 DPF手動再生請求", "17 DPF再生禁止", "18 DPF再生測試模式", _
                                "19 保留", "20 保留", "21 報警停機禁止", "22 儀錶模式", "23 保留", "24 保留", "25 外部充電器充電失敗", _
                                "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機輸入", "29 ECU測試模式", "30 保留", "31 保留", "32 保留", _
                                "33 保留", "34 模擬停機按鍵", "35 模擬加載按鍵", "36 模擬卸載按鍵", _
                                "37 模擬起動按鍵", "38 模擬維護按鍵", "39 模擬複位按鍵", "40 保留", _
                                "41 保留", "42 加載1有效", "43 加載2有效", "44 加載3有效", "45 保留", "46 保留", "47 加載輸入", "48 輔助1輸入", "49 輔助2輸入", "50 保留", "51 保留", "52 保留", "53 保留"}

    ''' <summary>
    ''' English input function names. Some reserved entries carry a trailing space, such as "15
    ''' Reserved ", so comparing texts across positions gives uneven results, while the index does
    ''' not.
    ''' </summary>
    Public Input_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Alarm Reset", "04 Emergency Stop Input", "05 Lamp Test", "06 Panel Lock", _
                                "07 Crank Success Input", "08 MinimumPress.Control", "09 Reserved", "10 RemoteStartInhibit", "11 Reserved", "12 Reserved", _
                                "13 Reserved", "14 Reserved", "15 Reserved ", "16 DPF Manual Request", "17 DPF Inhibit", "18 DPF Test Mode", _
                                "19 Reserved ", "20 Reserved ", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Reserved", "24 Reserved", "25 External ChargeFail", _
                                "26 High Temp Shutdown", "27 Low OP Shutdown", "28 Remote Start Input", "29 ECU Test Mode", "30 Reserved", "31 Reserved", "32 Reserved", _
                                "33 Reserved", "34 Simulate Stop Key", "35 Simulate Onload Key", "36 Simulate Unload Key", _
                                "37 Simulate Start Key", "38 Simulate Maint. Key", "39 Simulate Reset Key", "40 Reserved", _
                                "41 Reserved", "42 Load 1 Active", "43 Load 2 Active", "44 Load 3 Active", "45 Reserved", "46 Reserved", "47 Load Input", "48 Aux1 Input", "49 Aux2 Input", "50 Reserved", "51 Reserved", "52 Reserved", "53 Reserved"}


    ''' <summary>
    ''' Output contact form: 0 normally open, 1 normally closed.
    ''' </summary>
    Public OutputAV_C() As String = {"常开输出", "常闭输出"}
    Public OutputAV_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputAV_E() As String = {"Output(N/O)", "Output(N/C)"}

    ''' <summary>
    ''' Closing condition for an output: 0 closes while the condition is inactive, 1 while it is
    ''' active.
    ''' </summary>
    Public OutputAndAV_C() As String = {"无效时闭合", "有效时闭合"}
    Public OutputAndAV_TW() As String = {"無效時閉合", "有效時閉合"}
    Public OutputAndAV_E() As String = {"Deactivated", "Active"}


    ''' <summary>
    ''' Output function list of 140 entries whose three-digit prefix, 000 to 139, equals the index.
    ''' 001 to 006 are custom time periods, 007 to 012 custom combinations, and 059 to 066 plus 070
    ''' to 071 follow inputs 1 to 10. From 101, sensors 1 to 6 take four slots each (high warn, low
    ''' warn, high shut, low shut). 125 and 126 are DEF level, and sensors 7 and 8 continue at 127.
    ''' Example: sensor 3 high shutdown is 101 + 8 + 2 = 111.
    ''' </summary>
    Public Output_C() As String = {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", "005 自定义时间段输出5", "006 自定义时间段输出6", _
                                   "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 低压阀输出", "014 中压阀输出", "015 风门控制", "016 音响报警", "017 百叶窗控制", "018 燃油泵控制", "019 保留", _
                                   "020 保留", "021 保留", "022 螺杆油冷却器控制1", "023 机油预润滑输出", "024 远程控制", "025 螺杆油冷却器控制2", "026 加载控制", "027 最小压力阀输出", "028 起动继电器输出", "029 燃油继电器输出", "030 怠速控制", "031 升速输出", "032 降速输出", "033 得电停机控制", "034 运行钥匙开关控制", "035 ECU停机", "036 ECU电源", "037 后处理电源", "038 起动成功输出", _
                                   "039 正常运行输出", "040 辅助1输出", "041 辅助2输出", "042 公共报警", "043 公共停机报警", "044 公共警告报警", "045 保留", "046 电池电压过高", "047 电池电压过低", "048 充电失败", "049 保留", "050 ECU警告报警", "051 ECU停机报警", "052 ECU通信失败", "053 保留", "054 NCD灯输出", "055 再生请求灯输出", "056 再生禁止灯输出", "057 排气温度灯输出", "058 再生应答灯输出", _
                                   "059 输入口1有效", "060 输入口2有效", "061 输入口3有效", "062 输入口4有效", "063 输入口5有效", "064 输入口6有效", "065 输入口7有效", "066 输入口8有效", "067 紧急停机报警", "068 起动失败报警", "069 停机失败警告", "070 输入口9有效", "071 输入口10有效", "072 发动机超速警告", "073 发动机超速停机", "074 加载状态输出", "075 保留", "076 加载控制1", "077 加载控制2", "078 加载控制3", _
                                   "079 发动机温度高警告", "080 发动机温度低警告", "081 发动机温度高停机", "082 保留", "083 发动机油压低警告", "084 发动机油压低停机", "085 发动机油压开路", "086 可编程6输出控制", "087 可编程7输出控制", "088 燃油位低警告", "089 可编程8输出控制", "090 燃油位低停机", "091 保留", "092 保留", _
                                   "093 排气压力高警告", "094 排气压力低警告", "095 排气压力高停机", "096 排气压力低停机", "097 排气温度高警告", "098 排气温度低警告", "099 排气温度高停机", "100 排气温度低停机", "101 传感器1高警告", "102 传感器1低警告", "103 传感器1高停机", "104 传感器1低停机", "105 传感器2高警告", "106 传感器2低警告", "107 传感器2高停机", "108 传感器2低停机", "109 传感器3高警告", "110 传感器3低警告", "111 传感器3高停机", "112 传感器3低停机", _
                                   "113 传感器4高警告", "114 传感器4低警告", "115 传感器4高停机", "116 传感器4低停机", "117 传感器5高警告", "118 传感器5低警告", "119 传感器5高停机", "120 传感器5低停机", "121 传感器6高警告", "122 传感器6低警告", "123 传感器6高停机", "124 传感器6低停机", "125 尿素液位低警告", "126 尿素液位低停机", "127 传感器7高警告", "128 传感器7低警告", "129 传感器7高停机", "130 传感器7低停机", "131 传感器8高警告", "132 传感器8低警告", "133 传感器8高停机", "134 传感器8低停机", "135 可编程1输出控制", "136 可编程2输出控制", "137 可编程3输出控制", "138 可编程4输出控制", "139 可编程5输出控制"}

    ''' <summary>
    ''' Traditional Chinese output functions. The stored value is the index and not the text, so
    ''' positions must stay in step with Output_C.
    ''' </summary>
    Public Output_TW() As String = {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", "005 自定義時間段輸出5", "006 自定義時間段輸出6", _
                                   "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 低壓閥輸出", "014 中壓閥輸出", "015 風門控制", "016 音響報警", "017 百葉窗控制", "018 燃油泵控制", "019 保留", _
                                   "020 保留", "021 保留", "022 螺杆油冷却器控制1", "023 機油預潤滑輸出", "024 遠程控制", "025 螺杆油冷却器控制2", "026 加載控制", "027 最小壓力閥輸出", "028 起動繼電器輸出", "029 燃油繼電器輸出", "030 怠速控制", "031 升速輸出", "032 降速輸出", "033 得電停機控制", "034 運行鑰匙開關控制", "035 ECU停機", "036 ECU電源", "037 後處理電源", "038 起動成功輸出", _
                                   "039 正常運行輸出", "040 輔助1輸出", "041 輔助2輸出", "042 公共報警", "043 公共停機報警", "044 公共警告報警", "045 保留", "046 電池電壓過高", "047 電池電壓過低", "048 充電失敗", "049 保留", "050 ECU警告報警", "051 ECU停機報警", "052 ECU通信失敗", "053 保留", "054 NCD燈輸出", "055 再生請求燈輸出", "056 再生禁止燈輸出", "057 排氣溫度燈輸出", "058 再生應答燈輸出", _
                                   "059 輸入口1有效", "060 輸入口2有效", "061 輸入口3有效", "062 輸入口4有效", "063 輸入口5有效", "064 輸入口6有效", "065 輸入口7有效", "066 輸入口8有效", "067 緊急停機報警", "068 起動失敗報警", "069 停機失敗警告", "070 輸入口9有效", "071 輸入口10有效", "072 發動機超速警告", "073 發動機超速停機", "074 加載狀態輸出", "075 保留", "076 加載控制1", "077 加載控制2", "078 加載控制3", _
                                   "079 發動機溫度高警告", "080 發動機溫度低警告", "081 發動機溫度高停機", "082 保留", "083 發動機油壓低警告", "084 發動機油壓低停機", "085 發動機油壓開路", "086 可編程6輸出控制", "087 可編程7輸出控制", "088 燃油位低警告", "089 可編程8輸出控制", "090 燃油位低停機", "091 保留", "092 保留", _
                                   "093 排氣壓力高警告", "094 排氣壓力低警告", "095 排氣壓力高停機", "096 排氣壓力低停機", "097 排氣溫度高警告", "098 排氣溫度低警告", "099 排氣溫度高停機", "100 排氣溫度低停機", "101 傳感器1高警告", "102 傳感器1低警告", "103 傳感器1高停機", "104 傳感器1低停機", "105 傳感器2高警告", "106 傳感器2低警告", "107 傳感器2高停機", "108 傳感器2低停機", "109 傳感器3高警告", "110 傳感器3低警告", "111 傳感器3高停機", "112 傳感器3低停機", _
                                   "113 傳感器4高警告", "114 傳感器4低警告", "115 傳感器4高停機", "116 傳感器4低停機", "117 傳感器5高警告", "118 傳感器5低警告", "119 傳感器5高停機", "120 傳感器5低停機", "121 傳感器6高警告", "122 傳感器6低警告", "123 傳感器6高停機", "124 傳感器6低停機", "125 尿素液位低警告", "126 尿素液位低停機", "127 傳感器7高警告", "128 傳感器7低警告", "129 傳感器7高停機", "130 傳感器7低停機", "131 傳感器8高警告", "132 傳感器8低警告", "133 傳感器8高停機", "134 傳感器8低停機", "135 可編程1輸出控制", "136 可編程2輸出控制", "137 可編程3輸出控制", "138 可編程4輸出控制", "139 可編程5輸出控制"}

    ''' <summary>
    ''' English output functions. The programmable output controls appear as "Sensor n Out Ctrl":
    ''' 135 to 139 are n = 1 to 5, while 086, 087 and 089 are n = 6, 7 and 8, with the fuel level
    ''' warning at 088 between them.
    ''' </summary>
    Public Output_E() As String = {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", "005 Custom Period 5", "006 Custom Period 6", _
                                   "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Low Press Valve Output", "014 Medium Press Valve Output", "015 Air Flap Control", "016 Audible Alarm", "017 Louver Control", "018 Fuel Pump Control", "019 Reserved", _
                                   "020 Reserved", "021 Reserved", "022 Screw Oil Cooler 1", "023 Pre-lubricate", "024 Remote Control", "025 Screw Oil Cooler 2", "026 Load Control", "027 MinimumPress.Output", "028 Start Relay", "029 Fuel Relay", "030 Idle Control", "031 Speed Raise Output", "032 Speed Drop Output", "033 Energise to Stop", "034 RunKeySwitchControl", "035 ECU Stop", "036 ECU Power Supply", "037 PostProcessingPower", "038 Crank Success", _
                                   "039 Normal Running", "040 Auxiliary valve1 output", "041 Auxiliary valve2 output", "042 Common Alarm", "043 Common Shutdown", "044 Common Warning", "045 Reserved", "046 Battery Overvolt", "047 Battery Undervolt", "048 Failed to Charge", "049 Reserved", "050 ECU Warning", "051 ECU Shutdown", "052 ECU Comm.Fail", "053 Reserved", "054 NCD Lamp Output", "055 Regen Req Lamp", "056 Regen Inhibit Lamp", "057 Exhaust Temp Lamp", "058 Regen Ack Lamp", _
                                   "059 Input 1 Active", "060 Input 2 Active", "061 Input 3 Active", "062 Input 4 Active", "063 Input 5 Active", "064 Input 6 Active", "065 Input 7 Active", "066 Input 8 Active", "067 Emergency Stop", "068 Failed to Start ", "069 Failed to Stop", "070 Input 9 Active", "071 Input 10 Active", "072 Over Speed Warn", "073 OverSpeedShutdown", "074 Load State", "075 Reserved", "076 Load Control 1", "077 Load Control 2", "078 Load Control 3", _
                                   "079 High Temp Warning", "080 Low Temp Warning", "081 High Temp Shutdown", "082 Reserved", "083 Engine Low OP Warn", "084 Engine Low OP Shut", "085 Engine OP Open", "086 Sensor 6 Out Ctrl", "087 Sensor 7 Out Ctrl", "088 Low FuelLevel Warn", "089 Sensor 8 Out Ctrl", "090 Low FuelLevel Shut", "091 Reserved", "092 Reserved", _
                                   "093 High DP Warn", "094 Low DP Warn", "095 High DP Shut", "096 Low DP Shut", "097 High DT Warn", "098 Low DT Warn", "099 High DT Shut", "100 Low DT Shut", "101 Sensor 1 High Warn", "102 Sensor 1 Low Warn", "103 Sensor 1 High Shut", "104 Sensor 1 Low Shut", "105 Sensor 2 High Warn", "106 Sensor 2 Low Warn", "107 Sensor 2 High Shut", "108 Sensor 2 Low Shut", "109 Sensor 3 High Warn", "110 Sensor 3 Low Warn", "111 Sensor 3 High Shut", "112 Sensor 3 Low Shut", _
                                   "113 Sensor 4 High Warn", "114 Sensor 4 Low Warn", "115 Sensor 4 High Shut", "116 Sensor 4 Low Shut", "117 Sensor 5 High Warn", "118 Sensor 5 Low Warn", "119 Sensor 5 High Shut", "120 Sensor 5 Low Shut", "121 Sensor 6 High Warn", "122 Sensor 6 Low Warn", "123 Sensor 6 High Shut", "124 Sensor 6 Low Shut", "125 DEF Level Low Warn", "126 DEF Level Low Shut", "127 Sensor 7 High Warn", "128 Sensor 7 Low Warn", "129 Sensor 7 High Shut", "130 Sensor 7 Low Shut", "131 Sensor 8 High Warn", "132 Sensor 8 Low Warn", "133 Sensor 8 High Shut", "134 Sensor 8 Low Shut", "135 Sensor 1 Out Ctrl", "136 Sensor 2 Out Ctrl", "137 Sensor 3 Out Ctrl", "138 Sensor 4 Out Ctrl", "139 Sensor 5 Out Ctrl"}

    ''' <summary>
    ''' Speed adjustment interface with the same three positions and meanings as AdjSpeedType; only
    ''' the English wording is longer.
    ''' </summary>
    Public AdjustSpeedInterface_C() As String = {"0 未使用", "1 继电器调速", "2 CAN调速"}
    Public AdjustSpeedInterface_TW() As String = {"0 未使用", "1 繼電器調速", "2 CAN調速"}
    Public AdjustSpeedInterface_E() As String = {"0 Not Used", "1 Relay Adjust Speed", "2 CAN Adjust Speed"}

    ''' <summary>
    ''' Target of speed adjustment: 0 outlet pressure, 1 inlet pressure, 2 engine speed, 3 manual
    ''' adjustment.
    ''' </summary>
    Public AdjustSpeedTarget_C() As String = {"0 出水压力", "1 进水压力", "2 发动机转速", "3 手动调速"}
    Public AdjustSpeedTarget_TW() As String = {"0 出水壓力", "1 進水壓力", "2 發動機轉速", "3 手動調速"}
    Public AdjustSpeedTarget_E() As String = {"0 Outlet Pressure", "1 Inlet Pressure", "2 Engine Speed", "3 Manual Adjust Speed"}

    ''' <summary>
    ''' Load state while running: 0 off load, 1 on load.
    ''' </summary>
    Public LoadMode_C() As String = {"不带载", "带载"}
    Public LoadMode_TW() As String = {"不帶載", "帶載"}
    Public LoadMode_E() As String = {"Off Load", "On Load"}

    ''' <summary>
    ''' Schedule cycle: 0 monthly, 1 weekly, 2 daily.
    ''' </summary>
    Public CycleMode_C() As String = {"每月", "每周", "每天"}
    Public CycleMode_TW() As String = {"每月", "每周", "每天"}
    Public CycleMode_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Weekdays starting with Sunday at 0, the same order as System.DayOfWeek, so
    ''' CInt(DayOfWeek.Friday), which is 5, picks 星期五 or Friday.
    ''' </summary>
    Public WeekList_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public WeekList_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public WeekList_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Time base choice: 0 unit running time, 1 real-time clock, 2 both combined.
    ''' </summary>
    Public ClockType_C() As String = {"机组运行时间", "实时时钟", "机组运行时间+实时时钟"}
    Public ClockType_TW() As String = {"機組運行時間", "實時時鐘", "機組運行時間+實時時鐘"}
    Public ClockType_E() As String = {"Running Time", "Real Time Clock", "Running Time+Real Time Clock"}

    ''' <summary>
    ''' Maintenance action with No Action first: 0 none, 1 warning, 2 shutdown, 3 indication.
    ''' </summary>
    Public MaintainActionType_C() As String = {"无动作", "警告", "报警停机", "指示"}
    Public MaintainActionType_TW() As String = {"無動作", "警告", "報警停機", "指示"}
    Public MaintainActionType_E() As String = {"No Action", "Warning", "Shutdown", "Indication"}

    ''' <summary>
    ''' Sensor alarm action with No Action last, at 2. A stored 2 means no action in this list but
    ''' shutdown in MaintainActionType, so the two lists cannot share values.
    ''' </summary>
    Public SensorAction_C() As String = {"警告", "报警停机", "无动作"}
    Public SensorAction_TW() As String = {"警告", "報警停機", "無動作"}
    Public SensorAction_E() As String = {"Warning", "Shutdown", "No Action"}

    ''' <summary>
    ''' Temperature unit, with the same symbols in all three languages: 0 Celsius, 1 Fahrenheit.
    ''' </summary>
    Public TempUnit_C() As String = {"℃", "℉"}
    Public TempUnit_TW() As String = {"℃", "℉"}
    Public TempUnit_E() As String = {"℃", "℉"}

    ''' <summary>
    ''' Level unit: 0 percent, 1 litres.
    ''' </summary>
    Public LevelUnit_C() As String = {"%", "L"}
    Public LevelUnit_TW() As String = {"%", "L"}
    Public LevelUnit_E() As String = {"%", "L"}

    ''' <summary>
    ''' Pressure units with MPa at 3. The first three positions match PressureUnit1_C and
    ''' PressureUnitAIN8, which stop before MPa, so the value 3 is valid only here and in
    ''' WaterPressureUnit.
    ''' </summary>
    Public PressureUnit_C() As String = {"kPa", "bar", "psi", "MPa"}
    Public PressureUnit_TW() As String = {"kPa", "bar", "psi", "MPa"}
    Public PressureUnit_E() As String = {"kPa", "bar", "psi", "MPa"}

    ''' <summary>
    ''' Three-unit pressure list declared only in simplified Chinese. Its texts equal the first
    ''' three PressureUnit entries, so the other language arrays of PressureUnit give the same
    ''' symbols at the same indexes.
    ''' </summary>
    Public PressureUnit1_C() As String = {"kPa", "bar", "psi"}

    ''' <summary>
    ''' Water pressure units, identical to PressureUnit position for position, including MPa at 3.
    ''' </summary>
    Public WaterPressureUnit_C() As String = {"kPa", "bar", "psi", "MPa"}
    Public WaterPressureUnit_TW() As String = {"kPa", "bar", "psi", "MPa"}
    Public WaterPressureUnit_E() As String = {"kPa", "bar", "psi", "MPa"}


    ''' <summary>
    ''' Flow unit: 0 cubic metres per hour, 1 litres per second, with the same symbols in every
    ''' language.
    ''' </summary>
    Public FlowUnit_C() As String = {"m³/h", "L/s"}
    Public FlowUnit_TW() As String = {"m³/h", "L/s"}
    Public FlowUnit_E() As String = {"m³/h", "L/s"}

    ''' <summary>
    ''' Alarm active range with five positions: 0 always, 1 from cranking, 2 after the safety delay,
    ''' 3 after loading, 4 never. From Load has no counterpart in InputRanage, and Never sits at 4
    ''' here but at 3 there.
    ''' </summary>
    Public AlarmRange_C() As String = {"一直", "起动开始", "安全延时后", "加载后", "无效"}
    Public AlarmRange_TW() As String = {"一直", "起動開始", "安全延時後", "加載後", "無效"}
    Public AlarmRange_E() As String = {"Always", "From Crank", "From Safety on", "From Load", "Never"}

    ''' <summary>
    ''' Associated sensor: 0 none, and 1 to 8 programmable sensors 1 to 8, with each prefix equal to
    ''' its index.
    ''' </summary>
    Public CorrelateSensorSet_C() As String = {"0 未使用", "1 可编程传感器1", "2 可编程传感器2", "3 可编程传感器3", "4 可编程传感器4", "5 可编程传感器5", "6 可编程传感器6", "7 可编程传感器7", "8 可编程传感器8"}
    Public CorrelateSensorSet_TW() As String = {"0 未使用", "1 可編程傳感器1", "2 可編程傳感器2", "3 可編程傳感器3", "4 可編程傳感器4", "5 可編程傳感器5", "6 可編程傳感器6", "7 可編程傳感器7", "8 可編程傳感器8"}
    Public CorrelateSensorSet_E() As String = {"0 Not Used", "1 Flexible Sensor 1", "2 Flexible Sensor 2", "3 Flexible Sensor 3", "4 Flexible Sensor 4", "5 Flexible Sensor 5", "6 Flexible Sensor 6", "7 Flexible Sensor 7", "8 Flexible Sensor 8"}

    ''' <summary>
    ''' Pressure source: 0 system pressure, 1 discharge pressure.
    ''' </summary>
    Public ECO_C() As String = {"0 系统压力", "1 排气压力"}
    Public ECO_TW() As String = {"0 系統壓力", "1 排氣壓力"}
    Public ECO_E() As String = {"0 System Press", "1 Discharge Press"}

    ''' <summary>
    ''' Curve choices for a current-input sensor: 16 positions, 00 to 15, with only 00 (unused) and
    ''' 02 (custom 4-20mA) defined. Position 02 has the same index it has in the other curve lists,
    ''' so a shared value keeps its meaning.
    ''' </summary>
    Public SensorCureTypeI_C() As String = {"00 不使用", "01 保留", "02 自定义4-20mA曲线", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", _
                                            "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public SensorCureTypeI_TW() As String = {"00 不使用", "01 保留", "02 自定義4-20mA曲綫", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", _
                                            "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public SensorCureTypeI_E() As String = {"00 Not Used", "01 Reserved", "02 Custom 4-20mA Curve", "03 Reserved", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", _
                                            "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Temperature curves for inputs that accept resistance, current or voltage. 01 to 03 are
    ''' custom curves, 04 to 13 fixed sensor curves such as 11 PT100, and 14 and 15 are reserved.
    ''' </summary>
    Public TemperatureCureTypeRIU_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", _
                                                   "04 VDO", "05 CURTIS", "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", _
                                                   "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 保留", "15 保留"}
    Public TemperatureCureTypeRIU_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", _
                                                   "04 VDO", "05 CURTIS", "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", _
                                                   "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 保留", "15 保留"}
    Public TemperatureCureTypeRIU_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", _
                                                   "04 VDO", "05 CURTIS", "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", _
                                                   "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Resistance-only temperature curves. They have the same 16 positions as the RIU list, but 02
    ''' and 03 are reserved. Fixed curves keep their index, for example 11 PT100, so any value other
    ''' than 2 or 3 means the same in both lists.
    ''' </summary>
    Public TemperatureCureTypeRes_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", _
                                                   "04 VDO", "05 CURTIS", "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", _
                                                   "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 保留", "15 保留"}
    Public TemperatureCureTypeRes_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", _
                                                   "04 VDO", "05 CURTIS", "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", _
                                                   "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 保留", "15 保留"}
    Public TemperatureCureTypeRes_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Reserved", "03 Reserved", _
                                                   "04 VDO", "05 CURTIS", "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", _
                                                   "10 SGH", "11 PT100", "12 Cu50", "13 PT1000", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Pressure curves with the same 00 to 03 entries as the temperature list. 04 to 10 are fixed
    ''' curves, and 11 to 15 are reserved.
    ''' </summary>
    Public PressureCureTypeRIU_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRIU_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRIU_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Resistance-only pressure curves, reserving 02 and 03 like TemperatureCureTypeRes while
    ''' leaving every other index unchanged.
    ''' </summary>
    Public PressureCureTypeRes_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRes_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRes_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Reserved", "03 Reserved", "04 VDO 10bar", "05 CURTIS", "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}


    ''' <summary>
    ''' Level curves: 04 and 05 are named curves, 06 is reserved, and 07 to 10 are resistance ranges
    ''' in ohms. For example, index 9 is the 240-33Ω range, whose resistance falls as the range runs
    ''' from start to end.
    ''' </summary>
    Public LevelCureTypeRIU_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 SGD", "05 SGH", "06 保留", "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRIU_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 SGD", "05 SGH", "06 保留", "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRIU_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 SGD", "05 SGH", "06 Reserved", "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Resistance-only level curves with 02 and 03 reserved. Every other position equals
    ''' LevelCureTypeRIU.
    ''' </summary>
    Public LevelCureTypeRes_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 SGD", "05 SGH", "06 保留", "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRes_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 SGD", "05 SGH", "06 保留", "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRes_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Reserved", "03 Reserved", "04 SGD", "05 SGH", "06 Reserved", "07 0-130Ω", "08 10-180Ω", "09 240-33Ω", "10 70-10Ω", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}


    ''' <summary>
    ''' Flow curves offer only the three custom curves at 01 to 03, and 04 to 15 are reserved.
    ''' </summary>
    Public FlowTypeCureType_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public FlowTypeCureType_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public FlowTypeCureType_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}


    ''' <summary>
    ''' Resistance-only flow curves, where only 00 (unused) and 01 (custom resistance curve) are
    ''' defined.
    ''' </summary>
    Public FlowTypeCureTypeRes_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public FlowTypeCureTypeRes_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public FlowTypeCureTypeRes_E() As String = {"00 Not Used", "01 Custom Res Curve", "02 Reserved", "03 Reserved", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Sensor kind: 0 unused, 1 temperature, 2 pressure, 3 level, 4 vibration. English entries 1
    ''' and 2 end in spaces, so their text needs trimming before it is compared or measured.
    ''' </summary>
    Public SensorType_C() As String = {"不使用", "温度传感器", "压力传感器", "液位传感器", "振动传感器"}
    Public SensorType_TW() As String = {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器", "振動傳感器"}
    Public SensorType_E() As String = {"Not Used", "Temperature Sensor   ", "Pressure Sensor  ", "Level Sensor", "Vibration Sensor"}

    ''' <summary>
    ''' Engine state names, 18 entries indexed by state number 0 to 17, for example 0 at rest, 3
    ''' cranking, 9 normal running, 14 failed to stop and 17 fuel pre-supply. The continuation
    ''' splits one array across two lines.
    ''' </summary>
    Public GensState_C() As String = {"发动机待机", "预热", "燃油输出", "起动", "起动间隔", "安全延时", "开机怠速", "高速暖机", _
                   "等待帯载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后", "电池检测延时", "预供油输出"}
    ''' <summary>
    ''' Traditional Chinese engine states with the same 18 positions as GensState_C.
    ''' </summary>
    Public GensState_TW() As String = {"發動機待機", "預熱", "燃油輸出", "起動", "起動間隔", "安全延時", "開機怠速", "高速暖機", _
                   "等待帯載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後", "電池檢測延時", "預供油輸出"}
    ''' <summary>
    ''' English engine states. "Bat.Detect Delay " at 16 ends with a space.
    ''' </summary>
    Public GensState_E() As String = {"At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On", "Start Idle", "Warming Up", _
                   "Waiting For Load", "Normal Running", "Cooling Time", "Stop Idle", "Energise to Stop", "Wait Stop Time", "Failed to Stop", "After Stop", "Bat.Detect Delay ", "Fuel Pre-supply"}

    ''' <summary>
    ''' Remote start state: 0 at rest, 1 start delay, 2 stop delay.
    ''' </summary>
    Public RemoteStartState_C() As String = {"待机", "开机延时", "停机延时"}
    Public RemoteStartState_TW() As String = {"待機", "開機延時", "停機延時"}
    Public RemoteStartState_E() As String = {"At Rest", "Start Delay", "Stop Delay"}

    ''' <summary>
    ''' Deadline action: 0 none, 1 warn, 2 shutdown, the same order as the first three positions of
    ''' MaintainActionType.
    ''' </summary>
    Public DeadlineAction_C() As String = {"无动作", "警告", "报警停机"}
    Public DeadlineAction_TW() As String = {"無動作", "警告", "報警停機"}
    Public DeadlineAction_E() As String = {"No Action", "Warn", "Shutdown"}

    ''' <summary>
    ''' Program messages and labels, 82 entries. The info_Text enum names each position, so
    ''' info_Text.提示, which is 5, selects "提示" here and "Info" in English. Some entries are whole
    ''' dialog texts. Others, such as 25 and 26 or 62 and 63, are fragments that form a sentence
    ''' only when joined with other text.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", _
                                    "读取配置完成!", "模块配置写入完成!", "通讯故障!", "已连接", "此次操作将会从模块中彻底删除所有的事件日志,你确信这样做吗?", _
                                    "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", _
                                    "确认将配置写入模块?非专业人员请勿操作!", "清除记录失败!", "清除记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", _
                                    "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件保存失败", "文件不存在", "缺少字库文件,请与厂家联系!", _
                                    "保存记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误或无权操作!", "跳闸不停机!", _
                                    "字库不正确,请与厂家联系!", "确定要取消?", "读记录成功", "读记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", _
                                    "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", _
                                    "打印完毕!", "打印发生错误!", "用户自定义标签中存在新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", _
                                    "请选择正确的控制器型号", "仅当端口通过USB连接时可用", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "您的版本号有误，请通知厂商!", "当前版本：V", "最新版本：", "您确定要更新吗?", _
                                    "故 障 怠 速", "散 热 停 机", "当前配置模块与连接的模块型号不符，请选择正确的型号！", "故障怠速报警", "散热停机报警", "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", _
                                    "网络连接超时!", "输入显示内容,如：维护时间到", "通讯已连接，是否读取配置?", "同样的设置已经存在扩展输入口", "排气温度", "检验失败", "请选择打印机", "加卸载事件", "警告报警事件", "版本号过低"}

 
    ''' <summary>
    ''' Traditional Chinese messages. Keep all 82 positions in step with info_Text_C and the enum.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", _
                                    "讀取配置完成!", "模塊配置寫入完成!", "通訊故障!", "已連接", "此次操作將會從模塊中徹底删除所有的事件日志,你確信這樣做嗎?", _
                                    "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", _
                                    "確認將配置寫入模塊?非專業人員請勿操作!", "清除記錄失敗!", "清除記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", _
                                    "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件保存失敗", "文件不存在", "缺少字庫文件,請與廠家聯繫!", _
                                    "保存記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤或無權操作!", "跳閘不停機!", _
                                    "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀記錄成功", "讀記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", _
                                    "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", _
                                    "打印完畢!", "打印發生錯誤!", "用戶自定義標簽中存在新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", _
                                    "請選擇正確的控制器型號", "僅當端口通過USB連接時可用", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "您的版本號有誤，請通知廠商!", "當前版本：V", "最新版本：", "您確定要更新嗎?", _
                                    "故 障 怠 速", "散 熱 停 機", "當前配置模塊與連接的模塊型號不符，請選擇正確的型號！", "故障怠速報警", "散熱停機報警", "文件錯誤,請與廠家聯繫", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", _
                                    "網絡連接超時!", "輸入顯示內容,如：維護時間到", "通訊已連接，是否讀取配置?", "同樣的設置已經存在擴展輸入口", "排氣溫度", "檢驗失敗", "請選擇打印機", "加卸載事件", "警告報警事件", "版本號過低"}
    ''' <summary>
    ''' English messages. Some texts repeat: "Fault Idle" at 65 and 68, and "Trip and Stop" at 45,
    ''' 66 and 69. Array.IndexOf on such a text returns the first position and cannot tell which
    ''' message was meant, so look messages up by enum value.
    ''' </summary>
    Public info_Text_E() As String = {"Communication fail!", "Read data fail!", "Download data fail!", "Document type error!", "Open error!", "Info", "Warn", "Error", _
                                    "Reads completely!", "Writes completely!", "COM Error!", "COM OK", "This operation will lead to clearance of all event logs thoroughly in the module.Are you sure to do like this?", _
                                    "Character does NOT exist, please choose other characters!", "The data is out of range!", " WARNING ", " SHUTDOWN ", " TRIP ", "About", "The options already exist input:", _
                                    "Are you sure to write the config in the module? Only professional personnel!", "Clear eventlog failed!", "Clear eventlog completely!", "Read config data fail!", "The config docunment does not exist,please contact the manufacturer!", "After modify", _
                                    "Default config restart!", "Initialize error!", "Save", "Save completely!", "Save failure", "The document does not exist!", "The word stock document does not exist,please contact the manufacturer!", _
                                    "Save eventlog completely", "Nothing to save", "This operation will create new file. Are you sure to do like this?", "The two passwords you entered did not match!", "Incorrect password or you do not have permission to operate!", "Trip!", _
                                    "The word stock document is incorrect,please contact the manufacturer!", "Are you sure to cancel?", "Read eventlog completely.", "Read eventlog Fail!", "Start/Stop Event", "Shutdown Alarm", "Trip and Stop", "Network is failed!", _
                                    "Trip ", "Enter remarks(e.g.High Temperature Warn).", "Enter description (e.g. North Urban Area; Genset 2.", "Are you sure to exit?", "Enter the sensor name(e.g. Temperature Sensor 2).", "This application has been opened!", _
                                    "Print completely!", "Print fail!", "The new characters are included in user defined labels. You can write them via USB port, or you can choose other characters to instead.", "Enter display strings. (e.g. Maintenance Due).", "Enter output remarks.(e.g. Preheat Control)", _
                                    "Please select the suitable model", "This port is available only when connect via the USB!", "The module's test software has not been upload yet.Please inform the manufacturer to add!", "Wrong version! Please inform the manufacturer!", "Current Version:V", "Latest Version:", "Are you sure to update?", _
                                    "Fault Idle", "Trip and Stop", "Wrong module type! Please select the right one!", "Fault Idle", "Trip and Stop", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", _
                                    "Network Timeout", "Enter remarks(e.g.Maintenance Due).", "Communication has been connected.Read the configuration or not?", "The options already exist expansion input:", "ExhaustTemp", "Check Failure", "Please select printer", "Load and unload event", "WARNING event", "Version Too Low"}


    ''' <summary>
    ''' Start and stop event causes: 0 manual start, 1 manual stop, 2 auto stop, 3 remote start, 4
    ''' scheduled run, and 5 to 8 reserved.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程开机", "调度开机", "保留", "保留", "保留", "保留"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程開機", "調度開機", "保留", "保留", "保留", "保留"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start", "Scheduled Run", "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' Shutdown text arrays declared without an initializer. They are Nothing until assigned, so
    ''' reading Length or an element beforehand throws a NullReferenceException.
    ''' </summary>
    Public ShutDown_C_real() As String
    Public ShutDown_TW_real() As String
    Public ShutDown_E_real() As String
    ''' <summary>
    ''' Warning counterparts of the ShutDown _real arrays, likewise Nothing until something assigns
    ''' them.
    ''' </summary>
    Public Warn_C_real() As String
    Public Warn_TW_real() As String
    Public Warn_E_real() As String
    ''' <summary>
    ''' The indication arrays start as empty arrays rather than Nothing, so Length is 0 and a For
    ''' Each over them runs zero times without an exception.
    ''' </summary>
    Public Indicate_C_real() As String = {}
    Public Indicate_TW_real() As String = {}
    Public Indicate_E_real() As String = {}

    ''' <summary>
    ''' Shutdown texts for fuel level, discharge pressure and discharge temperature, in groups of
    ''' four (open, high, low, reserved), with the last group cut to three for 11 entries in all.
    ''' They equal ShutDown_C positions 96 to 106 without the trailing comma those carry. Position p
    ''' there is index p − 96 here, so 101 (discharge pressure high) is 5.
    ''' </summary>
    Public ShutDown_T_C() As String = {"燃油位开路停机", "燃油位高报警停机", "燃油位低报警停机", "保留", "排气压力开路停机", "排气压力高报警停机", "排气压力低报警停机", "保留", _
                                       "排气温度开路停机", "排气温度高报警停机", "排气温度低报警停机"}
    Public ShutDown_T_TW() As String = {"燃油位開路停機", "燃油位高報警停機", "燃油位低報警停機", "保留", "排氣壓力開路停機", "排氣壓力高報警停機", "排氣壓力低報警停機", "保留", _
                                        "排氣溫度開路停機", "排氣溫度高報警停機", "排氣溫度低報警停機"}
    Public ShutDown_T_E() As String = {"Fuel Level Open", "HighFuelLevel Shutdown ", "Fuel Level Low", "Reserved", "Discharge Press Open", "Discharge Press High", "Discharge Press Low", "Reserved", _
                                       "Discharge Temp Open", "Discharge Temp High", "Discharge Temp Low"}

    ''' <summary>
    ''' Warning counterpart with 12 entries. The fourth slot of each group is a sensor error instead
    ''' of reserved, so index 11 exists here but not in ShutDown_T.
    ''' </summary>
    Public Warn_T_C() As String = {"燃油位开路警告", "燃油位高警告", "燃油位低警告", "燃油位传感器错误", "排气压力开路警告", "排气压力高警告", "排气压力低警告", "排气压力传感器错误", _
                                   "排气温度开路警告", "排气温度高警告", "排气温度低警告", "排气温度传感器错误"}
    Public Warn_T_TW() As String = {"燃油位開路警告", "燃油位高警告", "燃油位低警告", "燃油位傳感器錯誤", "排氣壓力開路警告", "排氣壓力高警告", "排氣壓力低警告", "排氣壓力傳感器錯誤", _
                                    "排氣溫度開路警告", "排氣溫度高警告", "排氣溫度低警告", "排氣溫度傳感器錯誤"}
    Public Warn_T_E() As String = {"Fuel Level Open", "Fuel Level High", "Fuel Level Low", "Fuel Sensor Error", "Discharge Press Open", "Discharge Press High", "Discharge Press Low", "Discharge Press Error", _
                                   "Discharge Temp Open", "Discharge Temp High", "Discharge Temp Low", "Discharge Temp Error"}

    ''' <summary>
    ''' Shutdown alarm texts, 176 entries laid out in rows of eight. 0 to 23 are general alarms, and
    ''' 24 to 31 cover engine temperature and oil pressure. 32 to 63 hold programmable sensors 1 to
    ''' 8 in four slots each (open, high, low, reserved). 64 to 73 are inputs 1 to 10, 80 to 89
    ''' maintenance due, and 96 to 106 fuel level and discharge. 112 to 143 and 144 to 175 hold the
    ''' AIN8 and AIN8-2 sensors, four slots each.
    ''' </summary>
    Public ShutDown_C() As String = {"紧急停机报警", "发动机超速停机", "发动机欠速停机", "速度信号丢失报警", "AIN8通信失败", "AIN8-2通信失败", "系统未完全冷却停机", "保留", _
                                          "起动失败报警", "保留", "保留", "ECU报警停机", "保留", "尿素液位低停机", "温度高输入报警停机", "油压低输入报警停机", "ECU通信失败报警停机", "ECU后处理报警停机", _
                                          "保留", "保留", "保留", "保留", "保留", "保留", "发动机温度开路停机", "发动机温度高停机", "发动机温度低停机", "保留", "发动机油压开路停机", "发动机油压高停机", "发动机油压低停机", "保留", _
                                          "可编程传感器1开路停机", "可编程1高报警停机", "可编程1低报警停机", "保留", "可编程传感器2开路停机", "可编程2高报警停机", "可编程2低报警停机", "保留", _
                                          "可编程传感器3开路停机", "可编程3高报警停机", "可编程3低报警停机", "保留", "可编程传感器4开路停机", "可编程4高报警停机", "可编程4低报警停机", "保留", _
                                          "可编程传感器5开路停机", "可编程5高报警停机", "可编程5低报警停机", "保留", "可编程传感器6开路停机", "可编程6高报警停机", "可编程6低报警停机", "保留", _
                                          "可编程传感器7开路停机", "可编程7高报警停机", "可编程7低报警停机", "保留", "可编程传感器8开路停机", "可编程8高报警停机", "可编程8低报警停机", "保留", _
                                          "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", "输入口6停机", "输入口7停机", "输入口8停机", _
                                          "输入口9停机", "输入口10停机", "保留", "保留", "授权时间到停机", "保留", "保留", "保留", _
                                          "油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", "润滑油维护时间到", "发动机机滤维护时间到", "发动机油滤维护时间到", "发动机润滑油维护时间到", "发动机首保时间到", _
                                          "空压机首保时间到", "冷凝水排放时间到", "保留", "保留", "保留", "保留", "保留", "保留", _
                                          "燃油位开路停机,", "燃油位高报警停机,", "燃油位低报警停机,", "保留,", "排气压力开路停机,", "排气压力高报警停机,", "排气压力低报警停机,", "保留,", _
                                          "排气温度开路停机,", "排气温度高报警停机,", "排气温度低报警停机,", "保留,", "保留,", "保留,", "保留,", "保留,", _
                                          "AIN8传感器1开路", "AIN8传感器1高停机", "AIN8传感器1低停机", "保留", "AIN8传感器2开路", "AIN8传感器2高停机", "AIN8传感器2低停机", "保留", _
                                          "AIN8传感器3开路", "AIN8传感器3高停机", "AIN8传感器3低停机", "保留", "AIN8传感器4开路", "AIN8传感器4高停机", "AIN8传感器4低停机", "保留", _
                                          "AIN8传感器5开路", "AIN8传感器5高停机", "AIN8传感器5低停机", "保留", "AIN8传感器6开路", "AIN8传感器6高停机", "AIN8传感器6低停机", "保留", _
                                          "AIN8传感器7开路", "AIN8传感器7高停机", "AIN8传感器7低停机", "保留", "AIN8传感器8开路", "AIN8传感器8高停机", "AIN8传感器8低停机", "保留", _
                                          "AIN8-2传感器1开路", "AIN8-2传感器1高停机", "AIN8-2传感器1低停机", "保留", "AIN8-2传感器2开路", "AIN8-2传感器2高停机", "AIN8-2传感器2低停机", "保留", _
                                          "AIN8-2传感器3开路", "AIN8-2传感器3高停机", "AIN8-2传感器3低停机", "保留", "AIN8-2传感器4开路", "AIN8-2传感器4高停机", "AIN8-2传感器4低停机", "保留", _
                                          "AIN8-2传感器5开路", "AIN8-2传感器5高停机", "AIN8-2传感器5低停机", "保留", "AIN8-2传感器6开路", "AIN8-2传感器6高停机", "AIN8-2传感器6低停机", "保留", _
                                          "AIN8-2传感器7开路", "AIN8-2传感器7高停机", "AIN8-2传感器7低停机", "保留", "AIN8-2传感器8开路", "AIN8-2传感器8高停机", "AIN8-2传感器8低停机", "保留"}
    ''' <summary>
    ''' Traditional Chinese copy with the same 176 positions. Programmable sensor n's high shutdown
    ''' sits at 32 + 4 × (n − 1) + 1, so sensor 3 gives 41, "可編程3高報警停機".
    ''' </summary>
    Public ShutDown_TW() As String = {"緊急停機報警", "發動機超速停機", "發動機欠速停機", "速度信號丟失報警", "AIN8通信失敗", "AIN8-2通信失敗", "系統未完全冷卻停機", "保留", _
                                          "起動失敗報警", "保留", "保留", "ECU報警停機", "保留", "尿素液位低停機", "溫度高輸入報警停機", "油壓低輸入報警停機", "ECU通信失敗報警停機", "ECU後處理報警停機", _
                                          "保留", "保留", "保留", "保留", "保留", "保留", "發動機溫度開路停機", "發動機溫度高停機", "發動機溫度低停機", "保留", "發動機油壓開路停機", "發動機油壓高停機", "發動機油壓低停機", "保留", _
                                          "可編程傳感器1開路停機", "可編程1高報警停機", "可編程1低報警停機", "保留", "可編程傳感器2開路停機", "可編程2高報警停機", "可編程2低報警停機", "保留", _
                                          "可編程傳感器3開路停機", "可編程3高報警停機", "可編程3低報警停機", "保留", "可編程傳感器4開路停機", "可編程4高報警停機", "可編程4低報警停機", "保留", _
                                          "可編程傳感器5開路停機", "可編程5高報警停機", "可編程5低報警停機", "保留", "可編程傳感器6開路停機", "可編程6高報警停機", "可編程6低報警停機", "保留", _
                                          "可編程傳感器7開路停機", "可編程7高報警停機", "可編程7低報警停機", "保留", "可編程傳感器8開路停機", "可編程8高報警停機", "可編程8低報警停機", "保留", _
                                          "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", "輸入口5停機", "輸入口6停機", "輸入口7停機", "輸入口8停機", _
                                          "輸入口9停機", "輸入口10停機", "保留", "保留", "授權時間到停機", "保留", "保留", "保留", _
                                          "油濾器維護時間到", "油分器維護時間到", "空濾維護時間到", "潤滑油維護時間到", "發動機機濾維護時間到", "發動機油濾維護時間到", "發動機潤滑油維護時間到", "發動機首保時間到", _
                                          "空壓機首保時間到", "冷凝水排放時間到", "保留", "保留", "保留", "保留", "保留", "保留", _
                                          "燃油位開路停機,", "燃油位高報警停機,", "燃油位低報警停機,", "保留,", "排氣壓力開路停機,", "排氣壓力高報警停機,", "排氣壓力低報警停機,", "保留,", _
                                          "排氣溫度開路停機,", "排氣溫度高報警停機,", "排氣溫度低報警停機,", "保留,", "保留,", "保留,", "保留,", "保留,", _
                                          "AIN8傳感器1開路", "AIN8傳感器1高停機", "AIN8傳感器1低停機", "保留", "AIN8傳感器2開路", "AIN8傳感器2高停機", "AIN8傳感器2低停機", "保留", _
                                          "AIN8傳感器3開路", "AIN8傳感器3高停機", "AIN8傳感器3低停機", "保留", "AIN8傳感器4開路", "AIN8傳感器4高停機", "AIN8傳感器4低停機", "保留", _
                                          "AIN8傳感器5開路", "AIN8傳感器5高停機", "AIN8傳感器5低停機", "保留", "AIN8傳感器6開路", "AIN8傳感器6高停機", "AIN8傳感器6低停機", "保留", _
                                          "AIN8傳感器7開路", "AIN8傳感器7高停機", "AIN8傳感器7低停機", "保留", "AIN8傳感器8開路", "AIN8傳感器8高停機", "AIN8傳感器8低停機", "保留", _
                                          "AIN8-2傳感器1開路", "AIN8-2傳感器1高停機", "AIN8-2傳感器1低停機", "保留", "AIN8-2傳感器2開路", "AIN8-2傳感器2高停機", "AIN8-2傳感器2低停機", "保留", _
                                          "AIN8-2傳感器3開路", "AIN8-2傳感器3高停機", "AIN8-2傳感器3低停機", "保留", "AIN8-2傳感器4開路", "AIN8-2傳感器4高停機", "AIN8-2傳感器4低停機", "保留", _
                                          "AIN8-2傳感器5開路", "AIN8-2傳感器5高停機", "AIN8-2傳感器5低停機", "保留", "AIN8-2傳感器6開路", "AIN8-2傳感器6高停機", "AIN8-2傳感器6低停機", "保留", _
                                          "AIN8-2傳感器7開路", "AIN8-2傳感器7高停機", "AIN8-2傳感器7低停機", "保留", "AIN8-2傳感器8開路", "AIN8-2傳感器8高停機", "AIN8-2傳感器8低停機", "保留"}
    ''' <summary>
    ''' English copy. AIN8-2 sensor n's low shutdown sits at 144 + 4 × (n − 1) + 2, so n = 5 gives
    ''' 162, "AIN8-2 Sensor 5 Low".
    ''' </summary>
    Public ShutDown_E() As String = {"Emergency Stop", "Engine Overspeed Shut", "Engine Underspeed Shut", "Loss of Speed Signal", "AIN8 Com Fail", "AIN8-2 Com Fail", "System Stops Without Cooling", "Reserved", _
                                        "Failed to Start", "Reserved", "Reserved", "ECU Shutdown", "Reserved", "DEF Level Low Shutdown", "High Temp. Shutdown", "Low Oil Press Shutdown", "ECU COM Fail Shutdown", "ECU Aftertreatment", _
                                        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Temp Sensor Open Shut ", "High Temp Shutdown", "Low Temp Shutdown", "Reserved", "OP Sensor Open Shut", "High OP Shutdown", "Low OP Shutdown", "Reserved", _
                                        "Flexible Sensor 1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "Reserved", "Flexible Sensor 2 Open", "Flexible Sensor 2 High", "Flexible Sensor 2 Low", "Reserved", _
                                        "Flexible Sensor 3 Open", "Flexible Sensor 3 High", "Flexible Sensor 3 Low", "Reserved", "Flexible Sensor 4 Open", "Flexible Sensor 4 High", "Flexible Sensor 4 Low", "Reserved", _
                                        "Flexible Sensor 5 Open", "Flexible Sensor 5 High", "Flexible Sensor 5 Low", "Reserved", "Flexible Sensor 6 Open", "Flexible Sensor 6 High", "Flexible Sensor 6 Low", "Reserved", _
                                        "Flexible Sensor 7 Open", "Flexible Sensor 7 High", "Flexible Sensor 7 Low", "Reserved", "Flexible Sensor 8 Open", "Flexible Sensor 8 High", "Flexible Sensor 8 Low", "Reserved", _
                                        "Input 1 Shutdown", "Input 2 Shutdown", "Input 3 Shutdown", "Input 4 Shutdown", "Input 5 Shutdown", "Input 6 Shutdown", "Input 7 Shutdown", "Input 8 Shutdown", _
                                        "Input 9 Shutdown", "Input 10 Shutdown", "Reserved", "Reserved", "End Of Mandate Time", "Reserved", "Reserved", "Reserved", _
                                        "Oil Filter Time Over", "Oil Separator TimeOver", "Air Filter Time Over", "Lubrication Time Over", "Engine Oil Filter Over", "Fuel Filter Time Over", "EngineLubrication Over", "EngineFirst Maint. time Over", _
                                        "CompressorFirst Maint. time Over", "Condensate Discharge time Over", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                        "Fuel Level Open", "Fuel Level High", "Fuel Level Low", "Reserved", "Discharge Press Open", "Discharge Press High", "Discharge Press Low", "Reserved", _
                                        "Discharge Temp Open", "Discharge Temp High", "Discharge Temp Low", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                        "AIN8 Sensor 1 Open", "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "Reserved", "AIN8 Sensor 2 Open", "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low", "Reserved", _
                                        "AIN8 Sensor 3 Open", "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", "Reserved", "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High", "AIN8 Sensor 4 Low", "Reserved", _
                                        "AIN8 Sensor 5 Open", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", "Reserved", "AIN8 Sensor 6 Open", "AIN8 Sensor 6 High", "AIN8 Sensor 6 Low", "Reserved", _
                                        "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low", "Reserved", "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High", "AIN8 Sensor 8 Low", "Reserved", _
                                        "AIN8-2 Sensor 1 Open", "AIN8-2 Sensor 1 High", "AIN8-2 Sensor 1 Low", "Reserved", "AIN8-2 Sensor 2 Open", "AIN8-2 Sensor 2 High", "AIN8-2 Sensor 2 Low", "Reserved", _
                                        "AIN8-2 Sensor 3 Open", "AIN8-2 Sensor 3 High", "AIN8-2 Sensor 3 Low", "Reserved", "AIN8-2 Sensor 4 Open", "AIN8-2 Sensor 4 High", "AIN8-2 Sensor 4 Low", "Reserved", _
                                        "AIN8-2 Sensor 5 Open", "AIN8-2 Sensor 5 High", "AIN8-2 Sensor 5 Low", "Reserved", "AIN8-2 Sensor 6 Open", "AIN8-2 Sensor 6 High", "AIN8-2 Sensor 6 Low", "Reserved", _
                                        "AIN8-2 Sensor 7 Open", "AIN8-2 Sensor 7 High", "AIN8-2 Sensor 7 Low", "Reserved", "AIN8-2 Sensor 8 Open", "AIN8-2 Sensor 8 High", "AIN8-2 Sensor 8 Low", "Reserved"}

    ''' <summary>
    ''' Indication texts, 64 entries in rows of eight: 0 to 31 reserved, 32 to 41 inputs 1 to 10,
    ''' and 48 to 57 maintenance due. These blocks sit 32 positions earlier than in ShutDown and
    ''' Warn: input 1 is 32 here but 64 there.
    ''' </summary>
    Public Indicate_C() As String = {"保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                     "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                     "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                     "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                     "输入口1指示", "输入口2指示", "输入口3指示", "输入口4指示", "输入口5指示", "输入口6指示", "输入口7指示", "输入口8指示", _
                                     "输入口9指示", "输入口10指示", "保留", "保留", "保留", "保留", "保留", "保留", _
                                     "油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", "润滑油维护时间到", "发动机机滤维护时间到", "发动机油滤维护时间到", "发动机润滑油维护时间到", "发动机首保时间到", _
                                     "空压机首保时间到", "冷凝水排放时间到", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Traditional Chinese indications with the same 64 positions as Indicate_C.
    ''' </summary>
    Public Indicate_TW() As String = {"保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                      "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                      "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                      "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                      "輸入口1指示", "輸入口2指示", "輸入口3指示", "輸入口4指示", "輸入口5指示", "輸入口6指示", "輸入口7指示", "輸入口8指示", _
                                      "輸入口9指示", "輸入口10指示", "保留", "保留", "保留", "保留", "保留", "保留", _
                                      "油濾器維護時間到", "油分器維護時間到", "空濾維護時間到", "潤滑油維護時間到", "發動機機濾維護時間到", "發動機油濾維護時間到", "發動機潤滑油維護時間到", "發動機首保時間到", _
                                      "空壓機首保時間到", "冷凝水排放時間到", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' English indications. Its maintenance texts match ShutDown_E positions 80 to 89, shifted down
    ''' by 32.
    ''' </summary>
    Public Indicate_E() As String = {"Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                     "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                     "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                     "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                     "Input 1 Indication", "Input 2 Indication", "Input 3 Indication", "Input 4 Indication", "Input 5 Indication", "Input 6 Indication", "Input 7 Indication", "Input 8 Indication", _
                                     "Input 9 Indication", "Input 10 Indication", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                     "Oil Filter Time Over", "Oil Separator TimeOver", "Air Filter Time Over", "Lubrication Time Over", "Engine Oil Filter Over", "Fuel Filter Time Over", "EngineLubrication Over", "EngineFirst Maint. time Over", _
                                     "CompressorFirst Maint. time Over", "Condensate Discharge time Over", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' Warning texts, 176 positions in the same block layout as ShutDown_C. Each sensor's fourth
    ''' slot holds a sensor error instead of reserved, so programmable sensor 2 error is 32 + 4 + 3
    ''' = 39.
    ''' </summary>
    Public Warn_C() As String = {"发动机超速警告", "发动机欠速警告", "速度信号丢失警告", _
                                        "请手动再生", "AIN8通信失败", "请立即再生", "AIN8-2通信失败", "水温低禁止加载", "停机失败警告", "充电失败警告", "电池过压警告", "电池欠压警告", "卸载排气温度高", "排气温度低禁止加载", "尿素液位低警告", "ECU警告", "保留", "ECU后处理警告", "内压低禁止加载", "保留", "保留", "保留", "保留", "保留", _
                                        "发动机温度开路警告", "发动机温度高警告", "发动机温度低警告", "发动机温度传感器错误", "发动机油压开路警告", "发动机油压高警告", "发动机油压低警告", "发动机油压传感器错误", _
                                        "可编程传感器1开路警告", "可编程传感器1高警告", "可编程传感器1低警告", "可编程传感器1错误", "可编程传感器2开路警告", "可编程传感器2高警告", "可编程传感器2低警告", "可编程传感器2错误", _
                                        "可编程传感器3开路警告", "可编程传感器3高警告", "可编程传感器3低警告", "可编程传感器3错误", "可编程传感器4开路警告", "可编程传感器4高警告", "可编程传感器4低警告", "可编程传感器4错误", _
                                        "可编程传感器5开路警告", "可编程传感器5高警告", "可编程传感器5低警告", "可编程传感器5错误", "可编程传感器6开路警告", "可编程传感器6高警告", "可编程传感器6低警告", "可编程传感器6错误", _
                                        "可编程传感器7开路警告", "可编程传感器7高警告", "可编程传感器7低警告", "可编程传感器7错误", "可编程传感器8开路警告", "可编程传感器8高警告", "可编程传感器8低警告", "可编程传感器8错误", _
                                        "输入口1警告", "输入口2警告", "输入口3警告", "输入口4警告", "输入口5警告", "输入口6警告", "输入口7警告", "输入口8警告", _
                                        "输入口9警告", "输入口10警告", "电池亏电警告", "GSM通信失败警告", "授权时间到警告", "电池亏电警告", "保留", "保留", _
                                        "油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", "润滑油维护时间到", "发动机机滤维护时间到", "发动机油滤维护时间到", "发动机润滑油维护时间到", "发动机首保时间到", _
                                        "空压机首保时间到", "冷凝水排放时间到", "保留", "保留", "保留", "保留", "保留", "保留", _
                                        "燃油位开路警告,", "燃油位高警告,", "燃油位低警告,", "保留,", "排气压力开路警告,", "排气压力高警告,", "排气压力低警告,", "保留,", _
                                        "排气温度开路警告,", "排气温度高警告,", "排气温度低警告,", "保留,", "保留,", "保留,", "保留,", "保留,", _
                                        "AIN8传感器1开路", "AIN8传感器1高警告", "AIN8传感器1低警告", "保留", "AIN8传感器2开路", "AIN8传感器2高警告", "AIN8传感器2低警告", "保留", _
                                        "AIN8传感器3开路", "AIN8传感器3高警告", "AIN8传感器3低警告", "保留", "AIN8传感器4开路", "AIN8传感器4高警告", "AIN8传感器4低警告", "保留", _
                                        "AIN8传感器5开路", "AIN8传感器5高警告", "AIN8传感器5低警告", "保留", "AIN8传感器6开路", "AIN8传感器6高警告", "AIN8传感器6低警告", "保留", _
                                        "AIN8传感器7开路", "AIN8传感器7高警告", "AIN8传感器7低警告", "保留", "AIN8传感器8开路", "AIN8传感器8高警告", "AIN8传感器8低警告", "保留", _
                                        "AIN8-2传感器1开路", "AIN8-2传感器1高警告", "AIN8-2传感器1低警告", "保留", "AIN8-2传感器2开路", "AIN8-2传感器2高警告", "AIN8-2传感器2低警告", "保留", _
                                        "AIN8-2传感器3开路", "AIN8-2传感器3高警告", "AIN8-2传感器3低警告", "保留", "AIN8-2传感器4开路", "AIN8-2传感器4高警告", "AIN8-2传感器4低警告", "保留", _
                                        "AIN8-2传感器5开路", "AIN8-2传感器5高警告", "AIN8-2传感器5低警告", "保留", "AIN8-2传感器6开路", "AIN8-2传感器6高警告", "AIN8-2传感器6低警告", "保留", _
                                        "AIN8-2传感器7开路", "AIN8-2传感器7高警告", "AIN8-2传感器7低警告", "保留", "AIN8-2传感器8开路", "AIN8-2传感器8高警告", "AIN8-2传感器8低警告", "保留"}
    ''' <summary>
    ''' Traditional Chinese warning array. Only its position order has to match Warn_C, since the
    ''' index is what selects a text.
    ''' </summary>
    Public Warn_TW() As String = {"发动机超速警告", "发动机欠速警告", "速度信号丢失警告", _
                                        "请手动再生", "AIN8通信失败", "请立即再生", "AIN8-2通信失败", "水温低禁止加载", "停机失败警告", "充电失败警告", "电池过压警告", "电池欠压警告", "卸載排氣溫度高", "排气温度低禁止加载", "尿素液位低警告", "ECU警告", "保留", "ECU后处理警告", "內壓低禁止加載", "保留", "保留", "保留", "保留", "保留", _
                                        "发动机温度开路警告", "发动机温度高警告", "发动机温度低警告", "发动机温度传感器错误", "发动机油压开路警告", "发动机油压高警告", "发动机油压低警告", "发动机油压传感器错误", _
                                        "可编程传感器1开路警告", "可编程传感器1高警告", "可编程传感器1低警告", "可编程传感器1错误", "可编程传感器2开路警告", "可编程传感器2高警告", "可编程传感器2低警告", "可编程传感器2错误", _
                                        "可编程传感器3开路警告", "可编程传感器3高警告", "可编程传感器3低警告", "可编程传感器3错误", "可编程传感器4开路警告", "可编程传感器4高警告", "可编程传感器4低警告", "可编程传感器4错误", _
                                        "可编程传感器5开路警告", "可编程传感器5高警告", "可编程传感器5低警告", "可编程传感器5错误", "可编程传感器6开路警告", "可编程传感器6高警告", "可编程传感器6低警告", "可编程传感器6错误", _
                                        "可编程传感器7开路警告", "可编程传感器7高警告", "可编程传感器7低警告", "可编程传感器7错误", "可编程传感器8开路警告", "可编程传感器8高警告", "可编程传感器8低警告", "可编程传感器8错误", _
                                        "输入口1警告", "输入口2警告", "输入口3警告", "输入口4警告", "输入口5警告", "输入口6警告", "输入口7警告", "输入口8警告", _
                                        "输入口9警告", "输入口10警告", "电池亏电警告", "GSM通信失败警告", "授权时间到警告", "电池亏电警告", "保留", "保留", _
                                        "油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", "润滑油维护时间到", "发动机机滤维护时间到", "发动机油滤维护时间到", "发动机润滑油维护时间到", "發動機首保時間到", _
                                        "空壓機首保時間到", "冷凝水排放時間到", "保留", "保留", "保留", "保留", "保留", "保留", _
                                        "燃油位开路警告,", "燃油位高警告,", "燃油位低警告,", "保留,", "排气压力开路警告,", "排气压力高警告,", "排气压力低警告,", "保留,", _
                                        "排气温度开路警告,", "排气温度高警告,", "排气温度低警告,", "保留,", "保留,", "保留,", "保留,", "保留,", _
                                        "AIN8传感器1开路", "AIN8传感器1高警告", "AIN8传感器1低警告", "保留", "AIN8传感器2开路", "AIN8传感器2高警告", "AIN8传感器2低警告", "保留", _
                                        "AIN8传感器3开路", "AIN8传感器3高警告", "AIN8传感器3低警告", "保留", "AIN8传感器4开路", "AIN8传感器4高警告", "AIN8传感器4低警告", "保留", _
                                        "AIN8传感器5开路", "AIN8传感器5高警告", "AIN8传感器5低警告", "保留", "AIN8传感器6开路", "AIN8传感器6高警告", "AIN8传感器6低警告", "保留", _
                                        "AIN8传感器7开路", "AIN8传感器7高警告", "AIN8传感器7低警告", "保留", "AIN8传感器8开路", "AIN8传感器8高警告", "AIN8传感器8低警告", "保留", _
                                        "AIN8-2传感器1开路", "AIN8-2传感器1高警告", "AIN8-2传感器1低警告", "保留", "AIN8-2传感器2开路", "AIN8-2传感器2高警告", "AIN8-2传感器2低警告", "保留", _
                                        "AIN8-2传感器3开路", "AIN8-2传感器3高警告", "AIN8-2传感器3低警告", "保留", "AIN8-2传感器4开路", "AIN8-2传感器4高警告", "AIN8-2传感器4低警告", "保留", _
                                        "AIN8-2传感器5开路", "AIN8-2传感器5高警告", "AIN8-2传感器5低警告", "保留", "AIN8-2传感器6开路", "AIN8-2传感器6高警告", "AIN8-2传感器6低警告", "保留", _
                                        "AIN8-2传感器7开路", "AIN8-2传感器7高警告", "AIN8-2传感器7低警告", "保留", "AIN8-2传感器8开路", "AIN8-2传感器8高警告", "AIN8-2传感器8低警告", "保留"}
    ''' <summary>
    ''' English warnings. Positions 74 and 77 both read "Bat.Start Undervolt", so a search by text
    ''' returns 74 for either one.
    ''' </summary>
    Public Warn_E() As String = {"Over Speed Warn", "Under Speed Warn", "Loss of Speed Signal", _
                                        "Please Regenerate", "AIN8 Com Fail", "Immediate Regeneration", "AIN8-2 Com Fail", "Water Under Inhibit Load", "Failed to Stop", "Charge Alt Fail", "Battery Overvoltage", "Battery Undervoltage", "UnloadDischargeTemp High", "LowTemp Inhibit Load", "DEF Level Low Warn", "ECU Warn", "Reserved", "ECU Aftertreatment", "Low internal pressureInhibit Load", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                        "Temp Sensor Open Warn", "High Temp Warn", "Low Temp Warn", "Temp Sensor Error", "OP Sensor Open Warn ", "High OP Warn", "Low OP Warn", "OP Sensor Error", _
                                        "Flexible Sensor 1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "Flexible Sensor 1 Error", "Flexible Sensor 2 Open", "Flexible Sensor 2 High", "Flexible Sensor 2 Low", "Flexible Sensor 2 Error", _
                                        "Flexible Sensor 3 Open", "Flexible Sensor 3 High", "Flexible Sensor 3 Low", "Flexible Sensor 3 Error", "Flexible Sensor 4 Open", "Flexible Sensor 4 High", "Flexible Sensor 4 Low", "Flexible Sensor 4 Error", _
                                        "Flexible Sensor 5 Open", "Flexible Sensor 5 High", "Flexible Sensor 5 Low", "Flexible Sensor 5 Error", "Flexible Sensor 6 Open", "Flexible Sensor 6 High", "Flexible Sensor 6 Low", "Flexible Sensor 6 Error", _
                                        "Flexible Sensor 7 Open", "Flexible Sensor 7 High", "Flexible Sensor 7 Low", "Flexible Sensor 7 Error", "Flexible Sensor 8 Open", "Flexible Sensor 8 High", "Flexible Sensor 8 Low", "Flexible Sensor 8 Error", _
                                        "Input 1 Warn", "Input 2 Warn", "Input 3 Warn", "Input 4 Warn", "Input 5 Warn", "Input 6 Warn", "Input 7 Warn", "Input 8 Warn", _
                                        "Input 9 Warn", "Input 10 Warn", "Bat.Start Undervolt", "GSM Com. Fail Warn", "End Of Mandate Time", "Bat.Start Undervolt", "Reserved", "Reserved", _
                                        "Oil Filter Time Over", "Oil Separator TimeOver", "Air Filter Time Over", "Lubrication Time Over", "Engine Oil Filter Over", "Fuel Filter Time Over", "EngineLubrication Over", "EngineFirst Maint. time Over", _
                                        "CompressorFirst Maint. time Over", "Condensate Discharge time Over", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                        "Fuel Level Open", "Fuel Level High", "Fuel Level Low", "Reserved", "Discharge Press Open", "Discharge Press High", "Discharge Press Low", "Reserved", _
                                        "Discharge Temp Open", "Discharge Temp High", "Discharge Temp Low", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                        "AIN8 Sensor 1 Open", "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "Reserved", "AIN8 Sensor 2 Open", "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low", "Reserved", _
                                        "AIN8 Sensor 3 Open", "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", "Reserved", "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High", "AIN8 Sensor 4 Low", "Reserved", _
                                        "AIN8 Sensor 5 Open", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", "Reserved", "AIN8 Sensor 6 Open", "AIN8 Sensor 6 High", "AIN8 Sensor 6 Low", "Reserved", _
                                        "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low", "Reserved", "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High", "AIN8 Sensor 8 Low", "Reserved", _
                                        "AIN8-2 Sensor 1 Open", "AIN8-2 Sensor 1 High", "AIN8-2 Sensor 1 Low", "Reserved", "AIN8-2 Sensor 2 Open", "AIN8-2 Sensor 2 High", "AIN8-2 Sensor 2 Low", "Reserved", _
                                        "AIN8-2 Sensor 3 Open", "AIN8-2 Sensor 3 High", "AIN8-2 Sensor 3 Low", "Reserved", "AIN8-2 Sensor 4 Open", "AIN8-2 Sensor 4 High", "AIN8-2 Sensor 4 Low", "Reserved", _
                                        "AIN8-2 Sensor 5 Open", "AIN8-2 Sensor 5 High", "AIN8-2 Sensor 5 Low", "Reserved", "AIN8-2 Sensor 6 Open", "AIN8-2 Sensor 6 High", "AIN8-2 Sensor 6 Low", "Reserved", _
                                        "AIN8-2 Sensor 7 Open", "AIN8-2 Sensor 7 High", "AIN8-2 Sensor 7 Low", "Reserved", "AIN8-2 Sensor 8 Open", "AIN8-2 Sensor 8 High", "AIN8-2 Sensor 8 Low", "Reserved"}

    ''' <summary>
    ''' 48 slots, 0 To 47, each Nothing until assigned. The three language arrays share this bound,
    ''' so one index is valid in each of them.
    ''' </summary>
    Public EventAlarmStr_C(0 To 47) As String
    Public EventAlarmStr_TW(0 To 47) As String
    Public EventAlarmStr_E(0 To 47) As String

    ''' <summary>
    ''' Lock choice: 0 unlock, 1 lock.
    ''' </summary>
    Public LockOption_C() As String = {"解锁", "锁机"}
    Public LockOption_TW() As String = {"解锁", "锁机"}
    Public LockOption_E() As String = {"Unlock", "Lock"}

    ''' <summary>
    ''' Full action list with five positions: 0 warn, 1 shutdown, 2 trip with stop, 3 trip without
    ''' stop, 4 indication. In InputAT, indication is 2 instead of 4.
    ''' </summary>
    Public Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
    Public Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機", "指示"}
    Public Action_E() As String = {"Warn", "Shutdown", "ELE Trip", "Trip", "Indication"}

    ''' <summary>
    ''' Pressure units for AIN8 inputs: kPa, bar and psi, with no MPa. A value of 3 taken from
    ''' PressureUnit is out of range here.
    ''' </summary>
    Public PressureUnitAIN8_C() As String = {"kPa", "bar", "psi"}
    Public PressureUnitAIN8_TW() As String = {"kPa", "bar", "psi"}
    Public PressureUnitAIN8_E() As String = {"kPa", "bar", "psi"}

    ''' <summary>
    ''' Names each position of the info_Text arrays, so info_Text_C(info_Text.文件保存成功) reads position
    ''' 29. 总数 is 82, the number of entries in each message array. Adding a message means appending
    ''' it to all three arrays, adding its name before 总数 and raising 总数.
    ''' </summary>
    Public Enum info_Text As Integer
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
        加卸载事件 = 79
        警告报警事件 = 80
        版本号过低 = 81
        总数 = 82
    End Enum

End Module
