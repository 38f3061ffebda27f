''' <summary>
''' Every member of a Module has one process-wide copy, so any form that writes one changes it for
''' every reader.
''' </summary>
Module Define_ACC4100
    Public ReadValueFlag As Boolean = False
    Public SoftPassword As UInt16 = 0
    Public IFWriteContrPassword As Boolean
    Public ContrPassword As UInt16
    Public WorkNum As Byte
    Public ReadModdataCount As Integer
    Public JZDataBuf() As Long
    Public WriteModemFlag As Boolean

    ''' <summary>
    ''' 127 monitor registers from JianKongAddr, indexes 0 to 126.
    ''' </summary>
    Public RealTimeData(126) As UShort
    ''' <summary>
    ''' 48 elements, indexes 0 to 47.
    ''' </summary>
    Public BitData(47) As UShort
    ''' <summary>
    ''' 25 elements, indexes 0 to 24.
    ''' </summary>
    Public JZSJData(24) As UInt16
    Public JZFFFFEnable As Boolean = False

    Public PressureUnit As Pressure_Unit = Pressure_Unit.kPa
    Public RemoteContorlFlag As Byte = &H1

    Public BigConfig_Timer As BigConfig
    Public BigConfig_Engine As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_Maintenance As BigConfig
    Public BigConfig_Maintain As BigConfig
    Public BigConfig_Compressor As BigConfig
    Public BigConfig_RDPressCurve As BigConfig
    Public BigConfig_EngineKZ As BigConfig

    Public Config_string As _Config_string
    Public Monitor_string As _Monitor_string


    Public Structure _Config_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 传感器6字符串 As String
        Public 传感器7字符串 As String
        Public 传感器8字符串 As String
        Public 开关量输入口1显示字符串 As String
        Public 开关量输入口2显示字符串 As String
        Public 开关量输入口3显示字符串 As String
        Public 开关量输入口4显示字符串 As String
        Public 开关量输入口5显示字符串 As String
        Public 维护8标签 As String
        Public 维护9标签 As String
        Public 维护10标签 As String

    End Structure

    Public Structure _Monitor_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 传感器6字符串 As String
        Public 传感器7字符串 As String
        Public 传感器8字符串 As String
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

    End Structure


    Public Const EventAddr As UInt32 = 10000
    ''' <summary>
    ''' Nothing until ReDim sizes it, and indexing it before then throws.
    ''' </summary>
    Public EventRecord() As _EventRecord
    ''' <summary>
    ''' Fields declared with Dim inside a Structure are Public, so other code can read and write
    ''' these directly.
    ''' </summary>
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim EventValue As String
    End Structure
    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As System.Windows.Forms.ComboBox
    Public Curve_4_20 As Boolean
    Public CurveDefine As _CurveDefine
    Public Structure _CurveDefine
        Public Sensor_Type As Define_ACC4100._Sensor_Type
        Public Sensor_Type_Specific As Define_ACC4100._Sensor_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
        Public Sensor_ID As Integer
    End Structure
    Public Structure Curve
        ''' <summary>
        ''' Copying a Curve copies only the array reference, so both copies share the same points.
        ''' </summary>
        Public Points() As System.Drawing.Point

    End Structure
    Public DisCurve As Curve
    ''' <summary>
    ''' The members take 0 to 3 in declaration order, so reordering them changes the value each
    ''' stored byte maps to.
    ''' </summary>
    Public Enum Pressure_Unit As Byte
        kPa
        bar
        psi
        MPa
    End Enum
    Public Enum CurveType
        温度曲线
        油压曲线
        液位曲线
    End Enum

    Public FlowUnit As Integer
    Public ConfigFlowUnit As Integer

    Public Enum _Sensor_Type
        温度
        油压
        液位
        可编程
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    Public Structure ZK
        Public Const Chinese_Addr As ULong = &H803C800UL
        Public Const Other_Addr As ULong = &H803E800UL
        Public Const MainotherString_Addr As ULong = &H8038000UL
        ''' <summary>
        ''' Decimal, unlike the three hex addresses above.
        ''' </summary>
        Public Const ChineseUcode_Addr As ULong = 20000
        ''' <summary>
        ''' Shared members of a Structure have one process-wide copy, not one per instance.
        ''' </summary>
        Public Shared ByteNum As String = ""

        Public Shared WriteZiKuFlag As Boolean = True
        Public Shared WStrWordUcodeFlag As Boolean
        Public Shared WriteChinese As Boolean
        Public Shared WriteOther As Boolean
        Public Shared WritingLang As Boolean
        Public Shared WritingZK As Boolean
        Public Shared WriteChineseFail As Boolean
        Public Shared LanguagePath As String
        Public Shared LanguageNameStr As String
        Public Shared StrWord As String
        Public Shared StrWordUcode As String
        Public Shared OtherStrWordUcode As String
        Public Shared OtherStrWord As String
        Public Shared OtherStrAscUcode As String
        Public Shared OtherStrAsc As String
        Public Shared LabelStrWord As String
        Public Shared LabelStrWordUcode As String
        Public Shared MenuString As String
        Public Shared ZK_Num_HZ As Integer
        Public Shared ZK_Num_OHZ As Integer
        Public Shared ZK_Num_OASC As Integer
        Public Shared ZK_Num_Label As Integer
        ''' <summary>
        ''' A Structure must declare at least one instance field to compile, and every other member
        ''' of ZK is Const or Shared, so this field has to stay.
        ''' </summary>
        Public Reserve As Integer
    End Structure
End Module
