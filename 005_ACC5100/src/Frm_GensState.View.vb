Imports NorleNix.Common

''' <summary>
''' The monitor page's helpers: captions in three languages, the view reset used on a communication
''' error, the input/output/sensor captions and values, and the remote-control clicks (coil code + 1
''' in ComCmd.RemoteControl, RemoteContorlFlag 1 = on / 0 = off; WorkMain case 4 sends it).
''' </summary>
Partial Public Class Frm_GensState

    Private Capacity As Integer
    Private AlarmLbl(4) As String
    Private Alarms1Str(20) As String
    Private Alarms4Str(20) As String
    Private Alarms5Str(20) As String
    Private ConfigSensorStr(5) As String
    Private WHStr(9) As String
    Private InputStr(4) As String
    Private OutputStr(5) As String

    Private Sub Frm_GensState_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadModdataCount = -1
        Call Linguister()

        ' Each icon becomes a child of its frame picture, placed relative to the frame.
        PictureBox1.Controls.Add(PictureBox10)
        PictureBox2.Controls.Add(PictureBox11)
        PictureBox3.Controls.Add(PictureBox12)
        PictureBox4.Controls.Add(PictureBox13)
        PictureBox5.Controls.Add(PictureBox14)

        ' The captions after Linguister are kept so that InitView can restore them.
        ConfigSensorStr(0) = LblC_24.Text
        ConfigSensorStr(1) = LblC_25.Text
        ConfigSensorStr(2) = LblC_26.Text
        ConfigSensorStr(3) = LblC_27.Text
        ConfigSensorStr(4) = Label3.Text
        ConfigSensorStr(5) = Label5.Text
        InputStr(0) = LblC_41.Text
        InputStr(1) = LblC_42.Text
        InputStr(2) = LblC_43.Text
        InputStr(3) = LblC_44.Text
        InputStr(4) = LblC_45.Text
        OutputStr(0) = LblC_81.Text
        OutputStr(1) = LblC_82.Text
        OutputStr(2) = LblC_83.Text
        OutputStr(3) = LblC_84.Text
        OutputStr(4) = LblC_85.Text
        OutputStr(5) = LblC_86.Text
        AlarmLbl(0) = Lbl_Alarm1.Text
        AlarmLbl(3) = Lbl_Alarm4.Text
        AlarmLbl(4) = Lbl_Alarm5.Text
        WHStr(0) = LblC_1201.Text
        WHStr(1) = LblC_1202.Text
        WHStr(2) = LblC_1203.Text
        WHStr(3) = LblC_1204.Text
        WHStr(4) = LblC_1205.Text
        WHStr(5) = LblC_1206.Text
        WHStr(6) = LblC_1207.Text
        WHStr(7) = LblC_1208.Text
        WHStr(8) = LblC_1209.Text
        WHStr(9) = LblC_1210.Text

        Call InitView()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_GensState_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            GroupBox1.Text = "发动机"
            LblC_11.Text = "转速"
            LblC_12.Text = "电池电压"
            LblC_13.Text = "充电电压"
            GroupBox2.Text = "传感器"
            LblC_20.Text = "发动机温度"
            LblC_21.Text = "机油压力"
            LblC_22.Text = "传感器3"
            LblC_23.Text = "传感器4"
            LblC_24.Text = "可编程传感器1"
            LblC_25.Text = "可编程传感器2"
            LblC_26.Text = "可编程传感器3"
            LblC_27.Text = "可编程传感器4"
            Label3.Text = "可编程传感器5"
            Label5.Text = "可编程传感器6"
            Label7.Text = "油分压差"
            GroupBox3.Text = "空压机"
            LblC_31.Text = "排气压力"
            LblC_32.Text = "排气温度"
            LblC_33.Text = "空压机温度1"
            LblC_34.Text = "空压机温度2"
            LblC_35.Text = "空压机温度3"
            LblC_36.Text = "容调压力"
            LblC_37.Text = "负载率"
            LblC_38.Text = "进气压力"
            LblC_39.Text = "燃油消耗率"
            LblC_310.Text = "总燃油消耗"
            LblC_311.Text = "油门开度"
            LblC_312.Text = "发动机负荷"
            LblC_313.Text = "油中有水"
            LblC_314.Text = "燃油位"
            LblC_315.Text = "排气量"
            GroupBox11.Text = "状态"
            LblC_111.Text = "机组状态"
            LblC_112.Text = "倒计时"
            Label1.Text = "再生提示"
            GroupBox10.Text = "日期时间"
            LblC_101.Text = "日期"
            LblC_102.Text = "时间"
            GroupBox5.Text = "运行统计"
            LblC_51.Text = "总运行时间"
            LblC_52.Text = "上次运行时间"
            LblC_53.Text = "总开机次数"
            Label4.Text = "ECU温度"
            GroupBox12.Text = "维护"
            GroupBox4.Text = "输入口"
            LblC_411.Text = "紧急停机"
            GroupBox8.Text = "输出口"
            LblC_Start.Text = "起动输出"
            Label2.Text = "指示灯"
            GroupBox15.Text = "报警"
            Lbl_Alarm1.Text = "停机报警"
            Lbl_Alarm4.Text = "警告报警"
            Lbl_Alarm5.Text = "指示"
            Me.Text = "模块监控"
            LblC_1201.Text = "油滤器维护"
            LblC_1202.Text = "油分器维护"
            LblC_1203.Text = "空滤维护"
            LblC_1204.Text = "润滑油维护"
            LblC_1205.Text = "发动机机滤维护"
            LblC_1206.Text = "发动机油滤维护"
            LblC_1207.Text = "发动机润滑油维护"
            LblC_1208.Text = "维护8"
            LblC_1209.Text = "维护9"
            LblC_1210.Text = "维护10"
            LblC_41.Text = "输入口1"
            LblC_42.Text = "输入口2"
            LblC_43.Text = "输入口3"
            LblC_44.Text = "输入口4"
            LblC_45.Text = "输入口5"
            LblC_81.Text = "输出口1"
            Btn_11.Text = "开"
            Btn_12.Text = "关"
            LblC_82.Text = "输出口2"
            Btn_21.Text = "开"
            Btn_22.Text = "关"
            LblC_83.Text = "输出口3"
            Btn_31.Text = "开"
            Btn_32.Text = "关"
            LblC_84.Text = "输出口4"
            Btn_41.Text = "开"
            Btn_42.Text = "关"
            LblC_85.Text = "输出口5"
            Btn_51.Text = "开"
            Btn_52.Text = "关"
            LblC_86.Text = "输出口6"
            Btn_61.Text = "开"
            Btn_62.Text = "关"
        ElseIf NorleNix.Common.Language = 2 Then
            GroupBox1.Text = "發動機"
            LblC_11.Text = "轉速"
            LblC_12.Text = "電池電壓"
            LblC_13.Text = "充電電壓"
            GroupBox2.Text = "傳感器"
            LblC_20.Text = "發動機溫度"
            LblC_21.Text = "機油壓力"
            LblC_22.Text = "傳感器3"
            LblC_23.Text = "傳感器4"
            LblC_24.Text = "可編程傳感器1"
            LblC_25.Text = "可編程傳感器2"
            LblC_26.Text = "可編程傳感器3"
            LblC_27.Text = "可編程傳感器4"
            Label3.Text = "可編程傳感器5"
            Label5.Text = "可編程傳感器6"
            Label7.Text = "油分壓差"
            GroupBox3.Text = "空壓機"
            LblC_31.Text = "排氣壓力"
            LblC_32.Text = "排氣溫度"
            LblC_33.Text = "空壓機溫度1"
            LblC_34.Text = "空壓機溫度2"
            LblC_35.Text = "空壓機溫度3"
            LblC_36.Text = "容調壓力"
            LblC_37.Text = "負載率"
            LblC_38.Text = "進氣壓力"
            LblC_39.Text = "燃油消耗率"
            LblC_310.Text = "總燃油消耗"
            LblC_311.Text = "油門開度"
            LblC_312.Text = "發動機負荷"
            LblC_313.Text = "油中有水"
            LblC_314.Text = "燃油位"
            LblC_315.Text = "排氣量"
            GroupBox11.Text = "狀態"
            LblC_111.Text = "機組狀態"
            LblC_112.Text = "倒計時"
            Label1.Text = "再生提示"
            GroupBox10.Text = "日期時間"
            LblC_101.Text = "日期"
            LblC_102.Text = "時間"
            GroupBox5.Text = "運行統計"
            LblC_51.Text = "總運行時間"
            LblC_52.Text = "上次運行時間"
            LblC_53.Text = "總開機次數"
            Label4.Text = "ECU溫度"
            GroupBox12.Text = "維護"
            GroupBox4.Text = "輸入口"
            LblC_411.Text = "緊急停機"
            GroupBox8.Text = "輸出口"
            LblC_Start.Text = "起動輸出"
            Label2.Text = "指示燈"
            GroupBox15.Text = "報警"
            Lbl_Alarm1.Text = "停機報警"
            Lbl_Alarm4.Text = "警告報警"
            Lbl_Alarm5.Text = "指示"
            Me.Text = "模塊監控"
            LblC_1201.Text = "油濾器維護"
            LblC_1202.Text = "油分器維護"
            LblC_1203.Text = "空濾維護"
            LblC_1204.Text = "潤滑油維護"
            LblC_1205.Text = "發動機機濾維護"
            LblC_1206.Text = "發動機油濾維護"
            LblC_1207.Text = "發動機潤滑油維護"
            LblC_1208.Text = "維護8"
            LblC_1209.Text = "維護9"
            LblC_1210.Text = "維護10"
            LblC_41.Text = "輸入口1"
            LblC_42.Text = "輸入口2"
            LblC_43.Text = "輸入口3"
            LblC_44.Text = "輸入口4"
            LblC_45.Text = "輸入口5"
            LblC_81.Text = "輸出口1"
            Btn_11.Text = "開"
            Btn_12.Text = "關"
            LblC_82.Text = "輸出口2"
            Btn_21.Text = "開"
            Btn_22.Text = "關"
            LblC_83.Text = "輸出口3"
            Btn_31.Text = "開"
            Btn_32.Text = "關"
            LblC_84.Text = "輸出口4"
            Btn_41.Text = "開"
            Btn_42.Text = "關"
            LblC_85.Text = "輸出口5"
            Btn_51.Text = "開"
            Btn_52.Text = "關"
            LblC_86.Text = "輸出口6"
            Btn_61.Text = "開"
            Btn_62.Text = "關"
        Else
            GroupBox1.Text = "Engine"
            LblC_11.Text = "Speed"
            LblC_12.Text = "Battery Voltage"
            LblC_13.Text = "Charger Voltage"
            GroupBox2.Text = "Sensors"
            LblC_20.Text = "Engine Temp"
            LblC_21.Text = "Oil Pressure"
            LblC_22.Text = "Sensor 3"
            LblC_23.Text = "Sensor 4"
            LblC_24.Text = "Flexible Sensor 1"
            LblC_25.Text = "Flexible Sensor 2"
            LblC_26.Text = "Flexible Sensor 3"
            LblC_27.Text = "Flexible Sensor 4"
            Label3.Text = "Flexible Sensor 5"
            Label5.Text = "Flexible Sensor 6"
            Label7.Text = "Oil Sep. Diff. Pressure"
            GroupBox3.Text = "Compressor"
            LblC_31.Text = "Discharge Pressure"
            LblC_32.Text = "Discharge Temp"
            LblC_33.Text = "Compressor Temp 1"
            LblC_34.Text = "Compressor Temp 2"
            LblC_35.Text = "Compressor Temp 3"
            LblC_36.Text = "Capacity Adjust Pressure"
            LblC_37.Text = "Load"
            LblC_38.Text = "Inlet Pressure"
            LblC_39.Text = "Fuel Rate"
            LblC_310.Text = "Total Fuel Used"
            LblC_311.Text = "Throttle"
            LblC_312.Text = "Engine Load"
            LblC_313.Text = "Water In Fuel"
            LblC_314.Text = "Fuel Level"
            LblC_315.Text = "Air Delivery"
            GroupBox11.Text = "Status"
            LblC_111.Text = "State"
            LblC_112.Text = "Countdown"
            Label1.Text = "Regeneration"
            GroupBox10.Text = "Date/Time"
            LblC_101.Text = "Date"
            LblC_102.Text = "Time"
            GroupBox5.Text = "Run Data"
            LblC_51.Text = "Total Run Time"
            LblC_52.Text = "Last Run Time"
            LblC_53.Text = "Starts"
            Label4.Text = "ECU Temp"
            GroupBox12.Text = "Maintenance"
            GroupBox4.Text = "Inputs"
            LblC_411.Text = "Emergency Stop"
            GroupBox8.Text = "Outputs"
            LblC_Start.Text = "Start Output"
            Label2.Text = "Lamp"
            GroupBox15.Text = "Alarms"
            Lbl_Alarm1.Text = "Shutdown Alarms"
            Lbl_Alarm4.Text = "Warnings"
            Lbl_Alarm5.Text = "Indications"
            Me.Text = "Monitor"
            LblC_1201.Text = "Comp Oil Filter"
            LblC_1202.Text = "Oil Separator"
            LblC_1203.Text = "Comp Air Filter"
            LblC_1204.Text = "Compressor Oil"
            LblC_1205.Text = "Engine Oil Filter"
            LblC_1206.Text = "EngineFuel Filter"
            LblC_1207.Text = "Engine Oil"
            LblC_1208.Text = "Maintenance 8"
            LblC_1209.Text = "Maintenance 9"
            LblC_1210.Text = "Maintenance 10"
            LblC_41.Text = "Input 1"
            LblC_42.Text = "Input 2"
            LblC_43.Text = "Input 3"
            LblC_44.Text = "Input 4"
            LblC_45.Text = "Input 5"
            LblC_81.Text = "Output 1"
            Btn_11.Text = "On"
            Btn_12.Text = "Off"
            LblC_82.Text = "Output 2"
            Btn_21.Text = "On"
            Btn_22.Text = "Off"
            LblC_83.Text = "Output 3"
            Btn_31.Text = "On"
            Btn_32.Text = "Off"
            LblC_84.Text = "Output 4"
            Btn_41.Text = "On"
            Btn_42.Text = "Off"
            LblC_85.Text = "Output 5"
            Btn_51.Text = "On"
            Btn_52.Text = "Off"
            LblC_86.Text = "Output 6"
            Btn_61.Text = "On"
            Btn_62.Text = "Off"
        End If
    End Sub

    Private Function GetInputString(ByVal Index As Config_Input, ByVal MonitorStr As String, ByVal ID As Byte) As String
        ' Function 0 is the user label; a blank user label shows the table text.
        Dim str As String = ID & "  " & Mid(GetLanString(BigConfig_Input.ConfigList(Index).ModValue, Input_C, Input_TW, Input_E, ""), 4)
        If BigConfig_Input.ConfigList(Index).ModValue = 0 And Trim(MonitorStr) <> "" Then
            Return ID & "  " & MonitorStr
        End If
        Return str
    End Function

    Private Function GetOutputString(ByVal Index As Config_Output, ByVal ID As Byte) As String
        Return ID & "  " & Mid(GetLanString(BigConfig_Output.ConfigList(Index).ModValue, Output_C, Output_TW, Output_E, ""), 5)
    End Function

    Private Sub RemoteOutput(ByVal Index As Config_Output, ByVal btn1 As Button, ByVal btn2 As Button)
        ' The on/off buttons appear only for an output set to remote control (function 24).
        btn1.Visible = (BigConfig_Output.ConfigList(Index).ModValue = 24)
        btn2.Visible = btn1.Visible
    End Sub

    ''' <summary>
    ''' Sensor types: 1 temperature, 2 and 4 pressure, 3 exhaust temperature, 5 level. Type 0 or curve
    ''' 0 greys the pair out. Level shows litres too when FuelFlag and the tank capacity (Sensor 553)
    ''' is set.
    ''' </summary>
    Private Sub ReadConfigSensor(ByVal SensorType As Config_Sensor, ByVal CurveType As Config_Sensor, ByVal CurveUnit As Config_Sensor,
                                 ByVal SensorValue As JianKong, ByVal LblC As Label, ByVal LblV As Label, Optional ByVal FuelFlag As Boolean = False)
        If BigConfig_Sensor.ConfigList(SensorType).ModValue = 0 Or BigConfig_Sensor.ConfigList(CurveType).ModValue = 0 Then
            LblC.Enabled = False
            LblV.Enabled = False
            LblV.Text = "- - -"
            Exit Sub
        End If
        LblC.Enabled = True
        LblV.Enabled = True
        Dim v As UShort = RealTimeData(SensorValue)
        Select Case BigConfig_Sensor.ConfigList(SensorType).ModValue
            Case 1, 3
                If v = &H7FFF Then
                    LblV.Text = "++++°C,++++°F"
                ElseIf v = &H7FFE Then
                    LblV.Text = "####°C,####°F"
                Else
                    LblV.Text = Cint16(v) & "°C," & Format(32 + Cint16(v) * 1.8, "###") & "°F"
                End If
            Case 2, 4
                If v = &H7FFF Then
                    LblV.Text = "++++kPa,++++bar,++++psi"
                ElseIf v = &H7FFE Then
                    LblV.Text = "####kPa,####bar,####psi"
                Else
                    LblV.Text = Cint16(v) & "kPa," & Format(Cint16(v) / 100, "0.00") & "bar," & Format(Cint16(v) * 0.145, "0.00") & "psi"
                End If
            Case 5
                Dim litres As Boolean = FuelFlag And BigConfig_Sensor.ConfigList(553).ModValue = 1
                If v = &H7FFF Then
                    LblV.Text = IIf(litres, "++++%,++++L", "++++%")
                ElseIf v = &H7FFE Then
                    LblV.Text = IIf(litres, "####%,####L", "####%")
                Else
                    LblV.Text = v & "%" & IIf(litres, "," & Format(v * Me.Capacity / 100, "0") & "L", "")
                End If
        End Select
    End Sub

    Private Sub InitView()
        For Each ctl As Control In New Control() {GroupBox1, GroupBox3, GroupBox5, GroupBox11, GroupBox12}
            For Each c As Control In ctl.Controls
                If c.Name.StartsWith("LblV") Then c.Text = "- - -"
            Next
        Next
        For Each p As Control In FlowLayoutPanel1.Controls
            For Each c As Control In p.Controls
                If c.Name.StartsWith("LblV") Then c.Text = "- - -"
            Next
        Next
        LblV_101.Text = "XX-XX-XX"
        LblV_102.Text = "XX:XX:XX"
        For Each pic As PictureBox In Panel_Input.Controls
            pic.Image = My.Resources.开关_断
        Next
        Pic_Stop.Image = My.Resources.急停_断
        For Each pic As PictureBox In Panel_Output.Controls
            pic.Image = My.Resources.Green_Ulight
        Next
        Pic_Start.Image = My.Resources.Green_Ulight
        LblC_41.Text = InputStr(0)
        LblC_42.Text = InputStr(1)
        LblC_43.Text = InputStr(2)
        LblC_44.Text = InputStr(3)
        LblC_45.Text = InputStr(4)
        LblC_81.Text = OutputStr(0)
        LblC_82.Text = OutputStr(1)
        LblC_83.Text = OutputStr(2)
        LblC_84.Text = OutputStr(3)
        LblC_85.Text = OutputStr(4)
        LblC_86.Text = OutputStr(5)
        ListBox1.Visible = False
        ListBox4.Visible = False
        ListBox5.Visible = False
        Lbl_Alarm1.Visible = False
        Lbl_Alarm4.Visible = False
        Lbl_Alarm5.Visible = False
        PictureBox7.Image = My.Resources.Led_Q_gray
    End Sub

    ' Remote outputs 1-6: coils 20-25 (code 21-26); buttons ending in 1 switch on, in 2 switch off.
    Private Sub Btn_11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Btn_11.Click, Btn_12.Click, Btn_21.Click, Btn_22.Click, Btn_31.Click, Btn_32.Click,
        Btn_41.Click, Btn_42.Click, Btn_51.Click, Btn_52.Click, Btn_61.Click, Btn_62.Click
        Dim name As String = CType(sender, Button).Name
        RemoteContorlFlag = IIf(name.EndsWith("1"), 1, 0)
        ComCmd.RemoteControl = 20 + CInt(name.Substring(4, 1))
    End Sub

    ' Start 1, stop 2, load 4, alarm reset 5, maintenance 6.
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        PictureBox10.Click, PictureBox11.Click, PictureBox12.Click, PictureBox13.Click, PictureBox14.Click
        RemoteContorlFlag = 1
        Select Case CType(sender, PictureBox).Name
            Case PictureBox14.Name
                ComCmd.RemoteControl = 1
            Case PictureBox10.Name
                ComCmd.RemoteControl = 2
            Case PictureBox11.Name
                ComCmd.RemoteControl = 4
            Case PictureBox12.Name
                ComCmd.RemoteControl = 5
            Case PictureBox13.Name
                ComCmd.RemoteControl = 6
        End Select
    End Sub

    Private Sub PictureBox10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        PictureBox10.MouseEnter, PictureBox11.MouseEnter, PictureBox12.MouseEnter, PictureBox13.MouseEnter, PictureBox14.MouseEnter
        Dim Pic As PictureBox = CType(sender, PictureBox)
        Pic.Cursor = Cursors.Hand
        Select Case Pic.Name
            Case PictureBox14.Name
                ToolTip1.SetToolTip(Pic, GetLanString(0, {"开机"}, {"開機"}, {"Start"}, ""))
            Case PictureBox10.Name
                ToolTip1.SetToolTip(Pic, GetLanString(0, {"停机"}, {"停機"}, {"Stop"}, ""))
            Case PictureBox11.Name
                ToolTip1.SetToolTip(Pic, GetLanString(0, {"加载"}, {"加載"}, {"OnLoad"}, ""))
            Case PictureBox12.Name
                ToolTip1.SetToolTip(Pic, GetLanString(0, {"报警复位"}, {"報警復位"}, {"Alarm Reset"}, ""))
            Case PictureBox13.Name
                ToolTip1.SetToolTip(Pic, GetLanString(0, {"维护"}, {"維護"}, {"Maint"}, ""))
        End Select
    End Sub

End Class
