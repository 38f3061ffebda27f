Imports NorleNix.Common
Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>Fuel tank capacity (Sensor 334), read at each tick for the litre figure.</summary>
    Dim Capacity As Integer
    ''' <summary>Designer captions kept at Load, shown when no user label is set.</summary>
    Dim ConfigSensorStr(4) As String
    Dim WHStr(9) As String
    Dim AlarmLbl(4) As String
    ''' <summary>The alarm lists last shown; compared element-wise over 0..19.</summary>
    Dim Alarms1Str(20) As String
    Dim Alarms4Str(20) As String
    Dim Alarms5Str(20) As String

    Private Function GetInputString(ByVal Index As Config_Input, ByVal MonitorStr As String, ByVal ID As Byte) As String
        Dim str As String = GetLanString(BigConfig_Input.ConfigList(Index).ModValue, Input_C, Input_TW, Input_E, "")
        ' The table text starts with its two-digit code and a space, which is replaced by the ID.
        str = ID & "  " & Mid(str, 4)
        ' Function 0 is "user configured": the user's label is shown when there is one.
        If BigConfig_Input.ConfigList(Index).ModValue = 0 And Trim(MonitorStr) <> "" Then Return ID & "  " & MonitorStr
        Return str
    End Function

    Private Function GetOutputString(ByVal Index As Config_Output, ByVal ID As Byte) As String
        Dim str As String = GetLanString(BigConfig_Output.ConfigList(Index).ModValue, Output_C, Output_TW, Output_E, "")
        Return ID & Mid(str, 4)
    End Function

    ''' <summary>The two remote buttons of an output show only when its function is 24 "Remote Control".</summary>
    Private Sub RemoteOutput(ByVal Index As Config_Output, ByVal btn1 As Button, ByVal btn2 As Button)
        Dim Show As Boolean = BigConfig_Output.ConfigList(Index).ModValue = 24
        btn1.Visible = Show
        btn2.Visible = Show
    End Sub

    ''' <summary>Shows one flexible sensor by its type (1 temperature, 2 pressure, 3 level).</summary>
    Private Sub ReadConfigSensor(ByVal SensorType As Config_Sensor, ByVal CurveType As Config_Sensor, ByVal CurveUnit As Config_Sensor, _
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
            Case 1  '温度
                If v = 32767 Then
                    LblV.Text = "++++°C,++++°F"
                ElseIf v = 32766 Then
                    LblV.Text = "####°C,####°F"
                Else
                    LblV.Text = Cint16(v) & "°C," & Format(32 + Cint16(v) * 1.8, "###") & "°F"
                End If
            Case 2  '压力
                If v = 32767 Then
                    LblV.Text = "++++kPa,++++bar,++++psi"
                ElseIf v = 32766 Then
                    LblV.Text = "####kPa,####bar,####psi"
                Else
                    LblV.Text = Cint16(v) & "kPa," & Format(Cint16(v) / 100, "0.00") & "bar," & Format(Cint16(v) * 0.145, "0.00") & "psi"
                End If
            Case 3  '液位
                Dim Litres As Boolean = FuelFlag And BigConfig_Sensor.ConfigList(333).ModValue = 1
                If v = 32767 Then
                    LblV.Text = IIf(Litres, "++++%,++++L", "++++%")
                ElseIf v = 32766 Then
                    LblV.Text = IIf(Litres, "####%,####L", "####%")
                Else
                    LblV.Text = v & "%" & IIf(Litres, "," & Format(v * Capacity / 100, "0") & "L", "")
                End If
        End Select
    End Sub

    Private Sub InitView()
        SetDashes(Me)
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
        LblC_60.Text = ConfigSensorStr(0)
        LblC_61.Text = ConfigSensorStr(1)
        LblC_62.Text = ConfigSensorStr(2)
        LblC_63.Text = ConfigSensorStr(3)
        LblC_64.Text = ConfigSensorStr(4)
        ListBox1.Visible = False
        ListBox4.Visible = False
        ListBox5.Visible = False
        Lbl_Alarm1.Visible = False
        Lbl_Alarm4.Visible = False
        Lbl_Alarm5.Visible = False
        PictureBox7.Image = My.Resources.Led_Q_gray
    End Sub

    ''' <summary>Every value label (LblV_*) under the control shows "- - -".</summary>
    Private Sub SetDashes(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is Label AndAlso c.Name.StartsWith("LblV") Then c.Text = "- - -"
            If c.HasChildren Then SetDashes(c)
        Next
    End Sub

    Private Sub Frm_GensState_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadModdataCount = -1
        ' Each icon sits on its frame picture, so a transparent BackColor shows the frame.
        PictureBox1.Controls.Add(PictureBox10)
        PictureBox2.Controls.Add(PictureBox11)
        PictureBox3.Controls.Add(PictureBox12)
        PictureBox4.Controls.Add(PictureBox13)
        PictureBox5.Controls.Add(PictureBox14)
        For Each p As PictureBox In New PictureBox() {PictureBox10, PictureBox11, PictureBox12, PictureBox13, PictureBox14}
            p.Location = New System.Drawing.Point(0, 0)
            p.Size = p.Parent.ClientSize
        Next
        Linguister()
        ConfigSensorStr(0) = LblC_60.Text
        ConfigSensorStr(1) = LblC_61.Text
        ConfigSensorStr(2) = LblC_62.Text
        ConfigSensorStr(3) = LblC_63.Text
        ConfigSensorStr(4) = LblC_64.Text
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
        InitView()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_GensState_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>Remote outputs 1-4 are coils 20-23 (RemoteControl 21-24): x1 turns on, x2 turns off.</summary>
    Private Sub Btn_11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Btn_11.Click, Btn_12.Click, Btn_21.Click, Btn_22.Click, Btn_31.Click, Btn_32.Click, Btn_41.Click, Btn_42.Click
        Dim Btn1 As Button = CType(sender, Button)
        RemoteContorlFlag = IIf(Btn1.Name.EndsWith("1"), 1, 0)
        ComCmd.RemoteControl = 20 + Val(Mid(Btn1.Name, 5, 1))
    End Sub

    ''' <summary>Icons: start 1, stop 2, load 4, alarm reset 5, maintenance 6 (coil = code - 1).</summary>
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        PictureBox10.Click, PictureBox11.Click, PictureBox12.Click, PictureBox13.Click, PictureBox14.Click
        RemoteContorlFlag = 1
        Select Case CType(sender, PictureBox).Name
            Case PictureBox10.Name
                ComCmd.RemoteControl = 2
            Case PictureBox11.Name
                ComCmd.RemoteControl = 4
            Case PictureBox12.Name
                ComCmd.RemoteControl = 5
            Case PictureBox13.Name
                ComCmd.RemoteControl = 6
            Case PictureBox14.Name
                ComCmd.RemoteControl = 1
        End Select
    End Sub

    Private Sub PictureBox10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        PictureBox10.MouseEnter, PictureBox11.MouseEnter, PictureBox12.MouseEnter, PictureBox13.MouseEnter, PictureBox14.MouseEnter
        Dim Pic As PictureBox = CType(sender, PictureBox)
        Pic.Cursor = Cursors.Hand
        Select Case Pic.Name
            Case PictureBox10.Name : SetTip(Pic, "停机", "停機", "Stop")
            Case PictureBox11.Name : SetTip(Pic, "加载", "加載", "OnLoad")
            Case PictureBox12.Name : SetTip(Pic, "报警复位", "報警復位", "Alarm Reset")
            Case PictureBox13.Name : SetTip(Pic, "维护", "維護", "Maint")
            Case PictureBox14.Name : SetTip(Pic, "开机", "開機", "Start")
        End Select
    End Sub

    Private Sub SetTip(ByVal pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        ToolTip1.SetToolTip(pic, GetDisplayStr({str_C}, {str_TW}, {str_E}, 0))
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.Text = "监控"
            Me.GroupBox1.Text = "发动机"
            Me.GroupBox3.Text = "ECU参数"
            Me.GroupBox2.Text = "传感器"
            Me.GroupBox11.Text = "机组状态"
            Me.GroupBox5.Text = "运行记录"
            Me.GroupBox10.Text = "模块时间"
            Me.GroupBox4.Text = "开关量输入"
            Me.GroupBox8.Text = "继电器输出"
            Me.GroupBox12.Text = "维护"
            Me.GroupBox15.Text = "报警"
            Me.LblC_11.Text = "转速"
            Me.LblC_12.Text = "蓄电池1电压"
            Me.LblC_13.Text = "蓄电池2电压"
            Me.LblC_31.Text = "环境压力"
            Me.LblC_32.Text = "冷却液温度"
            Me.LblC_33.Text = "冷却液温度2"
            Me.LblC_34.Text = "进气歧管温度"
            Me.LblC_35.Text = "进气温度"
            Me.LblC_36.Text = "进气压力"
            Me.LblC_37.Text = "节气门开度"
            Me.LblC_38.Text = "机油压力"
            Me.LblC_39.Text = "燃油消耗率"
            Me.LblC_310.Text = "累计燃油消耗"
            Me.LblC_311.Text = "发动机功率"
            Me.LblC_312.Text = "发动机扭矩"
            Me.LblC_313.Text = "远程启停"
            Me.LblC_314.Text = "故障码"
            Me.LblC_20.Text = "冷却液温度"
            Me.LblC_21.Text = "冷却液压力"
            Me.LblC_22.Text = "冷却液液位"
            Me.LblC_23.Text = "预热压力"
            Me.LblC_24.Text = "预热温度"
            Me.LblC_25.Text = "备用1"
            Me.LblC_26.Text = "备用2"
            Me.LblC_27.Text = "备用3"
            Me.LblC_60.Text = "灵活传感器1"
            Me.LblC_61.Text = "灵活传感器2"
            Me.LblC_62.Text = "灵活传感器3"
            Me.LblC_63.Text = "灵活传感器4"
            Me.LblC_64.Text = "灵活传感器5"
            Me.LblC_111.Text = "状态"
            Me.LblC_112.Text = "倒计时"
            Me.Label1.Text = "在定时不开机时间内"
            Me.LblC_51.Text = "本次运行时间"
            Me.LblC_52.Text = "累计运行时间"
            Me.LblC_53.Text = "启动次数"
            Me.LblC_101.Text = "日期"
            Me.LblC_102.Text = "时间"
            Me.LblC_411.Text = "急停"
            Me.LblC_Start.Text = "启动"
            Me.Lbl_Alarm1.Text = "停机报警"
            Me.Lbl_Alarm4.Text = "警告报警"
            Me.Lbl_Alarm5.Text = "指示"
            Me.LblC_1201.Text = "维护1"
            Me.LblC_1202.Text = "维护2"
            Me.LblC_1203.Text = "维护3"
            Me.LblC_1204.Text = "维护4"
            Me.LblC_1205.Text = "维护5"
            Me.LblC_1206.Text = "维护6"
            Me.LblC_1207.Text = "维护7"
            Me.LblC_1208.Text = "维护8"
            Me.LblC_1209.Text = "维护9"
            Me.LblC_1210.Text = "维护10"
            Me.LblC_41.Text = "输入口1"
            Me.LblC_42.Text = "输入口2"
            Me.LblC_43.Text = "输入口3"
            Me.LblC_44.Text = "输入口4"
            Me.LblC_45.Text = "输入口5"
            Me.LblC_81.Text = "输出口1"
            Me.LblC_82.Text = "输出口2"
            Me.LblC_83.Text = "输出口3"
            Me.LblC_84.Text = "输出口4"
            Me.Btn_11.Text = "合"
            Me.Btn_12.Text = "分"
            Me.Btn_21.Text = "合"
            Me.Btn_22.Text = "分"
            Me.Btn_31.Text = "合"
            Me.Btn_32.Text = "分"
            Me.Btn_41.Text = "合"
            Me.Btn_42.Text = "分"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.Text = "監控"
            Me.GroupBox1.Text = "發動機"
            Me.GroupBox3.Text = "ECU參數"
            Me.GroupBox2.Text = "傳感器"
            Me.GroupBox11.Text = "機組狀態"
            Me.GroupBox5.Text = "運行記錄"
            Me.GroupBox10.Text = "模塊時間"
            Me.GroupBox4.Text = "開關量輸入"
            Me.GroupBox8.Text = "繼電器輸出"
            Me.GroupBox12.Text = "維護"
            Me.GroupBox15.Text = "報警"
            Me.LblC_11.Text = "轉速"
            Me.LblC_12.Text = "蓄電池1電壓"
            Me.LblC_13.Text = "蓄電池2電壓"
            Me.LblC_31.Text = "環境壓力"
            Me.LblC_32.Text = "冷卻液溫度"
            Me.LblC_33.Text = "冷卻液溫度2"
            Me.LblC_34.Text = "進氣歧管溫度"
            Me.LblC_35.Text = "進氣溫度"
            Me.LblC_36.Text = "進氣壓力"
            Me.LblC_37.Text = "節氣門開度"
            Me.LblC_38.Text = "機油壓力"
            Me.LblC_39.Text = "燃油消耗率"
            Me.LblC_310.Text = "累計燃油消耗"
            Me.LblC_311.Text = "發動機功率"
            Me.LblC_312.Text = "發動機扭矩"
            Me.LblC_313.Text = "遠程啟停"
            Me.LblC_314.Text = "故障碼"
            Me.LblC_20.Text = "冷卻液溫度"
            Me.LblC_21.Text = "冷卻液壓力"
            Me.LblC_22.Text = "冷卻液液位"
            Me.LblC_23.Text = "預熱壓力"
            Me.LblC_24.Text = "預熱溫度"
            Me.LblC_25.Text = "備用1"
            Me.LblC_26.Text = "備用2"
            Me.LblC_27.Text = "備用3"
            Me.LblC_60.Text = "靈活傳感器1"
            Me.LblC_61.Text = "靈活傳感器2"
            Me.LblC_62.Text = "靈活傳感器3"
            Me.LblC_63.Text = "靈活傳感器4"
            Me.LblC_64.Text = "靈活傳感器5"
            Me.LblC_111.Text = "狀態"
            Me.LblC_112.Text = "倒計時"
            Me.Label1.Text = "在定時不開機時間內"
            Me.LblC_51.Text = "本次運行時間"
            Me.LblC_52.Text = "累計運行時間"
            Me.LblC_53.Text = "啟動次數"
            Me.LblC_101.Text = "日期"
            Me.LblC_102.Text = "時間"
            Me.LblC_411.Text = "急停"
            Me.LblC_Start.Text = "啟動"
            Me.Lbl_Alarm1.Text = "停機報警"
            Me.Lbl_Alarm4.Text = "警告報警"
            Me.Lbl_Alarm5.Text = "指示"
            Me.LblC_1201.Text = "維護1"
            Me.LblC_1202.Text = "維護2"
            Me.LblC_1203.Text = "維護3"
            Me.LblC_1204.Text = "維護4"
            Me.LblC_1205.Text = "維護5"
            Me.LblC_1206.Text = "維護6"
            Me.LblC_1207.Text = "維護7"
            Me.LblC_1208.Text = "維護8"
            Me.LblC_1209.Text = "維護9"
            Me.LblC_1210.Text = "維護10"
            Me.LblC_41.Text = "輸入口1"
            Me.LblC_42.Text = "輸入口2"
            Me.LblC_43.Text = "輸入口3"
            Me.LblC_44.Text = "輸入口4"
            Me.LblC_45.Text = "輸入口5"
            Me.LblC_81.Text = "輸出口1"
            Me.LblC_82.Text = "輸出口2"
            Me.LblC_83.Text = "輸出口3"
            Me.LblC_84.Text = "輸出口4"
            Me.Btn_11.Text = "合"
            Me.Btn_12.Text = "分"
            Me.Btn_21.Text = "合"
            Me.Btn_22.Text = "分"
            Me.Btn_31.Text = "合"
            Me.Btn_32.Text = "分"
            Me.Btn_41.Text = "合"
            Me.Btn_42.Text = "分"
        Else
            Me.Text = "Monitor"
            Me.GroupBox1.Text = "Engine"
            Me.GroupBox3.Text = "ECU Data"
            Me.GroupBox2.Text = "Sensors"
            Me.GroupBox11.Text = "Genset State"
            Me.GroupBox5.Text = "Run Record"
            Me.GroupBox10.Text = "Module Clock"
            Me.GroupBox4.Text = "Digital Inputs"
            Me.GroupBox8.Text = "Relay Outputs"
            Me.GroupBox12.Text = "Maintenance"
            Me.GroupBox15.Text = "Alarms"
            Me.LblC_11.Text = "Engine Speed"
            Me.LblC_12.Text = "Battery 1 Voltage"
            Me.LblC_13.Text = "Battery 2 Voltage"
            Me.LblC_31.Text = "Barometric Pressure"
            Me.LblC_32.Text = "Coolant Temp"
            Me.LblC_33.Text = "Coolant Temp 2"
            Me.LblC_34.Text = "Manifold Temp"
            Me.LblC_35.Text = "Intake Temp"
            Me.LblC_36.Text = "Intake Pressure"
            Me.LblC_37.Text = "Throttle"
            Me.LblC_38.Text = "Oil Pressure"
            Me.LblC_39.Text = "Fuel Rate"
            Me.LblC_310.Text = "Total Fuel"
            Me.LblC_311.Text = "Engine Power"
            Me.LblC_312.Text = "Engine Torque"
            Me.LblC_313.Text = "Remote Start"
            Me.LblC_314.Text = "Fault Code"
            Me.LblC_20.Text = "Coolant Temp"
            Me.LblC_21.Text = "Coolant Pressure"
            Me.LblC_22.Text = "Coolant Level"
            Me.LblC_23.Text = "Preheat Pressure"
            Me.LblC_24.Text = "Preheat Temp"
            Me.LblC_25.Text = "Reserved 1"
            Me.LblC_26.Text = "Reserved 2"
            Me.LblC_27.Text = "Reserved 3"
            Me.LblC_60.Text = "Flexible Sensor 1"
            Me.LblC_61.Text = "Flexible Sensor 2"
            Me.LblC_62.Text = "Flexible Sensor 3"
            Me.LblC_63.Text = "Flexible Sensor 4"
            Me.LblC_64.Text = "Flexible Sensor 5"
            Me.LblC_111.Text = "State"
            Me.LblC_112.Text = "Countdown"
            Me.Label1.Text = "In Scheduled Not Run"
            Me.LblC_51.Text = "Run Time"
            Me.LblC_52.Text = "Total Run Time"
            Me.LblC_53.Text = "Start Count"
            Me.LblC_101.Text = "Date"
            Me.LblC_102.Text = "Time"
            Me.LblC_411.Text = "E-Stop"
            Me.LblC_Start.Text = "Start"
            Me.Lbl_Alarm1.Text = "Shutdown"
            Me.Lbl_Alarm4.Text = "Warning"
            Me.Lbl_Alarm5.Text = "Indication"
            Me.LblC_1201.Text = "Maintenance 1"
            Me.LblC_1202.Text = "Maintenance 2"
            Me.LblC_1203.Text = "Maintenance 3"
            Me.LblC_1204.Text = "Maintenance 4"
            Me.LblC_1205.Text = "Maintenance 5"
            Me.LblC_1206.Text = "Maintenance 6"
            Me.LblC_1207.Text = "Maintenance 7"
            Me.LblC_1208.Text = "Maintenance 8"
            Me.LblC_1209.Text = "Maintenance 9"
            Me.LblC_1210.Text = "Maintenance 10"
            Me.LblC_41.Text = "Input 1"
            Me.LblC_42.Text = "Input 2"
            Me.LblC_43.Text = "Input 3"
            Me.LblC_44.Text = "Input 4"
            Me.LblC_45.Text = "Input 5"
            Me.LblC_81.Text = "Output 1"
            Me.LblC_82.Text = "Output 2"
            Me.LblC_83.Text = "Output 3"
            Me.LblC_84.Text = "Output 4"
            Me.Btn_11.Text = "On"
            Me.Btn_12.Text = "Off"
            Me.Btn_21.Text = "On"
            Me.Btn_22.Text = "Off"
            Me.Btn_31.Text = "On"
            Me.Btn_32.Text = "Off"
            Me.Btn_41.Text = "On"
            Me.Btn_42.Text = "Off"
        End If
    End Sub
End Class
