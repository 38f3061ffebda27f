' Connects one controller model to the shared Common framework. It builds a localized navigation
' tree, opens one settings or monitoring page per tree node, and saves and loads the model's
' settings as an XML file. Tree node keys are the same in every language and TreeViewEvents
' switches on those keys, so only the displayed text follows Common.Language. Settings live in the
' BigConfig_* groups, the Config_string labels and ListPicDataStr; SaveFile writes them all, and
' LoadFile finds them again by element name and rebuilds a 128×64 picture from the pixel values.
' Both file methods toggle Enabled on the form in fr, ReadValueFlag being False on save and True
' on load, so a page must already be open.
Imports System.Threading
Imports System.IO
Imports System.Text
Imports System.Xml
Imports NorleNix
Imports NorleNix.PicDefine


Public Class ACC1700
    Inherits Common


    ''' <summary>
    ''' Both the config name and the monitor name take the given name, and
    ''' InitValue_ACC1700.SetInitvalue runs for every new instance, after the names are set.
    ''' </summary>
    Public Sub New(_Name As String)
        MyBase.ContrConfigName = _Name
        MyBase.ContrMonitorName = ContrConfigName
        InitValue_ACC1700.SetInitvalue()
    End Sub

    ''' <summary> 加载树控件 </summary>
    ''' <param name="TV">树控件</param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)

        ' Clearing first lets the tree be rebuilt without duplicate nodes; each Add(key, text)
        ' below gives a node a Name that TreeViewEvents matches and a Text that the user sees.
        TV.Nodes.Clear()


        ' Each branch builds the same three roots, Config, Monitor and Adjust, with the same keys
        ' in the same order, and any language not listed falls to the English branch; a node added
        ' to one branch belongs in all three and needs a matching case in TreeViewEvents to get
        ' its own page.
        Select Case Common.Language
            Case _Language.简体中文
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes.Item("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Air", "空压机设置")
                    .Add("Sensor", "传感器设置")
                    .Add("Input", "输入口设置")
                    .Add("Output", "输出口设置")
                    .Add("Alt", "选择性配置")
                    .Add("Maintenance", "维护设置")
                    .Add("ECUinfoDisplay", "ECU信息显示设置")
                End With
                ' Nodes.Item(key) finds children by the Name given in Add, so these lookups depend
                ' on the keys added just above.
                With TV.Nodes.Item("Config").Nodes.Item("Engine").Nodes
                    .Add("EngineSet", "发动机选项")
                    .Add("EngineBat", "发动机电池电压")
                    .Add("EngineSpend", "发动机转速")
                End With

                ' The five programmable sensors share one page type and are told apart by Tag in
                ' TreeViewEvents, while each of the five fixed sensors has its own page.
                With TV.Nodes.Item("Config").Nodes.Item("Sensor").Nodes
                    .Add("Flexible Sensor 1", "可编程传感器1")
                    .Add("Flexible Sensor 2", "可编程传感器2")
                    .Add("Flexible Sensor 3", "可编程传感器3")
                    .Add("Flexible Sensor 4", "可编程传感器4")
                    .Add("Flexible Sensor 5", "可编程传感器5")
                    .Add("TemperatureSensor", "发动机温度(ECU)设置")
                    .Add("PressureSensor", "发动机油压(ECU)设置")
                    .Add("FuelLevelSensor", "燃油位传感器设置")
                    .Add("OutletPressSensor", "排气压力传感器设置")
                    .Add("OutletTempSensor", "排气温度传感器设置")
                End With

                With TV.Nodes.Item("Config").Nodes.Item("Output").Nodes
                    .Add("Relay Outputs", "继电器输出口设置")
                    .Add("Custom Period 1", "自定义时间段输出1")
                    .Add("Custom Period 2", "自定义时间段输出2")
                    .Add("Custom Period 3", "自定义时间段输出3")
                    .Add("Custom Period 4", "自定义时间段输出4")
                    .Add("Custom Period 5", "自定义时间段输出5")
                    .Add("Custom Period 6", "自定义时间段输出6")
                    .Add("Custom Combined 1-2", "自定义组合输出1-2")
                    .Add("Custom Combined 3-4", "自定义组合输出3-4")
                    .Add("Custom Combined 5-6", "自定义组合输出5-6")
                End With
                With TV.Nodes.Item("Config").Nodes.Item("Alt").Nodes
                    .Add("Alt1", "选择性配置1设置")
                    .Add("Alt2", "选择性配置2设置")
                    .Add("Alt3", "选择性配置3设置")
                End With

                ' Maintenance1 to Maintenance10 become Tag 1 to 10 in TreeViewEvents, one-based
                ' unlike the sensor and alt indexes.
                With TV.Nodes.Item("Config").Nodes.Item("Maintenance").Nodes
                    .Add("Maintenance1", "油滤器维护设置")
                    .Add("Maintenance2", "油分器维护设置")
                    .Add("Maintenance3", "空滤维护设置")
                    .Add("Maintenance4", "润滑油维护设置")
                    .Add("Maintenance5", "发动机机滤维护设置")
                    .Add("Maintenance6", "发动机油滤维护设置")
                    .Add("Maintenance7", "发动机润滑油维护设置")
                    .Add("Maintenance8", "发动机空滤维护设置")
                    .Add("Maintenance9", "维护设置9")
                    .Add("Maintenance10", "维护设置10")
                End With

                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("Engine Status", "发动机状态")
                    .Add("Event Log and Module Info", "历史记录及模块信息")
                End With
                TV.Nodes.Add("Adjust", "模块校准")
                With TV.Nodes.Item("Adjust").Nodes
                    .Add("TimeAdjust", "累计数据")
                    .Add("DataAdjust", "传感器校准")
                End With
            Case _Language.繁体中文
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes.Item("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Air", "空壓機設置")
                    .Add("Sensor", "傳感器設置")
                    .Add("Input", "輸入口設置")
                    .Add("Output", "輸出口設置")
                    .Add("Alt", "選擇性配置")
                    .Add("Maintenance", "維護設置")
                    .Add("ECUinfoDisplay", "ECU信息顯示設置")
                End With
                With TV.Nodes.Item("Config").Nodes.Item("Engine").Nodes
                    .Add("EngineSet", "發動機選項")
                    .Add("EngineBat", "發動機電池電壓")
                    .Add("EngineSpend", "發動機轉速")
                End With

                With TV.Nodes.Item("Config").Nodes.Item("Sensor").Nodes
                    .Add("Flexible Sensor 1", "可編程傳感器1")
                    .Add("Flexible Sensor 2", "可編程傳感器2")
                    .Add("Flexible Sensor 3", "可編程傳感器3")
                    .Add("Flexible Sensor 4", "可編程傳感器4")
                    .Add("Flexible Sensor 5", "可編程傳感器5")
                    .Add("TemperatureSensor", "發動機溫度(ECU)設置")
                    .Add("PressureSensor", "發動機油壓(ECU)設置")
                    .Add("FuelLevelSensor", "燃油位傳感器設置")
                    .Add("OutletPressSensor", "排氣壓力傳感器設置")
                    .Add("OutletTempSensor", "排氣溫度傳感器設置")
                End With

                With TV.Nodes.Item("Config").Nodes.Item("Output").Nodes
                    .Add("Relay Outputs", "繼電器輸出口設置")
                    .Add("Custom Period 1", "自定義時間段輸出1")
                    .Add("Custom Period 2", "自定義時間段輸出2")
                    .Add("Custom Period 3", "自定義時間段輸出3")
                    .Add("Custom Period 4", "自定義時間段輸出4")
                    .Add("Custom Period 5", "自定義時間段輸出5")
                    .Add("Custom Period 6", "自定義時間段輸出6")
                    .Add("Custom Combined 1-2", "自定義組合輸出1-2")
                    .Add("Custom Combined 3-4", "自定義組合輸出3-4")
                    .Add("Custom Combined 5-6", "自定義組合輸出5-6")
                End With
                With TV.Nodes.Item("Config").Nodes.Item("Alt").Nodes
                    .Add("Alt1", "選擇性配置1設置")
                    .Add("Alt2", "選擇性配置2設置")
                    .Add("Alt3", "選擇性配置3設置")
                End With


                With TV.Nodes.Item("Config").Nodes.Item("Maintenance").Nodes
                    .Add("Maintenance1", "油濾器維護設置")
                    .Add("Maintenance2", "油分器維護設置")
                    .Add("Maintenance3", "空濾維護設置")
                    .Add("Maintenance4", "潤滑油維護設置")
                    .Add("Maintenance5", "發動機機濾維護設置")
                    .Add("Maintenance6", "發動機油濾維護設置")
                    .Add("Maintenance7", "發動機潤滑油維護設置")
                    .Add("Maintenance8", "發動機空濾維護設置")
                    .Add("Maintenance9", "維護設置9")
                    .Add("Maintenance10", "維護設置10")
                End With

                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes.Item("Monitor").Nodes
                    .Add("Engine Status", "發動機狀態")
                    .Add("Event Log and Module Info", "歷史記錄及模塊信息")
                End With
                TV.Nodes.Add("Adjust", "模塊校準")
                With TV.Nodes.Item("Adjust").Nodes
                    .Add("TimeAdjust", "累計數據")
                    .Add("DataAdjust", "傳感器校準")
                End With


            Case Else
                ' The keys match the two Chinese branches exactly; only the Text differs, and the
                ' custom output nodes reuse the key as their text.
                TV.Nodes.Add("Config", "Module Config")
                With TV.Nodes.Item("Config").Nodes
                    .Add("Module", "Module Set")
                    .Add("Timer", "Timers Set")
                    .Add("Engine", "Engine Set")
                    .Add("Air", "AirCom. Set")
                    .Add("Sensor", "Sensor Set")
                    .Add("Input", "Digital Inputs Set")
                    .Add("Output", "Relay Outputs Set")
                    .Add("Alt", "Alt. Config Set")
                    .Add("Maintenance", "Maintenance Set")
                    .Add("ECUinfoDisplay", "ECU Info Display Set")

                End With

                With TV.Nodes.Item("Config").Nodes.Item("Engine").Nodes
                    .Add("EngineSet", "Engine Options")
                    .Add("EngineBat", "Engine Battery Voltage")
                    .Add("EngineSpend", "Engine Speed ")
                End With


                With TV.Nodes.Item("Config").Nodes.Item("Sensor").Nodes
                    .Add("Flexible Sensor 1", "Aux.Sensor 1")
                    .Add("Flexible Sensor 2", "Aux.Sensor 2")
                    .Add("Flexible Sensor 3", "Aux.Sensor 3")
                    .Add("Flexible Sensor 4", "Aux.Sensor 4")
                    .Add("Flexible Sensor 5", "Aux.Sensor 5")
                    .Add("TemperatureSensor", "EngineTempSensor(ECU)")
                    .Add("PressureSensor", "Engine OP Sensor(ECU)")
                    .Add("FuelLevelSensor", "Fuel Level Sensor")
                    .Add("OutletPressSensor", "DischargePress Sensor")
                    .Add("OutletTempSensor", "Discharge Temp Sensor")
                End With

                With TV.Nodes.Item("Config").Nodes.Item("Output").Nodes
                    .Add("Relay Outputs", "Relay Outputs")
                    .Add("Custom Period 1", "Custom Period 1")
                    .Add("Custom Period 2", "Custom Period 2")
                    .Add("Custom Period 3", "Custom Period 3")
                    .Add("Custom Period 4", "Custom Period 4")

                    .Add("Custom Period 5", "Custom Period 5")
                    .Add("Custom Period 6", "Custom Period 6")

                    .Add("Custom Combined 1-2", "Custom Combined 1-2")
                    .Add("Custom Combined 3-4", "Custom Combined 3-4")
                    .Add("Custom Combined 5-6", "Custom Combined 5-6")
                End With

                With TV.Nodes.Item("Config").Nodes.Item("Alt").Nodes
                    .Add("Alt1", "Alt. Config 1 Set")
                    .Add("Alt2", "Alt. Config 2 Set")
                    .Add("Alt3", "Alt. Config 3 Set")
                End With


                With TV.Nodes.Item("Config").Nodes.Item("Maintenance").Nodes
                    .Add("Maintenance1", "Oil Filter Set")
                    .Add("Maintenance2", "Oil Separator Set")
                    .Add("Maintenance3", "Air Filter Set")
                    .Add("Maintenance4", "Lubricant Set")
                    .Add("Maintenance5", "Engine OilFilter Set")
                    .Add("Maintenance6", "EngineFuelFilter Set")
                    .Add("Maintenance7", "EngineLubricant Set")
                    .Add("Maintenance8", "Engine AirFilter Set")
                    .Add("Maintenance9", "Maintenance 9 Set")
                    .Add("Maintenance10", "Maintenance 10 Set")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")

                With TV.Nodes.Item("Monitor").Nodes
                    .Add("Engine Status", "Engine Status")
                    .Add("Event Log and Module Info", "Event Log and Module Info")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes.Item("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                    .Add("DataAdjust", "Sensor Calibrate")
                End With
                If TV.Nodes.Item("Adjust").Nodes.Item(0).Name = " " Then
                    With TV.Nodes.Item("Adjust").Nodes
                        .Add("TimeAdjust", "Accumulation")
                    End With
                End If
        End Select
        ' Nodes.Item(0) is Config in every branch, because it is the first root added; it is
        ' expanded and made the selected node, and in TreeViewEvents both Config and Module open
        ' the module page.
        TV.Nodes.Item(0).Expand()
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    ''' <summary> 点击树节点事件 </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

        Dim _Name As String

        ' One page is shown at a time: the form in fr is closed before a new one replaces it.
        If fr IsNot Nothing Then
            fr.Close()
        End If

        ' The caption strip shows the localized Text, while the choice of page below uses the
        ' Name, which does not depend on language.
        TopLable.Text = e.Node.Text
        _Name = e.Node.Name

        ' Group nodes open the same page as their first child: Config as Module, Engine as
        ' EngineSet, Sensor as Flexible Sensor 1, Output as Relay Outputs, Alt as Alt1,
        ' Maintenance as Maintenance1, Monitor as Engine Status, Adjust as TimeAdjust.
        Select Case _Name
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Timer"
                fr = New Frm_StateDelay
            Case "Engine", "EngineSet"
                fr = New Frm_Engine
            Case "EngineBat"
                fr = New Frm_Volt
            Case "EngineSpend"
                fr = New Frm_Engine_Speed
            Case "Air"
                fr = New Frm_AirPress
            Case "TemperatureSensor"
                fr = New Frm_Sensor_1ECUTemp
            Case "PressureSensor"
                fr = New Frm_Sensor_2ECUOilPress
            Case "FuelLevelSensor"
                fr = New Frm_Sensor_3FuelLevel
            Case "OutletPressSensor"
                fr = New Frm_Sensor_4DischargePressure
            Case "OutletTempSensor"
                fr = New Frm_5DischargeTemp
            ' Frm_Sensor_5_8 serves all five programmable sensors, and Tag carries a zero-based
            ' index, so Flexible Sensor 3 gets 2.
            Case "Sensor", "Flexible Sensor 1"
                fr = New Frm_Sensor_5_8
                fr.Tag = 0
            Case "Flexible Sensor 2"
                fr = New Frm_Sensor_5_8
                fr.Tag = 1
            Case "Flexible Sensor 3"
                fr = New Frm_Sensor_5_8
                fr.Tag = 2
            Case "Flexible Sensor 4"
                fr = New Frm_Sensor_5_8
                fr.Tag = 3
            Case "Flexible Sensor 5"
                fr = New Frm_Sensor_5_8
                fr.Tag = 4
            Case "Input"
                fr = New Frm_Input
            Case "Output", "Relay Outputs"
                fr = New Frm_Output
            Case "Custom Period 1"
                fr = New Frm_Out_Delay_User
            Case "Custom Period 2"
                fr = New Frm_Out_Delay_User
            Case "Custom Period 3"
                fr = New Frm_Out_Delay_User
            Case "Custom Period 4"
                fr = New Frm_Out_Delay_User
            Case "Custom Period 5"
                fr = New Frm_Out_Delay_User
            Case "Custom Period 6"
                fr = New Frm_Out_Delay_User
            Case "Custom Combined 1-2"
                fr = New Frm_Out_Relay_Com
            Case "Custom Combined 3-4"
                fr = New Frm_Out_Relay_Com
            Case "Custom Combined 5-6"
                fr = New Frm_Out_Relay_Com
            ' Alt pages also use a zero-based Tag: Alt1 and the Alt group get 0, and Alt3 gets 2.
            Case "Alt1", "Alt"
                fr = New Frm_Alt
                fr.Tag = 0
            Case "Alt2"
                fr = New Frm_Alt
                fr.Tag = 1
            Case "Alt3"
                fr = New Frm_Alt
                fr.Tag = 2
            ' Maintenance Tags are one-based: the group node and Maintenance1 both get 1, and
            ' Maintenance10 gets 10.
            Case "Maintenance1", "Maintenance"
                fr = New Frm_Maintain
                fr.Tag = 1
            Case "Maintenance2"
                fr = New Frm_Maintain
                fr.Tag = 2
            Case "Maintenance3"
                fr = New Frm_Maintain
                fr.Tag = 3
            Case "Maintenance4"
                fr = New Frm_Maintain
                fr.Tag = 4
            Case "Maintenance5"
                fr = New Frm_Maintain
                fr.Tag = 5
            Case "Maintenance6"
                fr = New Frm_Maintain
                fr.Tag = 6
            Case "Maintenance7"
                fr = New Frm_Maintain
                fr.Tag = 7
            Case "Maintenance8"
                fr = New Frm_Maintain
                fr.Tag = 8
            Case "Maintenance9"
                fr = New Frm_Maintain
                fr.Tag = 9
            Case "Maintenance10"
                fr = New Frm_Maintain
                fr.Tag = 10
            Case "Monitor", "Engine Status"
                fr = New Frm_GensState
            Case "Event Log and Module Info"
                fr = New Frm_Event
            Case "Adjust", "TimeAdjust"
                fr = New Frm_Calibrate_DateTime
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            Case "ECUinfoDisplay"
                fr = New ECUinfoDisplay
        End Select
        If fr Is Nothing Then Exit Sub

        ' The page title repeats the node Text, so it follows the tree's language.
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        ' Not auto-sized: under Mono an auto-sized maximized MDI child lays itself out without end.
        ' Every page is a maximized MDI child without a control box, so it is only replaced by
        ' clicking another node.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()

    End Sub

    ''' <summary> 保存配置文件 </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean

        Dim ValueStr As String
        Dim TempInt As Integer
        Dim _value As Boolean = False
        Dim ConfigO As Config

        ' A name shorter than five characters returns False without writing anything, which leaves
        ' room for the four-character extension plus at least one more character. Mid(FileName,
        ' Len - 3, 4) takes the last four characters: for "a.hgm" (length 5) it starts at 2 and
        ' yields ".hgm". The match ignores case, so ".HGM" also passes, and any other extension
        ' returns False.
        If Len(FileName) < 5 Then Exit Function
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) = ".hgm" Then

            ' ReadValueFlag is False here and True at the end of LoadFile, and the Enabled off-on
            ' toggle is the same in both, so the flag is the only difference between them. fr is
            ' used without a check, so a page must be open or this line throws.
            ReadValueFlag = False
            fr.Enabled = False
            fr.Enabled = True


            Dim writerSetting As New XmlWriterSettings()
            writerSetting.Indent = True
            ' Using closes the writer even if a later step throws, and exceptions are not caught
            ' in this method, so they reach the caller. The layout is Controller, holding Info and
            ' then Config; Config holds one element per settings group, plus Strs and PicData.
            Using writer = XmlWriter.Create(FileName, writerSetting)
                writer.WriteStartElement("Controller")
                writer.WriteStartElement("Info")
                writer.WriteElementString("Version", Application.ProductVersion)
                writer.WriteElementString("ConName", MyBase.ContrConfigName)
                ' The password flag is stored as 1 or 0, and LoadFile reads back only a value of 1
                ' as True.
                writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
                writer.WriteEndElement()

                writer.WriteStartElement("Config")

                ' Each group element is named by BigConfig.Name, which LoadFile searches for, and
                ' holds one child per ConfigList entry in list order. The children are N0001,
                ' N0002 and so on, numbered again from N0001 in every group, each carrying the
                ' value as an unsigned integer in a Value attribute. LoadFile ignores the child
                ' names and restores values by position, so the list order must match between save
                ' and load.
                writer.WriteStartElement(BigConfig_Module.Name)
                TempInt = 0
                For Each ConfigO In BigConfig_Module.ConfigList
                    TempInt += 1
                    writer.WriteStartElement("N" + Format(TempInt, "0000"))
                    writer.WriteAttributeString("Value", CType(ConfigO.IndataValue, UInteger))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement(BigConfig_Timer.Name)
                TempInt = 0
                For Each ConfigO In BigConfig_Timer.ConfigList
                    TempInt += 1
                    writer.WriteStartElement("N" + Format(TempInt, "0000"))
                    writer.WriteAttributeString("Value", CType(ConfigO.IndataValue, UInteger))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement(BigConfig_Engine.Name)
                TempInt = 0
                For Each ConfigO In BigConfig_Engine.ConfigList
                    TempInt += 1
                    writer.WriteStartElement("N" + Format(TempInt, "0000"))
                    writer.WriteAttributeString("Value", CType(ConfigO.IndataValue, UInteger))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()


                writer.WriteStartElement(BigConfig_Sensor.Name)
                TempInt = 0
                For Each ConfigO In BigConfig_Sensor.ConfigList
                    TempInt += 1
                    writer.WriteStartElement("N" + Format(TempInt, "0000"))
                    writer.WriteAttributeString("Value", CType(ConfigO.IndataValue, UInteger))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement(BigConfig_Input.Name)
                TempInt = 0
                For Each ConfigO In BigConfig_Input.ConfigList
                    TempInt += 1
                    writer.WriteStartElement("N" + Format(TempInt, "0000"))
                    writer.WriteAttributeString("Value", CType(ConfigO.IndataValue, UInteger))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement(BigConfig_Output.Name)
                TempInt = 0
                For Each ConfigO In BigConfig_Output.ConfigList
                    TempInt += 1
                    writer.WriteStartElement("N" + Format(TempInt, "0000"))
                    writer.WriteAttributeString("Value", CType(ConfigO.IndataValue, UInteger))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement(BigConfig_SelectConfig.Name)
                TempInt = 0
                For Each ConfigO In BigConfig_SelectConfig.ConfigList
                    TempInt += 1
                    writer.WriteStartElement("N" + Format(TempInt, "0000"))
                    writer.WriteAttributeString("Value", CType(ConfigO.IndataValue, UInteger))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement(BigConfig_Maintain.Name)
                TempInt = 0
                For Each ConfigO In BigConfig_Maintain.ConfigList
                    TempInt += 1
                    writer.WriteStartElement("N" + Format(TempInt, "0000"))
                    writer.WriteAttributeString("Value", CType(ConfigO.IndataValue, UInteger))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()


                ' Compressor is written last, but LoadFile finds each group by its element name,
                ' so the group order in the file does not matter.
                writer.WriteStartElement(BigConfig_Compressor.Name)
                TempInt = 0
                For Each ConfigO In BigConfig_Compressor.ConfigList
                    TempInt += 1
                    writer.WriteStartElement("N" + Format(TempInt, "0000"))
                    writer.WriteAttributeString("Value", CType(ConfigO.IndataValue, UInteger))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()


                '============ 标签列表 ===============
                writer.WriteStartElement("Strs")

                ' Each label is a named element with its text in Value. LoadFile looks them up
                ' with queries such as //Sensor1 across the whole document, so these element names
                ' must not also be used by any other element.
                writer.WriteStartElement("Sensor1")
                writer.WriteAttributeString("Value", Config_string.传感器1字符串)
                writer.WriteEndElement()

                writer.WriteStartElement("Sensor2")
                writer.WriteAttributeString("Value", Config_string.传感器2字符串)
                writer.WriteEndElement()

                writer.WriteStartElement("Sensor3")
                writer.WriteAttributeString("Value", Config_string.传感器3字符串)
                writer.WriteEndElement()

                writer.WriteStartElement("Sensor4")
                writer.WriteAttributeString("Value", Config_string.传感器4字符串)
                writer.WriteEndElement()

                writer.WriteStartElement("Sensor5")
                writer.WriteAttributeString("Value", Config_string.传感器5字符串)
                writer.WriteEndElement()


                writer.WriteStartElement("Input1Str")
                writer.WriteAttributeString("Value", Config_string.开关量输入口1显示字符串)
                writer.WriteEndElement()

                writer.WriteStartElement("Input2Str")
                writer.WriteAttributeString("Value", Config_string.开关量输入口2显示字符串)
                writer.WriteEndElement()

                writer.WriteStartElement("Input3Str")
                writer.WriteAttributeString("Value", Config_string.开关量输入口3显示字符串)
                writer.WriteEndElement()

                writer.WriteStartElement("Input4Str")
                writer.WriteAttributeString("Value", Config_string.开关量输入口4显示字符串)
                writer.WriteEndElement()

                writer.WriteStartElement("Input5Str")
                writer.WriteAttributeString("Value", Config_string.开关量输入口5显示字符串)
                writer.WriteEndElement()


                ' Only maintenance items 8 to 10 have a saved label.
                writer.WriteStartElement("Maintain8Str")
                writer.WriteAttributeString("Value", Config_string.维护8标签)
                writer.WriteEndElement()

                writer.WriteStartElement("Maintain9Str")
                writer.WriteAttributeString("Value", Config_string.维护9标签)
                writer.WriteEndElement()

                writer.WriteStartElement("Maintain10Str")
                writer.WriteAttributeString("Value", Config_string.维护10标签)
                writer.WriteEndElement()

                writer.WriteEndElement()
                '============ 标签列表 ===============

                writer.WriteStartElement("PicData")

                ' Each picture value becomes exactly six hex digits: Val parses the string, Hex
                ' formats it, six zeros are prepended and the rightmost six kept. For "255" that
                ' is FF, then 000000FF, then 0000FF. All values are joined into one string in a
                ' single N001 element, which LoadFile splits back into six-character groups.
                Dim strStringBuilder As New StringBuilder
                For Each ValueStr In ListPicDataStr
                    ValueStr = Hex(Val(ValueStr))
                    ValueStr = "000000" + ValueStr
                    ValueStr = Microsoft.VisualBasic.Right(ValueStr, 6)
                    strStringBuilder.Append(ValueStr)
                Next
                writer.WriteStartElement("N001")
                writer.WriteAttributeString("Value", strStringBuilder.ToString())
                writer.WriteEndElement()

                writer.WriteEndElement()


                ' This closes Config, so Strs and PicData end up nested inside it; LoadFile's //
                ' queries find them wherever they sit.
                writer.WriteEndElement()

                writer.WriteEndElement()


                writer.Flush()
                ' _value becomes True only after the whole document is written; every earlier exit
                ' returns False.
                _value = True

            End Using

        End If

        Return _value
    End Function

    ''' <summary> 加载配置文件 </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As XmlDocument = New XmlDocument()

        Dim node As XmlNode
        Try
            ' With no resolver set, external resources that the file refers to, such as a DTD, are
            ' not fetched while it loads.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            ' The file must name this model in ConName, and any other name returns False before
            ' any state changes. A file with no ConName leaves node as Nothing, and the resulting
            ' exception ends in the outer Catch, which also returns False.
            node = xmlDoc.SelectSingleNode("//ConName")
            If node.InnerText = "ACC1700" Then
                ModName = "ACC1700"
            Else
                Return False
            End If

            ReadOrNot = True '一定不能放在上一句的前面， 主要区分是读取控制器， 还是读取配置文件的时候
            ' The caption shows the running program's version; the Version element written by
            ' SaveFile is not read back.
            frmMain.Text = ModName + "  V" + Application.ProductVersion

            ' From here on a failure still returns False, but ModName, ReadOrNot and the caption
            ' keep their new values. A missing IFWriteContrPassword element fails the whole load,
            ' and only text that Val reads as 1 gives True.
            node = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(node.InnerText) = 1, True, False)


            ' Each group is found by its element name, so the load order need not match the save
            ' order. BigConfig_Module must be loaded before the Bluetooth name is built from it
            ' below.
            LoadBigConfig(BigConfig_Timer, xmlDoc)
            LoadBigConfig(BigConfig_Engine, xmlDoc)
            LoadBigConfig(BigConfig_Module, xmlDoc)
            LoadBigConfig(BigConfig_Sensor, xmlDoc)

            LoadBigConfig(BigConfig_Input, xmlDoc)
            LoadBigConfig(BigConfig_Output, xmlDoc)
            LoadBigConfig(BigConfig_SelectConfig, xmlDoc)

            LoadBigConfig(BigConfig_Maintain, xmlDoc)

            LoadBigConfig(BigConfig_Compressor, xmlDoc)

            ' Each label is read on its own: one missing from the file is set to an empty string,
            ' as a new file has it, and loading continues.
            Try
                Config_string.传感器1字符串 = ReadLabel(xmlDoc, "//Sensor1")
                Config_string.传感器2字符串 = ReadLabel(xmlDoc, "//Sensor2")

                Config_string.传感器3字符串 = ReadLabel(xmlDoc, "//Sensor3")
                Config_string.传感器4字符串 = ReadLabel(xmlDoc, "//Sensor4")
                Config_string.传感器5字符串 = ReadLabel(xmlDoc, "//Sensor5")

                Config_string.开关量输入口1显示字符串 = ReadLabel(xmlDoc, "//Input1Str")
                Config_string.开关量输入口2显示字符串 = ReadLabel(xmlDoc, "//Input2Str")
                Config_string.开关量输入口3显示字符串 = ReadLabel(xmlDoc, "//Input3Str")
                Config_string.开关量输入口4显示字符串 = ReadLabel(xmlDoc, "//Input4Str")
                Config_string.开关量输入口5显示字符串 = ReadLabel(xmlDoc, "//Input5Str")

                Config_string.维护8标签 = ReadLabel(xmlDoc, "//Maintain8Str")
                Config_string.维护9标签 = ReadLabel(xmlDoc, "//Maintain9Str")
                Config_string.维护10标签 = ReadLabel(xmlDoc, "//Maintain10Str")
                ' The Bluetooth name is not saved among the labels; it is rebuilt from the module
                ' settings just loaded, so this line stays after LoadBigConfig(BigConfig_Module).
                ' An exception on any line of this block skips the lines after it but does not
                ' stop the load.
                Config_string.蓝牙名称 = RWWords_ACC1700.string_Conversion_B(BigConfig_Module, 30, True)   '名称是30个字符
            Catch ex As Exception

            End Try

            'ListPicDataStr 图片数据单独存储
            ListPicDataStr.Clear()

            Dim iStartI As Integer = 0
            ' With no PicData element, or a Value of 5000 characters or fewer, the picture step is
            ' skipped: ListPicDataStr stays empty and isLoadPicture stays False.
            node = xmlDoc.SelectSingleNode("//PicData")

            Dim stringValue As String = ""

            If node IsNot Nothing Then
                stringValue = node.ChildNodes(0).Attributes("Value").Value
            End If
            isLoadPicture = False
            ' A full picture is 1024 values of six hex digits, 6144 characters in all. Value i is
            ' read from offset i × 6, so value 2 comes from characters 12 to 17, and the &H prefix
            ' makes CType parse the group as hex. A string longer than 5000 but shorter than 6144
            ' characters makes Substring throw, and the load then returns False.
            If stringValue.Length > 1000 * 5 Then
                iStartI = 0
                For i = 0 To 1024 - 1
                    ListPicDataStr.Add(CType(("&H" + stringValue.Substring(iStartI * (6), 6)), UInt32))
                    iStartI = iStartI + 1
                Next
                '数据映射到 数组
                Dim bitmap1 As New Bitmap(128, 64) '图片的宽度和高度 128*64 
                ' The 1024 values fill PicData1700 in order as 8 rows of 128 bytes, so value n
                ' lands at (n \ 128, n Mod 128); value 130, for example, goes to (1, 2). The Byte
                ' conversion throws on any value above 255, and because this is outside the inner
                ' Try, that fails the whole load.
                Dim iCount As Integer = 0
                For ii = 0 To 7
                    For jj = 0 To 128 - 1
                        PicData1700(ii, jj) = CType(ListPicDataStr.Item(iCount), Byte)
                        iCount += 1
                    Next
                Next

                Try


                    Dim tempByte As Byte
                    ' Each byte is a vertical strip of eight pixels: row ii covers image rows ii ×
                    ' 8 to ii × 8 + 7, column jj is the x coordinate, and bit kj, as tested by
                    ' Common_ACC1700.BitDataN, picks the row within the strip. For ii = 2, jj = 5,
                    ' kj = 3 the pixel is (5, 19). A true bit paints the pixel black and a false
                    ' one white, and the loops cover all 128 × 64 pixels.
                    For ii = 0 To 7
                        For jj = 0 To 128 - 1
                            For kj = 0 To 7
                                tempByte = PicData1700(ii, jj)
                                If Common_ACC1700.BitDataN(tempByte, kj) = True Then
                                    bitmap1.SetPixel(jj, ii * 8 + kj, Color.Black)
                                Else
                                    bitmap1.SetPixel(jj, ii * 8 + kj, Color.White)
                                End If
                            Next
                        Next
                    Next

                    ' The bitmap is published and isLoadPicture set only after every pixel is
                    ' drawn. If drawing throws, the inner Catch leaves isLoadPicture False and the
                    ' load goes on, though PicData1700 and ListPicDataStr are already filled.
                    userPagePic = bitmap1
                    PicDefine.userPagePic = bitmap1
                    isLoadPicture = True
                Catch ex As Exception

                End Try


            End If

            ' This uses the same Enabled toggle as SaveFile, but with ReadValueFlag True. If fr
            ' holds no form, this throws and the load returns False after all settings have
            ' already been replaced.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True

            Return True

        Catch ex As Exception
            ' Any exception that no inner block catches, including one from malformed XML, ends
            ' here with False; values loaded before the failure stay in place.
            Return False
        Finally
            ' Finally runs on every exit path, including the early Return False for a wrong model
            ' name.
            xmlDoc = Nothing
        End Try

    End Function

    ''' <summary> 加载单个配置 </summary>
    ''' <param name="BigCon">配置对象</param>
    ''' <param name="xmlDoc"></param>
    ''' <remarks></remarks>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim TempInt As Integer = 0
        ' SelectSingleNode with // returns the first element of that name anywhere in the
        ' document; when there is none, the group keeps its current values.
        Dim mynodel As XmlNode = xmlDoc.SelectSingleNode("//" + BigCon.Name)
        If mynodel Is Nothing Then Exit Sub
        ' Children are matched by position, not by their N0001-style names, so the first child
        ' sets ConfigList item 0, and with fewer children than list entries the rest keep their
        ' values. Val turns non-numeric text into 0 and reads only the leading digits, so "12x"
        ' gives 12. A child without a Value attribute throws, and LoadFile's outer Catch turns
        ' that into False.
        For Each node As XmlNode In mynodel.ChildNodes
            BigCon.ConfigList.Item(TempInt).IndataValue = Val(node.Attributes("Value").Value)
            TempInt += 1
        Next
    End Sub

    ''' <summary>
    ''' The shared base cycle runs first, then this model's own cycle from WorkMain_ACC1700.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_ACC1700.Main_BigCycle()
    End Sub

End Class
