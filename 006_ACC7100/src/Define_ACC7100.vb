' Holds the program-wide state as declarations only, with no methods. Because they sit in a
' module, every field exists once and any code in the assembly can reach it without qualification.
' A value written by one part of the program is seen by every other part. It groups the ZK flags,
' strings and fixed addresses; curve and sensor definitions; the event record layout; buffers for
' real-time, bit and JZSJ data; password values; the pressure unit; and the display string sets
' for configuration and monitoring. The order of reads and writes is set entirely by the code that
' uses these fields.
Imports System.IO.Ports
Imports System.BitConverter

Module Define_ACC7100

#Region "子库定义"

    ''' <summary>
    ''' Every ZK member except Reserve is Shared or Const, so it lives once per program and is read
    ''' as ZK.Name; no ZK instance is ever needed to hold these values.
    ''' </summary>
    Structure ZK
        Public Shared MenuString As String
        '待打印字符
        Public Shared StrWord As String
        Public Shared StrWordUcode As String
        Public Shared OtherStrWordUcode As String
        '待打印其他字符
        Public Shared OtherStrWord As String
        Public Shared OtherStrAscUcode As String
        Public Shared OtherStrAsc As String
        Public Shared LabelStrWord As String
        Public Shared LabelStrWordUcode As String
        Public Shared ZK_Num_HZ As Integer
        Public Shared ZK_Num_OHZ As Integer
        Public Shared ZK_Num_OASC As Integer
        Public Shared ZK_Num_Label As Integer
        Public Shared WriteZiKuFlag As Boolean = True
        Public Shared ByteNum As String = ""
        ''' <summary>
        ''' Three of these addresses are in hex and rise in steps of &amp;H8000 and &amp;H32800,
        ''' while ChineseUcode_Addr is written in decimal, so convert to one base before comparing
        ''' or moving any of them.
        ''' </summary>
        Public Const Chinese_Addr As ULong = &H8004000UL
        Public Const ChineseUcode_Addr As ULong = 20000UL
        Public Const MainotherString_Addr As ULong = &H800C000UL
        Public Const Other_Addr As ULong = &H803E800UL
        Public Shared WStrWordUcodeFlag As Boolean
        Public Shared WriteChinese As Boolean
        Public Shared WriteOther As Boolean
        Public Shared WritingLang As Boolean
        Public Shared WritingZK As Boolean
        Public Shared WriteChineseFail As Boolean
        Public Shared LanguagePath As String
        Public Shared LanguageNameStr As String
        ''' <summary>
        ''' Reserve is the structure's only instance field; a VB Structure must declare at least
        ''' one, so removing it stops ZK from compiling.
        ''' </summary>
        Dim Reserve As Integer
    End Structure

#End Region

    Public Structure Curve
        Public Points() As Point
    End Structure

    ''' <summary>
    ''' The explicit values 0 to 2 match the implicit values of _Curve_Type in the same order, so
    ''' the same integer names the same kind of curve in both enums.
    ''' </summary>
    Public Enum CurveType As Integer
        温度曲线 = 0
        油压曲线 = 1
        液位曲线 = 2
        振动曲线 = 3
    End Enum

    Public Structure _CurveDefine
        Public Sensor_Type As _Sensor_Type
        Public Sensor_Type_Specific As _Sensor_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
        Public Sensor_ID As Integer
    End Structure
    Public IFWriteContrPassword As Boolean
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' An array declared with empty parentheses is Nothing until ReDim or assignment sizes it, so
    ''' indexing JZDataBuf or InData before then throws NullReferenceException.
    ''' </summary>
    Public JZDataBuf() As Long
    Public Curve_Type As Byte
    Public Curve_MPa As Boolean
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox
    Public FlowUnit As Integer
    Public ConfigFlowUnit As Integer
    Public BigConfig_Timer As BigConfig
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
    Public BigConfig_AIN8 As BigConfig
    Public BigConfig_RisePressCurve As BigConfig
    Public BigConfig_RDPressCurve As BigConfig
    Public BigConfig_ZDYString As BigConfig
    Public InData() As UShort
    ''' <summary>
    ''' The numbers are upper bounds, not counts: RealTimeData has 127 elements (0 to 126),
    ''' RealTimeDataAIN8 20, BitData 47 and JZSJData 50, and any higher index throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public RealTimeData(126) As UShort
    Public RealTimeDataAIN8(19) As UShort
    Public BitData(46) As UShort
    Public JZSJData(49) As UShort
    Public JZFFFFEnable As Boolean = False
    Public Tmr_Rxd_Flag As Boolean
    Public WorkNum As Byte
    Public ContrPassword As UShort
    Public ContrLockPassword As UShort
    Public SoftPassword As UShort = 0
    Public ReadValueFlag As Boolean = False
    Public SoftLockPassword As UShort = 318
    Public CurveDefine As _CurveDefine
    ''' <summary>
    ''' With no explicit values, 温度 is 0, 油压 1, 液位 2 and 可编程 3; inserting a name shifts every value
    ''' after it, including those stored in _CurveDefine's two sensor-type fields.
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
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum
    ''' <summary>
    ''' Dim fields in a Structure are Public, and every field here is a String, so readers store
    ''' already-formatted text rather than raw numbers.
    ''' </summary>
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim Event转速 As String
        Dim Event水温 As String
        Dim Event排压 As String
        Dim Event排温 As String
        Dim Event油压 As String
        Dim Event燃油位 As String
        Dim Event电池 As String
        Dim Event加载 As String
        Dim Event报警值 As String
    End Structure
    ''' <summary>
    ''' ExtendInData and EventRecord are also Nothing until sized, so a count must be known and the
    ''' arrays ReDimmed before records are stored.
    ''' </summary>
    Public ExtendInData() As UShort
    Public EventRecord() As _EventRecord
    ''' <summary>
    ''' These event addresses are decimal UInteger values, unlike the hex ULong addresses in ZK.
    ''' </summary>
    Public Const EventAddr As UInteger = 10000
    Public Const ExtendEventAddr As UInteger = 5100
    Public DisCurve As Curve
    Public ZK_Info As _ZK_Info
    ''' <summary>
    ''' Until code fills it, the module-level ZK_Info field holds zero counts, Nothing strings and
    ''' False flags, which is the default for each member type.
    ''' </summary>
    Public Structure _ZK_Info
        Public NewZK_Num As Integer
        Public NewZk_MaxNum As Integer
        Public NewZK_Str As String
        Public NewZK_Unicode As String
        Public FixZK_Num As Integer
        Public FixZk_Str As String
        Public ReWriteZK As Boolean
        Public LangString_WriteZk As Boolean
        Public Restore_ZK As Boolean
        Public Restore_BZZK As Boolean
    End Structure
    Public BigConfig_6000 As BigConfig
    ''' <summary>
    ''' The enum is backed by Byte, so each unit fits in one byte; PressureUnit starts as kPa, value
    ''' 0.
    ''' </summary>
    Public Enum Pressure_Unit As Byte
        kPa = 0
        bar = 1
        psi = 2
        MPa = 3
    End Enum
    Public PressureUnit As Pressure_Unit = Pressure_Unit.kPa
    Public RemoteContorlFlag As Byte = 1

    ''' <summary>
    ''' Each label has a plain field and, for some entries, a ZDY twin: sensors 6 to 10, inputs 1 to
    ''' 6, maintenance labels 8 to 10 and AIN8 sensors 1 to 8; AIN8 sensor 9 has only a plain field.
    ''' </summary>
    Public Structure _Config_string
        Dim 传感器1字符串 As String
        Dim 传感器2字符串 As String
        Dim 传感器3字符串 As String
        Dim 传感器4字符串 As String
        Dim 传感器5字符串 As String
        Dim 传感器6字符串 As String
        Dim 传感器7字符串 As String
        Dim 传感器8字符串 As String
        Dim 传感器9字符串 As String
        Dim 传感器10字符串 As String

        Dim 传感器6字符串ZDY As String
        Dim 传感器7字符串ZDY As String
        Dim 传感器8字符串ZDY As String
        Dim 传感器9字符串ZDY As String
        Dim 传感器10字符串ZDY As String

        Dim 开关量输入口1显示字符串 As String
        Dim 开关量输入口2显示字符串 As String
        Dim 开关量输入口3显示字符串 As String
        Dim 开关量输入口4显示字符串 As String
        Dim 开关量输入口5显示字符串 As String
        Dim 开关量输入口6显示字符串 As String

        Dim 开关量输入口1显示字符串ZDY As String
        Dim 开关量输入口2显示字符串ZDY As String
        Dim 开关量输入口3显示字符串ZDY As String
        Dim 开关量输入口4显示字符串ZDY As String
        Dim 开关量输入口5显示字符串ZDY As String
        Dim 开关量输入口6显示字符串ZDY As String

        Dim 维护8标签 As String
        Dim 维护9标签 As String
        Dim 维护10标签 As String

        Dim 维护8标签ZDY As String
        Dim 维护9标签ZDY As String
        Dim 维护10标签ZDY As String

        Dim 云服务站点名 As String
        Dim 云服务域名地址 As String
        Dim 云服务密码 As String

        Dim GSM站点信息 As String

        Dim AIN8传感器1字符串 As String
        Dim AIN8传感器2字符串 As String
        Dim AIN8传感器3字符串 As String
        Dim AIN8传感器4字符串 As String
        Dim AIN8传感器5字符串 As String
        Dim AIN8传感器6字符串 As String
        Dim AIN8传感器7字符串 As String
        Dim AIN8传感器8字符串 As String
        Dim AIN8传感器9字符串 As String

        Dim AIN8传感器1字符串ZDY As String
        Dim AIN8传感器2字符串ZDY As String
        Dim AIN8传感器3字符串ZDY As String
        Dim AIN8传感器4字符串ZDY As String
        Dim AIN8传感器5字符串ZDY As String
        Dim AIN8传感器6字符串ZDY As String
        Dim AIN8传感器7字符串ZDY As String
        Dim AIN8传感器8字符串ZDY As String
    End Structure
    Public Config_string As _Config_string
    ''' <summary>
    ''' This structure repeats the sensor, input and ZDY fields of _Config_string but holds
    ''' maintenance labels 1 to 10 and no cloud, GSM or ninth AIN8 field, so code cannot copy every
    ''' member from one structure to the other field for field.
    ''' </summary>
    Public Structure _Monitor_string
        Dim 传感器1字符串 As String
        Dim 传感器2字符串 As String
        Dim 传感器3字符串 As String
        Dim 传感器4字符串 As String
        Dim 传感器5字符串 As String
        Dim 传感器6字符串 As String
        Dim 传感器7字符串 As String
        Dim 传感器8字符串 As String
        Dim 传感器9字符串 As String
        Dim 传感器10字符串 As String

        Dim 传感器6字符串ZDY As String
        Dim 传感器7字符串ZDY As String
        Dim 传感器8字符串ZDY As String
        Dim 传感器9字符串ZDY As String
        Dim 传感器10字符串ZDY As String

        Dim 开关量输入口1显示字符串 As String
        Dim 开关量输入口2显示字符串 As String
        Dim 开关量输入口3显示字符串 As String
        Dim 开关量输入口4显示字符串 As String
        Dim 开关量输入口5显示字符串 As String
        Dim 开关量输入口6显示字符串 As String

        Dim 开关量输入口1显示字符串ZDY As String
        Dim 开关量输入口2显示字符串ZDY As String
        Dim 开关量输入口3显示字符串ZDY As String
        Dim 开关量输入口4显示字符串ZDY As String
        Dim 开关量输入口5显示字符串ZDY As String
        Dim 开关量输入口6显示字符串ZDY As String

        Dim 维护1标签 As String
        Dim 维护2标签 As String
        Dim 维护3标签 As String
        Dim 维护4标签 As String
        Dim 维护5标签 As String
        Dim 维护6标签 As String
        Dim 维护7标签 As String
        Dim 维护8标签 As String
        Dim 维护9标签 As String
        Dim 维护10标签 As String

        Dim 维护8标签ZDY As String
        Dim 维护9标签ZDY As String
        Dim 维护10标签ZDY As String

        Dim AIN8传感器1字符串 As String
        Dim AIN8传感器2字符串 As String
        Dim AIN8传感器3字符串 As String
        Dim AIN8传感器4字符串 As String
        Dim AIN8传感器5字符串 As String
        Dim AIN8传感器6字符串 As String
        Dim AIN8传感器7字符串 As String
        Dim AIN8传感器8字符串 As String

        Dim AIN8传感器1字符串ZDY As String
        Dim AIN8传感器2字符串ZDY As String
        Dim AIN8传感器3字符串ZDY As String
        Dim AIN8传感器4字符串ZDY As String
        Dim AIN8传感器5字符串ZDY As String
        Dim AIN8传感器6字符串ZDY As String
        Dim AIN8传感器7字符串ZDY As String
        Dim AIN8传感器8字符串ZDY As String
    End Structure
    Public Monitor_string As _Monitor_string

#Region "发送接收函数"
    Public Wi As Short = 0
    Public Si As Short = 0
    Public Oi As Short = 0
    Public Qi As Short = 0

#End Region

    ''' <summary>
    ''' The string holds the 33 lowercase Cyrillic letters а to я, with ё after е, followed by the
    ''' same 33 in uppercase, 66 characters in all; each capital sits 33 places after its lowercase
    ''' form, so б at index 1 pairs with Б at 34.
    ''' </summary>
    Public Russian_Str As String = "абвгдеёжзийклмнопрстуфхцчшщъыьэюяАБВГДЕЁЖЗИЙКЛМНОПРСТУФХЦЧШЩЪЫЬЭЮЯ"

End Module
