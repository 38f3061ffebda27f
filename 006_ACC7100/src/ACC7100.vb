' Adapts the shared Common controller base to the ACC7100 and ACC7100-4G modules: it builds the
' navigation tree, opens the matching settings form when a node is clicked, and saves or loads the
' whole configuration as XML. LoadTree gives every node a fixed key, and TreeViewEvents switches
' on exactly those keys, so the two must be changed together. SaveFile writes each BigConfig
' section, the label strings and the screen picture. LoadFile reads them back by element name
' through LoadBigConfig and redraws the picture into a 132 by 64 bitmap. Both file methods toggle
' the open form in fr, so a form must be showing before either is called, and Main_Cycle runs the
' module's own work loop after the base one.
Imports System.Text
Imports System.Xml
Imports NorleNix


''' <summary>
''' No state used by the methods is declared in this class; fr, ModName, Language, ReadValueFlag and
''' the BigConfig sections are inherited or shared members.
''' </summary>
Public Class ACC7100 : Inherits Common

    ''' <summary>
    ''' 构造函数，设置控制器的名称
    ''' </summary>
    ''' <param name="_Name"></param>
    ''' <remarks></remarks>

    Public Sub New(ByVal _Name As String)
        ' Base setup runs before anything here touches inherited state.
        MyBase.New()
        ' The name given here is what SaveFile later writes as ConName. LoadFile accepts only
        ' ACC7100 or ACC7100-4G, so a file saved under any other name cannot be loaded back.
        ContrConfigName = _Name
        ' Configuration and monitoring use the same name for this module.
        ContrMonitorName = ContrConfigName
        ' Default values are applied after the names are set, each time a controller object is
        ' created; loading a file later overwrites them section by section.
        InitValue_ACC7100.SetInitvalue()
    End Sub


    ''' <summary>
    ''' Rebuilds the tree in the current Language. Node keys, the first Add argument, are the same
    ''' in all three languages and only the shown text differs. TreeViewEvents matches on the key,
    ''' so a new page needs the same key in all three branches plus a case there.
    ''' </summary>
    Overrides Sub LoadTree(ByRef TV As TreeView)
        ' Clearing first lets the method be called again without duplicating nodes; the Cloud
        ' nodes below depend on ModName at the moment of the call.
        TV.Nodes.Clear()
        ' Simplified and traditional Chinese get their own labels; any other language falls to the
        ' English Case Else.
        Select Case Language
            Case Common._Language.简体中文
                TV.Nodes.Add("Config", "模块配置")
                ' Children are added to a parent looked up by key, so each parent must be added
                ' before the With block that fills it.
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
                    ' Cloud and SGE02-4G pages appear only when ModName is ACC7100-4G at the time
                    ' the tree is built; a plain ACC7100 tree has no such keys.
                    If (ModName = "ACC7100-4G") Then
                        .Add("Cloud", "云设置")
                        .Add("SGE02-4G", "SGE02-4G")
                    End If
                    .Add("AIN8", "扩展AIN8模块")
                End With
                ' Engine, Sensor, Output, Alt, Maintenance and AIN8 are group nodes; clicking a
                ' group key opens the form of its first child in TreeViewEvents.
                With TV.Nodes("Config").Nodes("Engine").Nodes
                    .Add("EngineSet", "发动机选项")
                    .Add("EngineBat", "发动机电池电压")
                    .Add("EngineSpend", "发动机转速")
                    .Add("DEF_Level", "尿素液位")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "发动机温度设置")
                    .Add("PressureSensor", "发动机油压设置")
                    .Add("FuelLevelSensor", "燃油位传感器设置")
                    .Add("OutletPressSensor", "排气压力传感器设置")
                    .Add("OutletTempSensor", "排气温度传感器设置")
                    .Add("Flexible Sensor 1", "可编程传感器1")
                    .Add("Flexible Sensor 2", "可编程传感器2")
                    .Add("Flexible Sensor 3", "可编程传感器3")
                    .Add("Flexible Sensor 4", "可编程传感器4")
                    .Add("Flexible Sensor 5", "可编程传感器5")
                    .Add("TempCorrelate", "发动机温度关联设置")
                    .Add("PressureCorrelate", "发动机油压关联设置")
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
                    .Add("Maintenance1", "油滤器维护设置")
                    .Add("Maintenance2", "油分器维护设置")
                    .Add("Maintenance3", "空滤维护设置")
                    .Add("Maintenance4", "润滑油维护设置")
                    .Add("Maintenance5", "发动机机滤维护设置")
                    .Add("Maintenance6", "发动机油滤维护设置")
                    .Add("Maintenance7", "发动机润滑油维护设置")
                    .Add("Maintenance8", "维护8设置")
                    .Add("Maintenance9", "维护9设置")
                    .Add("Maintenance10", "维护10设置")
                End With

                With TV.Nodes("Config").Nodes("AIN8").Nodes
                    ' This child reuses the group node's key, so clicking either node opens the
                    ' same form.
                    .Add("AIN8", "AIN8")
                    .Add("AIN8_1", "可编程传感器1")
                    .Add("AIN8_2", "可编程传感器2")
                    .Add("AIN8_3", "可编程传感器3")
                    .Add("AIN8_4", "可编程传感器4")
                    .Add("AIN8_5", "可编程传感器5")
                    .Add("AIN8_6", "可编程传感器6")
                    .Add("AIN8_7", "可编程传感器7")
                    .Add("AIN8_8", "可编程传感器8")
                End With

                ' Monitoring and calibration are separate roots beside Config.
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "发动机状态")
                    .Add("AIN8Monitor", "AIN8")
                    .Add("Event Log and Module Info", "历史记录及模块信息")
                    .Add("Black Box", "黑匣子")
                End With

                TV.Nodes.Add("Adjust", "模块校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                    .Add("DataAdjust", "电压/电流校准")
                End With

            ' Same keys as the simplified branch, with traditional characters.
            Case Common._Language.繁体中文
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
                    If (ModName = "ACC7100-4G") Then
                        .Add("Cloud", "雲設置")
                        .Add("SGE02-4G", "SGE02-4G")
                    End If
                    .Add("AIN8", "擴展AIN8模塊")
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
                    .Add("FuelLevelSensor", "燃油位傳感器設置")
                    .Add("OutletPressSensor", "排氣壓力傳感器設置")
                    .Add("OutletTempSensor", "排氣温度傳感器設置")
                    .Add("Flexible Sensor 1", "可編程傳感器1")
                    .Add("Flexible Sensor 2", "可編程傳感器2")
                    .Add("Flexible Sensor 3", "可編程傳感器3")
                    .Add("Flexible Sensor 4", "可編程傳感器4")
                    .Add("Flexible Sensor 5", "可編程傳感器5")
                    .Add("TempCorrelate", "發動機溫度關聯設置")
                    .Add("PressureCorrelate", "發動機油壓關聯設置")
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
                    .Add("Maintenance8", "維護8設置")
                    .Add("Maintenance9", "維護9設置")
                    .Add("Maintenance10", "維護10設置")
                End With

                With TV.Nodes("Config").Nodes("AIN8").Nodes
                    .Add("AIN8", "AIN8")
                    .Add("AIN8_1", "可編程傳感器1")
                    .Add("AIN8_2", "可編程傳感器2")
                    .Add("AIN8_3", "可編程傳感器3")
                    .Add("AIN8_4", "可編程傳感器4")
                    .Add("AIN8_5", "可編程傳感器5")
                    .Add("AIN8_6", "可編程傳感器6")
                    .Add("AIN8_7", "可編程傳感器7")
                    .Add("AIN8_8", "可編程傳感器8")
                End With

                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "發動機狀態")
                    .Add("AIN8Monitor", "AIN8")
                    .Add("Event Log and Module Info", "歷史記錄及模塊信息")
                    .Add("Black Box", "黑匣子")
                End With

                TV.Nodes.Add("Adjust", "模塊校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                    .Add("DataAdjust", "電壓/電流校準")
                End With

            ' English labels; the keys are again identical to the Chinese branches.
            Case Else
                TV.Nodes.Add("Config", "Module Config")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Set")
                    .Add("Timer", "Timers Set")
                    .Add("Engine", "Engine Set")
                    .Add("Compressor", "Compressor Set")
                    .Add("Sensor", "Sensor Set")
                    .Add("Input", "Digital Inputs Set")
                    .Add("Output", "Relay Outputs Set")
                    .Add("Alt", "Alt. Config Set")
                    .Add("Maintenance", "Maintenance Set")
                    .Add("ECUinfoDisplay", "ECU Info Display Set")
                    If (ModName = "ACC7100-4G") Then
                        .Add("Cloud", "Cloud")
                        .Add("SGE02-4G", "SGE02-4G")
                    End If
                    .Add("AIN8", "Expandsion AIN8")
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
                    .Add("FuelLevelSensor", "Fuel Level Sensor")
                    .Add("OutletPressSensor", "DischargePress Sensor")
                    .Add("OutletTempSensor", "Discharge Temp Sensor")
                    .Add("Flexible Sensor 1", "Flexible Sensor 1")
                    .Add("Flexible Sensor 2", "Flexible Sensor 2")
                    .Add("Flexible Sensor 3", "Flexible Sensor 3")
                    .Add("Flexible Sensor 4", "Flexible Sensor 4")
                    .Add("Flexible Sensor 5", "Flexible Sensor 5")
                    .Add("TempCorrelate", "Engine Temp Correlate")
                    .Add("PressureCorrelate", "Engine OP Correlate")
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
                    .Add("Maintenance1", "Comp Oil Filter Set")
                    .Add("Maintenance2", "Oil Separator Set")
                    .Add("Maintenance3", "Comp Air Filter Set")
                    .Add("Maintenance4", "Compressor Oil Set")
                    .Add("Maintenance5", "Engine Oil Filter Set")
                    .Add("Maintenance6", "EngineFuel Filter Set")
                    .Add("Maintenance7", "Engine Oil Set")
                    .Add("Maintenance8", "Maintenance 8 Set")
                    .Add("Maintenance9", "Maintenance 9 Set")
                    .Add("Maintenance10", "Maintenance 10 Set")
                End With

                With TV.Nodes("Config").Nodes("AIN8").Nodes
                    .Add("AIN8", "Expandsion AIN8")
                    .Add("AIN8_1", "Flexible Sensor 1")
                    .Add("AIN8_2", "Flexible Sensor 2")
                    .Add("AIN8_3", "Flexible Sensor 3")
                    .Add("AIN8_4", "Flexible Sensor 4")
                    .Add("AIN8_5", "Flexible Sensor 5")
                    .Add("AIN8_6", "Flexible Sensor 6")
                    .Add("AIN8_7", "Flexible Sensor 7")
                    .Add("AIN8_8", "Flexible Sensor 8")
                End With


                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "Engine Status")
                    .Add("AIN8Monitor", "AIN8")
                    .Add("Event Log and Module Info", "Event Log and Module Info")
                    .Add("Black Box", "Black Box Log")
                End With

                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                    .Add("DataAdjust", "Voltage/Current Calibrate")
                End With

                If (TV.Nodes("Adjust").Nodes(0).Name = " ") Then
                    With TV.Nodes("Adjust").Nodes
                        .Add("TimeAdjust", "Date/Time and Accumulation")

                    End With
                Else

                End If

        End Select

        ' Only the first root, Config, is expanded and made the selected node, so Monitor and
        ' Adjust start collapsed.
        TV.Nodes(0).Expand()
        TV.SelectedNode = TV.Nodes(0)
    End Sub
    ''' <summary>
    ''' 点击树形节点时触发事件
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        ' Only one page is open at a time: the previous form is closed before a new one is chosen.
        If fr IsNot Nothing Then fr.Close()
        ' The header label shows the clicked node's text in the current language.
        TopLable.Text = e.Node.Text
        ' Matching is on the node key, not its text, so the switch works the same in every
        ' language.
        Select Case e.Node.Name
            ' A group node opens the same form as its first child.
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Timer"
                fr = New Frm_StateDelay
            Case "Engine", "EngineSet"
                fr = New Frm_Engine
            Case "Compressor"
                fr = New Frm_Compressor
            Case "EngineBat"
                fr = New Frm_Volt
            Case "EngineSpend"
                fr = New Frm_Engine_Speed
            Case "DEF_Level"
                fr = New Frm_DEF_Level
            Case "Sensor", "TemperatureSensor"
                fr = New Frm_Sensor_1ECUTemp
            Case "PressureSensor"
                fr = New Frm_Sensor_2ECUOilPress
            Case "FuelLevelSensor"
                fr = New Frm_Sensor_3FuelLevel
            Case "OutletPressSensor"
                fr = New Frm_Sensor_4DischargePressure
            Case "OutletTempSensor"
                fr = New Frm_Sensor_5DischargeTemp
            ' The five flexible sensors share one form and Tag carries a zero-based index:
            ' Flexible Sensor 1 gives 0, Flexible Sensor 5 gives 4.
            Case "Flexible Sensor 1"
                fr = New Frm_Sensor_6_10
                fr.Tag = 0
            Case "Flexible Sensor 2"
                fr = New Frm_Sensor_6_10
                fr.Tag = 1
            Case "Flexible Sensor 3"
                fr = New Frm_Sensor_6_10
                fr.Tag = 2
            Case "Flexible Sensor 4"
                fr = New Frm_Sensor_6_10
                fr.Tag = 3
            Case "Flexible Sensor 5"
                fr = New Frm_Sensor_6_10
                fr.Tag = 4
            Case "TempCorrelate"
                fr = New Frm_Sensor_11TempCorrelate
            Case "PressureCorrelate"
                fr = New Frm_12EngineOPCorrelate
            Case "OilDiffP"
                fr = New Frm_13OilDiffP
            Case "RDCorrelate"
                fr = New Frm_RDCorrelate
            Case "Input"
                fr = New Frm_Input
            Case "Output", "Relay Outputs"
                fr = New Frm_Output
            ' All six custom periods create the same form without a Tag; only the caption set from
            ' the node text further down differs.
            Case "Custom Period 1"
                fr = New Frm_Out_Delay_User()
            Case "Custom Period 2"
                fr = New Frm_Out_Delay_User()
            Case "Custom Period 3"
                fr = New Frm_Out_Delay_User()
            Case "Custom Period 4"
                fr = New Frm_Out_Delay_User()
            Case "Custom Period 5"
                fr = New Frm_Out_Delay_User()
            Case "Custom Period 6"
                fr = New Frm_Out_Delay_User()


            ' The three combined outputs likewise share one form with no Tag, told apart only by
            ' the caption.
            Case "Custom Combined 1-2"
                fr = New Frm_Out_Relay_Com()


            Case "Custom Combined 3-4"
                fr = New Frm_Out_Relay_Com()


            Case "Custom Combined 5-6"
                fr = New Frm_Out_Relay_Com()

            ' Alt pages use zero-based Tag values 0 to 2, and the Alt group opens the same page as
            ' Alt1.
            Case "Alt1", "Alt"
                fr = New Frm_Alt
                fr.Tag = 0
            Case "Alt2"
                fr = New Frm_Alt
                fr.Tag = 1
            Case "Alt3"
                fr = New Frm_Alt
                fr.Tag = 2
            ' Maintenance pages, unlike the sensor, Alt and AIN8 pages, use one-based Tag values:
            ' Maintenance1 gives 1 and Maintenance10 gives 10.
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
            Case "ECUinfoDisplay"
                fr = New ECUinfoDisplay
            Case "Cloud"
                fr = New Frm_Cloud
            Case "SGE02-4G"
                fr = New Frm_GSM
            Case "Monitor", "Engine Status"
                fr = New Frm_GensState
            Case "Event Log and Module Info"
                fr = New Frm_Event
            Case "Black Box"
                fr = New Frm_DataAnalysis
            Case "Adjust", "TimeAdjust"
                fr = New Frm_Calibrate_DateTime
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            ' This case covers both the AIN8 group node and its identically keyed child.
            Case "AIN8"
                fr = New Frm_AIN8Set
            ' AIN8 sensors use zero-based Tag values, AIN8_1 giving 0 up to AIN8_8 giving 7.
            Case "AIN8_1"
                fr = New Frm_AIN8
                fr.Tag = 0
            Case "AIN8_2"
                fr = New Frm_AIN8
                fr.Tag = 1
            Case "AIN8_3"
                fr = New Frm_AIN8
                fr.Tag = 2
            Case "AIN8_4"
                fr = New Frm_AIN8
                fr.Tag = 3
            Case "AIN8_5"
                fr = New Frm_AIN8
                fr.Tag = 4
            Case "AIN8_6"
                fr = New Frm_AIN8
                fr.Tag = 5
            Case "AIN8_7"
                fr = New Frm_AIN8
                fr.Tag = 6
            Case "AIN8_8"
                fr = New Frm_AIN8
                fr.Tag = 7
            Case "AIN8Monitor"
                fr = New Frm_AIN8monitor

            Case Else
        End Select
        ' Guards the setup below for the case where fr is still Nothing.
        If fr Is Nothing Then Exit Sub
        ' The form caption is the node text, which is also what tells the custom period and
        ' combined pages apart.
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        ' Each page is shown as a maximized child of Frm_MDI without window buttons, so it fills
        ' the main window until the next click closes it.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub


    ''' <summary>
    ''' 保存配置文件信息
    ''' </summary>
    ''' <param name="FileName">文件路径</param>
    ''' <returns>是否成功</returns>
    ''' <remarks></remarks>
    Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' Writes Controller, holding Info and then Config, where Config holds one element per
        ' BigConfig section, the Strs labels and PicData. It returns True once the writer has
        ' flushed; an I/O or XML error raised inside the Using block propagates to the caller
        ' instead of returning False.
        Dim i As Integer = 0
        Dim ret As Boolean = False
        ' Names shorter than five characters cannot hold a base name plus .hgm and are rejected.
        If Len(FileName) < 5 Then Return False
        ' Mid from Len-3 takes the last four characters. For "cfg.HGM" (length 7) it starts at 4
        ' and yields ".HGM", which LCase turns into ".hgm", so the extension check ignores case.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return False

        ' ReadValueFlag is cleared and the open form disabled and re-enabled. fr is dereferenced
        ' here, so a page must be open. This method does not set the flag back; LoadFile does.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        ' Indent only affects layout; LoadFile finds elements by name and is not affected by it.
        Dim setting As New XmlWriterSettings
        setting.Indent = True
        Using xr As XmlWriter = XmlWriter.Create(FileName, setting)
            ' Root element; every element opened below is closed in reverse order before the Using
            ' block ends.
            xr.WriteStartElement("Controller")

            xr.WriteStartElement("Info")
            ' The program version is recorded, but LoadFile does not check it.
            xr.WriteElementString("Version", Application.ProductVersion)
            xr.WriteElementString("ConName", ContrConfigName)
            ' Stored as 1 or 0; LoadFile treats only 1 as True.
            xr.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xr.WriteEndElement()

            xr.WriteStartElement("Config")
            ' Each section element is named by BigConfig.Name, which LoadFile uses to find it
            ' again.
            xr.WriteStartElement(BigConfig_Module.Name)
            i = 0
            For Each item As Config In BigConfig_Module.ConfigList
                i = i + 1
                ' Children are numbered from N0001, since Format(1, "0000") gives "0001".
                ' LoadBigConfig ignores these names and assigns children by position, so the order
                ' of ConfigList is what the file format depends on.
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            ' The same pattern repeats for every section. The order of sections here does not have
            ' to match LoadFile, which looks each one up by name.
            xr.WriteStartElement(BigConfig_Timer.Name)
            i = 0
            For Each item As Config In BigConfig_Timer.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_Engine.Name)
            i = 0
            For Each item As Config In BigConfig_Engine.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_Sensor.Name)
            i = 0
            For Each item As Config In BigConfig_Sensor.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_Input.Name)
            i = 0
            For Each item As Config In BigConfig_Input.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_Output.Name)
            i = 0
            For Each item As Config In BigConfig_Output.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_Maintain.Name)
            i = 0
            For Each item As Config In BigConfig_Maintain.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_Optional.Name)
            i = 0
            For Each item As Config In BigConfig_Optional.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_Compressor.Name)
            i = 0
            For Each item As Config In BigConfig_Compressor.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            ' GSM and Cloud sections are written for both models; ModName does not filter them.
            xr.WriteStartElement(BigConfig_GSM.Name)
            i = 0
            For Each item As Config In BigConfig_GSM.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_Cloud.Name)
            i = 0
            For Each item As Config In BigConfig_Cloud.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_AIN8.Name)
            i = 0
            For Each item As Config In BigConfig_AIN8.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_RisePressCurve.Name)
            i = 0
            For Each item As Config In BigConfig_RisePressCurve.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_RDPressCurve.Name)
            i = 0
            For Each item As Config In BigConfig_RDPressCurve.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            xr.WriteStartElement(BigConfig_6000.Name)
            i = 0
            For Each item As Config In BigConfig_6000.ConfigList
                i = i + 1
                xr.WriteStartElement("N" + Format(i, "0000"))
                xr.WriteAttributeString("Value", CStr(item.IndataValue))
                xr.WriteEndElement()
            Next
            xr.WriteEndElement()

            ' Strs holds free-text labels as Value attributes. The element names here must match
            ' the XPath names LoadFile asks for.
            xr.WriteStartElement("Strs")
            xr.WriteStartElement("Sensor1Str")
            ' Sensor1Str to Sensor5Str carry the Config_string labels numbered 6 to 10.
            xr.WriteAttributeString("Value", Config_string.传感器6字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Sensor2Str")
            xr.WriteAttributeString("Value", Config_string.传感器7字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Sensor3Str")
            xr.WriteAttributeString("Value", Config_string.传感器8字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Sensor4Str")
            xr.WriteAttributeString("Value", Config_string.传感器9字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Sensor5Str")
            xr.WriteAttributeString("Value", Config_string.传感器10字符串)
            xr.WriteEndElement()

            xr.WriteStartElement("Input1Str")
            xr.WriteAttributeString("Value", Config_string.开关量输入口1显示字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Input2Str")
            xr.WriteAttributeString("Value", Config_string.开关量输入口2显示字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Input3Str")
            xr.WriteAttributeString("Value", Config_string.开关量输入口3显示字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Input4Str")
            xr.WriteAttributeString("Value", Config_string.开关量输入口4显示字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Input5Str")
            xr.WriteAttributeString("Value", Config_string.开关量输入口5显示字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Input6Str")
            xr.WriteAttributeString("Value", Config_string.开关量输入口6显示字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("Maintain8Str")
            xr.WriteAttributeString("Value", Config_string.维护8标签)
            xr.WriteEndElement()
            xr.WriteStartElement("Maintain9Str")
            xr.WriteAttributeString("Value", Config_string.维护9标签)
            xr.WriteEndElement()
            xr.WriteStartElement("Maintain10Str")
            xr.WriteAttributeString("Value", Config_string.维护10标签)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor1Str")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器1字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor2Str")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器2字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor3Str")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器3字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor4Str")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器4字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor5Str")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器5字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor6Str")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器6字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor7Str")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器7字符串)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor8Str")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器8字符串)
            xr.WriteEndElement()


            ' The ZDY variants are separate strings stored beside the plain labels under their own
            ' element names.
            xr.WriteStartElement("Sensor1StrZDY")
            xr.WriteAttributeString("Value", Config_string.传感器6字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Sensor2StrZDY")
            xr.WriteAttributeString("Value", Config_string.传感器7字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Sensor3StrZDY")
            xr.WriteAttributeString("Value", Config_string.传感器8字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Sensor4StrZDY")
            xr.WriteAttributeString("Value", Config_string.传感器9字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Sensor5StrZDY")
            xr.WriteAttributeString("Value", Config_string.传感器10字符串ZDY)
            xr.WriteEndElement()

            xr.WriteStartElement("Input1StrZDY")
            xr.WriteAttributeString("Value", Config_string.开关量输入口1显示字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Input2StrZDY")
            xr.WriteAttributeString("Value", Config_string.开关量输入口2显示字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Input3StrZDY")
            xr.WriteAttributeString("Value", Config_string.开关量输入口3显示字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Input4StrZDY")
            xr.WriteAttributeString("Value", Config_string.开关量输入口4显示字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Input5StrZDY")
            xr.WriteAttributeString("Value", Config_string.开关量输入口5显示字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Input6StrZDY")
            xr.WriteAttributeString("Value", Config_string.开关量输入口6显示字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Maintain8StrZDY")
            xr.WriteAttributeString("Value", Config_string.维护8标签ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Maintain9StrZDY")
            xr.WriteAttributeString("Value", Config_string.维护9标签ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("Maintain10StrZDY")
            xr.WriteAttributeString("Value", Config_string.维护10标签ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor1StrZDY")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器1字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor2StrZDY")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器2字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor3StrZDY")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器3字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor4StrZDY")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器4字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor5StrZDY")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器5字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor6StrZDY")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器6字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor7StrZDY")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器7字符串ZDY)
            xr.WriteEndElement()
            xr.WriteStartElement("AIN8Sensor8StrZDY")
            xr.WriteAttributeString("Value", Config_string.AIN8传感器8字符串ZDY)
            xr.WriteEndElement()



            xr.WriteEndElement()

            ' PicData sits inside Config after Strs, with the whole picture packed into the single
            ' Value attribute of N001.
            xr.WriteStartElement("PicData")

            Dim str As String
            Dim temp As String
            ' All values are joined into one hex string instead of one element per value.
            Dim sb As New System.Text.StringBuilder
            ' Each entry becomes exactly six hex digits: "255" goes through Val to 255, Hex gives
            ' "FF", padding gives "000000FF" and Right 6 gives "0000FF". Right keeps only the low
            ' six digits of larger values. LoadFile reads back the first 1056 groups, so it needs
            ' at least 6336 characters.
            For Each temp In NorleNix.PicDefine.ListPicDataStr
                str = Hex(Val(temp))
                str = "000000" + str
                str = Microsoft.VisualBasic.Right(str, 6)
                sb.Append(str)
            Next
            xr.WriteStartElement("N001")
            xr.WriteAttributeString("Value", sb.ToString)
            xr.WriteEndElement()
            ' Closing order: PicData, then Config, then Controller.
            xr.WriteEndElement()
            xr.WriteEndElement()
            xr.WriteEndElement()
            xr.Flush()
            ' ret becomes True only after Flush has returned.
            ret = True
        End Using

        Return ret
    End Function
    ''' <summary>
    ''' 读取配置文件
    ''' </summary>
    ''' <param name="FileName">文件路径</param>
    ''' <returns>是否成功</returns>
    ''' <remarks></remarks>
    Overrides Function LoadFile(ByVal FileName As String) As Boolean
        ' With XmlResolver set to Nothing, the document does not fetch external DTDs or entities
        ' while loading.
        Dim xmlDoc As New XmlDocument()
        xmlDoc.XmlResolver = Nothing
        Try
            ' Everything after Load runs inside one Try. Any missing node or bad value ends in the
            ' Catch and a False result, but shared state already changed before the failure stays
            ' changed.
            xmlDoc.Load(FileName)
            Dim xn As XmlNode
            ' ConName decides the model. Any other value returns False before anything is
            ' modified, and a file without ConName throws on xn.InnerText, which also returns
            ' False.
            xn = xmlDoc.SelectSingleNode("//ConName")
            If xn.InnerText = "ACC7100" Then
                ' The ModName set here is what LoadTree reads to add the 4G-only nodes.
                ModName = "ACC7100"
            ElseIf xn.InnerText = "ACC7100-4G" Then
                ModName = "ACC7100-4G"
            Else : Return False
            End If
            ' Set before the sections are read, so it is already True if a later step fails.
            ReadOrNot = True
            ' The title becomes, for example, "ACC7100-4G  V" followed by the program version.
            frmMain.Text = ModName + "  V" + Application.ProductVersion

            xn = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val of "1" is 1, giving True; "0", empty or non-numeric text gives False. A missing
            ' element throws and ends the load.
            IFWriteContrPassword = IIf(Val(xn.InnerText) = 1, True, False)
            '读取配置值
            LoadBigConfig(BigConfig_Timer, xmlDoc)
            ' Sections are found by name, so this order need not match the order SaveFile writes
            ' them in. A section missing from the file is skipped and keeps its current values.
            LoadBigConfig(BigConfig_Engine, xmlDoc)
            LoadBigConfig(BigConfig_Module, xmlDoc)
            LoadBigConfig(BigConfig_Sensor, xmlDoc)
            LoadBigConfig(BigConfig_Input, xmlDoc)
            LoadBigConfig(BigConfig_Output, xmlDoc)
            LoadBigConfig(BigConfig_Maintain, xmlDoc)
            LoadBigConfig(BigConfig_Optional, xmlDoc)
            LoadBigConfig(BigConfig_Compressor, xmlDoc)
            LoadBigConfig(BigConfig_GSM, xmlDoc)
            LoadBigConfig(BigConfig_Cloud, xmlDoc)
            LoadBigConfig(BigConfig_AIN8, xmlDoc)
            LoadBigConfig(BigConfig_RisePressCurve, xmlDoc)
            LoadBigConfig(BigConfig_RDPressCurve, xmlDoc)
            LoadBigConfig(BigConfig_6000, xmlDoc)
            ' An exception from any one label read is caught here, and the labels after it in this
            ' list are not assigned.
            Try
                ' Each label is read on its own. A label whose element or Value attribute is
                ' missing from the file is set to an empty string, so no label keeps the previous
                ' file's value. Loading then goes on with the picture.
                Config_string.传感器6字符串 = ReadLabel(xmlDoc, "//Sensor1Str")
                Config_string.传感器7字符串 = ReadLabel(xmlDoc, "//Sensor2Str")
                Config_string.传感器8字符串 = ReadLabel(xmlDoc, "//Sensor3Str")
                Config_string.传感器9字符串 = ReadLabel(xmlDoc, "//Sensor4Str")
                Config_string.传感器10字符串 = ReadLabel(xmlDoc, "//Sensor5Str")
                Config_string.开关量输入口1显示字符串 = ReadLabel(xmlDoc, "//Input1Str")
                Config_string.开关量输入口2显示字符串 = ReadLabel(xmlDoc, "//Input2Str")
                Config_string.开关量输入口3显示字符串 = ReadLabel(xmlDoc, "//Input3Str")
                Config_string.开关量输入口4显示字符串 = ReadLabel(xmlDoc, "//Input4Str")
                Config_string.开关量输入口5显示字符串 = ReadLabel(xmlDoc, "//Input5Str")
                Config_string.开关量输入口6显示字符串 = ReadLabel(xmlDoc, "//Input6Str")
                Config_string.维护8标签 = ReadLabel(xmlDoc, "//Maintain8Str")
                Config_string.维护9标签 = ReadLabel(xmlDoc, "//Maintain9Str")
                Config_string.维护10标签 = ReadLabel(xmlDoc, "//Maintain10Str")
                Config_string.AIN8传感器1字符串 = ReadLabel(xmlDoc, "//AIN8Sensor1Str")
                Config_string.AIN8传感器2字符串 = ReadLabel(xmlDoc, "//AIN8Sensor2Str")
                Config_string.AIN8传感器3字符串 = ReadLabel(xmlDoc, "//AIN8Sensor3Str")
                Config_string.AIN8传感器4字符串 = ReadLabel(xmlDoc, "//AIN8Sensor4Str")
                Config_string.AIN8传感器5字符串 = ReadLabel(xmlDoc, "//AIN8Sensor5Str")
                Config_string.AIN8传感器6字符串 = ReadLabel(xmlDoc, "//AIN8Sensor6Str")
                Config_string.AIN8传感器7字符串 = ReadLabel(xmlDoc, "//AIN8Sensor7Str")
                Config_string.AIN8传感器8字符串 = ReadLabel(xmlDoc, "//AIN8Sensor8Str")
                Config_string.传感器6字符串ZDY = ReadLabel(xmlDoc, "//Sensor1StrZDY")
                Config_string.传感器7字符串ZDY = ReadLabel(xmlDoc, "//Sensor2StrZDY")
                Config_string.传感器8字符串ZDY = ReadLabel(xmlDoc, "//Sensor3StrZDY")
                Config_string.传感器9字符串ZDY = ReadLabel(xmlDoc, "//Sensor4StrZDY")
                Config_string.传感器10字符串ZDY = ReadLabel(xmlDoc, "//Sensor5StrZDY")
                Config_string.开关量输入口1显示字符串ZDY = ReadLabel(xmlDoc, "//Input1StrZDY")
                Config_string.开关量输入口2显示字符串ZDY = ReadLabel(xmlDoc, "//Input2StrZDY")
                Config_string.开关量输入口3显示字符串ZDY = ReadLabel(xmlDoc, "//Input3StrZDY")
                Config_string.开关量输入口4显示字符串ZDY = ReadLabel(xmlDoc, "//Input4StrZDY")
                Config_string.开关量输入口5显示字符串ZDY = ReadLabel(xmlDoc, "//Input5StrZDY")
                Config_string.开关量输入口6显示字符串ZDY = ReadLabel(xmlDoc, "//Input6StrZDY")
                Config_string.维护8标签ZDY = ReadLabel(xmlDoc, "//Maintain8StrZDY")
                Config_string.维护9标签ZDY = ReadLabel(xmlDoc, "//Maintain9StrZDY")
                Config_string.维护10标签ZDY = ReadLabel(xmlDoc, "//Maintain10StrZDY")
                Config_string.AIN8传感器1字符串ZDY = ReadLabel(xmlDoc, "//AIN8Sensor1StrZDY")
                Config_string.AIN8传感器2字符串ZDY = ReadLabel(xmlDoc, "//AIN8Sensor2StrZDY")
                Config_string.AIN8传感器3字符串ZDY = ReadLabel(xmlDoc, "//AIN8Sensor3StrZDY")
                Config_string.AIN8传感器4字符串ZDY = ReadLabel(xmlDoc, "//AIN8Sensor4StrZDY")
                Config_string.AIN8传感器5字符串ZDY = ReadLabel(xmlDoc, "//AIN8Sensor5StrZDY")
                Config_string.AIN8传感器6字符串ZDY = ReadLabel(xmlDoc, "//AIN8Sensor6StrZDY")
                Config_string.AIN8传感器7字符串ZDY = ReadLabel(xmlDoc, "//AIN8Sensor7StrZDY")
                Config_string.AIN8传感器8字符串ZDY = ReadLabel(xmlDoc, "//AIN8Sensor8StrZDY")
            Catch ex As Exception
            End Try
            ' isLoadPicture goes False before reading and returns to True only after the whole
            ' bitmap is drawn. A file without a picture, or one that fails to draw, leaves it
            ' False.
            isLoadPicture = False
            ' The list is emptied even if the file has no PicData, so a later SaveFile writes an
            ' empty picture string.
            NorleNix.PicDefine.ListPicDataStr.Clear()
            Dim i As Integer = 0
            xn = xmlDoc.SelectSingleNode("//PicData")
            Dim PicStr As String = ""
            If xn IsNot Nothing Then
                ' Only the first child's Value is read. A PicData element with no children or no
                ' Value attribute throws and ends the load.
                PicStr = xn.ChildNodes(0).Attributes("Value").Value
            End If
            ' Cleared on every load, whether or not a picture follows.
            isLoadPicture7200 = False
            ' Strings of 5000 characters or fewer are ignored. Longer ones must hold at least 1056
            ' × 6 = 6336 characters, or Substring throws into the outer Catch.
            If PicStr.Length > 5000 Then
                i = 0
                While (i <= 1055)
                    ' Group i starts at character i × 6, so group 2 covers characters 12 to 17.
                    ' "&H" plus the six digits is parsed as hexadecimal, so "0000FF" becomes 255.
                    NorleNix.PicDefine.ListPicDataStr.Add(CType("&H" + PicStr.Substring(i * 6, 6), UInteger))
                    i += 1
                End While

                ' 132 × 64 pixels: 132 columns and 8 bands of 8 rows each.
                Dim oldPic As New Bitmap(132, 64)
                Dim bai As Integer = 0
                ' The first 1056 values fill PicData band by band, so band i, column k comes from
                ' entry i × 132 + k. A value above 255 cannot convert to Byte and ends the load
                ' through the outer Catch.
                For i = 0 To 7
                    For k As Integer = 0 To 131
                        PicData(i, k) = CType(NorleNix.PicDefine.ListPicDataStr(bai), Byte)
                        bai += 1
                    Next
                Next
                Try
                    Dim isPoint As Boolean
                    Dim dataResult As Byte
                    ' Each byte paints one column of an 8-row band, with bit k giving row i × 8 +
                    ' k, black where BitDataN reports the bit as set and white otherwise. For
                    ' example, the byte at band 1, column 10 sets pixels x = 10, y = 8 to 15.
                    For i = 0 To 7
                        For j As Integer = 0 To 131
                            For k As Integer = 0 To 7
                                dataResult = PicData(i, j)
                                isPoint = BitDataN(dataResult, k)
                                If isPoint Then
                                    oldPic.SetPixel(j, i * 8 + k, Color.Black)
                                Else
                                    oldPic.SetPixel(j, i * 8 + k, Color.White)
                                End If
                            Next
                        Next

                    Next
                    ' This object's picture and PicDefine's are given the same bitmap reference.
                    userPagePic = oldPic
                    PicDefine.userPagePic = oldPic
                    isLoadPicture = True
                Catch ex As Exception
                End Try
            End If


            ' ReadValueFlag returns to True and the open form is toggled again. As in SaveFile, fr
            ' must not be Nothing; if it is, the exception is caught and the method returns False
            ' after everything has been loaded.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' Drops the document reference whether loading succeeded or not.
            xmlDoc = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Copies one section from the document into BigCon.ConfigList by position: the first child
    ''' goes to item 0, the second to item 1, whatever each child is named.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim i As Integer = 0
        ' "//" finds the first element with the section's name anywhere in the document, so
        ' section names must not clash with other element names in the file.
        Dim xn As XmlNode = xmlDoc.SelectSingleNode("//" + BigCon.Name)
        Dim xx As XmlNode
        ' A missing section leaves every item unchanged.
        If xn Is Nothing Then Exit Sub
        For Each xx In xn.ChildNodes
            ' Val turns the attribute text into a number: "12.5" gives 12.5 and non-numeric text
            ' gives 0. A child without Value, or more children than ConfigList has items, throws
            ' to LoadFile, which returns False. Fewer children leave the remaining items as they
            ' were.
            BigCon.ConfigList(i).IndataValue = Val(xx.Attributes("Value").Value)
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' On each call, runs the base cycle first and then this module's Main_BigCycle.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Call WorkMain_ACC7100.Main_BigCycle()
    End Sub

End Class
