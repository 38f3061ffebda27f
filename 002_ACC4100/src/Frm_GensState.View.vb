Imports NorleNix.Common

Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    Private Capacity As Integer
    Private ConfigSensorStr(8) As String
    Private WHStr(9) As String
    Private AlarmLbl(4) As String
    Private Alarms1Str(20), Alarms4Str(20), Alarms5Str(20) As String
    Private InputStr(4), OutputStr(5) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Function GetInputString(ByVal Index As Config_Input, ByVal MonitorStr As String, ByVal ID As Byte) As String
        Dim str As String
        If Language = _Language.简体中文 Then
            str = ParaSet_ACC4100.Input_C(BigConfig_Input.ConfigList(Index).ModValue)
        ElseIf Language = _Language.繁体中文 Then
            str = ParaSet_ACC4100.Input_TW(BigConfig_Input.ConfigList(Index).ModValue)
        Else
            str = ParaSet_ACC4100.Input_E(BigConfig_Input.ConfigList(Index).ModValue)
        End If
        str = ID & "  " & Mid(str, 4, str.Length - 3)
        ' Function 0 is the user-defined input: its label string is shown when it has one.
        If BigConfig_Input.ConfigList(Index).ModValue = 0 Then
            Return IIf(Trim(MonitorStr) = "", str, ID & "  " & MonitorStr)
        Else
            Return str
        End If
    End Function

    Private Function GetOutputString(ByVal Index As Config_Output, ByVal ID As Byte) As String
        Dim str As String
        If Language = _Language.简体中文 Then
            str = ParaSet_ACC4100.Output_C(BigConfig_Output.ConfigList(Index).ModValue)
        ElseIf Language = _Language.繁体中文 Then
            str = ParaSet_ACC4100.Output_TW(BigConfig_Output.ConfigList(Index).ModValue)
        Else
            str = ParaSet_ACC4100.Output_E(BigConfig_Output.ConfigList(Index).ModValue)
        End If
        Return ID & Mid(str, 4, str.Length - 3)
    End Function

    Private Sub RemoteOutput(ByVal Index As Config_Output, ByVal btn1 As Button, ByVal btn2 As Button)
        ' The on/off buttons appear only for an output set to 024 remote control.
        btn1.Visible = (BigConfig_Output.ConfigList(Index).ModValue = 24)
        btn2.Visible = btn1.Visible
    End Sub

    Private Sub ReadConfigSensor(ByVal SensorType As Config_Sensor, ByVal CurveType As Config_Sensor, _
                                 ByVal CurveUnit As Config_Sensor, ByVal SensorValue As JianKong, _
                                 ByVal LblC As Label, ByVal LblV As Label, Optional ByVal FuelFlag As Boolean = False)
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
            Case Else  '液位
                If v = 32767 Then
                    LblV.Text = "++++%"
                ElseIf v = 32766 Then
                    LblV.Text = "####%"
                ElseIf FuelFlag And Capacity > 0 Then
                    ' Litres are the tank capacity (Sensor 366) scaled by the percentage.
                    LblV.Text = v & "%," & Format(v * Capacity / 100, "0") & "L"
                Else
                    LblV.Text = v & "%"
                End If
        End Select
    End Sub

    Private Sub InitView()
        For Each g As Control In New Control() {GroupBox1, GroupBox3, GroupBox5, GroupBox11, GroupBox12}
            For Each lbl As Control In g.Controls
                If lbl.Name.StartsWith("LblV") Then lbl.Text = "- - -"
            Next
        Next
        For Each p As Control In FlowLayoutPanel1.Controls
            For Each lbl As Control In p.Controls
                If lbl.Name.StartsWith("LblV") Then lbl.Text = "- - -"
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
        Dim whs() As Label = {LblC_1201, LblC_1202, LblC_1203, LblC_1204, LblC_1205, LblC_1206, LblC_1207, LblC_1208, LblC_1209, LblC_1210}
        For i As Integer = 0 To 9
            whs(i).Text = WHStr(i)
        Next
        ListBox1.Visible = False
        ListBox4.Visible = False
        ListBox5.Visible = False
        Lbl_Alarm1.Visible = False
        Lbl_Alarm4.Visible = False
        Lbl_Alarm5.Visible = False
        PictureBox7.Image = My.Resources.Led_Q_gray
    End Sub

    Private Sub Frm_GensState_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' Each remote-control icon sits on its frame picture.
        PictureBox1.Controls.Add(PictureBox10)
        PictureBox2.Controls.Add(PictureBox11)
        PictureBox3.Controls.Add(PictureBox12)
        PictureBox4.Controls.Add(PictureBox13)
        PictureBox5.Controls.Add(PictureBox14)
        For Each p As PictureBox In New PictureBox() {PictureBox10, PictureBox11, PictureBox12, PictureBox13, PictureBox14}
            p.Location = New System.Drawing.Point(0, 0)
            p.Size = p.Parent.Size
        Next

        ' The captions after Linguister are the defaults the timer falls back to.
        ConfigSensorStr(0) = LblC_24.Text
        ConfigSensorStr(1) = LblC_25.Text
        ConfigSensorStr(2) = LblC_26.Text
        ConfigSensorStr(3) = LblC_27.Text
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
        Dim whs() As Label = {LblC_1201, LblC_1202, LblC_1203, LblC_1204, LblC_1205, LblC_1206, LblC_1207, LblC_1208, LblC_1209, LblC_1210}
        For i As Integer = 0 To 9
            WHStr(i) = whs(i).Text
        Next
        InitView()
        ReadModdataCount = -1
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_GensState_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>Caption of each control in 简体中文, 繁体中文 and English.</summary>
    Private Shared ReadOnly Captions As String(,) = { _
        {"$this", "机组状态", "機組狀態", "Engine Status"}, _
        {"GroupBox1", "发动机", "發動機", "Engine"}, _
        {"LblC_11", "转速", "轉速", "Speed"}, _
        {"LblC_12", "充电机电压", "充電機電壓", "Charger Volt"}, _
        {"LblC_13", "电池电压", "電池電壓", "Battery Volt"}, _
        {"GroupBox3", "ECU数据", "ECU數據", "ECU Data"}, _
        {"LblC_31", "机油压力", "機油壓力", "Oil Pressure"}, _
        {"LblC_32", "冷却液温度", "冷卻液溫度", "Coolant Temp"}, _
        {"LblC_33", "环境温度", "環境溫度", "Ambient Temp"}, _
        {"LblC_34", "进气温度", "進氣溫度", "Intake Temp"}, _
        {"LblC_35", "排气温度", "排氣溫度", "Exhaust Temp"}, _
        {"LblC_36", "燃油压力", "燃油壓力", "Fuel Pressure"}, _
        {"LblC_37", "燃料液位", "燃料液位", "Fuel Level"}, _
        {"LblC_38", "机油预热", "機油預熱", "Oil Preheat"}, _
        {"LblC_39", "燃油消耗率", "燃油消耗率", "Fuel Rate"}, _
        {"LblC_310", "累计耗油", "累計耗油", "Total Fuel Used"}, _
        {"LblC_311", "最大不平衡电流", "最大不平衡電流", "Max Unbalance"}, _
        {"LblC_312", "净功率", "淨功率", "Net Power"}, _
        {"LblC_313", "排气颗粒处理", "排氣顆粒處理", "DPF Active"}, _
        {"LblC_314", "尿素液位", "尿素液位", "DEF Level"}, _
        {"GroupBox2", "传感器", "傳感器", "Sensors"}, _
        {"LblC_20", "冷却液温度", "冷卻液溫度", "Coolant Temp"}, _
        {"LblC_21", "机油压力", "機油壓力", "Oil Pressure"}, _
        {"LblC_22", "燃油液位", "燃油液位", "Fuel Level"}, _
        {"LblC_23", "排气压力", "排氣壓力", "Discharge Pressure"}, _
        {"LblC_24", "灵活传感器1", "靈活傳感器1", "Flexible Sensor 1"}, _
        {"LblC_25", "灵活传感器2", "靈活傳感器2", "Flexible Sensor 2"}, _
        {"LblC_26", "灵活传感器3", "靈活傳感器3", "Flexible Sensor 3"}, _
        {"LblC_27", "灵活传感器4", "靈活傳感器4", "Flexible Sensor 4"}, _
        {"GroupBox4", "输入口", "輸入口", "Inputs"}, _
        {"LblC_411", "急停", "急停", "E-Stop"}, _
        {"LblC_41", "1  输入口1", "1  輸入口1", "1  Input 1"}, _
        {"LblC_42", "2  输入口2", "2  輸入口2", "2  Input 2"}, _
        {"LblC_43", "3  输入口3", "3  輸入口3", "3  Input 3"}, _
        {"LblC_44", "4  输入口4", "4  輸入口4", "4  Input 4"}, _
        {"LblC_45", "5  输入口5", "5  輸入口5", "5  Input 5"}, _
        {"GroupBox8", "输出口", "輸出口", "Outputs"}, _
        {"LblC_Start", "起动", "起動", "Start"}, _
        {"LblC_81", "1 输出口1", "1 輸出口1", "1 Output 1"}, _
        {"LblC_82", "2 输出口2", "2 輸出口2", "2 Output 2"}, _
        {"LblC_83", "3 输出口3", "3 輸出口3", "3 Output 3"}, _
        {"LblC_84", "4 输出口4", "4 輸出口4", "4 Output 4"}, _
        {"LblC_85", "5 输出口5", "5 輸出口5", "5 Output 5"}, _
        {"LblC_86", "6 输出口6", "6 輸出口6", "6 Output 6"}, _
        {"GroupBox11", "机组状态", "機組狀態", "Unit Status"}, _
        {"LblC_111", "状态", "狀態", "Status"}, _
        {"LblC_112", "延时", "延時", "Delay"}, _
        {"Label1", "暂停排气", "暫停排氣", "Exhaust Paused"}, _
        {"GroupBox5", "运行统计", "運行統計", "Run Statistics"}, _
        {"LblC_51", "已运行时间", "已運行時間", "Total Run Time"}, _
        {"LblC_52", "本次运行时间", "本次運行時間", "Current Run Time"}, _
        {"LblC_53", "已起动次数", "已起動次數", "Starts"}, _
        {"GroupBox10", "日期时间", "日期時間", "Date & Time"}, _
        {"LblC_101", "日期", "日期", "Date"}, _
        {"LblC_102", "时间", "時間", "Time"}, _
        {"GroupBox12", "维护", "維護", "Maintenance"}, _
        {"GroupBox15", "报警", "報警", "Alarms"}, _
        {"Lbl_Alarm1", "停机报警", "停機報警", "Shutdown"}, _
        {"Lbl_Alarm4", "警告报警", "警告報警", "Warning"}, _
        {"Lbl_Alarm5", "指示", "指示", "Indication"}}

    Private Sub Linguister()
        Dim col As Integer = 1
        If Language = _Language.繁体中文 Then
            col = 2
        ElseIf Language = _Language.英文 Then
            col = 3
        End If
        For i As Integer = 0 To Captions.GetUpperBound(0)
            If Captions(i, 0) = "$this" Then
                Me.Text = Captions(i, col)
            Else
                Dim c() As Control = Me.Controls.Find(Captions(i, 0), True)
                If c.Length > 0 Then c(0).Text = Captions(i, col)
            End If
        Next
        Dim whs() As Label = {LblC_1201, LblC_1202, LblC_1203, LblC_1204, LblC_1205, LblC_1206, LblC_1207, LblC_1208, LblC_1209, LblC_1210}
        For i As Integer = 0 To 9
            whs(i).Text = Choose(col, "维护", "維護", "Maint. ") & (i + 1)
        Next
        For Each b As Button In New Button() {Btn_11, Btn_21, Btn_31, Btn_41, Btn_51, Btn_61}
            b.Text = Choose(col, "开", "開", "On")
        Next
        For Each b As Button In New Button() {Btn_12, Btn_22, Btn_32, Btn_42, Btn_52, Btn_62}
            b.Text = Choose(col, "关", "關", "Off")
        Next
        ToolTip1.SetToolTip(PictureBox14, Choose(col, "开机", "開機", "Start"))
        ToolTip1.SetToolTip(PictureBox10, Choose(col, "停机", "停機", "Stop"))
        ToolTip1.SetToolTip(PictureBox11, Choose(col, "加载", "加載", "OnLoad"))
        ToolTip1.SetToolTip(PictureBox12, Choose(col, "报警复位", "報警復位", "Alarm Reset"))
        ToolTip1.SetToolTip(PictureBox13, Choose(col, "维护", "維護", "Maint"))
    End Sub

    ' 输出口遥控: a button ending in 1 switches its output on, one ending in 2 switches it off.
    Private Sub Btn_11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Btn_11.Click, Btn_12.Click, Btn_21.Click, Btn_22.Click, Btn_31.Click, Btn_32.Click, _
        Btn_41.Click, Btn_42.Click, Btn_51.Click, Btn_52.Click, Btn_61.Click, Btn_62.Click
        Dim Btn1 As Button = CType(sender, Button)
        RemoteContorlFlag = IIf(Btn1.Name.EndsWith("1"), 1, 0)
        ' Output k is remote command 20 + k (coil 19 + k).
        ComCmd.RemoteControl = 20 + CInt(Btn1.Name.Substring(4, 1))
    End Sub

    ' 开机 停机 加载 报警复位 维护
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
End Class
