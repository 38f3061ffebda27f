' Adapts the shared NorleNix.Common shell to the ACC5100 controller: it builds the navigation
' tree, opens the settings page for the chosen node, and saves, loads and exports the controller's
' settings. Tree nodes carry the same fixed keys in every language, and TreeViewEvents switches on
' those keys to create one page at a time in the field fr, shown maximized inside Frm_MDI. The
' settings are ten BigConfig groups plus label strings in Config_string. SaveFile writes them to
' an indented .hgm XML file, LoadFile reads them back by group name and entry position, and
' ExportFile writes a readable .csv whose entry names come from matching enum types. Save and
' export clear ReadValueFlag and load sets it, each then disabling and re-enabling the open page
' in fr.
Imports System.Xml
Imports System.IO

Imports System.Windows.Forms

''' <summary>
''' Controller-specific overrides of the common shell. It keeps no fields of its own; the page, the
''' flags and the settings groups it touches are shared members it inherits or reaches from outside.
''' </summary>
Public Class ACC5100
    Inherits NorleNix.Common
    ''' <summary>
    ''' The given name serves as both the config name and the monitor name. SaveFile writes it to
    ''' the file's Info block and ExportFile writes it to the first CSV row.
    ''' </summary>
    Public Sub New(ByVal _Name As String)
        ContrConfigName = _Name
        ContrMonitorName = ContrConfigName
        ' Resets the module's settings to their initial values each time an instance is built,
        ' before any file is loaded.
        InitValue_ACC5100.SetInitvalue()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch. The three language branches add the same node keys in the
    ''' same order and differ only in the displayed text, so TreeViewEvents, which switches on Name,
    ''' works in any language. The Nodes("Config") style lookups resolve a parent by the key it was
    ''' added with, so a parent must be added before its children.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        ' The two Chinese languages get their own branches. Every other language value, English
        ' included, falls to Case Else.
        Select Case NorleNix.Common.Language

            Case (NorleNix.Common._Language.简体中文)
                ' Twelve group nodes under Config. Engine, Sensor, Output, Alt and Maintenance get
                ' children below; the rest open a page directly.
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("AirCompressor", "空压机设置")
                    .Add("Sensor", "传感器设置")
                    .Add("Input", "输入口设置")
                    .Add("Output", "输出口设置")
                    .Add("Alt", "选择性配置")
                    .Add("Maintenance", "维护设置")
                    .Add("ECUinfoDisplay", "ECU信息显示设置")
                    .Add("UserParameters", "用户参数设置")
                    .Add("Yun", "云设置")
                End With

                ' The Engine children are looked up through the Engine key added just above, so
                ' these blocks must follow the group block.
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "发动机选项")
                    .Add("EngineBat", "发动机电池电压")
                    .Add("EngineSpend", "发动机转速")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    ' Six flexible sensors here map to pages with Tag 0 through 5 in
                    ' TreeViewEvents, so "Flexible Sensor 1" is index 0.
                    .Add("Flexible Sensor 1", "可编程传感器1")
                    .Add("Flexible Sensor 2", "可编程传感器2")
                    .Add("Flexible Sensor 3", "可编程传感器3")
                    .Add("Flexible Sensor 4", "可编程传感器4")
                    .Add("Flexible Sensor 5", "可编程传感器5")
                    .Add("Flexible Sensor 6", "可编程传感器6")
                    .Add("TempCorrelate", "发动机温度关联设置")
                    .Add("PressureCorrelate", "发动机油压关联设置")
                    .Add("ExhaustTempCorrelate", "排气温度显示关联设置")
                    .Add("FuelLevelCorrelate", "燃油位关联设置")
                    .Add("DischargePressure", "排气压力关联设置")
                    .Add("ScrewOil", "螺杆油冷却器控制")
                    .Add("OilDiffP", "油分压差设置")
                    .Add("RDCorrelate", "容调压力关联设置")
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
                    ' Ten maintenance items, whose pages receive Tag 1 through 10, one-based
                    ' unlike the sensor and alternative config indices.
                    .Add("Maintenance1", "油滤器维护设置")
                    .Add("Maintenance2", "油分器维护设置")
                    .Add("Maintenance3", "空滤维护设置")
                    .Add("Maintenance4", "润滑油维护设置")
                    .Add("Maintenance5", "发动机机滤维护设置")
                    .Add("Maintenance6", "发动机油滤维护设置")
                    .Add("Maintenance7", "发动机润滑油维护设置")
                    .Add("Maintenance8", "维护设置8")
                    .Add("Maintenance9", "维护设置9")
                    .Add("Maintenance10", "维护设置10")
                End With


                ' Monitor and Adjust are further roots next to Config. Only the Config root is
                ' expanded at the end of this sub.
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "发动机状态")
                    .Add("Event Log and Module Info", "历史记录及模块信息")
                End With

                TV.Nodes.Add("Adjust", "模块校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                    .Add("DataAdjust", "校准数据")
                End With

            ' Same keys and structure as the branch above, with traditional-character captions.
            Case (NorleNix.Common._Language.繁体中文)
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("AirCompressor", "空壓機設置")
                    .Add("Sensor", "傳感器設置")
                    .Add("Input", "輸入口設置")
                    .Add("Output", "輸出口設置")
                    .Add("Alt", "選擇性配置")
                    .Add("Maintenance", "維護設置")
                    .Add("ECUinfoDisplay", "ECU信息顯示設置")
                    .Add("UserParameters", "用戶參數設置")
                    .Add("Yun", "雲設置")
                End With

                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "發動機選項")
                    .Add("EngineBat", "發動機電池電壓")
                    .Add("EngineSpend", "發動機轉速")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("Flexible Sensor 1", "可編程傳感器1")
                    .Add("Flexible Sensor 2", "可編程傳感器2")
                    .Add("Flexible Sensor 3", "可編程傳感器3")
                    .Add("Flexible Sensor 4", "可編程傳感器4")
                    .Add("Flexible Sensor 5", "可編程傳感器5")
                    .Add("Flexible Sensor 6", "可編程傳感器6")
                    .Add("TempCorrelate", "發動機溫度關聯設置")
                    .Add("PressureCorrelate", "發動機油壓關聯設置")
                    .Add("ExhaustTempCorrelate", "排氣溫度顯示關聯設置")
                    .Add("FuelLevelCorrelate", "燃油位關聯設置")
                    .Add("DischargePressure", "排氣壓力關聯設置")
                    .Add("ScrewOil", "螺杆油冷卻器控制")
                    .Add("OilDiffP", "油分壓差設置")
                    .Add("RDCorrelate", "容調壓力關聯設置")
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
                    .Add("Maintenance8", "維護設置8")
                    .Add("Maintenance9", "維護設置9")
                    .Add("Maintenance10", "維護設置10")
                End With

                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "發動機狀態")
                    .Add("Event Log and Module Info", "歷史記錄及模塊信息")
                End With


                TV.Nodes.Add("Adjust", "模塊校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                    .Add("DataAdjust", "校準數據")
                End With


            ' English captions. Some keys differ from their captions, for example
            ' "DischargePressure" shown as "ExhaustPress Correlate", so the key, not the text, is
            ' what the pages depend on.
            Case Else
                TV.Nodes.Add("Config", "Module Config")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Set")
                    .Add("Timer", "Timers Set")
                    .Add("Engine", "Engine Set")
                    .Add("AirCompressor", "AirCompressor Set")
                    .Add("Sensor", "Sensor Set")
                    .Add("Input", "Digital Inputs Set")
                    .Add("Output", "Relay Outputs Set")
                    .Add("Alt", "Alt. Config Set")
                    .Add("Maintenance", "Maintenance Set")
                    .Add("ECUinfoDisplay", "ECU Info Display Set")
                    .Add("UserParameters", "User parameters")
                    .Add("Yun", "Cloud")
                End With

                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "Engine Options")
                    .Add("EngineBat", "Engine Battery Voltage")
                    .Add("EngineSpend", "Engine Speed ")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("Flexible Sensor 1", "Flexible Sensor 1")
                    .Add("Flexible Sensor 2", "Flexible Sensor 2")
                    .Add("Flexible Sensor 3", "Flexible Sensor 3")
                    .Add("Flexible Sensor 4", "Flexible Sensor 4")
                    .Add("Flexible Sensor 5", "Flexible Sensor 5")
                    .Add("Flexible Sensor 6", "Flexible Sensor 6")
                    .Add("TempCorrelate", "Engine Temp Correlate")
                    .Add("PressureCorrelate", "Engine OP Correlate")
                    .Add("ExhaustTempCorrelate", "ExhaustTemp Correlate")
                    .Add("FuelLevelCorrelate", "FuelLevel Correlate")
                    .Add("DischargePressure", "ExhaustPress Correlate")
                    .Add("ScrewOil", "ScrewOil Cooler Set")
                    .Add("OilDiffP", "Oil Partial Press Set")
                    .Add("RDCorrelate", "CapacityAdj.PressCorr")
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
                    .Add("Maintenance4", "Lubricant Set")
                    .Add("Maintenance5", "Engine Oil Filter Set")
                    .Add("Maintenance6", "Fuel Filter Set")
                    .Add("Maintenance7", "EngineLubricant Set")
                    .Add("Maintenance8", "Maintenance 8 Set")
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
                    .Add("DataAdjust", "Calibration Data")
                End With
                If (TV.Nodes("Adjust").Nodes(0).Name = " ") Then
                    With TV.Nodes("Adjust").Nodes
                        .Add("TimeAdjust", "Date/Time and Accumulation")
                    End With
                End If
        End Select


        ' Nodes(0) is the Config root in every branch, because it is always added first.
        TV.Nodes(0).Expand()
        ' Selects the Config root by code. Setting SelectedNode raises the TreeView's AfterSelect
        ' event for that node.
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' Opens the page for the selected node. The previous page is closed first, a new form is
    ''' chosen by the node key, and some pages get an index in Tag for the instance they edit. The
    ''' form is then attached to Frm_MDI maximized. Group nodes open the page of their first child:
    ''' "Sensor" behaves as "Flexible Sensor 1", "Maintenance" as "Maintenance1".
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Only one page is open at a time. Closing here releases the old page before fr is
        ' overwritten below.
        If fr IsNot Nothing Then
            fr.Close()
        End If
        ' The header label shows the node's caption in the current language.
        TopLable.Text = e.Node.Text
        ' Matches on Name, the language-independent key set in LoadTree. Adding a tree node needs
        ' a matching case here, using the exact key, spaces included.
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Frm_Module()
            Case "Timer"
                fr = New Frm_StateDelay()
            Case "Engine", "EngineSet"
                fr = New Frm_Engine()
            Case "EngineBat"
                fr = New Frm_Volt()
            Case "EngineSpend"
                fr = New Frm_Engine_Speed()
            Case "AirCompressor"
                fr = New Frm_AirCompressor()
            ' Every flexible sensor uses one form class, and Tag carries a zero-based index. For
            ' example, "Flexible Sensor 4" sets Tag 3.
            Case "Sensor", "Flexible Sensor 1"
                fr = New Frm_Sensor_5_8()
                ' Tag is set after construction, so the page can read it only once it loads or is
                ' shown, not in its constructor.
                fr.Tag = 0
            Case "Flexible Sensor 2"
                fr = New Frm_Sensor_5_8()
                fr.Tag = 1
            Case "Flexible Sensor 3"
                fr = New Frm_Sensor_5_8()
                fr.Tag = 2
            Case "Flexible Sensor 4"
                fr = New Frm_Sensor_5_8()
                fr.Tag = 3
            Case "Flexible Sensor 5"
                fr = New Frm_Sensor_5_8()
                fr.Tag = 4
            Case "Flexible Sensor 6"
                fr = New Frm_Sensor_5_8()
                fr.Tag = 5
            Case "TempCorrelate"
                fr = New Frm_Sensor_9TempCorrelate
            Case "PressureCorrelate"
                fr = New Frm_10EngineOPCorrelate
            Case "ExhaustTempCorrelate"
                fr = New Frm_11ExhaustTempCorrelate
            Case "FuelLevelCorrelate"
                fr = New Frm_12FuelLevelCorrelate
            Case "DischargePressure"
                fr = New Frm_13DischargePressure
            Case "OilDiffP"
                fr = New Frm_13OilDiffP
            Case "ScrewOil"
                fr = New Screw_Oil_Cooler
            Case "RDCorrelate"
                fr = New Frm_RDCorrelate
            Case "Input"
                fr = New Frm_Input()
            Case "Output", "Relay Outputs"
                fr = New Frm_Output()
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
            ' Alternative configs share Frm_Alt with a zero-based Tag of 0 to 2. The "Alt" group
            ' node opens config 1.
            Case "Alt1", "Alt"
                fr = New Frm_Alt
                fr.Tag = 0
            Case "Alt2"
                fr = New Frm_Alt
                fr.Tag = 1
            Case "Alt3"
                fr = New Frm_Alt
                fr.Tag = 2
            ' Maintenance pages use a one-based Tag. For example, "Maintenance7" sets Tag 7, so
            ' the maintenance page counts from 1, not 0.
            Case "Maintenance1", "Maintenance"
                fr = New Frm_Maintain()
                fr.Tag = 1
            Case "Maintenance2"
                fr = New Frm_Maintain()
                fr.Tag = 2
            Case "Maintenance3"
                fr = New Frm_Maintain()
                fr.Tag = 3
            Case "Maintenance4"
                fr = New Frm_Maintain()
                fr.Tag = 4
            Case "Maintenance5"
                fr = New Frm_Maintain()
                fr.Tag = 5
            Case "Maintenance6"
                fr = New Frm_Maintain()
                fr.Tag = 6
            Case "Maintenance7"
                fr = New Frm_Maintain()
                fr.Tag = 7
            Case "Maintenance8"
                fr = New Frm_Maintain()
                fr.Tag = 8
            Case "Maintenance9"
                fr = New Frm_Maintain()
                fr.Tag = 9
            Case "Maintenance10"
                fr = New Frm_Maintain()
                fr.Tag = 10
            Case "Monitor", "Engine Status"
                fr = New Frm_GensState()
            Case "Event Log and Module Info"
                fr = New Frm_Event()
            Case "Adjust", "TimeAdjust"
                fr = New Frm_Calibrate_DateTime()
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent()
            Case "ECUinfoDisplay"
                fr = New ECUinfoDisplay()
            Case "UserParameters"
                fr = New Frm_UserConfig()
            ' The cloud page is the only one behind a password check. It opens straight away when
            ' ContrLockPassword equals SoftLockPassword, and otherwise only after the InPW dialog
            ' returns OK.
            Case ("Yun")
                If (ContrLockPassword <> SoftLockPassword) Then
                    Dim pw As New InPW()
                    ' The password dialog is handed Tag 65535 before it is shown modally.
                    pw.Tag = 65535
                    If pw.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        fr = New Frm_Cat()
                    Else
                        ' Leaves the sub without showing any page when the dialog is cancelled.
                        ' The page closed at the top stays closed, and no new page replaces it.
                        Exit Sub
                    End If
                Else
                    fr = New Frm_Cat()
                End If

        End Select
        If fr Is Nothing Then Exit Sub
        ' The page caption matches the tree caption. AutoScroll lets a page larger than the MDI
        ' client area be scrolled instead of clipped.
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        ' Not auto-sized: under Mono an auto-sized maximized MDI child lays itself out without end.
        ' The page becomes a maximized child of Frm_MDI with no control box. It can only be left
        ' by picking another node, which closes it at the top of this sub.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' Writes all settings to an XML file. Returns True only when the whole document has been
    ''' written and flushed. A name shorter than 5 characters or without a .hgm ending gives the
    ''' default False, and no file is touched. Exceptions from XmlWriter are not caught here and
    ''' reach the caller.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim Value As Integer = 0
        Dim copy As Boolean = False
        ' The shortest accepted name is five characters, such as "a.hgm", which still leaves one
        ' character before the extension.
        If Len(FileName) < 5 Then
            Exit Function
        End If
        ' Takes the last four characters and compares them in lower case. For "Plant.HGM", Len is
        ' 9, so Mid starts at 6 and returns ".HGM", which lowers to ".hgm" and passes.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Exit Function
        End If
        ' Clears ReadValueFlag before flipping the open page's Enabled state, so whatever the page
        ' does on that change runs with the flag already False. fr is used without a check, so a
        ' page must already be open.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        Dim settings As New XmlWriterSettings()
        settings.Indent = True
        ' Using disposes the writer even if a write throws, releasing the file. XmlWriter.Create
        ' overwrites an existing file of that name.
        Using writer As XmlWriter = XmlWriter.Create(FileName, settings)

            ' Layout: Controller holds Info (version, config name, password flag) and Config.
            ' Config holds one element per settings group plus Strs with every label.
            writer.WriteStartElement("Controller")

            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            ' The Boolean is stored as 1 or 0. LoadFile treats only a value of 1 as True.
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))

            writer.WriteEndElement()

            writer.WriteStartElement("Config")

            ' Each group is written under its BigConfig.Name. LoadFile finds the group by that
            ' name, so renaming a group makes older files skip it on load, and the group keeps its
            ' current values.
            writer.WriteStartElement(BigConfig_Module.Name)
            Value = 0
            For Each Conf As Config In BigConfig_Module.ConfigList
                Value += 1
                ' Entries are named N0001, N0002 and so on, in list order. LoadFile ignores these
                ' names and assigns values by position, so the order of ConfigList is the file
                ' format. The 4-digit pattern still works past 9999 but widens the name.
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Timer.Name)
            Value = 0
            For Each Conf As Config In BigConfig_Timer.ConfigList
                Value += 1
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Engine.Name)
            Value = 0
            For Each Conf As Config In BigConfig_Engine.ConfigList
                Value += 1
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement(BigConfig_Sensor.Name)
            Value = 0
            For Each Conf As Config In BigConfig_Sensor.ConfigList
                Value += 1
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement(BigConfig_Input.Name)
            Value = 0
            For Each Conf As Config In BigConfig_Input.ConfigList
                Value += 1
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement(BigConfig_Output.Name)
            Value = 0
            For Each Conf As Config In BigConfig_Output.ConfigList
                Value += 1
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement(BigConfig_AltConfig.Name)
            Value = 0
            For Each Conf As Config In BigConfig_AltConfig.ConfigList
                Value += 1
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement(BigConfig_Maintain.Name)
            Value = 0
            For Each Conf As Config In BigConfig_Maintain.ConfigList
                Value += 1
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            ' The ten groups are saved in this order. LoadFile reads them by name in a different
            ' order, which is harmless because each group is looked up on its own.
            writer.WriteStartElement(BigConfig_Compressor.Name)
            Value = 0
            For Each Conf As Config In BigConfig_Compressor.ConfigList
                Value += 1
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement(BigConfig_RDCurve.Name)
            Value = 0
            For Each Conf As Config In BigConfig_RDCurve.ConfigList
                Value += 1
                writer.WriteStartElement("N" & Format(Value, "0000"))
                writer.WriteAttributeString("Value", Conf.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            ' Strs sits inside Config and holds every label as a Value attribute. The element
            ' names count sensors from 1, while the Config_string fields they come from are
            ' numbered 5 to 10.
            writer.WriteStartElement("Strs")

            writer.WriteStartElement("Sensor1Str")
            writer.WriteAttributeString("Value", Config_string.传感器5字符串)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor2Str")
            writer.WriteAttributeString("Value", Config_string.传感器6字符串)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor3Str")
            writer.WriteAttributeString("Value", Config_string.传感器7字符串)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor4Str")
            writer.WriteAttributeString("Value", Config_string.传感器8字符串)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor5Str")
            writer.WriteAttributeString("Value", Config_string.传感器9字符串)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor6Str")
            writer.WriteAttributeString("Value", Config_string.传感器10字符串)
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

            writer.WriteStartElement("Maintain1Str")
            writer.WriteAttributeString("Value", Config_string.维护1标签)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain2Str")
            writer.WriteAttributeString("Value", Config_string.维护2标签)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain3Str")
            writer.WriteAttributeString("Value", Config_string.维护3标签)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain4Str")
            writer.WriteAttributeString("Value", Config_string.维护4标签)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain5Str")
            writer.WriteAttributeString("Value", Config_string.维护5标签)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain6Str")
            writer.WriteAttributeString("Value", Config_string.维护6标签)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain7Str")
            writer.WriteAttributeString("Value", Config_string.维护7标签)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain8Str")
            writer.WriteAttributeString("Value", Config_string.维护8标签)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain9Str")
            writer.WriteAttributeString("Value", Config_string.维护9标签)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain10Str")
            writer.WriteAttributeString("Value", Config_string.维护10标签)
            writer.WriteEndElement()

            ' This Module element shares its name with other elements LoadFile might search for,
            ' which is why LoadFile reads it through the narrower path //Strs/Module.
            writer.WriteStartElement("Module")
            writer.WriteAttributeString("Value", Config_string.控制器描述)
            writer.WriteEndElement()

            ' The _Other set repeats every label a second time in its own elements. ExportFile
            ' does not write these, only SaveFile does.
            writer.WriteStartElement("Sensor1Str_Other")
            writer.WriteAttributeString("Value", Config_string.传感器5字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor2Str_Other")
            writer.WriteAttributeString("Value", Config_string.传感器6字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor3Str_Other")
            writer.WriteAttributeString("Value", Config_string.传感器7字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor4Str_Other")
            writer.WriteAttributeString("Value", Config_string.传感器8字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor5Str_Other")
            writer.WriteAttributeString("Value", Config_string.传感器9字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Sensor6Str_Other")
            writer.WriteAttributeString("Value", Config_string.传感器10字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Input1Str_Other")
            writer.WriteAttributeString("Value", Config_string.开关量输入口1显示字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Input2Str_Other")
            writer.WriteAttributeString("Value", Config_string.开关量输入口2显示字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Input3Str_Other")
            writer.WriteAttributeString("Value", Config_string.开关量输入口3显示字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Input4Str_Other")
            writer.WriteAttributeString("Value", Config_string.开关量输入口4显示字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Input5Str_Other")
            writer.WriteAttributeString("Value", Config_string.开关量输入口5显示字符串_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain1Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护1标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain2Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护2标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain3Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护3标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain4Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护4标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain5Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护5标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain6Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护6标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain7Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护7标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain8Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护8标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain9Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护9标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Maintain10Str_Other")
            writer.WriteAttributeString("Value", Config_string.维护10标签_Other)
            writer.WriteEndElement()

            writer.WriteStartElement("Module_Other")
            writer.WriteAttributeString("Value", Config_string.控制器描述_Other)
            writer.WriteEndElement()

            writer.WriteEndElement()

            ' Closes Config here and Controller on the next line. Strs was closed just above. Each
            ' close pairs with one of the WriteStartElement calls at the top.
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.Flush()
            ' Reached only after every element and the flush succeed. The writer is then disposed
            ' by End Using before the True is returned.
            copy = True
        End Using
        Return copy
    End Function

    ''' <summary>
    ''' Loads a .hgm file written by SaveFile. The file must name this controller, the settings
    ''' groups are filled in by name, and then the labels are read. Any failure before the labels
    ''' returns False, but the groups already assigned by then keep their new values, since nothing
    ''' is rolled back. The extension is not checked here.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument()
        ' With no resolver, the document's DTD or external entity references are not fetched while
        ' loading.
        xmlDoc.XmlResolver = Nothing
        Try
            Dim Conf As XmlNode
            xmlDoc.Load(FileName)
            ' "//" matches the first ConName element anywhere in the document. If there is none,
            ' Conf is Nothing, the InnerText access throws, and the outer Catch returns False.
            Conf = xmlDoc.SelectSingleNode("//ConName")
            ' Only files saved under the exact config name "ACC5100" are accepted, compared
            ' case-sensitively. A file for another controller returns False before any setting is
            ' changed.
            If Conf.InnerText = "ACC5100" Then
                ModName = "ACC5100"
            Else
                Return False
            End If

            ' ReadOrNot and the window title are set before the remaining reads. If a later step
            ' throws, they keep these values even though the function returns False.
            ReadOrNot = True
            frmMain.Text = ModName + "  V" & Application.ProductVersion
            Conf = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val reads the leading number of the text, so "1" gives True and anything else,
            ' including an empty string, gives False. A missing element throws and returns False
            ' through the outer Catch.
            IFWriteContrPassword = IIf(Val(Conf.InnerText) = 1, True, False)
            ' Groups missing from the file are skipped by LoadBigConfig and keep their current
            ' values. A bad entry throws, which stops here and leaves the groups after it
            ' unchanged.
            LoadBigConfig(BigConfig_Timer, xmlDoc)
            LoadBigConfig(BigConfig_Engine, xmlDoc)
            LoadBigConfig(BigConfig_Module, xmlDoc)
            LoadBigConfig(BigConfig_Sensor, xmlDoc)
            LoadBigConfig(BigConfig_Input, xmlDoc)
            LoadBigConfig(BigConfig_Output, xmlDoc)
            LoadBigConfig(BigConfig_AltConfig, xmlDoc)
            LoadBigConfig(BigConfig_Maintain, xmlDoc)
            LoadBigConfig(BigConfig_Compressor, xmlDoc)
            LoadBigConfig(BigConfig_RDCurve, xmlDoc)
            ' Labels are optional. Each is read on its own: one missing from the file is set to an
            ' empty string, as a new file has it. The settings already loaded still count, and the
            ' function can still return True.
            Try
                Config_string.传感器5字符串 = ReadLabel(xmlDoc, "//Sensor1Str")
                Config_string.传感器6字符串 = ReadLabel(xmlDoc, "//Sensor2Str")
                Config_string.传感器7字符串 = ReadLabel(xmlDoc, "//Sensor3Str")
                Config_string.传感器8字符串 = ReadLabel(xmlDoc, "//Sensor4Str")
                Config_string.传感器9字符串 = ReadLabel(xmlDoc, "//Sensor5Str")
                Config_string.传感器10字符串 = ReadLabel(xmlDoc, "//Sensor6Str")
                Config_string.开关量输入口1显示字符串 = ReadLabel(xmlDoc, "//Input1Str")
                Config_string.开关量输入口2显示字符串 = ReadLabel(xmlDoc, "//Input2Str")
                Config_string.开关量输入口3显示字符串 = ReadLabel(xmlDoc, "//Input3Str")
                Config_string.开关量输入口4显示字符串 = ReadLabel(xmlDoc, "//Input4Str")
                Config_string.开关量输入口5显示字符串 = ReadLabel(xmlDoc, "//Input5Str")
                Config_string.维护1标签 = ReadLabel(xmlDoc, "//Maintain1Str")
                Config_string.维护2标签 = ReadLabel(xmlDoc, "//Maintain2Str")
                Config_string.维护3标签 = ReadLabel(xmlDoc, "//Maintain3Str")
                Config_string.维护4标签 = ReadLabel(xmlDoc, "//Maintain4Str")
                Config_string.维护5标签 = ReadLabel(xmlDoc, "//Maintain5Str")
                Config_string.维护6标签 = ReadLabel(xmlDoc, "//Maintain6Str")
                Config_string.维护7标签 = ReadLabel(xmlDoc, "//Maintain7Str")
                Config_string.维护8标签 = ReadLabel(xmlDoc, "//Maintain8Str")
                Config_string.维护9标签 = ReadLabel(xmlDoc, "//Maintain9Str")
                Config_string.维护10标签 = ReadLabel(xmlDoc, "//Maintain10Str")
                Config_string.控制器描述 = ReadLabel(xmlDoc, "//Strs/Module")

                Config_string.传感器5字符串_Other = ReadLabel(xmlDoc, "//Sensor1Str_Other")
                Config_string.传感器6字符串_Other = ReadLabel(xmlDoc, "//Sensor2Str_Other")
                Config_string.传感器7字符串_Other = ReadLabel(xmlDoc, "//Sensor3Str_Other")
                Config_string.传感器8字符串_Other = ReadLabel(xmlDoc, "//Sensor4Str_Other")
                Config_string.传感器9字符串_Other = ReadLabel(xmlDoc, "//Sensor5Str_Other")
                Config_string.传感器10字符串_Other = ReadLabel(xmlDoc, "//Sensor6Str_Other")
                Config_string.开关量输入口1显示字符串_Other = ReadLabel(xmlDoc, "//Input1Str_Other")
                Config_string.开关量输入口2显示字符串_Other = ReadLabel(xmlDoc, "//Input2Str_Other")
                Config_string.开关量输入口3显示字符串_Other = ReadLabel(xmlDoc, "//Input3Str_Other")
                Config_string.开关量输入口4显示字符串_Other = ReadLabel(xmlDoc, "//Input4Str_Other")
                Config_string.开关量输入口5显示字符串_Other = ReadLabel(xmlDoc, "//Input5Str_Other")
                Config_string.维护1标签_Other = ReadLabel(xmlDoc, "//Maintain1Str_Other")
                Config_string.维护2标签_Other = ReadLabel(xmlDoc, "//Maintain2Str_Other")
                Config_string.维护3标签_Other = ReadLabel(xmlDoc, "//Maintain3Str_Other")
                Config_string.维护4标签_Other = ReadLabel(xmlDoc, "//Maintain4Str_Other")
                Config_string.维护5标签_Other = ReadLabel(xmlDoc, "//Maintain5Str_Other")
                Config_string.维护6标签_Other = ReadLabel(xmlDoc, "//Maintain6Str_Other")
                Config_string.维护7标签_Other = ReadLabel(xmlDoc, "//Maintain7Str_Other")
                Config_string.维护8标签_Other = ReadLabel(xmlDoc, "//Maintain8Str_Other")
                Config_string.维护9标签_Other = ReadLabel(xmlDoc, "//Maintain9Str_Other")
                Config_string.维护10标签_Other = ReadLabel(xmlDoc, "//Maintain10Str_Other")
                Config_string.控制器描述_Other = ReadLabel(xmlDoc, "//Module_Other")
            Catch ex As Exception

            End Try

            ' Sets ReadValueFlag before flipping the open page's Enabled state, the opposite of
            ' SaveFile and ExportFile, which clear it. As there, fr must refer to an open page.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True

            Return True
        Catch ex As Exception
            ' Covers an unreadable or malformed file, a missing ConName or IFWriteContrPassword
            ' element, and any bad group entry.
            Return False
        Finally
            ' Runs on every path, including both Return statements.
            xmlDoc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies one group's values from the file into BigCon.ConfigList by position: the first child
    ''' element goes to index 0, the second to index 1, whatever the children are named. The group
    ''' element is found by BigCon.Name. If it is absent, nothing changes.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim Value As Integer = 0
        Dim Conf As XmlNode
        ' The search covers the whole document and takes the first element of that name in
        ' document order, wherever it sits.
        Dim xmlnodes As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If xmlnodes Is Nothing Then
            Exit Sub
        End If
        ' ChildNodes also holds comment or text nodes if the file contains them, and those count
        ' as positions too.
        For Each Conf In xmlnodes.ChildNodes
            ' Val reads the leading number, with non-numeric text giving 0. CUShort accepts 0 to
            ' 65535 after rounding. A negative or larger value throws OverflowException, and a
            ' child without a Value attribute throws as well. Either one ends LoadFile with False.
            BigCon.ConfigList(Value).IndataValue = CUShort(Val(Conf.Attributes("Value").Value))
            Value += 1
        Next
    End Sub


    ''' <summary>
    ''' Writes the settings as a readable CSV: a header with name and version, then one block per
    ''' group with a numbered entry name, the enum member name and the value, then the primary
    ''' labels. Returns True once the file is written. A name shorter than 5 characters or without a
    ''' .csv ending returns the default False, and any exception returns False.
    ''' </summary>
    Public Overrides Function ExportFile(ByVal FileName As String) As Boolean
        Try
            Dim ConfigValue As Integer = 0
            Dim BigConList As List(Of BigConfig) = New List(Of BigConfig)

            ' Same checks as in SaveFile, using the .csv extension. These exits return before the
            ' file is created.
            If Len(FileName) < 5 Then
                Exit Function
            End If
            If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".csv" Then
                Exit Function
            End If
            ' Same ReadValueFlag clear and Enabled flip on the open page as in SaveFile, with the
            ' same need for fr to be set.
            ReadValueFlag = False
            fr.Enabled = False
            fr.Enabled = True

            ' This list and EnumTypeList below must stay in the same order. Entry i of this list
            ' is named from enum type i, so a group added to one list needs its enum added at the
            ' same position in the other.
            BigConList.Add(BigConfig_Module)
            BigConList.Add(BigConfig_Timer)
            BigConList.Add(BigConfig_Engine)
            BigConList.Add(BigConfig_Sensor)
            BigConList.Add(BigConfig_Input)
            BigConList.Add(BigConfig_Output)
            BigConList.Add(BigConfig_AltConfig)
            BigConList.Add(BigConfig_Maintain)
            BigConList.Add(BigConfig_Compressor)
            BigConList.Add(BigConfig_RDCurve)

            ' Each enum type lists the entry names of the group at the same index. For example,
            ' BigConfig_Engine at index 2 pairs with Config_Engine.
            Dim EnumTypeList As List(Of Type) = New List(Of Type)

            EnumTypeList.Add(GetType(Config_Module))
            EnumTypeList.Add(GetType(Config_Timer))
            EnumTypeList.Add(GetType(Config_Engine))
            EnumTypeList.Add(GetType(Config_Sensor))
            EnumTypeList.Add(GetType(Config_Input))
            EnumTypeList.Add(GetType(Config_Output))
            EnumTypeList.Add(GetType(Config_AltConfig))
            EnumTypeList.Add(GetType(Config_Maintain))
            EnumTypeList.Add(GetType(Config_Compressor))
            EnumTypeList.Add(GetType(Config_RDCurve))

            Dim mEnumType As Type = Nothing

            ' False overwrites any existing file. Encoding.Default is the runtime's default text
            ' encoding, which decides how the Chinese header and label text is stored.
            Using sw As StreamWriter = New StreamWriter(FileName, False, System.Text.Encoding.Default)
                Dim v1 As String = ""
                Dim v2 As String = ""

                v1 = "ConName," + ContrConfigName
                sw.WriteLine(v1)
                v1 = "Version," + Application.ProductVersion
                sw.WriteLine(v1)
                sw.WriteLine()

                For Each BigCon As BigConfig In BigConList
                    ' Each group block starts with its own header row of serial number, config
                    ' name and config value, and ends with a blank line.
                    sw.WriteLine("序号,配置名称,配置值")
                    ConfigValue = 0
                    ' Finds the group's position in BigConList and takes the enum type at that
                    ' position. With each group added once, the last index is its only index.
                    mEnumType = EnumTypeList.Item(BigConList.LastIndexOf(BigCon))
                    For Each Conf As Config In BigCon.ConfigList

                        ConfigValue += 1
                        ' A row is group name plus 4-digit entry number, then the enum name, then
                        ' the value. Entry 3 of a group named "Engine" is written as "Engine0003",
                        ' with the enum member of value 2. If the enum has no member with that
                        ' value, GetName returns Nothing and the name column is left empty.
                        sw.WriteLine(BigCon.Name & Format(ConfigValue, "0000") & "," & [Enum].GetName(mEnumType, ConfigValue - 1) & "," & Conf.IndataValue)
                    Next
                    sw.WriteLine()
                Next

                ' Only the primary sensor, input and maintenance labels are exported. The
                ' controller description and the _Other labels appear only in the .hgm file.
                sw.WriteLine("自定义字符串")
                sw.WriteLine("传感器1字符串," + Config_string.传感器5字符串)
                sw.WriteLine("传感器2字符串," + Config_string.传感器6字符串)
                sw.WriteLine("传感器3字符串," + Config_string.传感器7字符串)
                sw.WriteLine("传感器4字符串," + Config_string.传感器8字符串)
                sw.WriteLine("传感器5字符串," + Config_string.传感器9字符串)
                sw.WriteLine("传感器6字符串," + Config_string.传感器10字符串)
                sw.WriteLine("输入口1字符串," + Config_string.开关量输入口1显示字符串)
                sw.WriteLine("输入口2字符串," + Config_string.开关量输入口2显示字符串)
                sw.WriteLine("输入口3字符串," + Config_string.开关量输入口3显示字符串)
                sw.WriteLine("输入口4字符串," + Config_string.开关量输入口4显示字符串)
                sw.WriteLine("输入口5字符串," + Config_string.开关量输入口5显示字符串)
                sw.WriteLine("维护标签1字符串," + Config_string.维护1标签)
                sw.WriteLine("维护标签2字符串," + Config_string.维护2标签)
                sw.WriteLine("维护标签3字符串," + Config_string.维护3标签)
                sw.WriteLine("维护标签4字符串," + Config_string.维护4标签)
                sw.WriteLine("维护标签5字符串," + Config_string.维护5标签)
                sw.WriteLine("维护标签6字符串," + Config_string.维护6标签)
                sw.WriteLine("维护标签7字符串," + Config_string.维护7标签)
                sw.WriteLine("维护标签8字符串," + Config_string.维护8标签)
                sw.WriteLine("维护标签9字符串," + Config_string.维护9标签)
                sw.WriteLine("维护标签10字符串," + Config_string.维护10标签)

                ' Returning inside Using disposes the StreamWriter first, so the file is flushed
                ' and closed before the caller sees True.
                Return True

            End Using


        Catch ex As Exception
            ' Any I/O or formatting failure ends as False. Rows already written stay in the file.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Periodic work for this controller: the common cycle runs first, then the ACC5100-specific
    ''' cycle.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        ' The base cycle runs before WorkMain_ACC5100.Main_BigCycle, so the module cycle sees
        ' whatever the shared cycle has just updated.
        MyBase.Main_Cycle()
        WorkMain_ACC5100.Main_BigCycle()
    End Sub

End Class
