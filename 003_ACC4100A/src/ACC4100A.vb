' Builds the ACC4100A controller's navigation tree, opens the settings form that matches the
' chosen tree node, and saves or loads the whole configuration as an indented XML file. LoadTree
' fills the tree with fixed node keys, and TreeViewEvents switches on those keys to decide which
' form goes into the shared field fr. SaveFile writes the Define_ACC4100A config sections, the
' Config_string labels and the PicDefine picture data. LoadFile reads the same three kinds of data
' back into the same shared objects. Both toggle fr's Enabled, so they rely on a form having been
' opened through TreeViewEvents first.
Imports System.Xml
Imports System.Text
Imports NorleNix
''' <summary>
''' Controller module built on the shared Common base; each override here is one hook the base calls
''' for this controller type.
''' </summary>
Public Class ACC4100A
    Inherits NorleNix.Common
    Public Sub New(ByVal _Name As String)
        ' The name given here is later written to the file as ConName. LoadFile accepts only
        ' "ACC4100A" or "ACC4000", so a file saved under any other name will not load back.
        ContrConfigName = _Name '_Name的值定义模块的名称
        ContrMonitorName = ContrConfigName
        ' Runs once per instance, after both names are set.
        InitValue_ACC4100A.SetInitvalue()
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch, so calling it again does not duplicate nodes. The three
    ''' language branches use identical node keys and differ only in the visible text.
    ''' TreeViewEvents matches on those keys, so a key changed in one branch must be changed in
    ''' every branch and in the Select there.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        TV.Nodes.Clear()
        Select Case Common.Language
            Case Common._Language.繁体中文
                TV.Nodes.Add("Config", "模塊配置")
                ' Nodes("Config") looks the node up by the key just added, so each parent must be
                ' added before its children are added under it.
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Sensor", "傳感器設置")
                    .Add("Input", "輸入口設置")
                    .Add("Output", "輸出口設置")
                    .Add("Alt", "選擇性配置")
                    .Add("Maintenance", "維護設置")
                    .Add("ECUinfoDisplay", "ECU信息顯示設置")
                End With
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "發動機選項")
                    .Add("EngineBat", "發動機電池電壓")
                    .Add("EngineSpend", "發動機轉速")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "發動機溫度(ECU)設置")
                    .Add("PressureSensor", "發動機油壓(ECU)設置")
                    .Add("FuelLevelSensor", "燃油位傳感器設置")
                    .Add("OutletPressSensor", "排氣壓力傳感器設置")
                    ' The key is "Flexible Sensor 1" but the visible text names a discharge
                    ' temperature sensor; TreeViewEvents matches on the key only.
                    .Add("Flexible Sensor 1", "排氣溫度傳感器設置")
                    .Add("Flexible Sensor 2", "可編程傳感器2")
                    .Add("Flexible Sensor 3", "可編程傳感器3")
                    .Add("Flexible Sensor 4", "可編程傳感器4")
                    .Add("TempCorrelate", "發動機溫度關聯設置")
                    .Add("PressureCorrelate", "發動機油壓關聯設置")
                    .Add("ScrewOil", "螺杆油冷卻器控制")
                End With
                With TV.Nodes("Config").Nodes("Output").Nodes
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
                With TV.Nodes("Config").Nodes("Alt").Nodes
                    .Add("Alt1", "選擇性配置1設置")
                    .Add("Alt2", "選擇性配置2設置")
                    .Add("Alt3", "選擇性配置3設置")
                End With
                With TV.Nodes("Config").Nodes("Maintenance").Nodes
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
                ' Monitor and Adjust are separate root nodes, siblings of Config rather than
                ' children of it.
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "發動機狀態")
                    .Add("Event Log and Module Info", "歷史記錄及模塊信息")
                End With
                TV.Nodes.Add("Adjust", "模塊校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                    .Add("DataAdjust", "數據校準")
                End With

            ' Same tree as the Traditional Chinese branch, with Simplified characters for the
            ' visible text.
            Case Common._Language.简体中文
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Sensor", "传感器设置")
                    .Add("Input", "输入口设置")
                    .Add("Output", "输出口设置")
                    .Add("Alt", "选择性配置")
                    .Add("Maintenance", "维护设置")
                    .Add("ECUinfoDisplay", "ECU信息显示设置")
                End With
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "发动机选项")
                    .Add("EngineBat", "发动机电池电压")
                    .Add("EngineSpend", "发动机转速")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "发动机温度(ECU)设置")
                    .Add("PressureSensor", "发动机油压(ECU)设置")
                    .Add("FuelLevelSensor", "燃油位传感器设置")
                    .Add("OutletPressSensor", "排气压力传感器设置")
                    .Add("Flexible Sensor 1", "排气温度传感器设置")
                    .Add("Flexible Sensor 2", "可编程传感器2")
                    .Add("Flexible Sensor 3", "可编程传感器3")
                    .Add("Flexible Sensor 4", "可编程传感器4")
                    .Add("TempCorrelate", "发动机温度关联设置")
                    .Add("PressureCorrelate", "发动机油压关联设置")
                    .Add("ScrewOil", "螺杆油冷却器控制")
                End With
                With TV.Nodes("Config").Nodes("Output").Nodes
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
                With TV.Nodes("Config").Nodes("Alt").Nodes
                    .Add("Alt1", "选择性配置1设置")
                    .Add("Alt2", "选择性配置2设置")
                    .Add("Alt3", "选择性配置3设置")
                End With
                With TV.Nodes("Config").Nodes("Maintenance").Nodes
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
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "发动机状态")
                    .Add("Event Log and Module Info", "历史记录及模块信息")
                End With
                TV.Nodes.Add("Adjust", "模块校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                    .Add("DataAdjust", "数据校准")
                End With
            ' English is used for any language value not matched above.
            Case Else                       '默认语言
                TV.Nodes.Add("Config", "Module Config")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Set")
                    .Add("Timer", "Timers Set")
                    .Add("Engine", "Engine Set")
                    .Add("Sensor", "Sensor Set")
                    .Add("Input", "Digital Inputs Set")
                    .Add("Output", "Relay Outputs Set")
                    .Add("Alt", "Alt. Config Set")
                    .Add("Maintenance", "Maintenance Set")
                    .Add("ECUinfoDisplay", "ECU Info Display Set")
                End With
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "Engine Options")
                    .Add("EngineBat", "Engine Battery Voltage")
                    ' The trailing space is part of the visible text only; the key "EngineSpend"
                    ' has none.
                    .Add("EngineSpend", "Engine Speed ")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "EngineTempSensor(ECU)")
                    .Add("PressureSensor", "Engine OP Sensor(ECU)")
                    .Add("FuelLevelSensor", "Fuel Level Sensor")
                    .Add("OutletPressSensor", "DischargePress Sensor")
                    .Add("Flexible Sensor 1", "Discharge Temp Sensor")
                    .Add("Flexible Sensor 2", "Flexible Sensor 2")
                    .Add("Flexible Sensor 3", "Flexible Sensor 3")
                    .Add("Flexible Sensor 4", "Flexible Sensor 4")
                    .Add("TempCorrelate", "Engine Temp Correlate")
                    .Add("PressureCorrelate", "Engine OP Correlate")
                    .Add("ScrewOil", "ScrewOil Cooler Set")
                End With
                With TV.Nodes("Config").Nodes("Output").Nodes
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
                With TV.Nodes("Config").Nodes("Alt").Nodes
                    .Add("Alt1", "Alt. Config 1 Set")
                    .Add("Alt2", "Alt. Config 2 Set")
                    .Add("Alt3", "Alt. Config 3 Set")
                End With
                With TV.Nodes("Config").Nodes("Maintenance").Nodes
                    .Add("Maintenance1", "Oil Filter Set")
                    .Add("Maintenance2", "Oil Separator Set")
                    .Add("Maintenance3", "Air Filter Set")
                    .Add("Maintenance4", "Lubrication Set")
                    .Add("Maintenance5", "Engine Oil Filter Set")
                    .Add("Maintenance6", "Fuel Filter Set")
                    .Add("Maintenance7", "EngineLubrication Set")
                    .Add("Maintenance8", "Engine Air Filter Set")
                    .Add("Maintenance9", "Maintenance 9 Set")
                    .Add("Maintenance10", "Maintenance 10 Set")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "Engine Status")
                    .Add("Event Log and Module Info", "Event Log and Module Info")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                    .Add("DataAdjust", "Data Calibrate")
                End With
                ' Nodes(0) is the "TimeAdjust" node added just above, so this compares that node's
                ' key with a single space.
                If TV.Nodes("Adjust").Nodes(0).Name = " " Then
                    With TV.Nodes("Adjust").Nodes
                        .Add("TimeAdjust", "Date/Time and Accumulation")
                    End With
                Else
                End If
        End Select
        ' Expands and selects the first root, "Config", so the tree opens with its top-level
        ' sections visible.
        TV.Nodes(0).Expand()
        TV.SelectedNode = TV.Nodes(0)
    End Sub
    ''' <summary>
    ''' 节点选择事件
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        ' Closes the previously shown form before a new one replaces it in fr, so only one
        ' settings form is open at a time.
        If fr IsNot Nothing Then fr.Close()
        ' Shows the node's visible text in the header label, in the current language.
        TopLable.Text = e.Node.Text

        ' Every node key that LoadTree creates has a case here. A parent node opens the same form
        ' as its first child; for example, "Sensor" opens the same form as "TemperatureSensor".
        Select Case e.Node.Name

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
            Case "Sensor", "TemperatureSensor"
                fr = New Frm_Sensor_1ECUTemp
            Case "PressureSensor"
                fr = New Frm_Sensor_2ECUOilPress
            Case "FuelLevelSensor"
                fr = New Frm_Sensor_3FuelLevel
            Case "OutletPressSensor"
                fr = New Frm_Sensor_4DischargePressure

            Case "Flexible Sensor 1"
                ' The four flexible sensors share one form class, and Tag passes a zero-based
                ' index to it. For example, "Flexible Sensor 3" gives Tag = 2.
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
            Case "TempCorrelate"
                fr = New Frm_Sensor_9TempCorrelate
            Case "PressureCorrelate"
                fr = New Frm_EngineOPC
            Case "ScrewOil"
                fr = New Screw_Oil_Cooler

            Case "Input"
                fr = New Frm_Input
            Case "Output", "Relay Outputs"
                fr = New Frm_Output
            ' All six custom-period nodes create the same form with no Tag set, so this code
            ' passes no index to tell them apart.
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
            ' The three combined-output nodes likewise share one form with no Tag.
            Case "Custom Combined 1-2"
                fr = New Frm_Out_Relay_Com
            Case "Custom Combined 3-4"
                fr = New Frm_Out_Relay_Com
            Case "Custom Combined 5-6"
                fr = New Frm_Out_Relay_Com
            ' Alt configs use zero-based Tags 0 to 2, and "Alt" opens the first one.
            Case "Alt1", "Alt"
                fr = New Frm_Alt
                fr.Tag = 0
            Case "Alt2"
                fr = New Frm_Alt
                fr.Tag = 1
            Case "Alt3"
                fr = New Frm_Alt
                fr.Tag = 2
            ' Maintenance Tags are one-based, unlike the sensor and Alt indexes: "Maintenance1"
            ' and the parent "Maintenance" both give Tag = 1, and "Maintenance10" gives Tag = 10.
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

        ' The new form is configured only when fr holds a form.
        If fr Is Nothing Then

        Else
            ' The form's caption uses the same text as the header label.
            fr.Text = e.Node.Text
            fr.AutoScroll = True
            ' Not auto-sized: under Mono an auto-sized maximized MDI child lays itself out without end.
            ' Shown maximized inside Frm_MDI with no control box, so it fills the MDI client area
            ' and has no minimize, maximize or close buttons of its own.
            fr.MdiParent = Frm_MDI
            fr.ControlBox = False
            fr.WindowState = Windows.Forms.FormWindowState.Maximized
            fr.Show()
        End If

    End Sub
    ''' <summary>
    ''' 将配置保存为xml文件
    ''' </summary>
    ''' <param name="FileName">xml文件名</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' Stays False on every early exit; it is set True only after the whole document is written
        ' and flushed.
        SaveFile = False
        Dim i As Integer = 0
        ' The name needs at least one character before the four-character extension.
        If Len(FileName) < 5 Then Exit Function
        ' Mid from position Len-3 for 4 characters takes the last four characters. For "a.hgm",
        ' Len is 5, so Mid starts at 2 and yields ".hgm". LCase makes ".HGM" pass as well.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Exit Function

        ' Cleared here, before fr is disabled and re-enabled; LoadFile sets it back to True at the
        ' end of a successful load.
        Define_ACC4100A.ReadValueFlag = False
        ' Turns fr's Enabled off and back on, so anything fr does on that change runs after the
        ' flag above is cleared.
        fr.Enabled = False : fr.Enabled = True
        Dim XmlWriterObj As XmlWriterSettings = New XmlWriterSettings
        XmlWriterObj.Indent = True
        ' There is no Try in this method, so an error creating or writing the file reaches the
        ' caller. The Using block still disposes the writer in that case.
        Using writerObj As XmlWriter = XmlWriter.Create(FileName, XmlWriterObj)
            ' 文件头
            writerObj.WriteStartElement("Controller")
            writerObj.WriteStartElement("Info")
            ' Version is written for reference only; LoadFile does not read it back.
            writerObj.WriteElementString("Version", Application.ProductVersion)
            writerObj.WriteElementString("ConName", Me.ContrConfigName)
            ' The Boolean is stored as 1 or 0; LoadFile treats the value 1 as True and anything
            ' else as False.
            writerObj.WriteElementString("IFWriteContrPassword", IIf(Define_ACC4100A.IFWriteContrPassword = True, 1, 0))
            writerObj.WriteEndElement()

            writerObj.WriteStartElement("Config")
            ' Each section element takes the BigConfig's Name. LoadFile finds each section by that
            ' same name, so two sections with one Name would load the first one's values into
            ' both.
            writerObj.WriteStartElement(Define_ACC4100A.BigConfig_Module.Name)
            i = 0
            For Each tmpConfig As Config In Define_ACC4100A.BigConfig_Module.ConfigList
                i = i + 1
                ' Children are numbered N0001, N0002 and so on. LoadBigConfig ignores these names
                ' and maps children by position, so the order of ConfigList is what must stay
                ' stable between save and load.
                writerObj.WriteStartElement("N" + Format(i, "0000"))
                writerObj.WriteAttributeString("Value", tmpConfig.IndataValue)
                writerObj.WriteEndElement()
            Next
            writerObj.WriteEndElement()
            writerObj.WriteStartElement(Define_ACC4100A.BigConfig_Timer.Name)
            i = 0
            For Each tmpConfig As Config In Define_ACC4100A.BigConfig_Timer.ConfigList
                i = i + 1
                writerObj.WriteStartElement("N" + Format(i, "0000"))
                writerObj.WriteAttributeString("Value", tmpConfig.IndataValue)
                writerObj.WriteEndElement()
            Next
            writerObj.WriteEndElement()
            writerObj.WriteStartElement(Define_ACC4100A.BigConfig_Engine.Name)
            i = 0
            For Each tmpConfig As Config In Define_ACC4100A.BigConfig_Engine.ConfigList
                i = i + 1
                writerObj.WriteStartElement("N" + Format(i, "0000"))
                writerObj.WriteAttributeString("Value", tmpConfig.IndataValue)
                writerObj.WriteEndElement()
            Next
            writerObj.WriteEndElement()
            writerObj.WriteStartElement(Define_ACC4100A.BigConfig_Sensor.Name)
            i = 0
            For Each tmpConfig As Config In Define_ACC4100A.BigConfig_Sensor.ConfigList
                i = i + 1
                writerObj.WriteStartElement("N" + Format(i, "0000"))
                writerObj.WriteAttributeString("Value", tmpConfig.IndataValue)
                writerObj.WriteEndElement()
            Next
            writerObj.WriteEndElement()
            writerObj.WriteStartElement(Define_ACC4100A.BigConfig_Input.Name)
            i = 0
            For Each tmpConfig As Config In Define_ACC4100A.BigConfig_Input.ConfigList
                i = i + 1
                writerObj.WriteStartElement("N" + Format(i, "0000"))
                writerObj.WriteAttributeString("Value", tmpConfig.IndataValue)
                writerObj.WriteEndElement()
            Next
            writerObj.WriteEndElement()
            writerObj.WriteStartElement(Define_ACC4100A.BigConfig_Output.Name)
            i = 0
            For Each tmpConfig As Config In Define_ACC4100A.BigConfig_Output.ConfigList
                i = i + 1
                writerObj.WriteStartElement("N" + Format(i, "0000"))
                writerObj.WriteAttributeString("Value", tmpConfig.IndataValue)
                writerObj.WriteEndElement()
            Next
            writerObj.WriteEndElement()
            writerObj.WriteStartElement(Define_ACC4100A.BigConfig_Maintenance.Name)
            i = 0
            For Each tmpConfig As Config In Define_ACC4100A.BigConfig_Maintenance.ConfigList
                i = i + 1
                writerObj.WriteStartElement("N" + Format(i, "0000"))
                writerObj.WriteAttributeString("Value", tmpConfig.IndataValue)
                writerObj.WriteEndElement()
            Next
            writerObj.WriteEndElement()

            ' Both BigConfig_Maintenance and BigConfig_Maintain are written, each under its own
            ' Name.
            writerObj.WriteStartElement(Define_ACC4100A.BigConfig_Maintain.Name)
            i = 0
            For Each tmpConfig As Config In Define_ACC4100A.BigConfig_Maintain.ConfigList
                i = i + 1
                writerObj.WriteStartElement("N" + Format(i, "0000"))
                writerObj.WriteAttributeString("Value", tmpConfig.IndataValue)
                writerObj.WriteEndElement()
            Next
            writerObj.WriteEndElement()

            writerObj.WriteStartElement(Define_ACC4100A.BigConfig_Compressor.Name)
            i = 0
            For Each tmpConfig As Config In Define_ACC4100A.BigConfig_Compressor.ConfigList

                i = i + 1
                writerObj.WriteStartElement("N" + Format(i, "0000"))
                writerObj.WriteAttributeString("Value", tmpConfig.IndataValue)
                writerObj.WriteEndElement()
            Next
            writerObj.WriteEndElement()

            ' The user-editable label strings are stored as Value attributes under Strs, one
            ' element each; LoadFile reads them back by these element names.
            writerObj.WriteStartElement("Strs")
            writerObj.WriteStartElement("Sensor1Str")
            writerObj.WriteAttributeString("Value", Config_string.传感器5字符串)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Sensor2Str")
            writerObj.WriteAttributeString("Value", Config_string.传感器6字符串)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Sensor3Str")
            writerObj.WriteAttributeString("Value", Config_string.传感器7字符串)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Sensor4Str")
            writerObj.WriteAttributeString("Value", Config_string.传感器8字符串)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Input1Str")
            writerObj.WriteAttributeString("Value", Config_string.开关量输入口1显示字符串)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Input2Str")
            writerObj.WriteAttributeString("Value", Config_string.开关量输入口2显示字符串)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Input3Str")
            writerObj.WriteAttributeString("Value", Config_string.开关量输入口3显示字符串)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Input4Str")
            writerObj.WriteAttributeString("Value", Config_string.开关量输入口4显示字符串)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Input5Str")
            writerObj.WriteAttributeString("Value", Config_string.开关量输入口5显示字符串)
            writerObj.WriteEndElement()

            writerObj.WriteStartElement("Maintain8Str")
            writerObj.WriteAttributeString("Value", Config_string.维护8标签)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Maintain9Str")
            writerObj.WriteAttributeString("Value", Config_string.维护9标签)
            writerObj.WriteEndElement()
            writerObj.WriteStartElement("Maintain10Str")
            writerObj.WriteAttributeString("Value", Config_string.维护10标签)
            writerObj.WriteEndElement()
            writerObj.WriteEndElement()

            writerObj.WriteStartElement("PicData")
            Dim resultString As New StringBuilder
            Dim tmpStr As String
            ' Each picture entry becomes exactly six hex digits, and all of them are joined into
            ' one string. For example, "255" becomes "FF", then "000000FF", and Right keeps
            ' "0000FF".
            For Each tmpStr In PicDefine.ListPicDataStr

                tmpStr = Hex(Val(tmpStr))
                tmpStr = "000000" & tmpStr
                tmpStr = Microsoft.VisualBasic.Right(tmpStr, 6)

                resultString.Append(tmpStr)
            Next
            ' The whole picture goes into a single Value attribute. LoadFile reads it back from
            ' the first child of PicData and cuts it into six-character pieces.
            writerObj.WriteStartElement("N001")
            writerObj.WriteAttributeString("Value", resultString.ToString)
            writerObj.WriteEndElement()
            writerObj.WriteEndElement()

            ' Closes Config and then Controller, matching the two elements still open.
            writerObj.WriteEndElement()
            writerObj.WriteEndElement()
            writerObj.Flush()
            SaveFile = True
        End Using
    End Function

    ''' <summary>
    ''' 从xml文件中读取配置
    ''' </summary>
    ''' <param name="FileName">xml文件名</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        ' Nothing is changed in the shared configuration until the file has parsed and its ConName
        ' has been accepted.
        Dim xmlDoc As XmlDocument = New XmlDocument()
        ' With no resolver, the document is loaded without resolving external resources it refers
        ' to.
        xmlDoc.XmlResolver = Nothing
        Dim SingleNode As XmlNode
        ' Any exception in the steps below, such as a missing ConName or IFWriteContrPassword
        ' node, goes to the outer Catch and makes the load return False.
        Try
            xmlDoc.Load(FileName)                                       '加载XML文件

            SingleNode = xmlDoc.SelectSingleNode("//ConName")      '获取模块名称
            ' Both accepted names load as ACC4100A, so a file that names ACC4000 is read with this
            ' module's layout.
            If SingleNode.InnerText = "ACC4100A" Or SingleNode.InnerText = "ACC4000" Then
                ModName = "ACC4100A"
            Else
                Return False
            End If
            ' Set only once the file has been accepted; a rejected ConName returns before this
            ' line.
            ReadOrNot = True
            frmMain.Text = ModName + "  V" + Application.ProductVersion
            SingleNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Only the number 1 turns the option on; Val of any other text, including empty text,
            ' gives False.
            Define_ACC4100A.IFWriteContrPassword = IIf(Val(SingleNode.InnerText) = 1, True, False)


            ' Each section is found by its own name, so the order of these calls does not matter.
            ' A section missing from the file leaves its current values in place.
            LoadBigConfig(Define_ACC4100A.BigConfig_Timer, xmlDoc)
            LoadBigConfig(Define_ACC4100A.BigConfig_Engine, xmlDoc)
            LoadBigConfig(Define_ACC4100A.BigConfig_Module, xmlDoc)
            LoadBigConfig(Define_ACC4100A.BigConfig_Sensor, xmlDoc)
            LoadBigConfig(Define_ACC4100A.BigConfig_Input, xmlDoc)
            LoadBigConfig(Define_ACC4100A.BigConfig_Output, xmlDoc)
            LoadBigConfig(Define_ACC4100A.BigConfig_Maintenance, xmlDoc)
            LoadBigConfig(Define_ACC4100A.BigConfig_Maintain, xmlDoc)
            LoadBigConfig(Define_ACC4100A.BigConfig_Compressor, xmlDoc)
            ' Each label is read on its own: one missing from the file is set to an empty string,
            ' as a new file has it.
            Try
                Config_string.传感器5字符串 = ReadLabel(xmlDoc, "//Sensor1Str")
                Config_string.传感器6字符串 = ReadLabel(xmlDoc, "//Sensor2Str")
                Config_string.传感器7字符串 = ReadLabel(xmlDoc, "//Sensor3Str")
                Config_string.传感器8字符串 = ReadLabel(xmlDoc, "//Sensor4Str")

                Config_string.开关量输入口1显示字符串 = ReadLabel(xmlDoc, "//Input1Str")
                Config_string.开关量输入口2显示字符串 = ReadLabel(xmlDoc, "//Input2Str")
                Config_string.开关量输入口3显示字符串 = ReadLabel(xmlDoc, "//Input3Str")
                Config_string.开关量输入口4显示字符串 = ReadLabel(xmlDoc, "//Input4Str")
                Config_string.开关量输入口5显示字符串 = ReadLabel(xmlDoc, "//Input5Str")

                Config_string.维护8标签 = ReadLabel(xmlDoc, "//Maintain8Str")
                Config_string.维护9标签 = ReadLabel(xmlDoc, "//Maintain9Str")
                Config_string.维护10标签 = ReadLabel(xmlDoc, "//Maintain10Str")

            Catch ex As Exception

            End Try

            Dim i As Integer
            ' The old picture list is cleared whether or not the file has picture data, so a file
            ' without PicData leaves the list empty.
            PicDefine.ListPicDataStr.Clear()

            i = 0
            SingleNode = xmlDoc.SelectSingleNode("//PicData")
            Dim tmpStr As String = ""
            If SingleNode IsNot Nothing Then
                ' Takes the Value attribute of PicData's first child, which SaveFile names N001.
                tmpStr = SingleNode.ChildNodes(0).Attributes("Value").Value

            End If
            ' Stays False unless the whole bitmap is built below, so callers never see a
            ' half-drawn picture flagged as loaded.
            Common.isLoadPicture = False
            ' The picture is read only when the string is long enough. It is cut as 1056 six-digit
            ' hex values, which is 8 bands × 132 columns, or 6336 characters.
            If tmpStr.Length > 5000 Then

                ' Each six-character piece is parsed as hex. For example, "0000FF" gives 255.
                For i = 0 To 1055
                    PicDefine.ListPicDataStr.Add(CUInt("&H" & tmpStr.Substring(i * 6, 6)))
                Next

                ' The bitmap is 132 pixels wide and 64 high: 8 bands of 8 pixel rows each.
                Dim loadPic As New Bitmap(132, 64)
                Dim tmpBit As Byte
                Dim tmpMB As Integer

                tmpMB = 0
                ' Fills PicData band by band, so list index = i × 132 + j. For example, band 1,
                ' column 0 takes entry 132.
                For i = 0 To 7
                    For j As Integer = 0 To 131
                        PicDefine.PicData(i, j) = PicDefine.ListPicDataStr(tmpMB)
                        tmpMB = tmpMB + 1
                    Next
                Next
                Try
                    For i = 0 To 7
                        For j As Integer = 0 To 131
                            ' Bit n of the byte at band i and column j sets the pixel at x = j, y
                            ' = i × 8 + n; for example, band 2, bit 3 gives y = 19. BitDataN
                            ' decides whether that bit draws black or white.
                            For n As Integer = 0 To 7
                                tmpBit = PicDefine.PicData(i, j)
                                If Common_ACC4100A.BitDataN(tmpBit, n) Then
                                    loadPic.SetPixel(j, (i * 8 + n), System.Drawing.Color.Black)
                                Else
                                    loadPic.SetPixel(j, (i * 8 + n), System.Drawing.Color.White)
                                End If
                            Next
                        Next
                    Next


                    ' The same Bitmap instance is stored in both places.
                    Common.userPagePic = loadPic
                    PicDefine.userPagePic = loadPic
                    Common.isLoadPicture = True
                Catch ex As Exception

                End Try
            End If


            ' Set only after every section, label and picture step above has run; SaveFile clears
            ' it.
            Define_ACC4100A.ReadValueFlag = True
            ' Toggles fr's Enabled the same way SaveFile does, but now with ReadValueFlag True.
            fr.Enabled = False : fr.Enabled = True
            Return True
        Catch e As Exception
            Return False
        Finally
            ' Runs on success and failure alike.
            xmlDoc = Nothing
        End Try
    End Function
    ''' <summary>
    ''' 将xml小配置节点赋给大配置 
    ''' </summary>
    ''' <param name="BigCon">大配置</param>
    ''' <param name="xmlDoc">xmlDoc的实例</param>
    ''' <remarks></remarks>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim i As Integer = 0
        ' The "//" query returns the first element with this name anywhere in the document, not
        ' only inside Config.
        Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" + BigCon.Name)        '获取指定大配置
        Dim xmlSubNode As XmlNode
        If xmlNode Is Nothing Then Exit Sub                                     '添加判断条件，解决文件加载不完整时，软件闪退问题
        For Each xmlSubNode In xmlNode.ChildNodes
            ' A child without a Value attribute, or more children than ConfigList holds, raises an
            ' exception here. That exception reaches LoadFile's outer Catch, and the load returns
            ' False.
            BigCon.ConfigList(i).IndataValue = Val(xmlSubNode.Attributes("Value").Value)
            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Runs the base cycle first and then this controller's own cycle, on every call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        WorkMain_ACC4100A.Main_BigCycle()
    End Sub


End Class
