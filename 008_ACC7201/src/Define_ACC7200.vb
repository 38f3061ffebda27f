''' <summary>
''' Global state shared by the whole client, with no methods of its own. It holds password values
''' and flags, receive buffers for controller register data, one BigConfig variable per parameter
''' group, the pressure unit, curve definitions, display string tables, the ZK address constants and
''' flags, and the event record layout. Every member is Public at module level, so any form can read
''' or write it directly, and a value set in one place is seen everywhere. Nothing here enforces an
''' order of calls. The arrays declared without bounds (InData, JZDataBuf, EventRecord) are Nothing
''' until some code sizes them with ReDim.
''' </summary>
Module Define_ACC7200


    ''' <summary>
    ''' These two flags start False, and nothing here sets them, so they stay False until some other
    ''' code does.
    ''' </summary>
    Public IFWriteContrPassword As Boolean
    Public IFWriteContrWHPassword As Boolean
    ''' <summary>
    ''' The password values are UShort, so any value assigned to them must stay within 0 to 65535.
    ''' </summary>
    Public SoftPassword As UShort = 0
    Public SoftLockPassword As UShort = 318
    Public ContrLockPassword As UShort = 9999
#Region "中控为客户软密码参数"
    ''' <summary>
    ''' ContrPassword has no initializer, so it is 0 until code assigns it.
    ''' </summary>
    Public ContrPassword As UInt16
#End Region

#Region "自定义曲线窗体变量"
    '自定义曲线变量
    Public Curve_Type As Byte
    Public Curve_Caption As String
    ''' <summary>
    ''' ComboBox is a reference type, so this holds the same control a form shows, not a copy, and
    ''' it is Nothing until assigned.
    ''' </summary>
    Public Curve_CommBox As ComboBox
#End Region

#Region "客户端缓存数据"
    '通用变量
    Public InData() As UInt16
    Public Tmr_Rxd_Flag As Boolean

    Public WorkNum As Byte
    Public ReadValueFlag As Boolean = False

    '自动事件采集变量
    Public ReadModdataCount As Integer
    Public FlowUnit As Integer
    Public ConfigFlowUnit As Integer
    '存储自动事件采集数据
    Public JZDataBuf() As Long
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Public JZFFFFEnable As Boolean = False
    Public ErrorRead As Boolean = False

    ''' <summary>
    ''' RealTimeData(126) declares 127 elements, indexes 0 to 126; each AIN8 buffer below declares
    ''' 16, indexes 0 to 15.
    ''' </summary>
    Public RealTimeData(126) As UInt16
    Public RealTimeDataAIN8(15) As UInt16
    Public RealTimeDataAIN8_2(15) As UInt16
    '通讯分批大参数
    Public BigConfig_Timer As BigConfig
    ''' <summary>
    ''' Each parameter group has its own BigConfig variable, from Timer just above through Str
    ''' below, so state kept for one group is not overwritten by another.
    ''' </summary>
    Public BigConfig_Engine As BigConfig
    Public BigConfig_Optional As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Compressor As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_Maintain As BigConfig
    Public BigConfig_String As BigConfig
    Public BigConfig_GSM As BigConfig
    Public BigConfig_Cloud As BigConfig
    Public BigConfig_SensorCtrl As BigConfig
    Public BigConfig_AIN8 As BigConfig
    Public BigConfig_AIN8_2 As BigConfig
    Public BigConfig_Exp As BigConfig
    Public BigConfig_Str As BigConfig

    ''' <summary>
    ''' BitData(46) has 47 elements and JZSJData(49) has 50, so the highest valid indexes are 46 and
    ''' 49.
    ''' </summary>
    Public BitData(46) As UInt16
    Public JZSJData(49) As UInt16

    '远程压力单位
    Public Enum Pressure_Unit As Byte
        ''' <summary>
        ''' The enum is stored as a Byte with implicit values kPa=0, bar=1, psi=2, MPa=3; inserting
        ''' or reordering members changes the number behind every stored or compared unit.
        ''' </summary>
        kPa
        bar
        psi
        MPa
    End Enum

    ''' <summary>
    ''' PressureUnit therefore starts as byte value 0.
    ''' </summary>
    Public PressureUnit As Pressure_Unit = Pressure_Unit.kPa
    '远程控制标志
    Public RemoteContorlFlag As Byte = &H1
    ''' <summary>
    ''' _CurveDefine is a structure, so assigning CurveDefine to another variable copies every
    ''' field, and edits to that copy do not reach this global.
    ''' </summary>
    Public CurveDefine As _CurveDefine
    Public Curve_MPa As Boolean

    ''' <summary>
    ''' DisCurve.Points is Nothing until an array is assigned, so code must create it before
    ''' indexing into it.
    ''' </summary>
    Public DisCurve As Curve

    ''' <summary>
    ''' EventRecord is Nothing until ReDim sizes it; a ReDim without Preserve discards any records
    ''' already held.
    ''' </summary>
    Public EventRecord() As _EventRecord
    Public MenuString As String
    Public StrWord As String
    Public StrWordUcode As String
    Public OtherStrWordUcode As String
    Public Config_string As _Config_string
    Public Monitor_string As _Monitor_string
    ''' <summary>
    ''' All members except Reserve are Const or Shared, so each exists once for the type and is used
    ''' as ZK.Name without an instance. MenuString, StrWord, StrWordUcode and OtherStrWordUcode here
    ''' are separate variables from the module fields of the same names, so writing one leaves the
    ''' other unchanged.
    ''' </summary>
    Structure ZK
        ''' <summary>
        ''' These address values are ULong constants fixed at compile time, so they cannot be
        ''' changed at run time.
        ''' </summary>
        Public Const Chinese_Addr As ULong = &H8004000
        Public Const ChineseUcode_Addr As ULong = 20000
        Public Const MainotherString_Addr As ULong = &H800C000
        Public Const Other_Addr As ULong = &H803E800
        ''' <summary>
        ''' WriteZiKuFlag starts True, while every other Boolean flag in ZK starts False.
        ''' </summary>
        Public Shared WriteZiKuFlag As Boolean = True
        Public Shared WStrWordUcodeFlag As Boolean
        Public Shared ByteNum As String = ""
        Public Shared MenuString As String
        Public Shared StrWord As String
        Public Shared StrWordUcode As String
        Public Shared OtherStrWordUcode As String
        Public Shared OtherStrWord As String
        Public Shared OtherStrAscUcode As String
        Public Shared OtherStrAsc As String
        Public Shared LabelStrWord As String
        Public Shared LabelStrWordUcode As String
        Public Shared ZK_Num_HZ As Integer
        Public Shared ZK_Num_OHZ As Integer
        Public Shared ZK_Num_OASC As Integer
        Public Shared ZK_Num_Label As Integer
        Public Shared WriteChinese As Boolean
        Public Shared WriteOther As Boolean
        Public Shared WritingLang As Boolean
        Public Shared WritingZK As Boolean
        Public Shared WriteChineseFail As Boolean
        Public Shared LanguagePath As String
        Public Shared LanguageNameStr As String
        ''' <summary>
        ''' Reserve is the only instance field, and Visual Basic requires a structure to declare at
        ''' least one instance member, so removing it stops ZK from compiling.
        ''' </summary>
        Public Reserve As Integer
    End Structure
#End Region

#Region "物理量常量定义"
    ''' <summary>
    ''' Members of these enums number from 0 in declaration order; _Sensor_Type repeats
    ''' _Curve_Type's three names at the same values and adds 可编程 as 3.
    ''' </summary>
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum

    Public Enum CurveType
        温度曲线
        油压曲线
        液位曲线
        振动曲线
    End Enum

    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum

    Public Enum _Sensor_Type
        温度
        油压
        液位
        可编程
    End Enum

    Structure Curve
        Public Points() As Point
    End Structure

#End Region
    ''' <summary>
    ''' Sensor_Type and Sensor_Type_Specific both use _Sensor_Type, and Curve_Index is a Byte, so it
    ''' holds only 0 to 255.
    ''' </summary>
    Structure _CurveDefine
        Public Sensor_Type As _Sensor_Type
        Public Sensor_Type_Specific As _Sensor_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
        Public Sensor_ID As Integer
    End Structure

    ''' <summary>
    ''' Every field is a String that is Nothing until set. Each sensor, input and maintenance slot
    ''' has a plain field and a separate _Str field, so updating one does not update the other.
    ''' </summary>
    Structure _Config_string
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
        Public 开关量输入口6显示字符串 As String
        Public 开关量输入口7显示字符串 As String
        Public 开关量输入口8显示字符串 As String
        Public 开关量输入口9显示字符串 As String
        Public 开关量输入口10显示字符串 As String
        Public 维护8标签 As String
        Public 维护9标签 As String
        Public 维护10标签 As String
        Public 云服务站点名 As String
        Public 云服务域名地址 As String
        Public 云服务密码 As String
        Public GSM站点信息 As String

        ''' <summary>
        ''' This structure has eight fields each for AIN8 and AIN8_2.
        ''' </summary>
        Public AIN8传感器1字符串 As String
        Public AIN8传感器2字符串 As String
        Public AIN8传感器3字符串 As String
        Public AIN8传感器4字符串 As String
        Public AIN8传感器5字符串 As String
        Public AIN8传感器6字符串 As String
        Public AIN8传感器7字符串 As String
        Public AIN8传感器8字符串 As String
        Public AIN8_2传感器1字符串 As String
        Public AIN8_2传感器2字符串 As String
        Public AIN8_2传感器3字符串 As String
        Public AIN8_2传感器4字符串 As String
        Public AIN8_2传感器5字符串 As String
        Public AIN8_2传感器6字符串 As String
        Public AIN8_2传感器7字符串 As String
        Public AIN8_2传感器8字符串 As String
        Public 传感器1字符串_Str As String
        Public 传感器2字符串_Str As String
        Public 传感器3字符串_Str As String
        Public 传感器4字符串_Str As String
        Public 传感器5字符串_Str As String
        Public 传感器6字符串_Str As String
        Public 传感器7字符串_Str As String
        Public 传感器8字符串_Str As String
        Public 传感器9字符串_Str As String
        Public 传感器10字符串_Str As String
        Public 开关量输入口1显示字符串_Str As String
        Public 开关量输入口2显示字符串_Str As String
        Public 开关量输入口3显示字符串_Str As String
        Public 开关量输入口4显示字符串_Str As String
        Public 开关量输入口5显示字符串_Str As String
        Public 开关量输入口6显示字符串_Str As String
        Public 开关量输入口7显示字符串_Str As String
        Public 开关量输入口8显示字符串_Str As String
        Public 开关量输入口9显示字符串_Str As String
        Public 开关量输入口10显示字符串_Str As String
        Public 维护8标签_Str As String
        Public 维护9标签_Str As String
        Public 维护10标签_Str As String


    End Structure

    ''' <summary>
    ''' Unlike _Config_string, this structure carries maintenance labels 1 through 10 and nine AIN8
    ''' fields, and it has no cloud or GSM fields, so the two structures cannot be copied field for
    ''' field.
    ''' </summary>
    Structure _Monitor_string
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
        Public 开关量输入口6显示字符串 As String
        Public 开关量输入口7显示字符串 As String
        Public 开关量输入口8显示字符串 As String
        Public 开关量输入口9显示字符串 As String
        Public 开关量输入口10显示字符串 As String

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

        Public AIN8传感器1字符串 As String
        Public AIN8传感器2字符串 As String
        Public AIN8传感器3字符串 As String
        Public AIN8传感器4字符串 As String
        Public AIN8传感器5字符串 As String
        Public AIN8传感器6字符串 As String
        Public AIN8传感器7字符串 As String
        Public AIN8传感器8字符串 As String
        Public AIN8传感器9字符串 As String
        Public AIN8_2传感器1字符串 As String
        Public AIN8_2传感器2字符串 As String
        Public AIN8_2传感器3字符串 As String
        Public AIN8_2传感器4字符串 As String
        Public AIN8_2传感器5字符串 As String
        Public AIN8_2传感器6字符串 As String
        Public AIN8_2传感器7字符串 As String
        Public AIN8_2传感器8字符串 As String

        Public 传感器1字符串_Str As String
        Public 传感器2字符串_Str As String
        Public 传感器3字符串_Str As String
        Public 传感器4字符串_Str As String
        Public 传感器5字符串_Str As String
        Public 传感器6字符串_Str As String
        Public 传感器7字符串_Str As String
        Public 传感器8字符串_Str As String
        Public 传感器9字符串_Str As String
        Public 传感器10字符串_Str As String
        Public 开关量输入口1显示字符串_Str As String
        Public 开关量输入口2显示字符串_Str As String
        Public 开关量输入口3显示字符串_Str As String
        Public 开关量输入口4显示字符串_Str As String
        Public 开关量输入口5显示字符串_Str As String
        Public 开关量输入口6显示字符串_Str As String
        Public 开关量输入口7显示字符串_Str As String
        Public 开关量输入口8显示字符串_Str As String
        Public 开关量输入口9显示字符串_Str As String
        Public 开关量输入口10显示字符串_Str As String
        Public 维护8标签_Str As String
        Public 维护9标签_Str As String
        Public 维护10标签_Str As String

    End Structure

#Region "事件采集参数定义"
    '事件采集
    Public Const EventAddr As UInteger = 10000
    ''' <summary>
    ''' EventAddr and ErrorAddr are UInteger constants, separate from the ZK address constants.
    ''' </summary>
    Public Const ErrorAddr As UInteger = 40000
    ''' <summary>
    ''' Every field, including the date, time and readings, is a String, so numeric comparison or
    ''' sorting of records needs conversion first.
    ''' </summary>
    Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public Event转速 As String
        Public Event水温 As String
        Public Event排压 As String
        Public Event排温 As String
        Public Event油压 As String
        Public Event燃油位 As String
        Public Event电池 As String
        Public Event加载 As String
        Public EventSPN As String
        Public EventFMI As String
    End Structure

#End Region


End Module
