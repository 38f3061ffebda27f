''' <summary>
''' Holds the program-wide state of the configuration tool as module fields: passwords, unit
''' choices, flags, configuration objects for each area, display string sets, curve definitions,
''' event records and fixed-size buffers of 16-bit words. A Module's members are shared, so every
''' form and routine reads and writes the same single copy, and a value set in one place is seen
''' everywhere without being passed along. Several of the types are structures, which are value
''' types, so code must change them through these module fields. The ZK structure keeps its
''' font-library state in Shared fields, so it works as a second global holder rather than as data
''' for each instance.
''' </summary>
Module Define_ACC7100

    Public Const EventAddr As UInt32 = CUInt(10000)
    ''''''''''''''''''''''''''''''''''''''''''''''' <概述>
    ' 1、装置和参数设置软件包括：NIOS软件、DSP软件、PC软件；
    '    NIOS和DSP软件由程序员根据硬件设计的要求编写；
    '    PC软件主要是给用户提供参数显示和设置功能，通过USB协议把相应链路参数下载到硬件中。
    ' 2、在开发中最难的部分就是DSP与NIOS之间的数据传递和保存，特别是与参数相关的内容，因为NIOS和DSP传递数据时按照
    '    字节(byte)类型传递的，并且是16进制数；参数存储在E2PROM中，也是按照字节(byte)为单位存储的。
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public ReadValueFlag As Boolean = False
    Public WorkNum As Byte ' 除0以外 其余值都表示正在工作


    Public ReadModdataCount As Integer
    Public IFWriteContrPassword As Boolean

    ''' <summary>
    ''' Neither field has an initializer, so both start at 0 until code assigns them.
    ''' </summary>
    Public ContrPassword As UShort
    Public ContrLockPassword As UShort
    Public SoftPassword As UShort = 0
    ''' <summary>
    ''' SoftPassword starts at 0 and SoftLockPassword at 318; both are UShort, so any value assigned
    ''' must fit 0 to 65535.
    ''' </summary>
    Public SoftLockPassword As UShort = 318
    Public Tmr_Rxd_Flag As Boolean
    Public FlowUnit As Integer
    Public ConfigFlowUnit As Integer
    ''' <summary>
    ''' InData and JZDataBuf are declared without arrays, so they stay Nothing until assigned, and
    ''' indexing them before that throws.
    ''' </summary>
    Public InData As UShort()
    Public JZDataBuf As Long()
#Region "配置参数"

    ''' <summary>
    ''' Thirteen BigConfig fields, one for each configuration area from Timer through AIN8; none is
    ''' initialized here.
    ''' </summary>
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
#End Region

#Region "字符串配置"
    ''' <summary>
    ''' Both are structures, so reading one into a local variable copies it, and changes made to the
    ''' copy are not seen through these module fields.
    ''' </summary>
    Public Config_string As _Config_string
    Public Monitor_string As _Monitor_string
#End Region

#Region "曲线类定义"
    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine

    ''' <summary>
    ''' Points is not allocated here, so a Curve holds no points until code assigns an array.
    ''' </summary>
    Public Structure Curve
        Public Points As Point()
    End Structure

    ''' <summary>
    ''' CurveType numbers four curve kinds, 0 to 3. That is one more than _Curve_Type, which has no
    ''' vibration member.
    ''' </summary>
    Public Enum CurveType
        温度曲线 = 0
        油压曲线 = 1
        液位曲线 = 2
        振动曲线 = 3
    End Enum
#End Region

    Public EventRecord As _EventRecord()

    Public Curve_Type As Byte
    Public Curve_MPa As Boolean
    Public Curve_Caption As String
    ''' <summary>
    ''' Shares a reference to a WinForms ComboBox across the program; declaring the field does not
    ''' create a control.
    ''' </summary>
    Public Curve_CommBox As System.Windows.Forms.ComboBox

#Region "自定义曲线定义"
    Public Structure _CurveDefine
        Public Sensor_Type As _Sensor_Type '传感器类型
        ''' <summary>
        ''' Uses the same _Sensor_Type enum as Sensor_Type, so it can also hold the programmable
        ''' value 3.
        ''' </summary>
        Public Sensor_Type_Specific As _Sensor_Type
        Public Curve_User As Boolean      '是否选择自定义曲线
        Public Curve_DefineName As _Curve_DefineName  '自定义曲线名称
        Public Curve_Index As Byte        '每种曲线的第一个点的实际X坐标值
        Public Curve_Name As String       '曲线的名字--判断是否选择了自定义曲线
        Public Curve_Caption As String    '曲线名称字符串
        Public Sensor_ID As Integer       '传感器型号--温度传感器--油压传感器--液位传感器
    End Structure

    ''' <summary>
    ''' The first three members match _Curve_Type by name and value, so a cast between the two keeps
    ''' temperature, oil pressure and level; 可编程 (3) has no _Curve_Type counterpart.
    ''' </summary>
    Public Enum _Sensor_Type
        温度 = 0
        油压 = 1
        液位 = 2
        可编程 = 3
    End Enum
    Public Enum _Curve_Type
        温度 = 0
        油压 = 1
        液位 = 2
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA = 1
        自定义0_5V = 2
    End Enum

    '配置参数字符流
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
        Public 开关量输入口6显示字符串 As String

        ''' <summary>
        ''' Only maintenance labels 8 to 10 are carried here, while _Monitor_string carries all ten.
        ''' </summary>
        Public 维护8标签 As String
        Public 维护9标签 As String
        Public 维护10标签 As String

        ''' <summary>
        ''' The cloud and GSM text fields exist only in this configuration set; _Monitor_string has
        ''' no matching fields.
        ''' </summary>
        Public 云服务站点名 As String
        Public 云服务域名地址 As String
        Public 云服务密码 As String
        Public GSM站点信息 As String

        ''' <summary>
        ''' There are nine AIN8 sensor strings here, against eight in _Monitor_string.
        ''' </summary>
        Public AIN8传感器1字符串 As String
        Public AIN8传感器2字符串 As String
        Public AIN8传感器3字符串 As String
        Public AIN8传感器4字符串 As String
        Public AIN8传感器5字符串 As String
        Public AIN8传感器6字符串 As String
        Public AIN8传感器7字符串 As String
        Public AIN8传感器8字符串 As String
        Public AIN8传感器9字符串 As String
    End Structure

    '监控参数字符流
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
        Public 开关量输入口6显示字符串 As String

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
    End Structure
#End Region

    '<历史事件类>

    Public Structure _EventRecord
        ''' <summary>
        ''' Every field is a String, so each record holds its values as text rather than as numbers.
        ''' </summary>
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
    End Structure

    '字库配置

    Public Structure ZK
        ''' <summary>
        ''' Apart from Reserve, every member is Shared or Const, so each holds one program-wide
        ''' value no matter how many ZK instances exist, and code reaches them through ZK directly.
        ''' </summary>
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
        Public Const Chinese_Addr As UInt64 = &H8004000
        Public Const ChineseUcode_Addr As UInt64 = &H4E20
        Public Const MainotherString_Addr As UInt64 = &H800C000
        Public Const Other_Addr As UInt64 = &H803E800
        ''' <summary>
        ''' WriteZiKuFlag starts True, while the other Boolean flags here start False by default.
        ''' </summary>
        Public Shared WriteZiKuFlag As Boolean = True
        Public Shared WStrWordUcodeFlag As Boolean
        Public Shared WriteChinese As Boolean
        Public Shared WriteOther As Boolean
        Public Shared WritingLang As Boolean
        Public Shared WritingZK As Boolean
        Public Shared WriteChineseFail As Boolean
        Public Shared LanguagePath As String
        Public Shared LanguageNameStr As String
        Public Reserve As Integer
        Public Shared ByteNum As String = ""
    End Structure

    ''' <summary>
    ''' VB array bounds are inclusive, so New UShort(46) gives 47 words with indices 0 to 46; in the
    ''' same way RealTimeData has 127, RealTimeDataAIN8 16 and JZSJData 50 elements, all starting at
    ''' 0.
    ''' </summary>
    Public BitData As UShort() = New UShort(46) {}
    Public RealTimeData As UShort() = New UShort(126) {}
    Public RealTimeDataAIN8 As UShort() = New UShort(15) {}
    Public JZSJData As UShort() = New UShort(49) {}
    Public JZFFFFEnable As Boolean = False ' 存在2个0xFFFF 再使用初始化FF的功能，判断上一个处理过了 防止重复初始化
    ''' <summary>
    ''' This Byte starts at 1 rather than the default 0.
    ''' </summary>
    Public RemoteContorlFlag As Byte = 1
    ''' <summary>
    ''' The members take implicit values kPa 0, bar 1, psi 2 and MPa 3, stored as a Byte, so a saved
    ''' byte casts straight back; values above 3 have no named member.
    ''' </summary>
    Public Enum Pressure_Unit As Byte
        kPa
        bar
        psi
        MPa
    End Enum
    ''' <summary>
    ''' Defaults to kPa, the member with value 0.
    ''' </summary>
    Public PressureUnit As Pressure_Unit = Pressure_Unit.kPa
End Module
