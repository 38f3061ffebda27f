' Builds the navigation tree for a controller configuration, opens an editing page for each
' selected node, and saves or loads the whole configuration as an indented XML file with the .hgm
' extension. LoadTree gives each node a fixed key, and TreeViewEvents maps those keys to page
' forms, setting a Tag where one form serves several channels. The node texts change with
' Language, but the keys never do. SaveFile and LoadFile move the shared Define_ACC7201_MITARO
' lists, label strings and start picture to and from that file. Both set ReadValueFlag and then
' toggle fr.Enabled, so the open page's EnabledChanged handling runs at that point. Main_Cycle
' runs the base cycle and then the model's own step.
Imports System.Xml
Imports NorleNix

''' <summary>
''' Model class built on NorleNix.Common. It supplies the settings tree, the page for each node,
''' file save and load, and the cycle step.
''' </summary>
Public Class ACC7201_MITARO
    Inherits NorleNix.Common

    ''' <summary>
    ''' Sets the config name and the monitor name from _Name. SaveFile stores ContrConfigName as
    ''' ConName, and LoadFile accepts only a file whose ConName is 'ACC7201-ZB-ZJ'. An instance
    ''' built with any other name therefore writes files this class will not load back.
    ''' </summary>
    Public Sub New(ByVal _Name As String)
        ContrConfigName = _Name
        ContrMonitorName = ContrConfigName
        '初始化默认值(上位机默认值设置，即新建一个空白配置时，所显示的默认值，可改成设定好的模板文件)
        InitValue_ACC7201_MITARO.SetInitvalue()
        ' The start-picture dialog that the module page's button opens.
        PicDefine.warnFrm7200 = New Frm_DownLoadPic7200
        ' FontDic.initDic runs on its own thread, so the constructor returns without waiting for
        ' it to finish, and nothing here joins that thread.
        Dim 线程 = New Threading.Thread(AddressOf FontDic.initDic)
        线程.Start()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree. The Select adds the nodes whose texts differ by language, the
    ''' shared tail adds nodes whose texts come from GetLanString, and then the first root is
    ''' expanded and selected. The first argument of each Add is the key that TreeViewEvents
    ''' switches on. A key changed here must be changed there too, but display texts can be edited
    ''' freely.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        ' Clearing first means a repeated call rebuilds the tree instead of stacking a second copy
        ' of every key. This matters because lookups such as TV.Nodes("Config") return the first
        ' node with that key.
        TV.Nodes.Clear()
        ' Only the two Chinese values get their own branch. Every other Language value falls to
        ' Case Else and gets English texts.
        Select Case (Language)
            Case (_Language.简体中文)
                ' 'Config' is the root key that every later lookup and the final selection depend
                ' on, so it must exist in every branch.
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Compressor", "空压机设置")
                    .Add("Sensor", "传感器设置")
                    .Add("Input", "输入口设置")
                    .Add("Output", "输出口设置")
                    .Add("Alt", "选择性配置")
                    .Add("Maintenance", "维护设置")
                    .Add("ECUinfoDisplay", "ECU信息显示设置")
                    ' The Cloud and SGE02-4G nodes are added only when ModName is exactly
                    ' 'ACC7100-4G'. TreeViewEvents still maps both keys to pages whenever such a
                    ' node exists.
                    If ModName = "ACC7100-4G" Then
                        .Add("Cloud", "云设置")
                        .Add("SGE02-4G", "SGE02-4G")
                    End If
                End With
                ' Children are added by looking up the parent by key, so the parent must already
                ' exist from the block above. A key not found returns Nothing, and .Nodes on it
                ' throws.
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "发动机选项")
                    .Add("EngineBat", "发动机电池电压")
                    .Add("EngineSpend", "发动机转速")
                    .Add("DEF_Level", "尿素液位")
                End With
                ' Keys and shown names do not line up one to one. In English, key
                ' 'FuelLevelSensor' is shown as 'Flexible Sensor 1' and key 'Flexible Sensor 1' as
                ' 'Flexible Sensor 4'. TreeViewEvents goes by key, so the node shown as 'Flexible
                ' Sensor 4' opens Frm_Sensor_6_10 with Tag 3.
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "发动机温度设置")
                    .Add("PressureSensor", "发动机油压设置")
                    .Add("FuelLevelSensor", "可编程传感器1")
                    .Add("OutletPressSensor", "可编程传感器2")
                    .Add("OutletTempSensor", "可编程传感器3")
                    .Add("Flexible Sensor 1", "可编程传感器4")
                    .Add("Flexible Sensor 2", "可编程传感器5")
                    .Add("Flexible Sensor 3", "可编程传感器6")
                    .Add("Flexible Sensor 4", "可编程传感器7")
                    .Add("Flexible Sensor 5", "可编程传感器8")
                    .Add("TempCorrelate", "发动机温度关联设置")
                    .Add("PressureCorrelate", "发动机油压关联设置")
                    .Add("Fuel", "燃油位关联设置")
                    .Add("Press", "排气压力关联设置")
                    .Add("Temp", "排气温度关联设置")
                End With
                ' 'Relay Outputs' opens the same page as its 'Output' parent. The six period keys
                ' share one form, and the three combined keys share another, each with its own
                ' Tag.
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
                ' Alt1 to Alt3 open Frm_Alt with Tag 0, 1 and 2, one per gear.
                With TV.Nodes("Config").Nodes("Alt").Nodes
                    .Add("Alt1", "低压档恒功率设定")
                    .Add("Alt2", "中压档恒功率设定")
                    .Add("Alt3", "高压档恒功率设定")
                End With
                ' Maintenance keys run from 1 to 10, and TreeViewEvents passes that same number as
                ' the Tag, unlike the zero-based Tags of the other groups.
                With TV.Nodes("Config").Nodes("Maintenance").Nodes
                    .Add("Maintenance1", "油滤器维护设置")
                    .Add("Maintenance2", "油分器维护设置")
                    .Add("Maintenance3", "空滤维护设置")
                    .Add("Maintenance4", "润滑油维护设置")
                    .Add("Maintenance5", "发动机机滤维护设置")
                    .Add("Maintenance6", "发动机油滤维护设置")
                    .Add("Maintenance7", "发动机润滑油维护设置")
                    .Add("Maintenance8", "发动机首保设置")
                    .Add("Maintenance9", "空压机首保设置")
                    .Add("Maintenance10", "冷凝水排放设置")
                End With
                ' Monitor and Adjust are separate roots. The shared tail below appends AIN8Monitor
                ' to Monitor, and DataAdjust and WriteLanguage to Adjust.
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "发动机状态")
                    .Add("Event Log and Module Info", "操作记录")
                    .Add("Error Log", "故障记录")
                    .Add("Black Box", "黑匣子")
                End With
                TV.Nodes.Add("Adjust", "模块校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With

            ' Same keys and layout as the simplified branch, with only the texts changed. A node
            ' added to one branch must be added to all three, or it exists in only one language.
            Case (_Language.繁体中文)
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Compressor", "空壓機設置")
                    .Add("Sensor", "傳感器設置")
                    .Add("Input", "輸入口設置")
                    .Add("Output", "輸出口設置")
                    .Add("Alt", "選擇性配置")
                    .Add("Maintenance", "維護設置")
                    .Add("ECUinfoDisplay", "ECU信息顯示設置")
                    If ModName = "ACC7100-4G" Then
                        .Add("Cloud", "雲設置")
                        .Add("SGE02-4G", "SGE02-4G")
                    End If
                End With
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "發動機選項")
                    .Add("EngineBat", "發動機電池電壓")
                    .Add("EngineSpend", "發動機轉速")
                    .Add("DEF_Level", "尿素液位")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "發動機溫度設置")
                    .Add("PressureSensor", "發動機油壓設置")
                    .Add("FuelLevelSensor", "可編程傳感器1")
                    .Add("OutletPressSensor", "可編程傳感器2")
                    .Add("OutletTempSensor", "可編程傳感器3")
                    .Add("Flexible Sensor 1", "可編程傳感器4")
                    .Add("Flexible Sensor 2", "可編程傳感器5")
                    .Add("Flexible Sensor 3", "可編程傳感器6")
                    .Add("Flexible Sensor 4", "可編程傳感器7")
                    .Add("Flexible Sensor 5", "可編程傳感器8")
                    .Add("TempCorrelate", "發動機溫度關聯設置")
                    .Add("PressureCorrelate", "發動機油壓關聯設置")
                    .Add("Fuel", "燃油位關聯設置")
                    .Add("Press", "排氣壓力關聯設置")
                    .Add("Temp", "排氣溫度關聯設置")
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

                    .Add("Alt1", "低壓檔恒功率設定")
                    .Add("Alt2", "中壓檔恒功率設定")
                    .Add("Alt3", "高壓檔恒功率設定")
                End With
                With TV.Nodes("Config").Nodes("Maintenance").Nodes
                    .Add("Maintenance1", "油濾器維護設置")
                    .Add("Maintenance2", "油分器維護設置")
                    .Add("Maintenance3", "空濾維護設置")
                    .Add("Maintenance4", "潤滑油維護設置")
                    .Add("Maintenance5", "發動機機濾維護設置")
                    .Add("Maintenance6", "發動機油濾維護設置")
                    .Add("Maintenance7", "發動機潤滑油維護設置")
                    .Add("Maintenance8", "發動機首保設置")
                    .Add("Maintenance9", "空壓機首保設置")
                    .Add("Maintenance10", "冷凝水排放設置")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "發動機狀態")
                    .Add("Event Log and Module Info", "操作記錄")
                    .Add("Error Log", "故障記錄")
                    .Add("Black Box", "黑匣子")
                End With
                TV.Nodes.Add("Adjust", "模塊校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With
            ' English texts for every other Language value. The keys are identical to the Chinese
            ' branches.
            Case Else
                TV.Nodes.Add("Config", "Module Config")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Set")
                    .Add("Timer", "Timers Set")
                    .Add("Engine", "Engine Set")
                    .Add("Compressor", "Air Compressor Set")
                    .Add("Sensor", "Sensor Set")
                    .Add("Input", "Digital Inputs Set")
                    .Add("Output", "Relay Outputs Set")
                    .Add("Alt", "Alt. Config Set")
                    .Add("Maintenance", "Maintenance Set")
                    .Add("ECUinfoDisplay", "ECU Info Display Set")
                    If ModName = "ACC7100-4G" Then
                        .Add("Cloud", "Cloud")
                        .Add("SGE02-4G", "SGE02-4G")
                    End If
                End With
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "Engine Options")
                    .Add("EngineBat", "Engine Battery Voltage")
                    .Add("EngineSpend", "Engine Speed ")
                    .Add("DEF_Level", "DEF Level")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "EngineTempSensor")
                    .Add("PressureSensor", "Engine OP Sensor")
                    .Add("FuelLevelSensor", "Flexible Sensor 1")
                    .Add("OutletPressSensor", "Flexible Sensor 2")
                    .Add("OutletTempSensor", "Flexible Sensor 3")
                    .Add("Flexible Sensor 1", "Flexible Sensor 4")
                    .Add("Flexible Sensor 2", "Flexible Sensor 5")
                    .Add("Flexible Sensor 3", "Flexible Sensor 6")
                    .Add("Flexible Sensor 4", "Flexible Sensor 7")
                    .Add("Flexible Sensor 5", "Flexible Sensor 8")
                    .Add("TempCorrelate", "Engine Temp Correlate")
                    .Add("PressureCorrelate", "Engine OP Correlate")
                    .Add("Fuel", "Fuel Level Correlate")
                    .Add("Press", "DischargePressure Correlate")
                    .Add("Temp", "DischargeTemp Correlate")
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
                    .Add("Alt1", "Constant Power Set in Low Voltage Gear")
                    .Add("Alt2", "Constant Power Set in Medium Voltage Gearr")
                    .Add("Alt3", "Constant Power Set in High Voltage Gear")
                End With
                With TV.Nodes("Config").Nodes("Maintenance").Nodes
                    .Add("Maintenance1", "Oil Filter Set")
                    .Add("Maintenance2", "Oil Separator Set")
                    .Add("Maintenance3", "Air Filter Set")
                    .Add("Maintenance4", "Lubrication Set")
                    .Add("Maintenance5", "Engine Oil Filter Set")
                    .Add("Maintenance6", "Fuel Filter Set")
                    .Add("Maintenance7", "EngineLubrication Set")
                    .Add("Maintenance8", "Engine first Maintenance Set")
                    .Add("Maintenance9", "Compressor first Maintenance Set")
                    .Add("Maintenance10", "Condensate Discharge Set")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "Engine Status")
                    .Add("Event Log and Module Info", "Operate Log and Module Info")
                    .Add("Error Log", "Fault Record")
                    .Add("Black Box", "Black Box Log")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With
                If TV.Nodes("Adjust").Nodes(0).Name = " " Then
                    With TV.Nodes("Adjust").Nodes
                        .Add("TimeAdjust", "Date/Time and Accumulation")
                    End With
                Else
                End If
        End Select
        ' Pages that TreeViewEvents opens and the branches above add no node for.
        With TV.Nodes("Config").Nodes
            ' Each GetLanString call lists the simplified, traditional and English text in that
            ' order, matching the branch order above. These six nodes and the AIN8 groups are
            ' therefore added once for all languages.
            .Add("OilDiff", GetLanString(0, {"油分压差设置"}, {"油分壓差設置"}, {"Oil Separator Differential Pressure"}))
            .Add("AIN8", GetLanString(0, {"扩展AIN8模块"}, {"擴展AIN8模塊"}, {"Expansion AIN8"}))
            .Add("AIN8-2", GetLanString(0, {"扩展AIN8模块2"}, {"擴展AIN8模塊2"}, {"Expansion AIN8-2"}))
            .Add("Lock", GetLanString(0, {"锁定设置"}, {"鎖定設置"}, {"Lock"}))
            .Add("Deadline", GetLanString(0, {"期限设置"}, {"期限設置"}, {"Deadline"}))
            .Add("OutAirTemp", GetLanString(0, {"出风温度设置"}, {"出風溫度設置"}, {"Outlet Air Temperature"}))
        End With
        ' k runs from 1 to 8 and builds keys AIN8_1 to AIN8_8 under AIN8, and AIN8_2_1 to AIN8_2_8
        ' under AIN8-2. The text is the shared prefix with k appended, so k = 3 gives 'AIN8 Sensor
        ' 3' in English. Key 'AIN8_2' is sensor 2 of the first group, while the second group's
        ' parent is 'AIN8-2' with a hyphen.
        For k As Integer = 1 To 8
            TV.Nodes("Config").Nodes("AIN8").Nodes.Add("AIN8_" & k, GetLanString(0, {"AIN8传感器"}, {"AIN8傳感器"}, {"AIN8 Sensor "}) & k)
            TV.Nodes("Config").Nodes("AIN8-2").Nodes.Add("AIN8_2_" & k, GetLanString(0, {"AIN8-2传感器"}, {"AIN8-2傳感器"}, {"AIN8-2 Sensor "}) & k)
        Next
        ' These last three nodes go under roots that every branch created, so the lookups by key
        ' find them.
        TV.Nodes("Monitor").Nodes.Add("AIN8Monitor", GetLanString(0, {"AIN8监控"}, {"AIN8監控"}, {"AIN8 Monitor"}))
        TV.Nodes("Adjust").Nodes.Add("DataAdjust", GetLanString(0, {"数据校准"}, {"數據校準"}, {"Data Calibrate"}))
        TV.Nodes("Adjust").Nodes.Add("WriteLanguage", GetLanString(0, {"写入语言包"}, {"寫入語言包"}, {"Write Language Pack"}))
        ' Only the first root, Config, is expanded, so Monitor and Adjust start collapsed.
        TV.Nodes(0).Expand()
        ' 'Config' is a key that TreeViewEvents maps to Frm_Module. When this selection reaches
        ' TreeViewEvents, the module page becomes the starting page.
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' Replaces the page shown in the main window with the one for the selected node. The previous
    ''' page is closed, the Select creates the new form in the shared field fr, and the tail sets it
    ''' up and shows it. Where one form serves several nodes, Tag picks the channel. Parent keys
    ''' open the same page as their first child: 'Engine' and 'EngineSet' both give Frm_Engine.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' The old page is closed before the new one is known, so a cancelled password prompt below
        ' leaves no page showing. The ?. skips the call while fr has never held a page.
        fr?.Close()
        ' The header takes the node's display text, so it follows the current language.
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            ' The root key selected by LoadTree at start lands here, together with 'Module'.
            Case ("Config"), ("Module")
                fr = New Frm_Module
            Case ("Timer")
                fr = New Frm_StateDelay  '定时器
            Case ("Engine"), ("EngineSet")
                fr = New Frm_Engine   '发动机配置

            Case ("Compressor")
                fr = New Frm_CompressNew

            Case ("EngineBat")
                fr = New Frm_Volt  '电池电压

            Case ("EngineSpend")
                fr = New Frm_Engine_Speed  '发动机转速
            Case ("DEF_Level")
                fr = New Frm_DEF_Level   '尿素液位
            ' The 'Sensor' parent opens the engine temperature page, the same one as
            ' 'TemperatureSensor'.
            Case ("Sensor"), ("TemperatureSensor")
                fr = New Frm_Sensor_1ECUTemp
            Case ("PressureSensor")
                fr = New Frm_Sensor_2ECUOilPress
            Case ("FuelLevelSensor")
                ' Frm_Sensor_6_10 serves all eight programmable sensors, with Tag 0 to 7 following
                ' the tree order from 'FuelLevelSensor' to 'Flexible Sensor 5'.
                fr = New Frm_Sensor_6_10
                ' Tag is assigned after New returns, so the form can see it only in its Load
                ' handler or later, not in its constructor. The same holds for every Tag set
                ' below.
                fr.Tag = 0
            Case ("OutletPressSensor")
                fr = New Frm_Sensor_6_10
                fr.Tag = 1
            Case ("OutletTempSensor")
                fr = New Frm_Sensor_6_10
                fr.Tag = 2
            Case ("Flexible Sensor 1")
                fr = New Frm_Sensor_6_10
                fr.Tag = 3
            Case ("Flexible Sensor 2")
                fr = New Frm_Sensor_6_10
                fr.Tag = 4
            Case ("Flexible Sensor 3")
                fr = New Frm_Sensor_6_10
                fr.Tag = 5
            Case ("Flexible Sensor 4")
                fr = New Frm_Sensor_6_10
                fr.Tag = 6
            Case ("Flexible Sensor 5")
                fr = New Frm_Sensor_6_10
                fr.Tag = 7
            ' The five correlate keys each have a dedicated form and set no Tag.
            Case ("TempCorrelate")
                fr = New Frm_Sensor_11TempCorrelate
            Case ("PressureCorrelate")
                fr = New Frm_12EngineOPCorrelate
            Case ("Fuel")
                fr = New Frm_15Fule
            Case ("Press")
                fr = New Frm_13Press
            Case ("Temp")
                fr = New Frm_14Temp
            Case ("OilDiff")
                fr = New Frm_OilDiff
            Case ("Input")
                fr = New Frm_Input
            Case ("Output"), ("Relay Outputs")
                fr = New Frm_Output
            ' The Tag picks the period (0..5) or the combined pair (0..2).
            Case ("Custom Period 1")
                fr = New Frm_Out_Delay_User
                fr.Tag = 0
            Case ("Custom Period 2")
                fr = New Frm_Out_Delay_User
                fr.Tag = 1
            Case ("Custom Period 3")
                fr = New Frm_Out_Delay_User
                fr.Tag = 2
            Case ("Custom Period 4")
                fr = New Frm_Out_Delay_User
                fr.Tag = 3
            Case ("Custom Period 5")
                fr = New Frm_Out_Delay_User
                fr.Tag = 4
            Case ("Custom Period 6")
                fr = New Frm_Out_Delay_User
                fr.Tag = 5
            Case ("Custom Combined 1-2")
                ' Tag 0, 1 and 2 match the relay pairs 1-2, 3-4 and 5-6.
                fr = New Frm_Out_Relay_Com
                fr.Tag = 0
            Case ("Custom Combined 3-4")
                fr = New Frm_Out_Relay_Com
                fr.Tag = 1
            Case ("Custom Combined 5-6")
                fr = New Frm_Out_Relay_Com
                fr.Tag = 2
            ' The 'Alt' parent opens gear 1, the same as Alt1.
            Case ("Alt1"), ("Alt")
                fr = New Frm_Alt
                fr.Tag = 0 'Set  Config in Gear 1
            Case ("Alt2")
                fr = New Frm_Alt
                fr.Tag = 1
            Case ("Alt3")
                fr = New Frm_Alt
                fr.Tag = 2
            ' Maintenance Tags are 1-based: the parent and Maintenance1 both give Tag 1, and
            ' Maintenance10 gives 10.
            Case ("Maintenance1"), ("Maintenance")
                fr = New Frm_Maintain
                fr.Tag = 1
            Case ("Maintenance2")
                fr = New Frm_Maintain
                fr.Tag = 2
            Case ("Maintenance3")
                fr = New Frm_Maintain
                fr.Tag = 3

            Case ("Maintenance4")
                fr = New Frm_Maintain
                fr.Tag = 4
            Case ("Maintenance5")
                fr = New Frm_Maintain
                fr.Tag = 5
            Case ("Maintenance6")
                fr = New Frm_Maintain
                fr.Tag = 6
            Case ("Maintenance7")
                fr = New Frm_Maintain
                fr.Tag = 7
            Case ("Maintenance8")
                fr = New Frm_Maintain
                fr.Tag = 8
            Case ("Maintenance9")
                fr = New Frm_Maintain
                fr.Tag = 9
            Case ("Maintenance10")
                fr = New Frm_Maintain
                fr.Tag = 10
            Case ("ECUinfoDisplay")
                fr = New ECUinfoDisplay
            Case "Lock"
                ' Lock sits behind a password dialog. InPW receives Tag 65535 before ShowDialog,
                ' and only an OK result goes on to Frm_Lock. Any other result leaves the method
                ' with the previous page already closed.
                Dim dlg As InPW
                dlg = New InPW
                dlg.Tag = 65535
                If (dlg.ShowDialog() = DialogResult.OK) Then
                    fr = New Frm_Lock
                Else
                    Exit Sub
                End If
            Case ("Cloud")
                fr = New Frm_Cloud

            Case ("SGE02-4G")
                fr = New Frm_GSM

            ' 'Monitor' and 'Engine Status' share Frm_GensState. Each of the other monitor pages
            ' has a single key.
            Case ("Monitor"), ("Engine Status")
                fr = New Frm_GensState
            Case ("Event Log and Module Info")
                fr = New Frm_Event

            Case ("Error Log")
                fr = New Frm_Error
            Case ("Black Box")
                fr = New Frm_DataAnalysis

            ' 'Adjust' and 'TimeAdjust' both open the date/time calibration page.
            Case ("Adjust"), ("TimeAdjust")
                fr = New Frm_Calibrate_DateTime

            Case ("DataAdjust")
                fr = New Frm_Calibrate_VoltCurrent
            Case ("WriteLanguage")
                fr = New Frm_WriteLanguage
            Case ("Deadline")
                ' Same gate as Lock, with Tag 65518 given to InPW. On any result but OK, the
                ' method returns with no page shown.
                Dim dlg As InPW
                dlg = New InPW
                dlg.Tag = 65518
                If (dlg.ShowDialog() = DialogResult.OK) Then
                    fr = New Frm_DeadLine
                Else
                    Exit Sub
                End If
            ' The 'AIN8' parent opens its own group page, Frm_AIN8Set, not a sensor page.
            Case ("AIN8")
                fr = New Frm_AIN8Set
            ' Frm_AIN8 serves the eight sensors of the first expansion group, with Tag 0 to 7 for
            ' keys AIN8_1 to AIN8_8.
            Case ("AIN8_1")
                fr = New Frm_AIN8
                fr.Tag = 0
            Case ("AIN8_2")
                fr = New Frm_AIN8
                fr.Tag = 1
            Case ("AIN8_3")
                fr = New Frm_AIN8
                fr.Tag = 2
            Case ("AIN8_4")
                fr = New Frm_AIN8
                fr.Tag = 3
            Case ("AIN8_5")
                fr = New Frm_AIN8
                fr.Tag = 4
            Case ("AIN8_6")
                fr = New Frm_AIN8
                fr.Tag = 5
            Case ("AIN8_7")
                fr = New Frm_AIN8
                fr.Tag = 6
            Case ("AIN8_8")
                fr = New Frm_AIN8
                fr.Tag = 7
            Case ("AIN8-2")
                fr = New Frm_AIN8_2Set
            ' Second group: keys AIN8_2_1 to AIN8_2_8 map to Frm_AIN8_2 with Tag 0 to 7. They are
            ' separate from key 'AIN8_2', which is matched above as sensor 2 of the first group.
            Case ("AIN8_2_1")
                fr = New Frm_AIN8_2
                fr.Tag = 0
            Case ("AIN8_2_2")
                fr = New Frm_AIN8_2
                fr.Tag = 1
            Case ("AIN8_2_3")
                fr = New Frm_AIN8_2
                fr.Tag = 2
            Case ("AIN8_2_4")
                fr = New Frm_AIN8_2
                fr.Tag = 3
            Case ("AIN8_2_5")
                fr = New Frm_AIN8_2
                fr.Tag = 4
            Case ("AIN8_2_6")
                fr = New Frm_AIN8_2
                fr.Tag = 5
            Case ("AIN8_2_7")
                fr = New Frm_AIN8_2
                fr.Tag = 6
            Case ("AIN8_2_8")
                fr = New Frm_AIN8_2
                fr.Tag = 7
            Case ("AIN8Monitor")
                fr = New Frm_AIN8monitor

            ' OutAirTemp is one of the nodes from LoadTree's shared tail.
            Case ("OutAirTemp")
                fr = New Frm_OutAir
        End Select
        ' Stops here when fr has never held a page.
        If fr Is Nothing Then Exit Sub
        ' The caption reuses the node text, matching the header label set above.
        fr.Text = e.Node.Text
        ' Scroll bars keep a page larger than the main window's client area reachable.
        fr.AutoScroll = True
        ' Not auto-sized: under Mono an auto-sized maximized MDI child lays itself out without end.
        ' MdiParent is set before Show, so the page opens inside the main window. Maximized with
        ' no control box makes it fill that window without its own close button.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' Writes the whole configuration to FileName as indented XML. A Controller root holds Info
    ''' (version, config name, password flag) and Config. Config nests one element per BigConfig
    ''' list, the Strs label group and the PicData picture. Returns True only after the writer has
    ''' flushed. XML or I/O errors are not caught here and reach the caller.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim cnt As Integer = 0
        Dim bValue As Boolean = False
        ' A name shorter than five characters cannot hold a stem plus '.hgm'. Exit Function leaves
        ' the result unassigned, so the caller gets False and nothing is written.
        If (Len(FileName) < 5) Then Exit Function
        ' Mid from position Len-3 for four characters is the last four characters, compared in
        ' lower case. For example, 'Plant.HGM' has Len 9, so Mid(…, 6, 4) gives '.HGM', which
        ' lowercases to '.hgm' and passes.
        If (LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm") Then Exit Function
        ' ReadValueFlag is False during this toggle, while LoadFile sets it True before its own
        ' toggle. The flag is what tells a save from a load at the moment the page's Enabled
        ' changes.
        Define_ACC7201_MITARO.ReadValueFlag = False
        ' Disabling and then re-enabling the open page raises its EnabledChanged event twice and
        ' leaves it enabled. This happens before any list is read, so values the page writes into
        ' the lists on that event are included in the file.
        fr.Enabled = False
        fr.Enabled = True
        Dim settings As XmlWriterSettings = New XmlWriterSettings()
        settings.Indent = True
        ' Using disposes the writer, which closes the file even when a write throws.
        ' XmlWriter.Create replaces an existing file of the same name.
        Using writer As XmlWriter = XmlWriter.Create(FileName, settings)
            writer.WriteStartElement("Controller")

            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            ' The flag is stored as 1 or 0, and LoadFile reads it back as True only for the value
            ' 1.
            writer.WriteElementString("IFWriteContrPassword", IIf(Define_ACC7201_MITARO.IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()

            writer.WriteStartElement("Config")

            ' Each list becomes an element named after BigConfig.Name, with one child per Config
            ' item named N0001, N0002 and so on, whose Value attribute holds IndataValue. A list
            ' of three items gives N0001 to N0003. LoadBigConfig finds the group by name and fills
            ' items by position, so child order matters, not the numbers in the names.
            writer.WriteStartElement(BigConfig_Module.Name)
            ' cnt restarts at zero for each group, so numbering begins at N0001 in every group.
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Module.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            ' Groups are written in a fixed order that differs from LoadFile's order. Loading
            ' looks each group up by name, so the order between groups does not matter.
            writer.WriteStartElement(BigConfig_Timer.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Timer.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Engine.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Engine.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Sensor.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Input.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Input.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Output.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Output.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Maintain.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Optional.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Optional.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()


            writer.WriteStartElement(BigConfig_Compressor.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Compressor.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_SensorCtrl.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_SensorCtrl.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_AIN8.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_AIN8.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Exp.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_Exp.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            ' The last config group. Like the others, its child count must not exceed the target
            ' list's length when read back, or LoadBigConfig throws.
            writer.WriteStartElement(BigConfig_AIN8_2.Name)
            cnt = 0
            For Each item As Config In Define_ACC7201_MITARO.BigConfig_AIN8_2.ConfigList
                cnt += 1
                writer.WriteStartElement("N" & Format(cnt, "0000"))
                writer.WriteAttributeString("Value", item.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()


            ' Strs holds the editable label texts as Value attributes on fixed element names.
            ' LoadFile reads each name back with its own XPath, so renaming an element here needs
            ' the matching change there.
            writer.WriteStartElement("Strs")
            writer.WriteStartElement("Sensor3Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器3字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor4Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器4字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor5Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器5字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor6Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器6字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor7Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器7字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor8Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器8字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor9Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器9字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor10Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器10字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input1Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口1显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input2Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口2显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input3Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口3显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input4Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口4显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input5Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口5显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input6Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口6显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input7Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口7显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input8Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口8显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input9Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口9显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input10Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口10显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Maintain8Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.维护8标签)
            writer.WriteEndElement()
            writer.WriteStartElement("Maintain9Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.维护9标签)
            writer.WriteEndElement()
            writer.WriteStartElement("Maintain10Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.维护10标签)
            writer.WriteEndElement()
            ' First-group AIN8 labels use names such as AIN81Str (group, then sensor number),
            ' while the second group uses AIN8_2_1Str with underscores.
            writer.WriteStartElement("AIN81Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8传感器1字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN82Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8传感器2字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN83Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8传感器3字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN84Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8传感器4字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN85Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8传感器5字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN86Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8传感器6字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN87Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8传感器7字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN88Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8传感器8字符串)
            writer.WriteEndElement()

            writer.WriteStartElement("AIN8_2_1Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8_2传感器1字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN8_2_2Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8_2传感器2字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN8_2_3Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8_2传感器3字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN8_2_4Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8_2传感器4字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN8_2_5Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8_2传感器5字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN8_2_6Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8_2传感器6字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN8_2_7Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8_2传感器7字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("AIN8_2_8Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.AIN8_2传感器8字符串)
            writer.WriteEndElement()



            ' The _Str set is a second string per label, stored under the same name with _Str
            ' appended. 'Sensor3Str_Str' is a distinct element name, so the XPath //Sensor3Str in
            ' LoadFile does not match it.
            writer.WriteStartElement("Sensor3Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器3字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor4Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器4字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor5Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器5字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor6Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器6字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor7Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器7字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor8Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器8字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor9Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器9字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor10Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.传感器10字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input1Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口1显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input2Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口2显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input3Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口3显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input4Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口4显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input5Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口5显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input6Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口6显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input7Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口7显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input8Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口8显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input9Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口9显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Input10Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.开关量输入口10显示字符串_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Maintain8Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.维护8标签_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Maintain9Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.维护9标签_Str)
            writer.WriteEndElement()
            writer.WriteStartElement("Maintain10Str_Str")
            writer.WriteAttributeString("Value", Define_ACC7201_MITARO.Config_string.维护10标签_Str)
            writer.WriteEndElement()

            ' Closes Strs, so the PicData element that follows is still inside Config.
            writer.WriteEndElement()

            ' The picture is stored as one long string. Each entry of PicDefine.ListPicDataStr
            ' becomes exactly six hex digits, appended in list order, and the whole string goes
            ' into the Value of one child element.
            writer.WriteStartElement("PicData")
            Dim stringBuilder = New Text.StringBuilder
            For Each a As UInt32 In PicDefine.ListPicDataStr
                ' Hex gives uppercase digits without leading zeros, so prefixing six zeros and
                ' keeping the right six pads every entry to the same width. For example, &H1A2B
                ' gives '1A2B', then '0000001A2B', then '001A2B'. A value above &HFFFFFF keeps
                ' only its low six digits.
                Dim strTmp As String = Hex(Val(a))
                strTmp = "000000" & strTmp
                strTmp = Right(strTmp, 6)
                stringBuilder.Append(strTmp)
            Next
            ' Format(1, "000") gives N001 with three digits, unlike the four-digit names of the
            ' config groups. LoadFile reads ChildNodes(0) and ignores the name.
            writer.WriteStartElement("N" & Format(1, "000"))
            writer.WriteAttributeString("Value", stringBuilder.ToString())
            writer.WriteEndElement()


            ' These three calls end PicData, Config and Controller, in that order.
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndElement()
            ' Flush pushes the buffered output to the file before bValue records success.
            writer.Flush()
            bValue = True
        End Using
        SaveFile = bValue
    End Function

    ''' <summary>
    ''' Reads a file written by SaveFile back into the shared definitions. The file must parse, and
    ''' its ConName must equal 'ACC7201-ZB-ZJ'. Then the password flag, every BigConfig group, the
    ''' labels and the picture are read in turn, and the open page is toggled. Any exception in the
    ''' outer Try makes the function return False, and values read before the failure stay in place.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As XmlDocument = New XmlDocument()
        ' With no resolver, loading does not fetch external DTDs or entities that the file refers
        ' to.
        xmlDoc.XmlResolver = Nothing
        Try
            Dim i As Integer
            xmlDoc.Load(FileName)
            ' //ConName matches the element anywhere in the document. If it is missing, tmp is
            ' Nothing, and reading InnerText throws, which the outer Catch turns into False.
            Dim tmp As XmlNode = xmlDoc.SelectSingleNode("//ConName")
            ' The comparison is exact and case-sensitive, and nothing is changed before it fails.
            If (tmp.InnerText = ("ACC7201-ZB-ZJ")) Then
                ModName = "ACC7201-ZB-ZJ"
            Else
                LoadFile = False
                Exit Function
            End If
            ' ReadOrNot and the window title are set as soon as the name check passes, before any
            ' value is read.
            ReadOrNot = True

            ' The title shows the accepted model name, two spaces, 'V' and this program's own
            ' ProductVersion.
            frmMain.Text = ModName & "  V" & Application.ProductVersion
            tmp = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val of the text must be exactly 1 for True. '0', an empty string or text that is not
            ' a number all give False.
            Define_ACC7201_MITARO.IFWriteContrPassword = IIf(Val(tmp.InnerText) = 1, True, False)
            ' A group missing from the file is skipped by LoadBigConfig and keeps its current
            ' values. Each group is found by name, so the order of these calls does not matter.
            LoadBigConfig(BigConfig_Timer, xmlDoc)
            LoadBigConfig(BigConfig_Engine, xmlDoc)
            LoadBigConfig(BigConfig_Module, xmlDoc)
            LoadBigConfig(BigConfig_Sensor, xmlDoc)
            LoadBigConfig(BigConfig_Input, xmlDoc)
            LoadBigConfig(BigConfig_Output, xmlDoc)
            LoadBigConfig(BigConfig_Maintain, xmlDoc)
            LoadBigConfig(BigConfig_Optional, xmlDoc)
            LoadBigConfig(BigConfig_Compressor, xmlDoc)
            LoadBigConfig(BigConfig_SensorCtrl, xmlDoc)
            LoadBigConfig(BigConfig_AIN8, xmlDoc)
            LoadBigConfig(BigConfig_Exp, xmlDoc)
            LoadBigConfig(BigConfig_AIN8_2, xmlDoc)
            ' Each label is read on its own: one missing from the file is set to an empty string,
            ' as a new file has it. The rest of the load still continues, so files lacking the
            ' later groups, such as AIN8_2 or the _Str set, still load.
            Try
                Define_ACC7201_MITARO.Config_string.传感器3字符串 = ReadLabel(xmlDoc, "//Sensor3Str")
                Define_ACC7201_MITARO.Config_string.传感器4字符串 = ReadLabel(xmlDoc, "//Sensor4Str")
                Define_ACC7201_MITARO.Config_string.传感器5字符串 = ReadLabel(xmlDoc, "//Sensor5Str")
                Define_ACC7201_MITARO.Config_string.传感器6字符串 = ReadLabel(xmlDoc, "//Sensor6Str")
                Define_ACC7201_MITARO.Config_string.传感器7字符串 = ReadLabel(xmlDoc, "//Sensor7Str")
                Define_ACC7201_MITARO.Config_string.传感器8字符串 = ReadLabel(xmlDoc, "//Sensor8Str")
                Define_ACC7201_MITARO.Config_string.传感器9字符串 = ReadLabel(xmlDoc, "//Sensor9Str")
                Define_ACC7201_MITARO.Config_string.传感器10字符串 = ReadLabel(xmlDoc, "//Sensor10Str")

                Define_ACC7201_MITARO.Config_string.开关量输入口1显示字符串 = ReadLabel(xmlDoc, "//Input1Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口2显示字符串 = ReadLabel(xmlDoc, "//Input2Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口3显示字符串 = ReadLabel(xmlDoc, "//Input3Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口4显示字符串 = ReadLabel(xmlDoc, "//Input4Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口5显示字符串 = ReadLabel(xmlDoc, "//Input5Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口6显示字符串 = ReadLabel(xmlDoc, "//Input6Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口7显示字符串 = ReadLabel(xmlDoc, "//Input7Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口8显示字符串 = ReadLabel(xmlDoc, "//Input8Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口9显示字符串 = ReadLabel(xmlDoc, "//Input9Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口10显示字符串 = ReadLabel(xmlDoc, "//Input10Str")
                Define_ACC7201_MITARO.Config_string.维护8标签 = ReadLabel(xmlDoc, "//Maintain8Str")
                Define_ACC7201_MITARO.Config_string.维护9标签 = ReadLabel(xmlDoc, "//Maintain9Str")
                Define_ACC7201_MITARO.Config_string.维护10标签 = ReadLabel(xmlDoc, "//Maintain10Str")
                Define_ACC7201_MITARO.Config_string.AIN8传感器1字符串 = ReadLabel(xmlDoc, "//AIN81Str")
                Define_ACC7201_MITARO.Config_string.AIN8传感器2字符串 = ReadLabel(xmlDoc, "//AIN82Str")
                Define_ACC7201_MITARO.Config_string.AIN8传感器3字符串 = ReadLabel(xmlDoc, "//AIN83Str")
                Define_ACC7201_MITARO.Config_string.AIN8传感器4字符串 = ReadLabel(xmlDoc, "//AIN84Str")
                Define_ACC7201_MITARO.Config_string.AIN8传感器5字符串 = ReadLabel(xmlDoc, "//AIN85Str")
                Define_ACC7201_MITARO.Config_string.AIN8传感器6字符串 = ReadLabel(xmlDoc, "//AIN86Str")
                Define_ACC7201_MITARO.Config_string.AIN8传感器7字符串 = ReadLabel(xmlDoc, "//AIN87Str")
                Define_ACC7201_MITARO.Config_string.AIN8传感器8字符串 = ReadLabel(xmlDoc, "//AIN88Str")

                Define_ACC7201_MITARO.Config_string.AIN8_2传感器1字符串 = ReadLabel(xmlDoc, "//AIN8_2_1Str")
                Define_ACC7201_MITARO.Config_string.AIN8_2传感器2字符串 = ReadLabel(xmlDoc, "//AIN8_2_2Str")
                Define_ACC7201_MITARO.Config_string.AIN8_2传感器3字符串 = ReadLabel(xmlDoc, "//AIN8_2_3Str")
                Define_ACC7201_MITARO.Config_string.AIN8_2传感器4字符串 = ReadLabel(xmlDoc, "//AIN8_2_4Str")
                Define_ACC7201_MITARO.Config_string.AIN8_2传感器5字符串 = ReadLabel(xmlDoc, "//AIN8_2_5Str")
                Define_ACC7201_MITARO.Config_string.AIN8_2传感器6字符串 = ReadLabel(xmlDoc, "//AIN8_2_6Str")
                Define_ACC7201_MITARO.Config_string.AIN8_2传感器7字符串 = ReadLabel(xmlDoc, "//AIN8_2_7Str")
                Define_ACC7201_MITARO.Config_string.AIN8_2传感器8字符串 = ReadLabel(xmlDoc, "//AIN8_2_8Str")


                Define_ACC7201_MITARO.Config_string.传感器3字符串_Str = ReadLabel(xmlDoc, "//Sensor3Str_Str")
                Define_ACC7201_MITARO.Config_string.传感器4字符串_Str = ReadLabel(xmlDoc, "//Sensor4Str_Str")
                Define_ACC7201_MITARO.Config_string.传感器5字符串_Str = ReadLabel(xmlDoc, "//Sensor5Str_Str")
                Define_ACC7201_MITARO.Config_string.传感器6字符串_Str = ReadLabel(xmlDoc, "//Sensor6Str_Str")
                Define_ACC7201_MITARO.Config_string.传感器7字符串_Str = ReadLabel(xmlDoc, "//Sensor7Str_Str")
                Define_ACC7201_MITARO.Config_string.传感器8字符串_Str = ReadLabel(xmlDoc, "//Sensor8Str_Str")
                Define_ACC7201_MITARO.Config_string.传感器9字符串_Str = ReadLabel(xmlDoc, "//Sensor9Str_Str")
                Define_ACC7201_MITARO.Config_string.传感器10字符串_Str = ReadLabel(xmlDoc, "//Sensor10Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口1显示字符串_Str = ReadLabel(xmlDoc, "//Input1Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口2显示字符串_Str = ReadLabel(xmlDoc, "//Input2Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口3显示字符串_Str = ReadLabel(xmlDoc, "//Input3Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口4显示字符串_Str = ReadLabel(xmlDoc, "//Input4Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口5显示字符串_Str = ReadLabel(xmlDoc, "//Input5Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口6显示字符串_Str = ReadLabel(xmlDoc, "//Input6Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口7显示字符串_Str = ReadLabel(xmlDoc, "//Input7Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口8显示字符串_Str = ReadLabel(xmlDoc, "//Input8Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口9显示字符串_Str = ReadLabel(xmlDoc, "//Input9Str_Str")
                Define_ACC7201_MITARO.Config_string.开关量输入口10显示字符串_Str = ReadLabel(xmlDoc, "//Input10Str_Str")
                Define_ACC7201_MITARO.Config_string.维护8标签_Str = ReadLabel(xmlDoc, "//Maintain8Str_Str")
                Define_ACC7201_MITARO.Config_string.维护9标签_Str = ReadLabel(xmlDoc, "//Maintain9Str_Str")
                Define_ACC7201_MITARO.Config_string.维护10标签_Str = ReadLabel(xmlDoc, "//Maintain10Str_Str")

            Catch ex As Exception

            End Try

            ' The picture flag and list are reset first, so loading a file without picture data
            ' leaves no picture from an earlier file.
            isLoadPicture7200 = False
            PicDefine.ListPicDataStr.Clear()
            i = 0
            Dim xmlval As XmlNode = xmlDoc.SelectSingleNode("//PicData")
            Dim stringBuilder = ""
            ' With no PicData element, stringBuilder stays an empty string and no picture is
            ' decoded. A PicData element without a child makes ChildNodes(0) Nothing, and the load
            ' fails through the outer Catch.
            If Not xmlval Is Nothing Then
                stringBuilder = xmlval.ChildNodes(0).Attributes("Value").Value
            End If

            ' Only a string longer than 10000 characters is decoded. Decoding takes 480 × 272 =
            ' 130560 entries of six characters, 783360 characters in all. A string longer than
            ' 10000 but shorter than that makes Substring throw, and the whole load returns False.
            If (stringBuilder.Length > 10000) Then
                For j As Integer = 0 To 480 * 272 - 1
                    ' Entry j is characters j*6 to j*6+5, parsed with an &H prefix. For example,
                    ' '00FF80' becomes &H00FF80, which is 65408.
                    PicDefine.ListPicDataStr.Add(CType("&H" & stringBuilder.Substring(j * 6, 6), UInt32))
                Next
                Dim bitmap1 As Bitmap = New System.Drawing.Bitmap(480, 272)
                Dim color1 As Color
                ' Entries are in row-major order with index y*480 + x, so pixel (x 5, y 2) is
                ' entry 965.
                For y As Integer = 0 To 271
                    For x As Integer = 0 To 479
                        ' The shifts and masks split the 24-bit value into red, green and blue
                        ' bytes: &H12AB34 gives R &H12, G &HAB and B &H34. In VB the shift
                        ' operators bind tighter than And, so each mask applies to the shifted
                        ' value.
                        color1 = Color.FromArgb(PicDefine.ListPicDataStr(y * 480 + x) >> 16 And &HFF, PicDefine.ListPicDataStr(y * 480 + x) >> 8 And &HFF, PicDefine.ListPicDataStr(y * 480 + x) And &HFF)
                        bitmap1.SetPixel(x, y, color1)
                        ' The same pixel is also stored in PicData4300 at (row, column), as the
                        ' value RGB888ToRGB565 returns for its three channels.
                        PicData4300(y, x) = Frm_DownLoadPic7200.RGB888ToRGB565(color1.R, color1.G, color1.B)
                    Next
                Next
                ' userPagePic and the flag are set only after every pixel is in place, so an
                ' exception partway through leaves isLoadPicture7200 False.
                userPagePic = bitmap1
                isLoadPicture7200 = True
            End If


            ' Here ReadValueFlag is True, whereas SaveFile toggles with it False. Whatever the
            ' open page does on its two EnabledChanged events therefore runs after all values and
            ' the picture have been loaded.
            Define_ACC7201_MITARO.ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            LoadFile = True


        Catch ex As Exception
            LoadFile = False
        Finally
            ' Finally runs on both the success path and the failure path, so the document
            ' reference is dropped either way.
            xmlDoc = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Fills one BigConfig from the element named after BigCon.Name. The nth child's Value
    ''' attribute goes to ConfigList(n-1).IndataValue through Val, and names such as N0001 are not
    ''' checked. A missing group leaves the list unchanged, and fewer children update only the first
    ''' items. More children than items, or a child without Value, throws into LoadFile's Catch. Val
    ''' turns 'abc' into 0 and '12.5' into 12.5.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim cnt As Integer = 0
        ' //Name returns the first element with that name anywhere in the document.
        Dim xmlChildList As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If xmlChildList Is Nothing Then Exit Sub
        For Each ChildNode As XmlNode In xmlChildList.ChildNodes
            BigCon.ConfigList(cnt).IndataValue = Val(ChildNode.Attributes("Value").Value)
            cnt += 1
        Next
    End Sub

    ''' <summary>
    ''' Runs the base cycle first and then Main_BigCycle. Each call to Main_Cycle runs both steps in
    ''' that order, so Main_BigCycle follows whatever the base step has just done.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub

End Class
