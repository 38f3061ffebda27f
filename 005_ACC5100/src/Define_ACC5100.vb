''' <summary>
''' Declares the shared data shapes and program-wide state for the ACC5100 code: label and string
''' sets, font-library flags and fixed addresses, curve and event records, unit and sensor enums,
''' and buffers for incoming values. It contains no methods. Every field declared directly in the
''' Module is implicitly Shared, so any code in the project reads and writes the same single copy
''' without qualification, for the life of the process. Nothing here enforces an order of access.
''' </summary>
Module Define_ACC5100

    ''' <summary>
    ''' Points is Nothing until it is assigned or ReDim'd, so reading Points.Length on a fresh Curve
    ''' such as DisCurve throws.
    ''' </summary>
    Public Structure Curve
        Public Points() As Point
    End Structure

    ''' <summary>
    ''' Holds 26 base fields (10 sensors, 5 inputs, 10 maintenance labels, 1 description) plus 22
    ''' _Other fields. The _Other fields begin at sensor 5, so sensors 1 to 4 have no _Other
    ''' counterpart. The field names match _Monitor_string one for one.
    ''' </summary>
    Public Structure _Config_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 传感器6字符串 As String
        Public 传感器7字符串 As String
        Public 传感器8字符串 As String
        Public 传感器9字符串 As String
        Public 传感器10字符串 As String
        Public 开关量输入口1显示字符串 As String
        Public 开关量输入口2显示字符串 As String
        Public 开关量输入口3显示字符串 As String
        Public 开关量输入口4显示字符串 As String
        Public 开关量输入口5显示字符串 As String
        Public 维护1标签 As String
        Public 维护2标签 As String
        Public 维护3标签 As String
        Public 维护4标签 As String
        Public 维护5标签 As String
        Public 维护6标签 As String
        Public 维护7标签 As String
        Public 维护8标签 As String
        Public 维护9标签 As String
        Public 维护10标签 As String
        Public 控制器描述 As String

        Public 传感器5字符串_Other As String
        Public 传感器6字符串_Other As String
        Public 传感器7字符串_Other As String
        Public 传感器8字符串_Other As String
        Public 传感器9字符串_Other As String
        Public 传感器10字符串_Other As String
        Public 开关量输入口1显示字符串_Other As String
        Public 开关量输入口2显示字符串_Other As String
        Public 开关量输入口3显示字符串_Other As String
        Public 开关量输入口4显示字符串_Other As String
        Public 开关量输入口5显示字符串_Other As String
        Public 维护1标签_Other As String
        Public 维护2标签_Other As String
        Public 维护3标签_Other As String
        Public 维护4标签_Other As String
        Public 维护5标签_Other As String
        Public 维护6标签_Other As String
        Public 维护7标签_Other As String
        Public 维护8标签_Other As String
        Public 维护9标签_Other As String
        Public 维护10标签_Other As String
        Public 控制器描述_Other As String
    End Structure

   
    ''' <summary>
    ''' Every member except Reserve is Shared, so this state exists once per process and is reached
    ''' as ZK.Member; a ZK variable carries only Reserve. Of the fixed addresses, Other_Addr lies
    ''' 8192 above Chinese_Addr, and Chinese_Addr lies 18432 above MainotherString_Addr.
    ''' </summary>
    Public Structure ZK
        Public Shared StrWordUcode As String
        Public Shared StrWord As String
        '主界面上的其他语言字符串
        Public Shared OtherStrWordUcode As String
        Public Shared OtherStrWord As String
        Public Shared OtherStrAscUcode As String
        Public Shared OtherStrAsc As String
        '标记中文字库标记
        Public Shared WStrWordUcodeFlag As Boolean
        '写中文和其他语言字符串标记
        Public Shared WriteChinese As Boolean
        Public Shared WriteOther As Boolean

        '写中文失败标志，用于软件复位
        Public Shared WriteChineseFail As Boolean
        '菜单语言文本 
        Public Shared MenuString As String

        '标记正在写字库
        Public Shared WriteZiKuFlag As Boolean = True
        ''' <summary>
        ''' ByteNum starts as "" rather than Nothing, so members such as Length work before the
        ''' first assignment. The other String fields in ZK start as Nothing.
        ''' </summary>
        Public Shared ByteNum As String = ""  '记录汉字字节字符串
        Public Shared LabelStrWord As String
        Public Shared LabelStrWordUcode As String
        ''' <summary>
        ''' These counts start at 0 and nothing here resets them.
        ''' </summary>
        Public Shared ZK_Num_HZ As Integer '汉字个数
        Public Shared ZK_Num_OHZ As Integer '其他汉字个数
        Public Shared ZK_Num_OASC As Integer '其他标签个数
        Public Shared ZK_Num_Label As Integer
        '主界面字符串的字库：磁震彩色触摸屏 C2A1 (Unicode 1035E)  ___  Unicode: 55283  
        Public Const Chinese_Addr As ULong = 134465536
        '主界面下方第一行字符串  Unicode: 55301
        Public Const Other_Addr As ULong = 134473728
        '泰语字符串'主界面右方上部月份:  167732 3130 3030 3131 3230 3030
        'Unicode: 55298
        Public Const MainotherString_Addr As ULong = 134447104
        '中文第一行开始的第一个汉字偏移
        Public Const ChineseUcode_Addr As ULong = 20000
        '写字库状态标志，=1：正在写，=0：未写
        Public Shared WritingLang As Boolean
        Public Shared WritingZK As Boolean
        ''' <summary>
        ''' Both strings start as Nothing until set.
        ''' </summary>
        Public Shared LanguagePath As String
        Public Shared LanguageNameStr As String
        Public Reserve As Integer '保留，用于保证以后的扩展(等支持更多语言后再删除)
    End Structure

    ''' <summary>
    ''' Every field is a String, including date, time and value, so sorting or arithmetic on records
    ''' needs parsing first.
    ''' </summary>
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public EventValue As String
    End Structure

    ' 标准压力单位
    Public Enum Pressure_Unit As Byte
        ''' <summary>
        ''' Stored as a Byte with kPa = 0, bar = 1, psi = 2 and MPa = 3.
        ''' </summary>
        kPa
        bar
        psi
        MPa
    End Enum
    ''' <summary>
    ''' Starts as kPa (0) until changed.
    ''' </summary>
    Public PressureUnit As Pressure_Unit = Pressure_Unit.kPa
    Public Structure _Monitor_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 传感器6字符串 As String
        Public 传感器7字符串 As String
        Public 传感器8字符串 As String
        Public 传感器9字符串 As String
        Public 传感器10字符串 As String
        Public 开关量输入口1显示字符串 As String
        Public 开关量输入口2显示字符串 As String
        Public 开关量输入口3显示字符串 As String
        Public 开关量输入口4显示字符串 As String
        Public 开关量输入口5显示字符串 As String
        Public 维护1标签 As String
        Public 维护2标签 As String
        Public 维护3标签 As String
        Public 维护4标签 As String
        Public 维护5标签 As String
        Public 维护6标签 As String
        Public 维护7标签 As String
        Public 维护8标签 As String
        Public 维护9标签 As String
        Public 维护10标签 As String
        Public 控制器描述 As String

        Public 传感器5字符串_Other As String
        Public 传感器6字符串_Other As String
        Public 传感器7字符串_Other As String
        Public 传感器8字符串_Other As String
        Public 传感器9字符串_Other As String
        Public 传感器10字符串_Other As String
        Public 开关量输入口1显示字符串_Other As String
        Public 开关量输入口2显示字符串_Other As String
        Public 开关量输入口3显示字符串_Other As String
        Public 开关量输入口4显示字符串_Other As String
        Public 开关量输入口5显示字符串_Other As String
        Public 维护1标签_Other As String
        Public 维护2标签_Other As String
        Public 维护3标签_Other As String
        Public 维护4标签_Other As String
        Public 维护5标签_Other As String
        Public 维护6标签_Other As String
        Public 维护7标签_Other As String
        Public 维护8标签_Other As String
        Public 维护9标签_Other As String
        Public 维护10标签_Other As String
        Public 控制器描述_Other As String
    End Structure

    ''' <summary>
    ''' UInt16 holds 0 to 65535; with VB's default integer checks, incrementing past 65535 throws an
    ''' OverflowException.
    ''' </summary>
    Public RDIndex As UInt16 = 0
    Public ReadValueFlag As Boolean = False
    ''' <summary>
    ''' Nothing until sized with ReDim or assigned.
    ''' </summary>
    Public InData() As UInt16
    Public ContrLockPassword As UInt16 = 1234
    Public SoftLockPassword As UInt16 = 318
    Public SoftPassword As UInt16 = 0
    Public ContrPassword As UInt16
    Public IFWriteContrPassword As Boolean
    Public IFWriteUserPassword As Boolean
    Public IFWriteMaintancePassword As Boolean
    Public IFWriteYunPassword As Boolean
    Public IFWriteLockPassword As Boolean

    Public Tmr_Rxd_Flag As Boolean
    Public WorkNum As Byte
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' VB array bounds are inclusive, so RealTimeData has 203 elements (0 to 202) and BitData has
    ''' 48 (0 to 47).
    ''' </summary>
    Public RealTimeData(202) As UInt16
    Public BitData(47) As UInt16
    ''' <summary>
    ''' Like InData, this array is Nothing until sized.
    ''' </summary>
    Public JZDataBuf() As Long  '校准数据
    Public JZSJData(30) As UInt16  '校准多个数据项 0-30 一共31个数据项
    Public JZFFFFEnable As Boolean = False '校准数据接收实时数据中的FFFF说明校准数据接收完

    ''' <summary>
    ''' Eleven separate BigConfig fields, one for each suffix.
    ''' </summary>
    Public BigConfig_Timer As BigConfig
    Public BigConfig_Engine As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_AltConfig As BigConfig
    Public BigConfig_Maintain As BigConfig
    Public BigConfig_Compressor As BigConfig
    Public BigConfig_OtherString As BigConfig
    Public BigConfig_RDCurve As BigConfig

    ''' <summary>
    ''' These module-level fields are distinct from ZK.StrWord, ZK.StrWordUcode, ZK.MenuString and
    ''' ZK.OtherStrWordUcode; writing one does not change the other.
    ''' </summary>
    Public StrWord As String
    Public StrWordUcode As String
    Public MenuString As String
    Public OtherStrWordUcode As String
    Public Config_string As _Config_string
    Public Monitor_string As _Monitor_string

    Public DisCurve As Curve
    Public Enum CurveType
        ''' <summary>
        ''' 温度 = 0, 油压 = 1, 液位 = 2, the same values those members have in _Curve_Type and
        ''' _Sensor_Type, so one integer means the same member in each.
        ''' </summary>
        [温度曲线]
        [油压曲线]
        [液位曲线]
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum
    ''' <summary>
    ''' 可编程 has value 3, which has no counterpart in CurveType or _Curve_Type.
    ''' </summary>
    Public Enum _Sensor_Type
        温度
        油压
        液位
        可编程
    End Enum
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    ''' <summary>
    ''' A fresh _CurveDefine holds Sensor_Type = 温度 (0), Curve_User = False, Curve_DefineName =
    ''' 自定义电阻曲线 (0), Curve_Index = 0 and Sensor_ID = 0, with both strings Nothing.
    ''' </summary>
    Public Structure _CurveDefine
        '设置的传感器类型，用于模拟传感器（温度、油压、液位）
        Public Sensor_Type As _Sensor_Type
        '设置的特定传感器位置，用于数字传感器
        Public Sensor_Type_Specific As _Sensor_Type
        '用户定义曲线，真---用户定义曲线，假---默认
        Public Curve_User As Boolean
        '用户定义曲-传感器类型线名称，标准曲线-传感器单位
        Public Curve_DefineName As _Curve_DefineName
        '曲线值是电阻，4-20mA或0-5V
        Public Curve_Index As Byte
        '曲线名称,最终显示的曲线名称
        Public Curve_Name As String
        ''' <summary>
        ''' This member is separate from the module-level Curve_Caption field.
        ''' </summary>
        Public Curve_Caption As String
        Public Sensor_ID As Integer
    End Structure

    Public CurveDefine As _CurveDefine

    ''' <summary>
    ''' &amp;H2710 equals 10000 in decimal, while ZK.ChineseUcode_Addr is written in decimal as
    ''' 20000.
    ''' </summary>
    Public Const EventAddr As UInt32 = &H2710
    Public EventRecord() As _EventRecord
    Public Curve_Type As Byte
    Public Curve_Caption As String
    ''' <summary>
    ''' Holds a reference to a ComboBox; it is Nothing until assigned.
    ''' </summary>
    Public Curve_CommBox As ComboBox

    ''' <summary>
    ''' Starts at 1 rather than the Byte default of 0.
    ''' </summary>
    Public RemoteContorlFlag As Byte = 1
    ''' <summary>
    ''' Both unit fields start at 0 until set.
    ''' </summary>
    Public FlowUnit As Integer
    Public ConfigFlowUnit As Integer

End Module
