''' <summary>
''' Holds the fixed display text for a controller configuration tool as module-level Public arrays,
''' mostly in triplets: simplified Chinese (_C), traditional Chinese (_TW) and English (_E). Within
''' a triplet, one index means the same option or message in each language, so a numeric value read
''' from a control or from configuration can be turned into text by indexing whichever language
''' array is active. The info_Text enum names message slots, and its values index the info_Text_*
''' arrays. The *_real arrays get no contents here and are filled by other code, and every field is
''' Public and mutable, so any part of the program can replace an array or change an element at run
''' time.
''' </summary>
Module ParaSet_ACC1700

    ''' <summary>
    ''' Only the first member has an explicit value, so the members run 0, 1, 2 and so on in
    ''' declaration order. 总数 is last, so its value equals the number of message members before it,
    ''' and info_Text_C, info_Text_TW and info_Text_E are sized from it. A new message must go
    ''' before 总数, and its string must be added at the same position in all three arrays. VB refuses
    ''' an initializer whose element count does not match the declared bound, so a missed string
    ''' stops the build. Inserting a member in the middle renumbers every later member and shifts
    ''' which text each of them selects.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败
        写入数据失败
        文件类型错误
        打开文件时出错
        提示
        警告
        错误
        读取配置完成
        模块配置写入完成
        未连接
        已连接
        清除历史记录提示
        字符不存在_请选用其它字符
        误差太大_不能写入
        警告报警
        停机报警
        跳闸报警
        关于
        同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        清除历史记录失败
        清除历史记录成功
        读取配置数据错误
        初始化配置文件不存在_请与厂家联系
        修改
        的默认配置后再重新起动
        初始化错误
        保存
        文件保存成功
        文件不存在
        缺少字库文件_请与厂家联系
        保存历史记录成功
        没有要保存的内容
        新建
        密码输入不一致
        密码错误或无权操作
        跳闸不停机
        字库不正确_请与厂家联系
        确定要取消
        读历史记录成功
        读历史记录失败
        开停机事件
        停机报警事件
        跳闸停机报警
        网络检测失败
        跳闸不停机报警
        输入显示内容
        输入站点信息
        退出
        输入传感器名称
        是否打开此应用程序
        打印完毕
        打印发生错误
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替
        输入维护报警显示字符串
        输出口备注显示字符串
        请选择正确的控制器型号
        仅当端口通过USB连接时可用
        该控制器软件尚未上传_请通知厂商
        您的版本号有误_请通知厂商
        当前版本
        最新版本
        您确定要更新吗
        公共故障怠速报警
        公共散热停机报警
        当前模块与连接模块的型号不符
        故障怠速报警
        散热停机报警
        文件错误请与厂家联系
        该型号控制器的测试软件尚未上传
        网络连接超时
        输入维护标签
        通讯已连接是否读取配置
        同样的设置已经存在扩展输入口
        排气温度
        无效密码请重新输入
        写字库失败
        字库超限
        清空字库失败
        清空字库成功
        是否恢复字库
        是否恢复到标准字库
        恢复成功
        恢复失败
        上位机版本低请使用最新版本上位机
        字库不正确是否重写字库
        空间不够新字
        总数
    End Enum

#Region "自定义输入"


    '自定义名称
    Public Maintain_name_C As String() = New String(10) {"自定义名称", "油滤器维护", "油分器维护", "空滤维护", "润滑油维护", "发动机机滤维护", "发动机油滤维护", "发动机润滑油维护", "发动机空滤维护", "维护9", "维护10"}
    ''' <summary>
    ''' Index 0 of each Maintain_name array is a custom-name placeholder, and indices 1 to 10 name
    ''' the ten maintenance items. The same ten items appear in the same order at positions 80 to 89
    ''' of the ShutDown and Warn arrays and at 48 to 57 of the Indicate arrays. Item k therefore
    ''' sits at 79+k or 47+k; for example, item 3 is air filter at 82 in ShutDown_C.
    ''' </summary>
    Public Maintain_name_TW As String() = New String(10) {"自定義名稱", "油濾器維護", "油分器維護", "空濾維護", "潤滑油維護", "發動機機濾維護", "發動機油濾維護", "發動機潤滑油維護", "發動機空濾維護", "維護9", "維護10"}
    ''' <summary>
    ''' New String(10) sets the upper bound, not the length, so each Maintain_name array has 11
    ''' elements, from 0 to 10.
    ''' </summary>
    Public Maintain_name_E As String() = New String(10) {"Custom name", "Oil Filter", "Oil Separator", "Air Filter", "Lubrication", "Engine Oil Filter", "Fuel Filter", "EngineLubrication Life", "Engine Air Filter", "Maintenance 9", "Maintenance 10"}

    ''' <summary>
    ''' Only a simplified-Chinese array exists for the baud list, because these strings need no
    ''' translation. Each step doubles the rate: index i gives 9600×2^i, so index 2 is 38400bps.
    ''' </summary>
    Public Bit_C As String() = New String(2) {"9600bps", "19200bps", "38400bps"}
    ''' <summary>
    ''' The parity choices are 0 none, 1 odd and 2 even in all three languages, so a parity index
    ''' stays valid whichever language array is shown.
    ''' </summary>
    Public JY_C As String() = New String(2) {"无校验", "奇校验", "偶校验"}
    Public JY_TW As String() = New String(2) {"無校驗", "奇校驗", "偶校驗"}
    Public JY_E As String() = New String(2) {"None Parity", "Odd Parity", "Even Parity"}
    '停机模式 手动模式 自动模式
    Public SDModule_C As String() = New String(2) {"停机模式", "手动模式", "自动模式"}
    ''' <summary>
    ''' The operating modes are 0 stop, 1 manual and 2 auto.
    ''' </summary>
    Public SDModule_TW As String() = New String(2) {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E As String() = New String(2) {"Stop Mode", "Manual Mode", "Auto Mode"}
    ''' <summary>
    ''' There are two choices at indices 0 and 1. The _TW array still lists simplified Chinese and
    ''' English, so a traditional-Chinese screen offers the same two values as the others.
    ''' </summary>
    Public Language_C As String() = New String(1) {"简体中文", "英文"}
    Public Language_TW As String() = New String(1) {"簡體中文", "英文"}
    Public Language_E As String() = New String(1) {"Simplified Chinese", "English"}
    ''' <summary>
    ''' Index i means i+1 stop bits, so index 0 shows "1" and index 1 shows "2". The text is the
    ''' same in every language.
    ''' </summary>
    Public StopBit_C As String() = New String(1) {"1", "2"}
    Public StopBit_TW As String() = New String(1) {"1", "2"}
    Public StopBit_E As String() = New String(1) {"1", "2"}
    ''' <summary>
    ''' The label for each speed-signal option begins with its own index ("0 ", "1 "), so the screen
    ''' shows the raw value beside its meaning. SourceOfCharge and several later tables use the same
    ''' convention.
    ''' </summary>
    Public SpeedSignal_C As String() = New String(1) {"0 转速传感器", "1 W/L"}
    Public SpeedSignal_TW As String() = New String(1) {"0 轉速傳感器", "1 W/L"}
    Public SpeedSignal_E As String() = New String(1) {"0 Speed Sensor", "1 W/L"}
    ''' <summary>
    ''' Temperature protection has two ranges: index 0 applies after the safety delay and index 1
    ''' applies always.
    ''' </summary>
    Public TempProtect_C As String() = New String(1) {"安全延时后", "一直"}
    Public TempProtect_TW As String() = New String(1) {"安全延時後", "一直"}
    Public TempProtect_E As String() = New String(1) {"From Safety on", "Always"}
    ''' <summary>
    ''' Index 0 takes the charge value from the ECU and index 1 takes it from an analog input.
    ''' </summary>
    Public SourceOfCharge_C As String() = New String(1) {"0 ECU", "1 模拟量"}
    Public SourceOfCharge_TW As String() = New String(1) {"0 ECU", "1 模拟量"}
    Public SourceOfCharge_E As String() = New String(1) {"0 ECU", "1 Analog"}
    ''' <summary>
    ''' AdjSpeedType and AdjSpeedType4000 have the same three indices, and only the label for value
    ''' 2 differs (CAN here, GOV there). Choosing between the two arrays changes the text only, not
    ''' what an index means.
    ''' </summary>
    Public AdjSpeedType_C As String() = New String(2) {"0 未使用", "1 继电器调速", "2 CAN调速"}
    Public AdjSpeedType_TW As String() = New String(2) {"0 未使用", "1 繼電器調速", "2 CAN調速"}
    Public AdjSpeedType_E As String() = New String(2) {"0 Not Used", "1 Relay AdjSpeed", "2 CAN AdjSpeed"}
    ''' <summary>
    ''' This is the alternate labelling of the speed-adjust type: 0 is not used, 1 is relay and 2 is
    ''' GOV.
    ''' </summary>
    Public AdjSpeedType4000_C As String() = New String(2) {"0 未使用", "1 继电器调速", "2 GOV调速"}
    Public AdjSpeedType4000_TW As String() = New String(2) {"0 未使用", "1 繼電器調速", "2 GOV調速"}
    Public AdjSpeedType4000_E As String() = New String(2) {"0 Not Used", "1 Relay AdjSpeed", "2 GOV AdjSpeed"}
    ''' <summary>
    ''' The engine-type tables have 40 entries, and the two-digit prefix of each label equals its
    ''' index; for example, index 15 shows "15 VOLVO-EMS2". Reserved slots hold their numbers.
    ''' Removing one would shift every later label onto the wrong index, so new types should replace
    ''' a reserved entry or go at the end.
    ''' </summary>
    Public EngineType_C As String() = New String(39) {"00 非电喷机组", "01 通用电喷机组", "02 保留", "03 CUMMINS-CM850", "04 保留", "05 保留", "06 保留", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS-V", "11 PERKINS-1100", "12 KUBOTA", "13 YUCHAI-TIER4", "14 保留", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 保留", "18 DEUTZ-EMR2", "19 DEUTZ-EMR3", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 保留", "29 保留", "30 NEW WIND", "31 CUMMINS-TIER4", "32 保留", "33 YANMAR", "34 GTSC1", "35 GTSC1-PLUS", "36 YUCHAI", "37 DEUTZ", "38 CUMMINS-CM2880", "39 NISSAN"}
    Public EngineType_TW As String() = New String(39) {"00 非電噴機組", "01 通用電噴機組", "02 保留", "03 CUMMINS-CM850", "04 保留", "05 保留", "06 保留", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS-V", "11 PERKINS-1100", "12 KUBOTA", "13 YUCHAI-TIER4", "14 保留", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 保留", "18 DEUTZ-EMR2", "19 DEUTZ-EMR3", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 保留", "29 保留", "30 NEW WIND", "31 CUMMINS-TIER4", "32 保留", "33 YANMAR", "34 GTSC1", "35 GTSC1-PLUS", "36 YUCHAI", "37 DEUTZ", "38 CUMMINS-CM2880", "39 NISSAN"}
    Public EngineType_E As String() = New String(39) {"00 Non-ECU", "01 General ECU", "02 Reserved", "03 CUMMINS-CM850", "04 Reserved", "05 Reserved", "06 Reserved", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS-V", "11 PERKINS-1100", "12 KUBOTA", "13 YUCHAI-TIER4", "14 Reserved", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 Reserved", "18 DEUTZ-EMR2", "19 DEUTZ-EMR3", "20 Reserved", "21 Reserved", "22 Reserved", "23 Reserved", "24 Reserved", "25 Reserved", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 Reserved", "29 Reserved", "30 NEW WIND", "31 CUMMINS-TIER4", "32 Reserved", "33 YANMAR", "34 GTSC1", "35 GTSC1-PLUS", "36 YUCHAI", "37 DEUTZ", "38 CUMMINS-CM2880", "39 NISSAN"}
    ''' <summary>
    ''' The unload idle-run setting has three values: 0 disabled, 1 enabled, and 2 enabled only
    ''' while the speed is being adjusted automatically.
    ''' </summary>
    Public UloadIdleRunEnable_C As String() = New String(2) {"不使能", "使能", "仅自动调速时使能"}
    Public UloadIdleRunEnable_TW As String() = New String(2) {"不使能", "使能", "僅自動調速時使能"}
    Public UloadIdleRunEnable_E As String() = New String(2) {"Disable", "Enable", "Enable Only Auto Adjust Speed"}

    '警告 报警停机
    Public ActionType_C As String() = New String(1) {"警告", "报警停机"}
    ''' <summary>
    ''' ActionType has two states, 0 warning and 1 shutdown. InputAT below keeps those two indices
    ''' and adds 2 for indication, so a value of 0 or 1 reads the same in either table.
    ''' </summary>
    Public ActionType_TW As String() = New String(1) {"警告", "報警停機"}
    Public ActionType_E As String() = New String(1) {"Warning", "Shutdown"}

    '闭合 断开有效
    Public InputAV_C As String() = New String(1) {"闭合有效", "断开有效"}
    ''' <summary>
    ''' Index 0 makes the input active when the contact is closed, and index 1 makes it active when
    ''' the contact is open.
    ''' </summary>
    Public InputAV_TW As String() = New String(1) {"閉合有效", "斷開有效"}
    Public InputAV_E As String() = New String(1) {"Close to Activate", "Open to Activate"}

    '警告 报警停机 指示
    Public InputAT_C As String() = New String(2) {"警告", "报警停机", "指示"}
    ''' <summary>
    ''' InputAT has three entries. Indices 0 and 1 match ActionType, and index 2 adds indication.
    ''' </summary>
    Public InputAT_TW As String() = New String(2) {"警告", "報警停機", "指示"}
    Public InputAT_E As String() = New String(2) {"Warning", "Shutdown", "Indication"}
    ''' <summary>
    ''' The input active range has four values: 0 from safety on, 1 from start, 2 always and 3
    ''' never. SensorRanage shares 0 to 2, but its index 3 means after load, so the two tables are
    ''' not interchangeable at that value.
    ''' </summary>
    Public InputRanage_C As String() = New String(3) {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    Public InputRanage_TW As String() = New String(3) {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    Public InputRanage_E As String() = New String(3) {"From Safety on", "From Start", "Always", "Never"}
    '传感器有效范围
    Public SensorRanage_C As String() = New String(3) {"安全延时后有效", "起动开始有效", "一直有效", "加载后"}
    ''' <summary>
    ''' In sensor ranges, index 3 is "after load", whereas the same index in InputRanage is "never".
    ''' </summary>
    Public SensorRanage_TW As String() = New String(3) {"安全延時後有效", "起動開始有效", "一直有效", "加載後"}
    Public SensorRanage_E As String() = New String(3) {"From Safety on", "From Start", "Always", "After Load"}
    '输入
    Public Input_C As String() = New String(53) {"000 用户自定义", "001 保留", "002 报警静音", "003 报警复位", "004 保留", "005 灯测试", "006 面板按键禁止", "007 起动成功输入", "008 保留", "009 保留", "010 保留", "011 保留", "012 保留", "013 保留", "014 保留", "015 保留", "016 DPF手动再生请求", "017 DPF再生禁止", "018 保留", "019 保留", "020 保留", "021 报警停机禁止", "022 仪表模式", "023 保留", "024 复位维护时间", "025 外部充电器充电失败", "026 温度高停机输入", "027 油压低停机输入", "028 保留", "029 冷却液位低停机输入", "030 保留", "031 保留", "032 手动开机输入", "033 保留", "034 模拟停机按键", "035 模拟加/卸载按键", "036 保留", "037 模拟起动按键", "038 保留", "039 保留", "040 保留", "041 保留", "042 选择性配置1有效", "043 选择性配置2有效", "044 选择性配置3有效", "045 保留", "046 保留", "047 加载输入", "048 保留", "049 保留", "050 保留", "051 保留", "052 保留", "053 手动预热"}
    ''' <summary>
    ''' The Input function tables have 54 entries, from 0 to 53, and index 0 is user configured. The
    ''' C and TW labels use a three-digit prefix and the E labels a two-digit one, but each prefix
    ''' equals the index. Reserved slots keep later functions on their numbers; for example, 47 is
    ''' load input and 53 is manual preheat in every language.
    ''' </summary>
    Public Input_TW As String() = New String(53) {"000 用戶自定義", "001 保留", "002 報警靜音", "003 報警復位", "004 保留", "005 燈測試", "006 面板按鍵禁止", "007 起動成功輸入", "008 保留", "009 保留", "010 保留", "011 保留", "012 保留", "013 保留", "014 保留", "015 保留", "016 DPF手動再生請求", "017 DPF再生禁止", "018 保留", "019 保留", "020 保留", "021 報警停機禁止", "022 儀表模式", "023 保留", "024 復位維護時間", "025 外部充電器充電失敗", "026 溫度高停機輸入", "027 油壓低停機輸入", "028 保留", "029 冷卻液位低停機輸入", "030 保留", "031 保留", "032 手動開機輸入", "033 保留", "034 模擬停機按鍵", "035 模擬加/卸載按鍵", "036 保留", "037 模擬起動按鍵", "038 保留", "039 保留", "040 保留", "041 保留", "042 選擇性配置1有效", "043 選擇性配置2有效", "044 選擇性配置3有效", "045 保留", "046 保留", "047 加載輸入", "048 保留", "049 保留", "050 保留", "051 保留", "052 保留", "053 手動預熱"}
    Public Input_E As String() = New String(53) {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Alarm Reset", "04 Reserved ", "05 Lamp Test", "06 Panel Lock", "07 Crank Success Input", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved ", "16 DPF Manual Request", "17 DPF Inhibit", "18 Reserved ", "19 Reserved ", "20 Reserved ", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Reserved", "24 Reset Maintenance ", "25 Ext.Charger Fail", "26 High Temp.Shutdown", "27 Low OP Shutdown", "28 Reserved ", "29 LowCool.Level Shut", "30 Reserved", "31 Reserved", "32 Manual Start Input", "33 Reserved", "34 Simulate Stop Key", "35 Simulate O/C Key", "36 Reserved", "37 Simulate Start Key", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 Alt.Config1 Active", "43 Alt.Config2 Active", "44 Alt.Config3 Active", "45 Reserved", "46 Reserved", "47 Load Input", "48 Reserved", "49 Reserved", "50 Reserved", "51 Reserved", "52 Reserved", "53 Manual Preheat"}

    '常开输出 常闭输出
    Public OutputAV_C As String() = New String(1) {"常开输出", "常闭输出"}
    ''' <summary>
    ''' Index 0 is a normally open output and index 1 a normally closed output.
    ''' </summary>
    Public OutputAV_TW As String() = New String(1) {"常開輸出", "常閉輸出"}
    Public OutputAV_E As String() = New String(1) {"Output(N/O)", "Output(N/C)"}
    '无效时闭合 有效时闭合
    Public OutputAndAV_C As String() = New String(1) {"无效时闭合", "有效时闭合"}
    ''' <summary>
    ''' Index 0 closes the contact while the condition is inactive, and index 1 closes it while the
    ''' condition is active.
    ''' </summary>
    Public OutputAndAV_TW As String() = New String(1) {"無效時閉合", "有效時閉合"}
    Public OutputAndAV_E As String() = New String(1) {"Deactivated", "Active"}
    '输出
    Public Output_C As String() = New String(119) {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", "005 自定义时间段输出5", "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", "014 保留", "015 风门控制", "016 音响报警", "017 百叶窗控制", "018 燃油泵控制", "019 加热器控制", "020 冷却器控制", "021 预润滑输出", "022 螺杆油冷却器控制1", "023 机油预润滑输出", "024 远程控制", "025 螺杆油冷却器控制2", "026 加载控制", "027 保留", "028 起动继电器输出", "029 燃油继电器输出", "030 怠速控制", "031 升速输出", "032 降速输出", "033 得电停机控制", "034 运行钥匙开关控制", "035 ECU停机", "036 ECU电源", "037 保留", "038 起动成功输出", "039 正常运行输出", "040 保留", "041 保留", "042 公共报警", "043 公共停机报警", "044 公共警告报警", "045 保留", "046 电池电压过高", "047 电池电压过低", "048 充电失败", "049 预热", "050 ECU警告报警", "051 ECU停机报警", "052 ECU通信失败", "053 保留", "054 NCD灯输出", "055 再生请求灯输出", "056 再生禁止灯输出", "057 排气温度灯输出", "058 再生应答灯输出", "059 输入口1有效", "060 输入口2有效", "061 输入口3有效", "062 输入口4有效", "063 输入口5有效", "064 选择性配置1输出", "065 选择性配置2输出", "066 选择性配置3输出", "067 紧急停机报警", "068 起动失败报警", "069 停机失败警告", "070 发动机欠速警告", "071 发动机欠速停机", "072 发动机超速警告", "073 发动机超速停机", "074 保留", "075 保留", "076 加载控制1", "077 加载控制2", "078 加载控制3", "079 发动机温度高警告", "080 发动机温度低警告", "081 发动机温度高停机", "082 保留", "083 发动机油压低警告", "084 发动机油压低停机", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", "090 保留", "091 保留", "092 保留", "093 传感器1高警告", "094 传感器1低警告", "095 传感器1高停机", "096 传感器1低停机", "097 传感器2高警告", "098 传感器2低警告", "099 传感器2高停机", "100 传感器2低停机", "101 传感器3高警告", "102 传感器3低警告", "103 传感器3高停机", "104 传感器3低停机", "105 传感器4高警告", "106 传感器4低警告", "107 传感器4高停机", "108 传感器4低停机", "109 传感器5高警告", "110 传感器5低警告", "111 传感器5高停机", "112 传感器5低停机", "113 保留", "114 保留", "115 保留", "116 保留", "117 保留", "118 保留", "119 保留"}
    ''' <summary>
    ''' The Output function tables have 120 entries, prefixed 000 to 119 to match the index. Indices
    ''' 1 to 6 are custom period outputs, 7 to 12 custom combined outputs, and input n's active flag
    ''' is at 58+n. The sensor alarms come in blocks of four from index 93: sensor n starts at
    ''' 93+4(n-1) with high warn, low warn, high shutdown and low shutdown, so sensor 3 uses 101 to
    ''' 104.
    ''' </summary>
    Public Output_TW As String() = New String(119) {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", "005 自定義時間段輸出5", "006 自定義時間段輸出6", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 保留", "014 保留", "015 風門控制", "016 音響報警", "017 百葉窗控制", "018 燃油泵控制", "019 加熱器控制", "020 冷卻器控制", "021 預潤滑輸出", "022 螺杆油冷卻器控制1", "023 機油預潤滑輸出", "024 遠程控制", "025 螺杆油冷卻器控制2", "026 加載控制", "027 保留", "028 起動繼電器輸出", "029 燃油繼電器輸出", "030 怠速控制", "031 升速輸出", "032 降速輸出", "033 得電停機控制", "034 運行鑰匙開關控制", "035 ECU停機", "036 ECU電源", "037 保留", "038 起動成功輸出", "039 正常運行輸出", "040 保留", "041 保留", "042 公共報警", "043 公共停機報警", "044 公共警告報警", "045 保留", "046 電池電壓過高", "047 電池電壓過低", "048 充電失敗", "049 預熱", "050 ECU警告報警", "051 ECU停機報警", "052 ECU通信失敗", "053 保留", "054 NCD燈輸出", "055 再生請求燈輸出", "056 再生禁止燈輸出", "057 排氣溫度燈輸出", "058 再生應答燈輸出", "059 輸入口1有效", "060 輸入口2有效", "061 輸入口3有效", "062 輸入口4有效", "063 輸入口5有效", "064 選擇性配置1輸出", "065 選擇性配置2輸出", "066 選擇性配置3輸出", "067 緊急停機報警", "068 起動失敗報警", "069 停機失敗警告", "070 發動機欠速警告", "071 發動機欠速停機", "072 發動機超速警告", "073 發動機超速停機", "074 保留", "075 保留", "076 加載控制1", "077 加載控制2", "078 加載控制3", "079 發動機溫度高警告", "080 發動機溫度低警告", "081 發動機溫度高停機", "082 保留", "083 發動機油壓低警告", "084 發動機油壓低停機", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", "090 保留", "091 保留", "092 保留", "093 傳感器1高警告", "094 傳感器1低警告", "095 傳感器1高停機", "096 傳感器1低停機", "097 傳感器2高警告", "098 傳感器2低警告", "099 傳感器2高停機", "100 傳感器2低停機", "101 傳感器3高警告", "102 傳感器3低警告", "103 傳感器3高停機", "104 傳感器3低停機", "105 傳感器4高警告", "106 傳感器4低警告", "107 傳感器4高停機", "108 傳感器4低停機", "109 傳感器5高警告", "110 傳感器5低警告", "111 傳感器5高停機", "112 傳感器5低停機", "113 保留", "114 保留", "115 保留", "116 保留", "117 保留", "118 保留", "119 保留"}
    ''' <summary>
    ''' The English output labels are shorter than the Chinese ones, but every index carries the
    ''' same function as in Output_C and Output_TW.
    ''' </summary>
    Public Output_E As String() = New String(119) {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", "005 Custom Period 5", "006 Custom Period 6", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Reserved", "014 Reserved", "015 Air Damper Control", "016 Audible Alarm", "017 Louver Control", "018 Fuel Pump Control", "019 Heater Control", "020 Cooler Control", "021 Lubrication Output", "022 Screw Oil Cooler 1", "023 Pre-lubricate", "024 Remote Control", "025 Screw Oil Cooler 2", "026 Load Control", "027 Reserved", "028 Start Relay", "029 Fuel Relay", "030 Idle Control", "031 Speed Up Output", "032 Speed Drop Output", "033 Energise to Stop", "034 Run Key Switch", "035 ECU Stop", "036 ECU Power Supply", "037 Reserved", "038 Crank Success", "039 Normal Running", "040 Reserved", "041 Reserved", "042 Common Alarm", "043 Common Shutdown", "044 Common Warning", "045 Reserved", "046 Battery Overvolt", "047 Battery Undervolt", "048 Failed to Charge", "049 Preheat", "050 ECU Warning", "051 ECU Shutdown", "052 ECU Comm.Fail", "053 Reserved", "054 NCD Lamp Output", "055 Regen Req.Lamp", "056 Regen Inhibit Lamp", "057 Exhaust Temp Lamp", "058 Regen Ack Lamp", "059 Input 1 Active", "060 Input 2 Active", "061 Input 3 Active", "062 Input 4 Active", "063 Input 5 Active", "064 Alt.Config 1 Output", "065 Alt.Config 2 Output", "066 Alt.Config 3 Output", "067 Emergency Stop", "068 Failed to Start ", "069 Failed to Stop", "070 Under Speed Warn", "071 UnderSpeedShutdown", "072 Over Speed Warn", "073 OverSpeedShutdown", "074 Reserved", "075 Reserved", "076 Load Control 1", "077 Load Control 2", "078 Load Control 3", "079 High Temp.Warning", "080 Low Temp.Warning", "081 High Temp.Shutdown", "082 Reserved", "083 Engine Low OP Warn", "084 Engine Low OP Shut", "085 Reserved", "086 Reserved", "087 Reserved", "088 Reserved", "089 Reserved", "090 Reserved", "091 Reserved", "092 Reserved", "093 Sensor 1 High Warn", "094 Sensor 1 Low Warn", "095 Sensor 1 High Shut", "096 Sensor 1 Low Shut", "097 Sensor 2 High Warn", "098 Sensor 2 Low Warn", "099 Sensor 2 High Shut", "100 Sensor 2 Low Shut", "101 Sensor 3 High Warn", "102 Sensor 3 Low Warn", "103 Sensor 3 High Shut", "104 Sensor 3 Low Shut", "105 Sensor 4 High Warn", "106 Sensor 4 Low Warn", "107 Sensor 4 High Shut", "108 Sensor 4 Low Shut", "109 Sensor 5 High Warn", "110 Sensor 5 Low Warn", "111 Sensor 5 High Shut", "112 Sensor 5 Low Shut", "113 Reserved", "114 Reserved", "115 Reserved", "116 Reserved", "117 Reserved", "118 Reserved", "119 Reserved"}

    ''' <summary>
    ''' In C and TW this repeats AdjSpeedType's labels (0 not used, 1 relay, 2 CAN), and the English
    ''' wording here is longer. The indices mean the same in both tables.
    ''' </summary>
    Public AdjustSpeedInterface_C As String() = New String(2) {"0 未使用", "1 继电器调速", "2 CAN调速"}
    Public AdjustSpeedInterface_TW As String() = New String(2) {"0 未使用", "1 繼電器調速", "2 CAN調速"}
    Public AdjustSpeedInterface_E As String() = New String(2) {"0 Not Used", "1 Relay Adjust Speed", "2 CAN Adjust Speed"}

    ''' <summary>
    ''' The speed-adjust target is chosen by index: 0 outlet pressure, 1 inlet pressure, 2 engine
    ''' speed and 3 manual adjustment.
    ''' </summary>
    Public AdjustSpeedTarget_C As String() = New String(3) {"0 出水压力", "1 进水压力", "2 发动机转速", "3 手动调速"}
    Public AdjustSpeedTarget_TW As String() = New String(3) {"0 出水壓力", "1 進水壓力", "2 發動機轉速", "3 手動調速"}
    Public AdjustSpeedTarget_E As String() = New String(3) {"0 Outlet Pressure", "1 Inlet Pressure", "2 Engine Speed", "3 Manual Adjust Speed"}
    ''' <summary>
    ''' Index 0 runs without load and index 1 with load.
    ''' </summary>
    Public LoadMode_C As String() = New String(1) {"不带载", "带载"}
    Public LoadMode_TW As String() = New String(1) {"不帶載", "帶載"}
    Public LoadMode_E As String() = New String(1) {"Off Load", "On Load"}

    '每月 每周 每天
    Public CycleMode_C As String() = New String(2) {"每月", "每周", "每天"}
    ''' <summary>
    ''' The scheduling cycle is 0 monthly, 1 weekly and 2 daily. The traditional array uses the same
    ''' characters as the simplified one.
    ''' </summary>
    Public CycleMode_TW As String() = New String(2) {"每月", "每周", "每天"}
    Public CycleMode_E As String() = New String(2) {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' The weekday list starts with Sunday at index 0, the same order as System.DayOfWeek, where
    ''' Sunday is 0 and Saturday is 6.
    ''' </summary>
    Public WeekList_C As String() = New String(6) {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public WeekList_TW As String() = New String(6) {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public WeekList_E As String() = New String(6) {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' New String(0) holds exactly one element, at index 0, so running time is the only clock type
    ''' available.
    ''' </summary>
    Public ClockType_C As String() = New String(0) {"机组运行时间"}
    Public ClockType_TW As String() = New String(0) {"機組運行時間"}
    Public ClockType_E As String() = New String(0) {"Running Time"}

    ''' <summary>
    ''' MaintainActionType has four values: 0 no action, 1 warning, 2 shutdown and 3 indication.
    ''' DeadlineAction below matches its first three indices.
    ''' </summary>
    Public MaintainActionType_C As String() = New String(3) {"无动作", "警告", "报警停机", "指示"}
    Public MaintainActionType_TW As String() = New String(3) {"無動作", "警告", "報警停機", "指示"}
    Public MaintainActionType_E As String() = New String(3) {"No Action", "Warning", "Shutdown", "Indication"}
    ''' <summary>
    ''' SensorAction puts no action last, at index 2, with warning at 0 and shutdown at 1. In
    ''' MaintainActionType and DeadlineAction, 0 means no action. The same number means different
    ''' actions in these tables, so a value must be read with the table it was chosen from.
    ''' </summary>
    Public SensorAction_C As String() = New String(2) {"警告", "报警停机", "无动作"}
    Public SensorAction_TW As String() = New String(2) {"警告", "報警停機", "無動作"}
    Public SensorAction_E As String() = New String(2) {"Warning", "Shutdown", "No Action"}

    ''' <summary>
    ''' Index 0 is Celsius and index 1 Fahrenheit. The symbols are identical in all three languages,
    ''' but the triplet is kept so callers can pick an array by language like every other table.
    ''' </summary>
    Public TempUnit_C As String() = New String(1) {"℃", "℉"}
    Public TempUnit_TW As String() = New String(1) {"℃", "℉"}
    Public TempUnit_E As String() = New String(1) {"℃", "℉"}
    ''' <summary>
    ''' Index 0 shows the level as a percentage and index 1 in litres.
    ''' </summary>
    Public LevelUnit_C As String() = New String(1) {"%", "L"}
    Public LevelUnit_TW As String() = New String(1) {"%", "L"}
    Public LevelUnit_E As String() = New String(1) {"%", "L"}
    ''' <summary>
    ''' The basic pressure-unit list has three entries: 0 kPa, 1 bar and 2 psi.
    ''' </summary>
    Public PressureUnit_C As String() = New String(2) {"kPa", "bar", "psi"}
    Public PressureUnit_TW As String() = New String(2) {"kPa", "bar", "psi"}
    Public PressureUnit_E As String() = New String(2) {"kPa", "bar", "psi"}

    ''' <summary>
    ''' PressureUnit1 keeps PressureUnit's indices 0 to 2 and adds MPa at index 3. A value chosen
    ''' from the shorter list therefore keeps its meaning here, but 3 has no entry in PressureUnit.
    ''' </summary>
    Public PressureUnit1_C As String() = New String(3) {"kPa", "bar", "psi", "MPa"}
    Public PressureUnit1_TW As String() = New String(3) {"kPa", "bar", "psi", "MPa"}
    Public PressureUnit1_E As String() = New String(3) {"kPa", "bar", "psi", "MPa"}

    ''' <summary>
    ''' This list has the same four units in the same order as PressureUnit1, so index 3 is MPa here
    ''' too.
    ''' </summary>
    Public WaterPressureUnit_C As String() = New String(3) {"kPa", "bar", "psi", "MPa"}
    Public WaterPressureUnit_TW As String() = New String(3) {"kPa", "bar", "psi", "MPa"}
    Public WaterPressureUnit_E As String() = New String(3) {"kPa", "bar", "psi", "MPa"}

    ''' <summary>
    ''' Index 0 is cubic metres per hour and index 1 litres per second.
    ''' </summary>
    Public FlowUnit_C As String() = New String(1) {"m³/h", "L/s"}
    Public FlowUnit_TW As String() = New String(1) {"m³/h", "L/s"}
    Public FlowUnit_E As String() = New String(1) {"m³/h", "L/s"}

#End Region   '自定义输入端口


    '通过传感器可以关联到的传感器列表
    Public CorrelateSensorSet_C As String() = New String(3) {"未使用", "可编程传感器2", "可编程传感器3", "可编程传感器4"}
    ''' <summary>
    ''' The first correlation list has four entries. Index 0 means not used, and index i from 1 to 3
    ''' refers to programmable sensor i+1, so index 2 is sensor 3. Programmable sensors 1 and 5 are
    ''' not offered.
    ''' </summary>
    Public CorrelateSensorSet_TW As String() = New String(3) {"未使用", "可編程傳感器2", "可編程傳感器3", "可編程傳感器4"}
    Public CorrelateSensorSet_E As String() = New String(3) {"Not Used", "Aux.Sensor 2", "Aux.Sensor 3", "Aux.Sensor 4"}

    ''' <summary>
    ''' The second correlation list starts with engine temperature at 0 and oil temperature at 1,
    ''' then programmable sensor n at n+1, so sensor 5 is at 6.
    ''' </summary>
    Public CorrelateSensorSet2_C As String() = New String(6) {"0 发动机温度", "1 机油温度", "2 可编程传感器1", "3 可编程传感器2", "4 可编程传感器3", "5 可编程传感器4", "6 可编程传感器5"}
    Public CorrelateSensorSet2_TW As String() = New String(6) {"0 發動機溫度", "1 機油溫度", "2 可編程傳感器1", "3 可編程傳感器2", "4 可編程傳感器3", "5 可編程傳感器4", "6 可編程傳感器5"}
    Public CorrelateSensorSet2_E As String() = New String(6) {"0 Engine Temp", "1 Oil Temp", "2 Aux.Sensor 1", "3 Aux.Sensor 2", "4 Aux.Sensor 3", "5 Aux.Sensor 4", "6 Aux.Sensor 5"}

    '12个主界面传感器源
    Public SensorSet_C As String() = New String(6) {"0 ECU", "1 可编程传感器1", "2 可编程传感器2", "3 可编程传感器3", "4 可编程传感器4", "5 可编程传感器5", "6 未使用"}
    Public SensorSet_TW As String() = New String(6) {"0 ECU", "1 可編程傳感器1", "2 可編程傳感器2", "3 可編程傳感器3", "4 可編程傳感器4", "5 可編程傳感器5", "6 未使用"}
    Public SensorSet_E As String() = New String(6) {"0 ECU", "1 Aux.Sensor 1", "2 Aux.Sensor 2", "3 Aux.Sensor 3", "4 Aux.Sensor 4", "5 Aux.Sensor 5", "6 Not Used"}
    '可编程传感器序号
    Public SensorSetN_C As String() = New String(5) {"0 未使用", "1 可编程传感器1", "2 可编程传感器2", "3 可编程传感器3", "4 可编程传感器4", "5 可编程传感器5"}
    ''' <summary>
    ''' SensorSetN has 0 not used and programmable sensors 1 to 5 at indices 1 to 5, so the index
    ''' equals the sensor number.
    ''' </summary>
    Public SensorSetN_TW As String() = New String(5) {"0 未使用", "1 可編程傳感器1", "2 可編程傳感器2", "3 可編程傳感器3", "4 可編程傳感器4", "5 可編程傳感器5"}
    Public SensorSetN_E As String() = New String(5) {"0 Not Used", "1 Aux.Sensor 1", "2 Aux.Sensor 2", "3 Aux.Sensor 3", "4 Aux.Sensor 4", "5 Aux.Sensor 5"}
    ''' <summary>
    ''' HomeSelect has 13 entries, 00 to 12, split over three source lines with the " _"
    ''' continuation. Programmable sensor n sits at 7+n, so sensor 5 is at 12.
    ''' </summary>
    Public HomeSelect_C As String() = New String(12) {"00 转速", "01 发动机温度", "02 发动机油压", "03 燃油位", "04 排气压力", "05 排气温度", _
    "06 电池电压", "07 D+电压", "08 可编程传感器1", "09 可编程传感器2", "10 可编程传感器3", "11 可编程传感器4", _
    "12 可编程传感器5"}
    ''' <summary>
    ''' The traditional list keeps the same 13 positions as HomeSelect_C, so the same index picks
    ''' the same quantity in both.
    ''' </summary>
    Public HomeSelect_TW As String() = New String(12) {"00 轉速", "01 發動機溫度", "02 發動機油壓", "03 燃油位", "04 排氣壓力", "05 排氣溫度", _
    "06 電池電壓", "07 D+電壓", "08 可編程感測器1", "09 可編程感測器2", "10 可編程感測器3", "11 可編程感測器4", _
    "12 可編程感測器5"}
    Public HomeSelect_E As String() = New String(12) {"00 Speed", "01 Engine Temp", "02 Engine OP", "03 Fuel Level", "04 Discharge Pressure", "05 Discharge Temp", _
    "06 Battery Voltage", "07 Charger Voltage", "08 Aux.Sensor 1", "09 Aux.Sensor 2", "10 Aux.Sensor 3", "11 Aux.Sensor 4", _
    "12 Aux.Sensor 5"}
    ''' <summary>
    ''' The RIU temperature-curve tables have 16 slots. Indices 1 to 3 are custom resistance, 4-20mA
    ''' and voltage curves, 4 to 12 are built-in curves, and 13 to 15 are reserved. The Res and RI
    ''' variants keep all 16 positions and only mark as reserved the custom types they do not offer,
    ''' so a built-in curve keeps its index in every variant.
    ''' </summary>
    Public TemperatureCureTypeRIU_C As String() = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 VDO", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", _
    "12 Cu50", "13 保留", "14 保留", "15 保留"}
    Public TemperatureCureTypeRIU_TW As String() = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 VDO", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", _
    "12 Cu50", "13 保留", "14 保留", "15 保留"}
    Public TemperatureCureTypeRIU_E As String() = New String(15) {"00 Not Used", "01 Custom Res. Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 VDO", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", _
    "12 Cu50", "13 Reserved", "14 Reserved", "15 Reserved"}

    'Res Type Temperature
    Public TemperatureCureTypeRes_C As String() = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 VDO", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", _
    "12 Cu50", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' The Res variant keeps only the custom resistance curve at 1 and marks 2 and 3 reserved.
    ''' Indices 4 to 12 are unchanged, so PT100 stays at 11 in all three temperature variants.
    ''' </summary>
    Public TemperatureCureTypeRes_TW As String() = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 VDO", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", _
    "12 Cu50", "13 保留", "14 保留", "15 保留"}
    Public TemperatureCureTypeRes_E As String() = New String(15) {"00 Not Used", "01 Custom Res. Curve", "02 Reserved", "03 Reserved", "04 VDO", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", _
    "12 Cu50", "13 Reserved", "14 Reserved", "15 Reserved"}

    'RI Type Temperature
    Public TemperatureCureTypeRI_C As String() = New String(15) {"00 不使用", "01 保留", "02 自定义4-20mA曲线", "03 保留", "04 VDO", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", _
    "12 Cu50", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' The RI variant keeps only the custom 4-20mA curve at 2 and marks 1 and 3 reserved, with the
    ''' built-in curves at the same indices as the other variants.
    ''' </summary>
    Public TemperatureCureTypeRI_TW As String() = New String(15) {"00 不使用", "01 保留", "02 自定義4-20mA曲綫", "03 保留", "04 VDO", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", _
    "12 Cu50", "13 保留", "14 保留", "15 保留"}
    Public TemperatureCureTypeRI_E As String() = New String(15) {"00 Not Used", "01 Reserved", "02 Custom 4-20mA Curve", "03 Reserved", "04 VDO", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", _
    "12 Cu50", "13 Reserved", "14 Reserved", "15 Reserved"}

    '  机油压力曲线定义
    Public PressureCureTypeRIU_C As String() = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 VDO 10bar", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}

    ''' <summary>
    ''' The pressure-curve tables follow the temperature layout for 0 to 10, but 11 and 12 are
    ''' reserved here, where the temperature tables list PT100 and Cu50. The labels at 4 and 7 name
    ''' a 10bar range.
    ''' </summary>
    Public PressureCureTypeRIU_TW As String() = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 VDO 10bar", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}

    Public PressureCureTypeRIU_E As String() = New String(15) {"00 Not Used", "01 Custom Res. Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 VDO 10bar", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 Reserved", _
    "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    'Res Type Pressure
    Public PressureCureTypeRes_C As String() = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 VDO 10bar", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' The Res pressure variant keeps only the custom resistance curve at 1, reserves 2 and 3, and
    ''' leaves 4 to 10 as in the RIU pressure tables.
    ''' </summary>
    Public PressureCureTypeRes_TW As String() = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 VDO 10bar", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRes_E As String() = New String(15) {"00 Not Used", "01 Custom Res. Curve", "02 Reserved", "03 Reserved", "04 VDO 10bar", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 Reserved", _
    "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    'RI Type Pressure
    Public PressureCureTypeRI_C As String() = New String(15) {"00 不使用", "01 保留", "02 自定义4-20mA曲线", "03 保留", "04 VDO 10bar", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' The RI pressure variant keeps only the custom 4-20mA curve at 2, reserves 1 and 3, and keeps
    ''' the built-in curves on the same indices.
    ''' </summary>
    Public PressureCureTypeRI_TW As String() = New String(15) {"00 不使用", "01 保留", "02 自定義4-20mA曲綫", "03 保留", "04 VDO 10bar", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PressureCureTypeRI_E As String() = New String(15) {"00 Not Used", "01 Reserved", "02 Custom 4-20mA Curve", "03 Reserved", "04 VDO 10bar", "05 CURTIS", _
    "06 VOLVO-EC", "07 DATCON 10bar", "08 SGX", "09 SGD", "10 SGH", "11 Reserved", _
    "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}


    '液位曲线类型
    Public LevelCureTypeRIU_C As String() = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义电压曲线", "04 SGD", "05 SGH", _
    "06 4Ω-126Ω", "07 0Ω-130Ω", "08 0Ω-190Ω", "09 10Ω-180Ω", "10 10Ω-120Ω", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' The level-curve tables share indices 0 to 3 with the other curve families. From 4 on they
    ''' list SGD, SGH and five fixed resistance ranges, with the range limits given in ohms in the
    ''' label text, and 11 to 15 are reserved.
    ''' </summary>
    Public LevelCureTypeRIU_TW As String() = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義電壓曲綫", "04 SGD", "05 SGH", _
    "06 4Ω-126Ω", "07 0Ω-130Ω", "08 0Ω-190Ω", "09 10Ω-180Ω", "10 10Ω-120Ω", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRIU_E As String() = New String(15) {"00 Not Used", "01 Custom Res. Curve", "02 Custom 4-20mA Curve", "03 Custom Volt Curve", "04 SGD", "05 SGH", _
    "06 4Ω-126Ω", "07 0Ω-130Ω", "08 0Ω-190Ω", "09 10Ω-180Ω", "10 10Ω-120Ω", "11 Reserved", _
    "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}


    'Res Type Level
    Public LevelCureTypeRes_C As String() = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 保留", "04 SGD", "05 SGH", _
    "06 4Ω-126Ω", "07 0Ω-130Ω", "08 0Ω-190Ω", "09 10Ω-180Ω", "10 10Ω-120Ω", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' The Res level variant keeps the custom resistance curve at 1, marks 2 and 3 reserved, and
    ''' leaves 4 to 10 unchanged.
    ''' </summary>
    Public LevelCureTypeRes_TW As String() = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 保留", "04 SGD", "05 SGH", _
    "06 4Ω-126Ω", "07 0Ω-130Ω", "08 0Ω-190Ω", "09 10Ω-180Ω", "10 10Ω-120Ω", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRes_E As String() = New String(15) {"00 Not Used", "01 Custom Res. Curve", "02 Reserved", "03 Reserved", "04 SGD", "05 SGH", _
    "06 4Ω-126Ω", "07 0Ω-130Ω", "08 0Ω-190Ω", "09 10Ω-180Ω", "10 10Ω-120Ω", "11 Reserved", _
    "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    'RI Type Level
    Public LevelCureTypeRI_C As String() = New String(15) {"00 不使用", "01 保留", "02 自定义4-20mA曲线", "03 保留", "04 SGD", "05 SGH", _
    "06 4Ω-126Ω", "07 0Ω-130Ω", "08 0Ω-190Ω", "09 10Ω-180Ω", "10 10Ω-120Ω", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' The RI level variant keeps the custom 4-20mA curve at 2, marks 1 and 3 reserved, and leaves
    ''' 4 to 10 unchanged.
    ''' </summary>
    Public LevelCureTypeRI_TW As String() = New String(15) {"00 不使用", "01 保留", "02 自定義4-20mA曲綫", "03 保留", "04 SGD", "05 SGH", _
    "06 4Ω-126Ω", "07 0Ω-130Ω", "08 0Ω-190Ω", "09 10Ω-180Ω", "10 10Ω-120Ω", "11 保留", _
    "12 保留", "13 保留", "14 保留", "15 保留"}
    Public LevelCureTypeRI_E As String() = New String(15) {"00 Not Used", "01 Reserved", "02 Custom 4-20mA Curve", "03 Reserved", "04 SGD", "05 SGH", _
    "06 4Ω-126Ω", "07 0Ω-130Ω", "08 0Ω-190Ω", "09 10Ω-180Ω", "10 10Ω-120Ω", "11 Reserved", _
    "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' SensorType has four values: 0 not used, 1 temperature, 2 pressure and 3 level.
    ''' SensorTypeInput keeps those indices and adds 4 for a digital input, so a value of 4 only has
    ''' text in the longer table.
    ''' </summary>
    Public SensorType_C As String() = New String(3) {"不使用", "温度传感器", "压力传感器", "液位传感器"}
    Public SensorType_TW As String() = New String(3) {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器"}
    Public SensorType_E As String() = New String(3) {"Not Used", "Temperature Sensor   ", "Pressure Sensor  ", "Level Sensor"}
    ''' <summary>
    ''' This is SensorType plus digital input at index 4.
    ''' </summary>
    Public SensorTypeInput_C As String() = New String(4) {"不使用", "温度传感器", "压力传感器", "液位传感器", "开关量输入口"}
    Public SensorTypeInput_TW As String() = New String(4) {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器", "開關量輸入口"}
    Public SensorTypeInput_E As String() = New String(4) {"Not Used", "Temperature Sensor   ", "Pressure Sensor  ", "Level Sensor", "Digital Input"}
    ''' <summary>
    ''' GensState has 17 states, 0 to 16, with the last five on the continuation line. Index 0 is at
    ''' rest, 9 is normal running, 14 is failed to stop and 16 is fuel pre-supply. A state number
    ''' outside 0 to 16 has no label in any language.
    ''' </summary>
    Public GensState_C As String() = New String(16) {"待机", "预热延时", "燃油输出", "起动", "起动间隔", "安全延时", "开机怠速", "高速暖机", "等待帯载", "正常运行", "高速散热", "停机怠速", _
    "得电停机", "等待停稳", "停机失败", "停稳后", "预供油输出"}
    Public GensState_TW As String() = New String(16) {"待機", "預熱延時", "燃油輸出", "起動", "起動間隔", "安全延時", "開機怠速", "高速暖機", "等待帯載", "正常運行", "高速散熱", "停機怠速", _
        "得電停機", "等待停穩", "停機失敗", "停穩後", "預供油輸出"}
    Public GensState_E As String() = New String(16) {"At Rest", "Pre-heat Delay", "Fuel On", "Cranking", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Waiting For Load", "Normal Running", "Cooling Time", "Stop Idle", _
        "Energise to Stop", "Wait Stop Time", "Failed to Stop", "After Stop", "Fuel Pre-supply"}
    ''' <summary>
    ''' The remote-start timer state is 0 at rest, 1 start delay and 2 stop delay.
    ''' </summary>
    Public RemoteStartState_C As String() = New String(2) {"待机", "开机延时", "停机延时"}
    Public RemoteStartState_TW As String() = New String(2) {"待機", "開機延時", "停機延時"}
    Public RemoteStartState_E As String() = New String(2) {"At Rest", "Start Delay", "Stop Delay"}
    '远程开机类型
    Public RemoteStartType_C As String() = New String(4) {"无效", "远程开机", "水位高开机", "管网压力低开机", "调度开机"}
    ''' <summary>
    ''' RemoteStartType has five values: 0 none, 1 remote, 2 high water level, 3 low pipe pressure
    ''' and 4 scheduled.
    ''' </summary>
    Public RemoteStartType_TW As String() = New String(4) {"無效", "遠程開機", "水位高開機", "管網壓力低開機", "調度開機"}
    Public RemoteStartType_E As String() = New String(4) {"Wait For", "Remote Start", "High Level Start", "Low PipePressure", "Scheduled Run"}
    '维护时间到
    Public DeadlineAction_C As String() = New String(2) {"无动作", "警告", "报警停机"}
    ''' <summary>
    ''' DeadlineAction uses the same order as the first three entries of MaintainActionType, so 0 is
    ''' no action, 1 warning and 2 shutdown.
    ''' </summary>
    Public DeadlineAction_TW As String() = New String(2) {"無動作", "警告", "報警停機"}
    Public DeadlineAction_E As String() = New String(2) {"No Action", "Warn", "Shutdown"}


#Region "提示信息，中英文"

    ''' <summary>
    ''' The bound 总数 - 1 gives exactly 总数 elements, and entry k is the text for the info_Text member
    ''' whose value is k. For example, info_Text.提示 is 5, and info_Text_C(5) is "提示". The
    ''' initializer continues onto a second source line, and that break does not affect the
    ''' positions.
    ''' </summary>
    Public info_Text_C As String() = New String(info_Text.总数 - 1) {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障!", "已连接", "此次操作将会从模块中彻底删除所有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败!", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误或无权操作!", "跳闸不停机!", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定义标签中存在新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "仅当端口通过USB连接时可用", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "您的版本号有误，请通知厂商!", "当前版本：V", "最新版本：", "您确定要更新吗?", "故 障 怠 速", "散 热 停 机", "当前配置模块与连接的模块型号不符，请选择正确的型号！", "故障怠速报警", "散热停机报警", "文件错误,请与厂家联系", _
        "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：维护时间到", "通讯已连接，是否读取配置?", "同样的设置已经存在扩展输入口", "排气温度", "无效密码请重新输入", "写字库失败", "字库超限,是否清空字库?清空字库后需要写重新配置和语言包(如果已写语言包)", "清空字库失败", "清空字库成功", "是否恢复字库?", "是否恢复到标准字库? 将清空新增加的字!清空字库后需要重新写配置和语言包(如果已写语言包)", "恢复成功", "恢复失败", "上位机版本低,请使用最新版本上位机!", "字库不正确,是否重写字库?", "空间不够,无法写入新字!"}
    ''' <summary>
    ''' Each traditional-Chinese message is at the same index as its simplified counterpart, as
    ''' required by the shared info_Text numbering.
    ''' </summary>
    Public info_Text_TW As String() = New String(info_Text.总数 - 1) {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障!", "已連接", "此次操作將會從模塊中徹底删除所有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗!", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤或無權操作!", "跳閘不停機!", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定義標簽中存在新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "僅當端口通過USB連接時可用", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "您的版本號有誤，請通知廠商!", "當前版本：V", "最新版本：", "您確定要更新嗎?", "故 障 怠 速", "散 熱 停 機", "當前配置模塊與連接的模塊型號不符，請選擇正確的型號！", "故障怠速報警", "散熱停機報警", "文件錯誤,請與廠家聯繫", _
        "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：維護時間到", "通訊已連接，是否讀取配置?", "同樣的設置已經存在擴展輸入口", "排氣溫度", "無效密碼請重新輸入", "寫字庫失敗", "字庫超限,是否清空字庫?清空字庫後需要重新寫配置和語言包(如果已寫語言包)", "清空字庫失敗", "清空字庫成功", "是否恢復字庫?", "是否恢復到標準字庫? 將清空新增加的字!清空字庫後需要重新寫配置和語言包(如果已寫語言包)", "恢復成功", "恢復失敗", "上位機版本低,請使用最新版本上位機!", "字庫不正確,是否重寫字庫?", "空間不夠,無法寫入新字!"}
    ''' <summary>
    ''' The English messages follow the same numbering, so info_Text_E(info_Text.X) gives the
    ''' English text for message X.
    ''' </summary>
    Public info_Text_E As String() = New String(info_Text.总数 - 1) {"Communication fail!", "Read data fail!", "Download data fail!", "Document type error!", "Open error!", "Info", "Warn", "Error", "Reads completely!", "Writes completely!", "COM Error!", "COM OK", "This operation will lead to clearance of all event logs thoroughly in the module.Are you sure to do like this?", "Character does NOT exist, please choose other characters!", "The data is out of range!", " WARNING ", " SHUTDOWN ", " TRIP ", "About", "The options already exist input:", "Are you sure to write the config in the module? Only professional personnel!", "Clear eventlog failed!", "Clear eventlog completely!", "Read config data fail!", "The config docunment does not exist,please contact the manufacturer!", "After modify", "Default config restart!", "Initialize error!", "Save", "Save completely!", "The document does not exist!", "The word stock document does not exist,please contact the manufacturer!", "Save eventlog completely", "Nothing to save", "This operation will create new file. Are you sure to do like this?", "The two passwords you entered did not match!", "Incorrect password or you do not have permission to operate!", "Trip!", "The word stock document is incorrect,please contact the manufacturer!", "Are you sure to cancel?", "Read eventlog completely.", "Read eventlog Fail!", "Start/Stop Event", "Shutdown Alarm", "Trip and Stop", "Network is failed!", "Trip ", "Enter remarks(e.g.High Temperature Warn).", "Enter description (e.g. North Urban Area; Genset 2.", "Are you sure to exit?", "Enter the sensor name(e.g. Temperature Sensor 2).", "This application has been opened!", "Print completely!", "Print fail!", "The new characters are included in user defined labels. You can write them via USB port, or you can choose other characters to instead.", "Enter display strings. (e.g. Maintenance Due).", "Enter output remarks.(e.g. Preheat Control)", "Please select the suitable model", "This port is available only when connect via the USB!", "The module's test software has not been upload yet.Please inform the manufacturer to add!", "Wrong version! Please inform the manufacturer!", "Current Version:V", "Latest Version:", "Are you sure to update?", "Fault Idle", "Trip and Stop", "Wrong module type! Please select the right one!", "Fault Idle", "Trip and Stop", "File error,please contact the manufacturer", _
        "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g.Maintenance Due).", "Communication has been connected.Read the configuration or not?", "The options already exist expansion input:", "ExhaustTemp", "Invalid password,please re-enter", "Write fonts failed", "Font library is out of limit,whether to empty?After clearing,you need to write the config and language package again(if has been written)", "Clear Font library failed", "Clear Font library OK", "Restore the character database or not?", "Restore the standard character database or not? New character will be clear!After clearing,you need to write the config and language package again(if has been written)", "Restore OK", "Restore failed", "iGMP6 version is low,please use the latest version!", "Font library is incorrect,whether to rewrite?", "Not enough space for new characters!"}

#End Region

    ''' <summary>
    ''' StartEvent has 11 event labels. Slots 3 and 4 both read remote start, and slots 7 and 8 both
    ''' read scheduled run, so the text alone cannot tell those slot pairs apart even though their
    ''' positions differ.
    ''' </summary>
    Public StartEvent_C As String() = New String(10) {"手动开机", "手动停机", "自动停机", "远程开机", "远程开机", "模拟市电异常开机", "市电异常开机", "调度开机", "调度开机", "管网压力低开机", "水位高开机"}
    Public StartEvent_TW As String() = New String(10) {"手動開機", "手動停機", "自動停機", "遠程開機", "遠程開機", "模擬市電异常開機", "市電异常開機", "調度開機", "調度開機", "管網壓力低開機", "水位高開機"}
    Public StartEvent_E As String() = New String(10) {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start ", "Remote Start ", "Aux Mains Fail Start", "Mains Fail Start", "Scheduled Run ", "Scheduled Run ", "Low PipePressure Start", "High Level Start"}

    ''' <summary>
    ''' The shutdown _real arrays have no initializer, so each is Nothing until other code assigns
    ''' an array. Reading Length or an element before then throws NullReferenceException.
    ''' </summary>
    Public ShutDown_C_real As String()

    ''' <summary>
    ''' Like the other ShutDown _real arrays, this one is Nothing until it is assigned.
    ''' </summary>
    Public ShutDown_TW_real As String()

    ''' <summary>
    ''' This array also stays Nothing until some code stores an array in it.
    ''' </summary>
    Public ShutDown_E_real As String()

    ''' <summary>
    ''' The warning _real arrays have no initializer and stay Nothing until assigned, unlike the
    ''' Indicate _real arrays below, which start out empty.
    ''' </summary>
    Public Warn_C_real As String()
    Public Warn_TW_real As String()
    Public Warn_E_real As String()

    ''' <summary>
    ''' New String(-1) {} creates a zero-length array, not Nothing, so Length is 0 and a For Each
    ''' over it runs no iterations before anything is assigned.
    ''' </summary>
    Public Indicate_C_real As String() = New String(-1) {}
    Public Indicate_TW_real As String() = New String(-1) {}
    Public Indicate_E_real As String() = New String(-1) {}

    ''' <summary>
    ''' The shutdown tables have 96 slots, 0 to 95. Index 0 is emergency stop and 8 is start
    ''' failure, while 17 and 18 are engine temperature high and low, and 21 and 22 are oil pressure
    ''' high and low. Programmable sensor n's open, high and low alarms start at 24+4(n-1), so
    ''' sensor 2 uses 28 to 30. Exhaust pressure is at 57, inputs 1 to 5 at 64 to 68, the
    ''' licence-time shutdown at 76 and the ten maintenance items at 80 to 89.
    ''' </summary>
    Public ShutDown_C As String() = _
       New String(95) {"紧急停机报警", "发动机超速停机", "发动机欠速停机", "速度信号丢失报警", "保留", "保留", "保留", "保留", "起动失败报警", "保留", "保留", "ECU报警停机", "保留", _
       "冷却液位低输入报警停机", "温度高输入报警停机", "油压低输入报警停机", "ECU通信失败报警停机", "发动机温度高停机", "发动机温度低停机", "保留", "保留", "发动机油压高停机", "发动机油压低停机", "保留", _
       "可编程传感器1开路停机", "可编程1高报警停机", "可编程1低报警停机", "保留", _
       "可编程传感器2开路停机", "可编程2高报警停机", "可编程2低报警停机", "保留", _
       "可编程传感器3开路停机", "可编程3高报警停机", "可编程3低报警停机", "保留", _
       "可编程传感器4开路停机", "可编程4高报警停机", "可编程4低报警停机", "保留", _
       "可编程传感器5开路停机", "可编程5高报警停机", "可编程5低报警停机", _
       "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
       "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
       "排气压力过高停机", "保留", "保留", "保留", "保留", "保留", "保留", _
       "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", _
       "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
       "授权时间到停机", "保留", "保留", "保留", _
       "油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", "润滑油维护时间到", "发动机机滤维护时间到", "发动机油滤维护时间到", "发动机润滑油维护时间到", "发动机空滤维护时间到", "维护9维护时间到", "维护10维护时间到", _
       "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' The traditional shutdown list keeps every index of ShutDown_C; for example, input 1 shutdown
    ''' is at 64 and the first maintenance item at 80.
    ''' </summary>
    Public ShutDown_TW As String() = _
   New String(95) {"緊急停機報警", "發動機超速停機", "發動機欠速停機", "速度信號丟失報警", "保留", "保留", "保留", "保留", "起動失敗報警", "保留", "保留", "ECU報警停機", "保留", _
   "冷卻液位低輸入報警停機", "溫度高輸入報警停機", "油壓低輸入報警停機", "ECU通信失敗報警停機", "發動機溫度高停機", "發動機溫度低停機", "保留", "保留", "發動機油壓高停機", "發動機油壓低停機", "保留", _
   "可編程傳感器1開路停機", "可編程1高報警停機", "可編程1低報警停機", "保留", _
   "可編程傳感器2開路停機", "可編程2高報警停機", "可編程2低報警停機", "保留", _
   "可編程傳感器3開路停機", "可編程3高報警停機", "可編程3低報警停機", "保留", _
   "可編程傳感器4開路停機", "可編程4高報警停機", "可編程4低報警停機", "保留", _
   "可編程傳感器5開路停機", "可編程5高報警停機", "可編程5低報警停機", _
   "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
   "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
   "排气压力过高停机", "保留", "保留", "保留", "保留", "保留", "保留", _
   "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", "輸入口5停機", _
   "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
   "授權時間到停機", "保留", "保留", "保留", _
   "油濾器維護時間到", "油分器維護時間到", "空濾維護時間到", "潤滑油維護時間到", "發動機機濾維護時間到", "發動機油濾維護時間到", "發動機潤滑油維護時間到", "發動機空濾維護時間到", "維護9維護時間到", "維護10維護時間到", _
   "保留", "保留", "保留", "保留", "保留", "保留"}

    ''' <summary>
    ''' The English rows break at different places from the Chinese ones, but the positions match:
    ''' low coolant level is at 13, Aux.Sensor 1 Open at 24, HighAirPressureShut at 57 and Oil
    ''' Filter Time Over at 80.
    ''' </summary>
    Public ShutDown_E As String() = _
       New String(95) {"Emergency Stop", "Overspeed Shutdown", "Underspeed Shutdown", "Loss of Speed Signal", "Reserved", "Reserved", "Reserved", "Reserved", "Failed to Start", "Reserved", "Reserved", _
       "ECU Shutdown", "Reserved", "Low Level Shutdown", "High Temp. Shutdown", "Low OilPress Shutdown", _
       "ECU COM Fail Shutdown", "High Temp Shutdown", "Low Temp Shutdown", "Reserved", "Reserved", "High OP Shutdown", _
       "Low OP Shutdown", "Reserved", "Aux.Sensor 1 Open", "Aux.Sensor 1 High", "Aux.Sensor 1 Low", "Reserved", _
       "Aux.Sensor 2 Open", "Aux.Sensor 2 High", "Aux.Sensor 2 Low", "Reserved", "Aux.Sensor 3 Open", "Aux.Sensor 3 High", _
       "Aux.Sensor 3 Low", "Reserved", "Aux.Sensor 4 Open", "Aux.Sensor 4 High", "Aux.Sensor 4 Low", "Reserved", _
       "Aux.Sensor 5 Open", "Aux.Sensor 5 High", "Aux.Sensor 5 Low", _
       "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
       "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
       "HighAirPressureShut", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
       "Input 1 Shutdown", "Input 2 Shutdown", "Input 3 Shutdown", "Input 4 Shutdown", "Input 5 Shutdown", _
       "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
       "MandateTimeOver Shut", "Reserved", "Reserved", "Reserved", _
       "Oil Filter Time Over", "OilSeparator TimeOver", "Air Filter Time Over", "Lubricant Time Over", _
       "Engine OilFilter Over", "Fuel Filter Time Over", "EngineLubricant Over", "Engine AirFilter Over", "Maintenance 9 Over", "Maintenance 10 Over", _
       "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    '指示 Reserved
    Public Indicate_C As String() = _
              New String(63) {"保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
              "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
              "输入口1指示", "输入口2指示", "输入口3指示", "输入口4指示", "输入口5指示", _
              "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
              "油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", "润滑油维护时间到", "发动机机滤维护时间到", "发动机油滤维护时间到", _
              "发动机润滑油维护时间到", "发动机空滤维护时间到", "维护9维护时间到", "维护10维护时间到", _
              "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' The indication tables have 64 slots, 0 to 63. Slots 0 to 31 are reserved, inputs 1 to 5 are
    ''' at 32 to 36 (input n at 31+n), and the ten maintenance items are at 48 to 57, in the same
    ''' order as in ShutDown and Warn.
    ''' </summary>
    Public Indicate_TW As String() = _
             New String(63) {"保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
             "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
             "輸入口1指示", "輸入口2指示", "輸入口3指示", "輸入口4指示", "輸入口5指示", _
             "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
             "油濾器維護時間到", "油分器維護時間到", "空濾維護時間到", "潤滑油維護時間到", "發動機機濾維護時間到", "發動機油濾維護時間到", _
             "發動機潤滑油維護時間到", "發動機空濾維護時間到", "維護9維護時間到", "維護10維護時間到", _
             "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' The English indication entries sit at the same positions as the Chinese ones: the input
    ''' indications start at 32 and the maintenance entries at 48.
    ''' </summary>
    Public Indicate_E As String() = _
              New String(63) {"Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
              "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
              "Input 1 Indication", "Input 2 Indication", "Input 3 Indication", "Input 4 Indication", "Input 5 Indication", _
              "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
              "Oil Filter Time Over", "Oil Separator TimeOver", "Air Filter Time Over", "Lubrication Time Over", "Engine Oil Filter Over", "Fuel Filter Time Over", _
              "EngineLubrication Over", "Engine Air Filter Time Over", "Maintenance 9 Over", "Maintenance 10 Over", _
              "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    '警告 ,排气压高警告
    Public Warn_C As String() = _
             New String(95) {"发动机超速警告", "发动机欠速警告", "速度信号丢失警告", "请手动再生", "NCD错误", "保留", "保留", "保留", "停机失败警告", "充电失败警告", "电池过压警告", "电池欠压警告", "保留", "保留", "保留", "ECU警告", "保留", _
             "发动机温度高警告", "发动机温度低警告", "保留", "保留", "发动机油压高警告", "发动机油压低警告", "保留", _
             "可编程传感器1开路警告", "可编程传感器1高警告", "可编程传感器1低警告", "可编程传感器1错误", _
             "可编程传感器2开路警告", "可编程传感器2高警告", "可编程传感器2低警告", "可编程传感器2错误", _
             "可编程传感器3开路警告", "可编程传感器3高警告", "可编程传感器3低警告", "可编程传感器3错误", _
             "可编程传感器4开路警告", "可编程传感器4高警告", "可编程传感器4低警告", "可编程传感器4错误", _
             "可编程传感器5开路警告", "可编程传感器5高警告", "可编程传感器5低警告", "可编程传感器5错误", _
             "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
             "排气压力过高警告", "保留", "授权时间到警告", "保留", "保留", "保留", "保留", _
             "输入口1警告", "输入口2警告", "输入口3警告", "输入口4警告", "输入口5警告", _
             "保留", "保留", "保留", "保留", "保留", "电池亏电警告", "保留", "保留", "保留", "保留", "保留", _
             "油滤器维护时间到", "油分器维护时间到", "空滤维护时间到", "润滑油维护时间到", "发动机机滤维护时间到", "发动机油滤维护时间到", "发动机润滑油维护时间到", "发动机空滤维护时间到", "维护9维护时间到", "维护10维护时间到", _
             "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' The warning tables have 96 slots and share many positions with the shutdown tables:
    ''' temperature at 17 and 18, oil pressure at 21 and 22, sensors from 24, exhaust pressure at
    ''' 57, inputs at 64 to 68 and maintenance at 80 to 89. They differ elsewhere: overspeed is 0
    ''' here and 1 in ShutDown, each sensor's fourth slot is an error entry, the licence-time
    ''' warning is at 59 and low battery is at 74.
    ''' </summary>
    Public Warn_TW As String() = _
            New String(95) {"發動機超速警告", "發動機欠速警告", "速度信號丟失警告", "請手動再生", "NCD錯誤", "保留", "保留", "保留", "停機失敗警告", "充電失敗警告", "電池過壓警告", "電池欠壓警告", "保留", "保留", "保留", "ECU警告", "保留", _
            "發動機溫度高警告", "發動機溫度低警告", "保留", "保留", "發動機油壓高警告", "發動機油壓低警告", "保留", _
            "可編程傳感器1開路警告", "可編程傳感器1高警告", "可編程傳感器1低警告", "可編程傳感器1錯誤", _
            "可編程傳感器2開路警告", "可編程傳感器2高警告", "可編程傳感器2低警告", "可編程傳感器2錯誤", _
            "可編程傳感器3開路警告", "可編程傳感器3高警告", "可編程傳感器3低警告", "可編程傳感器3錯誤", _
            "可編程傳感器4開路警告", "可編程傳感器4高警告", "可編程傳感器4低警告", "可編程傳感器4錯誤", _
            "可編程傳感器5開路警告", "可編程傳感器5高警告", "可編程傳感器5低警告", "可編程傳感器5錯誤", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "排气压力过高警告", "保留", "授權時間到警告", "保留", "保留", "保留", "保留", _
            "輸入口1警告", "輸入口2警告", "輸入口3警告", "輸入口4警告", "輸入口5警告", _
            "保留", "保留", "保留", "保留", "保留", "電池虧電警告", "保留", "保留", "保留", "保留", "保留", _
            "油濾器維護時間到", "油分器維護時間到", "空濾維護時間到", "潤滑油維護時間到", "發動機機濾維護時間到", "發動機油濾維護時間到", "發動機潤滑油維護時間到", "發動機空濾維護時間到", "維護9維護時間到", "維護10維護時間到", _
            "保留", "保留", "保留", "保留", "保留", "保留"}

    ''' <summary>
    ''' The English warnings follow the same 96 positions; for example, Aux.Sensor1 Error is at 27,
    ''' MandateTimeOver Warn at 59 and Bat.Start Undervolt at 74.
    ''' </summary>
    Public Warn_E As String() = _
         New String(95) {"Over Speed Warn", "Under Speed Warn", "Loss of Speed Signal", "Manual Regen Required", "NCD Error", "Reserved", "Reserved", "Reserved", "Failed to Stop", "Charging Failed", "Battery Overvoltage", "Battery Undervoltage", "Reserved", "Reserved", "Reserved", "ECU Warn", "Reserved", _
         "High Temp Warn", "Low Temp Warn", "Reserved", "Reserved", "High OP Warn", "Low OP Warn", "Reserved", _
         "Aux.Sensor 1 Open", "Aux.Sensor 1 High", "Aux.Sensor 1 Low", "Aux.Sensor1 Error", _
         "Aux.Sensor 2 Open", "Aux.Sensor 2 High", "Aux.Sensor 2 Low", "Aux.Sensor2 Error", _
         "Aux.Sensor 3 Open", "Aux.Sensor 3 High", "Aux.Sensor 3 Low", "Aux.Sensor3 Error", _
         "Aux.Sensor 4 Open", "Aux.Sensor 4 High", "Aux.Sensor 4 Low", "Aux.Sensor4 Error", _
         "Aux.Sensor 5 Open", "Aux.Sensor 5 High", "Aux.Sensor 5 Low", "Aux.Sensor5 Error", _
         "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
         "HighAirPressureWarn", "Reserved", "MandateTimeOver Warn", "Reserved", "Reserved", "Reserved", "Reserved", _
         "Input 1 Warn", "Input 2 Warn", "Input 3 Warn", "Input 4 Warn", "Input 5 Warn", _
         "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Bat.Start Undervolt", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
         "Oil Filter Time Over", "OilSeparator TimeOver", "Air Filter Time Over", "Lubricant Time Over", "Engine OilFilter Over", _
         "Fuel Filter Time Over", "EngineLubricant Over", "Engine AirFilter Over", "Maintenance 9 Over", "Maintenance 10 Over", _
         "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    '事件+报警,
    Public EventAlarmStr_C As String() = New String(47) {}
    ''' <summary>
    ''' New String(47) {} allocates 48 slots, 0 to 47, each holding Nothing, so other code must fill
    ''' an element before reading its text. A New String(-1) {} declaration, by contrast, gives an
    ''' array with no slots at all.
    ''' </summary>
    Public EventAlarmStr_TW As String() = New String(47) {}
    ''' <summary>
    ''' The English event list also starts as 48 slots holding Nothing, matching the sizes of the _C
    ''' and _TW arrays.
    ''' </summary>
    Public EventAlarmStr_E As String() = New String(47) {}

End Module
