' Handles layout, captions and pointer/focus behaviour for this status form. Resizing keeps Panel1
' centred horizontally, or pinned near the left edge when the form is too narrow for it.
' Linguister writes every caption from one of three hard-coded text sets, chosen by the value of
' Language. Releasing the mouse over any of six picture boxes gives it a translucent violet
' background. Entering most group boxes or panels, or moving the pointer onto the form or Panel1,
' sends keyboard focus to CheckBox1.
Imports NorleNix.Common

Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves six picture boxes through its Handles list, so sender tells which one was
    ''' released. The CType cast throws InvalidCastException for a non-PictureBox sender, which
    ''' cannot happen while only PictureBox events are wired here.
    ''' </summary>
    Private Sub PictureBox10_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseUp, PictureBox8.MouseUp, PictureBox11.MouseUp, PictureBox10.MouseUp, PictureBox13.MouseUp, PictureBox12.MouseUp
        Dim pic As PictureBox = CType(sender, PictureBox)
        ' Color.FromArgb takes alpha first, so 50 out of 255 makes the colour roughly 20% opaque
        ' over the red 172, green 0, blue 247 mix. How see-through it looks depends on how
        ' WinForms paints the control's parent behind it.
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub

    ''' <summary>
    ''' Centres Panel1 against the form's outer Width, which includes borders and the non-client
    ''' frame. The panel therefore sits slightly off the true centre of the client area. Example: a
    ''' form 1200 wide with a 1000-wide panel gives Left = 100.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            ' CInt on a Double rounds half to even. With Me.Width 1201 and Panel1.Width 1000,
            ' (201)/2 = 100.5 becomes 100. With 1203, 101.5 becomes 102.
            Panel1.Left = CInt((Me.Width - Panel1.Width) / 2)
        Else
            ' Reached when the form is as narrow as the panel or narrower, including exactly equal
            ' widths. Instead of going negative, the panel keeps a fixed 10-pixel left margin and
            ' its right side runs past the form edge.
            Panel1.Left = 10
        End If
    End Sub

    ''' <summary>
    ''' Selects a caption set by comparing Language with two members of _Language; every other value
    ''' takes the English branch. All three branches assign the same controls, and a control's text
    ''' is only ever overwritten. A control added to one branch but not the others keeps the
    ''' previous language's caption after a switch. Each control field is dereferenced directly, so
    ''' the designer controls must already exist when this runs, or a NullReferenceException is
    ''' thrown.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            Me.GroupBox1.Text = "发动机信息"
            Me.LblC_11.Text = "发动机转速"
            Me.LblC_12.Text = "充电机电压"
            Me.LblC_13.Text = "电池电压"

            ' Sensor group: the numbered sensor labels run 2 through 8. LblC_23_1 carries sensor
            ' 3, sitting between LblC_23 (sensor 2) and LblC_24 (sensor 4), so the control names
            ' do not follow the sensor numbers.
            Me.GroupBox2.Text = "传感器信息"
            Me.LblC_20.Text = "温度传感器"
            Me.LblC_21.Text = "油压传感器"
            Me.LblC_22.Text = "电位器"
            Me.LblC_23.Text = "可编程传感器2"
            Me.LblC_23_1.Text = "可编程传感器3"
            Me.LblC_24.Text = "可编程传感器4"
            Me.LblC_25.Text = "可编程传感器5"
            Me.LblC_26.Text = "可编程传感器6"
            Me.LblC_27.Text = "可编程传感器7"
            Me.LblC_28.Text = "可编程传感器8"
            Me.Label1.Text = "燃油位传感器"
            Me.Label3.Text = "排气压力传感器"
            Me.Label5.Text = "排气温度传感器"
            Me.GroupBox3.Text = "增强信息"
            Me.LblC_31.Text = "燃油压力"
            Me.LblC_32.Text = "燃油温度"
            Me.LblC_33.Text = "机油温度"
            Me.LblC_34.Text = "进气口温度"
            Me.LblC_35.Text = "排气口温度"
            Me.LblC_36.Text = "涡轮压力"
            Me.LblC_37.Text = "冷却液位"
            ' LblC_91 and LblC_92 are captioned inside the GroupBox3 block, next to the LblC_3xx
            ' labels, even though their names follow a different numbering.
            Me.LblC_91.Text = "冷却液温度"
            Me.LblC_92.Text = "机油压力"
            Me.LblC_38.Text = "冷却液压力"
            Me.LblC_39.Text = "燃油消耗"
            Me.LblC_310.Text = "累计燃油消耗"
            Me.LblC_311.Text = "发动机负载率"
            Me.LblC_312.Text = "扭矩百分比"
            Me.LblC_313.Text = "燃油中有水"
            Me.LblC_314.Text = "尿素液位"
            Me.LblC_1.Text = "DPF烟尘负载率"
            Me.LblC_3.Text = "SCR进气温度"
            Me.LblC_5.Text = "SCR出口温度"

            Me.GroupBox4.Text = "输入口"
            Me.LblC_41.Text = "输入口 1"
            Me.LblC_42.Text = "输入口 2"
            Me.LblC_43.Text = "输入口 3"
            Me.LblC_44.Text = "输入口 4"
            Me.LblC_45.Text = "输入口 5"
            Me.LblC_46.Text = "输入口 6"
            Me.LblC_47.Text = "输入口 7"
            Me.LblC_48.Text = "输入口 8"
            Me.LblC_49.Text = "输入口 9"
            Me.LblC_50.Text = "输入口 10"
            Me.LblC_411.Text = "紧急停机"

            Me.GroupBox5.Text = "运行"
            Me.LblC_51.Text = "本次运行"
            Me.LblC_52.Text = "累计运行"
            Me.LblC_53.Text = "累计开机次数"

            Me.GroupBox8.Text = "输出口"
            Me.LblC_81.Text = "输出口 1"
            Me.LblC_82.Text = "输出口 2"
            Me.LblC_83.Text = "输出口 3"
            Me.LblC_84.Text = "输出口 4"
            Me.LblC_85.Text = "输出口 5"
            Me.LblC_86.Text = "输出口 6"
            Me.LblC_87.Text = "输出口 7"
            Me.LblC_88.Text = "输出口 8"
            Me.LblC_89.Text = "输出口 9"
            Me.LblC_90.Text = "输出口 10"
            Me.LblC_Start.Text = "起动继电器输出"
            ' Output buttons come in pairs: Btn_n1 gets the "output" caption and Btn_n2 the "no
            ' output" caption, for n from 1 to 10. Btn_101 and Btn_102 form the tenth pair, not a
            ' hundredth.
            Me.Btn_11.Text = "输出"
            Me.Btn_12.Text = "不输"
            Me.Btn_21.Text = "输出"
            Me.Btn_22.Text = "不输"
            Me.Btn_31.Text = "输出"
            Me.Btn_32.Text = "不输"
            Me.Btn_41.Text = "输出"
            Me.Btn_42.Text = "不输"
            Me.Btn_51.Text = "输出"
            Me.Btn_52.Text = "不输"
            Me.Btn_61.Text = "输出"
            Me.Btn_62.Text = "不输"
            Me.Btn_71.Text = "输出"
            Me.Btn_72.Text = "不输"
            Me.Btn_81.Text = "输出"
            Me.Btn_82.Text = "不输"
            Me.Btn_91.Text = "输出"
            Me.Btn_92.Text = "不输"
            Me.Btn_101.Text = "输出"
            Me.Btn_102.Text = "不输"

            Me.GroupBox10.Text = "模块日期和时间"
            Me.LblC_101.Text = "日期"
            Me.LblC_102.Text = "时间"
            Me.GroupBox11.Text = "发动机状态及延时"
            Me.LblC_111.Text = "发动机状态"
            Me.LblC_112.Text = "延时"
            Me.LblC_113.Text = "远程开机状态"
            Me.LblC_114.Text = "延时"

            Me.LblC_115.Text = "加卸载状态"

            Me.GroupBox12.Text = "维护计时"
            Me.LblC_1201.Text = "油滤器"
            Me.LblC_1202.Text = "油分器"
            Me.LblC_1203.Text = "空滤"
            Me.LblC_1204.Text = "润滑油"
            Me.LblC_1205.Text = "发动机机滤"
            Me.LblC_1206.Text = "发动机油滤"
            Me.LblC_1207.Text = "发动机润滑油"
            Me.LblC_1208.Text = "发动机首保内使用时间"
            Me.LblC_1209.Text = "空压机首保内使用时间"
            Me.LblC_1210.Text = "冷凝水排放前使用时间"

            Me.GroupBox15.Text = "报警"
            Me.Lbl_Alarm1.Text = "停机报警"
            Me.Lbl_Alarm4.Text = "警  告"
            Me.Lbl_Alarm5.Text = "指  示"
            Me.Label4.Text = "油分压差"
        ElseIf Language = _Language.繁体中文 Then
            Me.GroupBox1.Text = "發動機信息"
            Me.LblC_11.Text = "發動機轉速"
            Me.LblC_12.Text = "充電機電壓"
            Me.LblC_13.Text = "電池電壓"

            Me.GroupBox2.Text = "傳感器信息"
            Me.LblC_20.Text = "溫度傳感器"
            Me.LblC_21.Text = "油壓傳感器"
            Me.LblC_22.Text = "電位器"
            Me.LblC_23.Text = "可編程傳感器2"
            Me.LblC_23_1.Text = "可編程傳感器3"
            Me.LblC_24.Text = "可編程傳感器4"
            Me.LblC_25.Text = "可編程傳感器5"
            Me.LblC_26.Text = "可編程傳感器6"
            Me.LblC_27.Text = "可編程傳感器7"
            Me.LblC_28.Text = "可編程傳感器8"
            Me.Label1.Text = "燃油位傳感器"
            Me.Label3.Text = "排氣壓力傳感器"
            Me.Label5.Text = "排氣溫度傳感器"
            Me.GroupBox3.Text = "增强信息"
            Me.LblC_31.Text = "燃油壓力"
            Me.LblC_32.Text = "燃油溫度"
            Me.LblC_33.Text = "機油溫度"
            Me.LblC_34.Text = "進氣口溫度"
            Me.LblC_35.Text = "排氣口溫度"
            Me.LblC_36.Text = "渦輪壓力"
            Me.LblC_37.Text = "冷却液位"
            Me.LblC_91.Text = "冷卻液溫度"
            Me.LblC_92.Text = "機油壓力"
            Me.LblC_38.Text = "冷却液壓力"
            Me.LblC_39.Text = "燃油消耗"
            Me.LblC_310.Text = "累計燃油消耗"
            Me.LblC_311.Text = "發動機負載率"
            Me.LblC_312.Text = "扭矩百分比"
            Me.LblC_313.Text = "燃油中有水"
            Me.LblC_314.Text = "尿素液位"
            Me.LblC_1.Text = "DPF煙塵負載率"
            Me.LblC_3.Text = "SCR進氣溫度"
            Me.LblC_5.Text = "SCR出口溫度"
            Me.GroupBox4.Text = "輸入口"
            Me.LblC_41.Text = "輸入口 1"
            Me.LblC_42.Text = "輸入口 2"
            Me.LblC_43.Text = "輸入口 3"
            Me.LblC_44.Text = "輸入口 4"
            Me.LblC_45.Text = "輸入口 5"
            Me.LblC_46.Text = "輸入口 6"
            Me.LblC_47.Text = "輸入口 7"
            Me.LblC_48.Text = "輸入口 8"
            Me.LblC_49.Text = "輸入口 9"
            Me.LblC_50.Text = "輸入口 10"
            Me.LblC_411.Text = "緊急停機"

            Me.GroupBox5.Text = "運行"
            Me.LblC_51.Text = "本次運行"
            Me.LblC_52.Text = "累計運行"
            Me.LblC_53.Text = "累計開機次數"

            Me.GroupBox8.Text = "輸出口"
            Me.LblC_81.Text = "輸出口 1"
            Me.LblC_82.Text = "輸出口 2"
            Me.LblC_83.Text = "輸出口 3"
            Me.LblC_84.Text = "輸出口 4"
            Me.LblC_85.Text = "輸出口 5"
            Me.LblC_86.Text = "輸出口 6"
            Me.LblC_87.Text = "輸出口 7"
            Me.LblC_88.Text = "輸出口 8"
            Me.LblC_89.Text = "輸出口 9"
            Me.LblC_90.Text = "輸出口 10"
            Me.LblC_Start.Text = "起動繼電器輸出"
            Me.Btn_11.Text = "輸出"
            Me.Btn_12.Text = "不輸"
            Me.Btn_21.Text = "輸出"
            Me.Btn_22.Text = "不輸"
            Me.Btn_31.Text = "輸出"
            Me.Btn_32.Text = "不輸"
            Me.Btn_41.Text = "輸出"
            Me.Btn_42.Text = "不輸"
            Me.Btn_51.Text = "輸出"
            Me.Btn_52.Text = "不輸"
            Me.Btn_61.Text = "輸出"
            Me.Btn_62.Text = "不輸"
            Me.Btn_71.Text = "輸出"
            Me.Btn_72.Text = "不輸"
            Me.Btn_81.Text = "輸出"
            Me.Btn_82.Text = "不輸"
            Me.Btn_91.Text = "輸出"
            Me.Btn_92.Text = "不輸"
            Me.Btn_101.Text = "輸出"
            Me.Btn_102.Text = "不輸"

            Me.GroupBox10.Text = "模塊日期和時間"
            Me.LblC_101.Text = "日期"
            Me.LblC_102.Text = "時間"
            Me.GroupBox11.Text = "發動機狀態及延時"
            Me.LblC_111.Text = "發動機狀態"
            Me.LblC_112.Text = "延時"
            Me.LblC_113.Text = "遠程開機狀態"
            Me.LblC_114.Text = "延時"

            Me.LblC_115.Text = "加卸載狀態"

            Me.GroupBox12.Text = "維護計時"
            Me.LblC_1201.Text = "油濾器"
            Me.LblC_1202.Text = "油分器"
            Me.LblC_1203.Text = "空濾"
            Me.LblC_1204.Text = "潤滑油"
            Me.LblC_1205.Text = "發動機機濾"
            Me.LblC_1206.Text = "發動機油濾"
            Me.LblC_1207.Text = "發動機潤滑油"
            Me.LblC_1208.Text = "發動機首保內使用時間"
            Me.LblC_1209.Text = "空壓機首保內使用時間"
            Me.LblC_1210.Text = "冷凝水排放前使用時間"
            Me.GroupBox15.Text = "報警"
            Me.Lbl_Alarm1.Text = "停機報警"
            Me.Lbl_Alarm4.Text = "警  告"
            Me.Lbl_Alarm5.Text = "指  示"
            Me.Label4.Text = "油分壓差"
        Else
            Me.GroupBox1.Text = "Engine Info"
            Me.LblC_11.Text = "Engine Speed"
            Me.LblC_12.Text = "Charger Voltage D+"
            Me.LblC_13.Text = "Battery Volt"

            Me.GroupBox2.Text = "Sensor Info"
            Me.LblC_20.Text = "Temperature Sensor"
            Me.LblC_21.Text = "Oil Pressure Sensor"
            Me.LblC_22.Text = "Potentiometer"
            Me.LblC_23.Text = "Flexible Sensor 2"
            Me.LblC_23_1.Text = "Flexible Sensor 3"
            Me.LblC_24.Text = "Flexible Sensor 4"
            Me.LblC_25.Text = "Flexible Sensor 5"
            Me.LblC_26.Text = "Flexible Sensor 6"
            Me.LblC_27.Text = "Flexible Sensor 7"
            Me.LblC_28.Text = "Flexible Sensor 8"
            Me.Label1.Text = "Engine Level Sensor"
            Me.Label3.Text = "Air Press Sensor"
            Me.Label5.Text = "Air Temp Sensor"

            Me.GroupBox3.Text = "More Info"
            Me.LblC_31.Text = "Fuel Pres."
            Me.LblC_32.Text = "Fuel Temp"
            Me.LblC_33.Text = "Oil Temp"
            Me.LblC_34.Text = "Inlet Temp"
            Me.LblC_35.Text = "Exhaust Temp"
            Me.LblC_36.Text = "Turbo Pres."
            Me.LblC_37.Text = "Coolant Level"
            Me.LblC_91.Text = "Coolant Temp"
            Me.LblC_92.Text = "OilPressure"
            Me.LblC_38.Text = "Coolant Pres."
            Me.LblC_39.Text = "Fuel Used"
            Me.LblC_310.Text = "Total Fuel Used"
            Me.LblC_311.Text = "Load Ratio"
            Me.LblC_312.Text = "Torque Percent"
            Me.LblC_313.Text = "Water In Fuel"
            Me.LblC_314.Text = "DEF Level"
            Me.LblC_1.Text = "DPF Soot Load"
            Me.LblC_3.Text = "SCR IntakeTemp"
            Me.LblC_5.Text = "SCR OutletTemp"

            Me.GroupBox4.Text = "Inputs"
            Me.LblC_41.Text = "Input 1"
            Me.LblC_42.Text = "Input 2"
            Me.LblC_43.Text = "Input 3"
            Me.LblC_44.Text = "Input 4"
            Me.LblC_45.Text = "Input 5"
            Me.LblC_46.Text = "Input 6"
            Me.LblC_47.Text = "Input 7"
            Me.LblC_48.Text = "Input 8"
            Me.LblC_49.Text = "Input 9"
            Me.LblC_50.Text = "Input 10"
            Me.LblC_411.Text = "Emergency Stop"

            Me.GroupBox5.Text = "Run"
            Me.LblC_51.Text = "Current Run"
            Me.LblC_52.Text = "Total Run"
            Me.LblC_53.Text = "Total Starts"

            Me.GroupBox8.Text = "Outputs"
            Me.LblC_81.Text = "Output 1"
            Me.LblC_82.Text = "Output 2"
            Me.LblC_83.Text = "Output 3"
            Me.LblC_84.Text = "Output 4"
            Me.LblC_85.Text = "Output 5"
            Me.LblC_86.Text = "Output 6"
            Me.LblC_87.Text = "Output 7"
            Me.LblC_88.Text = "Output 8"
            Me.LblC_89.Text = "Output 9"
            Me.LblC_90.Text = "Output 10"
            Me.LblC_Start.Text = "Start Relay"
            ' English uses single letters Y and N for the output button pairs, where the Chinese
            ' sets use two-character words. Captions in this branch are therefore much shorter
            ' than in the others.
            Me.Btn_11.Text = "Y"
            Me.Btn_12.Text = "N"
            Me.Btn_21.Text = "Y"
            Me.Btn_22.Text = "N"
            Me.Btn_31.Text = "Y"
            Me.Btn_32.Text = "N"
            Me.Btn_41.Text = "Y"
            Me.Btn_42.Text = "N"
            Me.Btn_51.Text = "Y"
            Me.Btn_52.Text = "N"
            Me.Btn_61.Text = "Y"
            Me.Btn_62.Text = "N"
            Me.Btn_71.Text = "Y"
            Me.Btn_72.Text = "N"
            Me.Btn_81.Text = "Y"
            Me.Btn_82.Text = "N"
            Me.Btn_91.Text = "Y"
            Me.Btn_92.Text = "N"
            Me.Btn_101.Text = "Y"
            Me.Btn_102.Text = "N"

            Me.GroupBox10.Text = "Module Date and Time"
            Me.LblC_101.Text = "Date"
            Me.LblC_102.Text = "Time"
            Me.GroupBox11.Text = "Engine Status And Delay"
            Me.LblC_111.Text = "Engine Status"
            Me.LblC_112.Text = "Delay"
            Me.LblC_113.Text = "Remote Start Status"
            Me.LblC_114.Text = "Delay"

            Me.LblC_115.Text = "UnLoad Status"

            Me.GroupBox12.Text = "Maintenance"
            Me.LblC_1201.Text = "Oil Filter"
            Me.LblC_1202.Text = "Oil Separator"
            Me.LblC_1203.Text = "Air Filter"
            Me.LblC_1204.Text = "Lubrication"
            Me.LblC_1205.Text = "Engine Oil Filter"
            Me.LblC_1206.Text = "Fuel Filter"
            Me.LblC_1207.Text = "EngineLubrication"
            Me.LblC_1208.Text = "EngineFirst Maint Life"
            Me.LblC_1209.Text = "CompressorFirst Maint. Life"
            Me.LblC_1210.Text = "Condensate Discharge Life"
            ' The English alarm captions are single words, while the Chinese captions Lbl_Alarm4
            ' and Lbl_Alarm5 put two spaces between their characters to widen them.
            Me.GroupBox15.Text = "Alarms"
            Me.Lbl_Alarm1.Text = "Shutdown"
            Me.Lbl_Alarm4.Text = "Warn"
            Me.Lbl_Alarm5.Text = "Indication"
            Me.Label4.Text = "Oil Separator Diff"
        End If
    End Sub

    ''' <summary>
    ''' One handler covers Enter on several group boxes and panels, plus MouseEnter on the form and
    ''' on Panel1. Enter fires when focus moves into a container, so focus that lands inside one of
    ''' them is moved straight to CheckBox1. MouseEnter on the form fires only when the pointer
    ''' reaches the form surface itself, not a child control.
    ''' </summary>
    Private Sub GroupBox1_Enter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter, GroupBox1.Enter, GroupBox12.Enter, GroupBox2.Enter, GroupBox3.Enter, GroupBox15.Enter, GroupBox8.Enter, GroupBox5.Enter, Panel2.Enter, GroupBox11.Enter, Panel1.Enter, Panel1.MouseEnter
        ' Control.Focus returns False and changes nothing when CheckBox1 cannot take focus, for
        ' example when it is hidden or disabled. The return value is ignored, so focus then stays
        ' wherever the Enter event left it.
        CheckBox1.Focus()
    End Sub

End Class
