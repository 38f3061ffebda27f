' Gives the state form its captions in the language chosen in Common.Language, and keeps keyboard
' focus parked on one check box. Linguister reads the shared language setting and runs one of
' three branches that set Text on the same group boxes, labels and output buttons: simplified
' Chinese, traditional Chinese, or English for any other value. The focus handler is wired to
' Enter on most group boxes and two panels, and to MouseEnter on a panel and on the form itself,
' and each of these moves focus to CheckBox1.
Imports NorleNix

Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the captions from one read of Common.Language, so calling it again after the setting
    ''' changes relabels the form in place. It must run after the designer has created these
    ''' controls, because each line dereferences a control field. Only Text changes; sizes and
    ''' positions are left as the designer set them, so longer English strings rely on that layout.
    ''' </summary>
    Private Sub Linguister()
        ' Only the two Chinese enum members get their own branch; every other language value drops
        ' to the English Else branch.
        If Common.Language = Common._Language.简体中文 Then
            ' Engine group: the speed readout and the two voltage readouts.
            GroupBox1.Text = "发动机信息"
            LblC_11.Text = "发动机转速"
            LblC_12.Text = "充电机电压"
            LblC_13.Text = "电池电压"


            ' The programmable sensors are numbered 1 to 8 in the caption text, but sensor 3 sits
            ' on LblC_23_1, so from LblC_24 on the label number runs one ahead of the sensor
            ' number (LblC_24 shows sensor 4, LblC_28 shows sensor 8).
            GroupBox2.Text = "传感器信息"
            LblC_20.Text = "温度传感器"
            LblC_21.Text = "油压传感器"
            LblC_22.Text = "可编程传感器1"
            LblC_23.Text = "可编程传感器2"
            LblC_23_1.Text = "可编程传感器3"
            LblC_24.Text = "可编程传感器4"
            LblC_25.Text = "可编程传感器5"
            LblC_26.Text = "可编程传感器6"
            LblC_27.Text = "可编程传感器7"
            LblC_28.Text = "可编程传感器8"

            ' These three captions go on generic LabelN controls rather than LblC_ names, so a
            ' search by the LblC_ prefix will not find them.
            Label1.Text = "燃油位传感器"
            Label3.Text = "排气压力传感器"
            Label5.Text = "排气温度传感器"

            ' Extended engine data. LblC_91 and LblC_92 (coolant temperature and oil pressure) are
            ' captioned in this block, even though their numbers follow the output labels LblC_81
            ' to LblC_90.
            GroupBox3.Text = "增强信息"
            LblC_31.Text = "燃油压力"
            LblC_32.Text = "燃油温度"
            LblC_33.Text = "机油温度"
            LblC_34.Text = "进气口温度"
            LblC_35.Text = "排气口温度"
            LblC_36.Text = "涡轮压力"
            LblC_37.Text = "冷却液位"
            LblC_91.Text = "冷却液温度"
            LblC_92.Text = "机油压力"
            LblC_38.Text = "冷却液压力"
            LblC_39.Text = "燃油消耗"
            LblC_310.Text = "累计燃油消耗"
            LblC_311.Text = "发动机负载率"
            LblC_312.Text = "扭矩百分比"
            LblC_313.Text = "燃油中有水"
            LblC_314.Text = "尿素液位"
            ' LblC_1, LblC_3 and LblC_5 carry the after-treatment readouts, DPF soot load and SCR
            ' inlet and outlet temperatures; no even-numbered LblC_ label between them is set
            ' here.
            LblC_1.Text = "DPF烟尘负载率"
            LblC_3.Text = "SCR进气温度"
            LblC_5.Text = "SCR出口温度"

            ' Ten digital inputs, LblC_41 to LblC_50, numbered 1 to 10 in the caption text,
            ' followed by the emergency stop on LblC_411.
            GroupBox4.Text = "输入口"
            LblC_41.Text = "输入口 1"
            LblC_42.Text = "输入口 2"
            LblC_43.Text = "输入口 3"
            LblC_44.Text = "输入口 4"
            LblC_45.Text = "输入口 5"
            LblC_46.Text = "输入口 6"
            LblC_47.Text = "输入口 7"
            LblC_48.Text = "输入口 8"
            LblC_49.Text = "输入口 9"
            LblC_50.Text = "输入口 10"
            LblC_411.Text = "紧急停机"

            ' Run counters: the current run, total run time and total number of starts.
            GroupBox5.Text = "运行"
            LblC_51.Text = "本次运行"
            LblC_52.Text = "累计运行"
            LblC_53.Text = "累计开机次数"

            ' Ten outputs, LblC_81 to LblC_90, followed by the start relay on LblC_Start.
            GroupBox8.Text = "输出口"
            LblC_81.Text = "输出口 1"
            LblC_82.Text = "输出口 2"
            LblC_83.Text = "输出口 3"
            LblC_84.Text = "输出口 4"
            LblC_85.Text = "输出口 5"
            LblC_86.Text = "输出口 6"
            LblC_87.Text = "输出口 7"
            LblC_88.Text = "输出口 8"
            LblC_89.Text = "输出口 9"
            LblC_90.Text = "输出口 10"
            LblC_Start.Text = "起动继电器输出"


            ' Each output has a pair of buttons, Btn_N1 captioned for output and Btn_N2 for no
            ' output, with N from 1 to 10. Output 10 therefore uses Btn_101 and Btn_102, not a
            ' two-digit name.
            Btn_11.Text = "输出"
            Btn_12.Text = "不输"
            Btn_21.Text = "输出"
            Btn_22.Text = "不输"
            Btn_31.Text = "输出"
            Btn_32.Text = "不输"
            Btn_41.Text = "输出"
            Btn_42.Text = "不输"
            Btn_51.Text = "输出"
            Btn_52.Text = "不输"
            Btn_61.Text = "输出"
            Btn_62.Text = "不输"
            Btn_71.Text = "输出"
            Btn_72.Text = "不输"
            Btn_81.Text = "输出"
            Btn_82.Text = "不输"
            Btn_91.Text = "输出"
            Btn_92.Text = "不输"
            Btn_101.Text = "输出"
            Btn_102.Text = "不输"

            GroupBox10.Text = "模块日期和时间"
            LblC_101.Text = "日期"
            LblC_102.Text = "时间"

            ' Engine status and remote start status each have their own delay label, LblC_112 and
            ' LblC_114, and both get the same caption.
            GroupBox11.Text = "发动机状态及延时"
            LblC_111.Text = "发动机状态"
            LblC_112.Text = "延时"
            LblC_113.Text = "远程开机状态"
            LblC_114.Text = "延时"

            LblC_115.Text = "加卸载状态"

            ' Maintenance timers on LblC_1201 to LblC_1210: compressor filters and oil first, then
            ' the engine items, then the first-service and condensate discharge timers.
            GroupBox12.Text = "维护计时"
            LblC_1201.Text = "油滤器"
            LblC_1202.Text = "油分器"
            LblC_1203.Text = "空滤"
            LblC_1204.Text = "润滑油"
            LblC_1205.Text = "发动机机滤"
            LblC_1206.Text = "发动机油滤"
            LblC_1207.Text = "发动机润滑油"
            LblC_1208.Text = "发动机首保内使用时间"
            LblC_1209.Text = "空压机首保内使用时间"
            LblC_1210.Text = "冷凝水排放前使用时间"

            ' Alarm legend. Only Lbl_Alarm1, Lbl_Alarm4 and Lbl_Alarm5 get captions here. The
            ' double space inside the two-character warning and indication words is part of the
            ' caption text and is repeated in the traditional branch.
            GroupBox15.Text = "报警"
            Lbl_Alarm1.Text = "停机报警"
            Lbl_Alarm4.Text = "警  告"
            Lbl_Alarm5.Text = "指  示"

            ' Label4 is set outside any group caption block, and it is the last caption set in
            ' every branch.
            Label4.Text = "油分压差"

        ElseIf Common.Language = Common._Language.繁体中文 Then
            ' Traditional Chinese branch. It sets the same controls in the same order as the
            ' simplified branch, using traditional characters.
            GroupBox1.Text = "發動機信息"
            LblC_11.Text = "發動機轉速"
            LblC_12.Text = "充電機電壓"
            LblC_13.Text = "電池電壓"

            GroupBox2.Text = "傳感器信息"
            LblC_20.Text = "溫度傳感器"
            LblC_21.Text = "油壓傳感器"
            LblC_22.Text = "可編程傳感器1"
            LblC_23.Text = "可編程傳感器2"
            LblC_23_1.Text = "可編程傳感器3"
            LblC_24.Text = "可編程傳感器4"
            LblC_25.Text = "可編程傳感器5"
            LblC_26.Text = "可編程傳感器6"
            LblC_27.Text = "可編程傳感器7"
            LblC_28.Text = "可編程傳感器8"

            Label1.Text = "燃油位傳感器"
            Label3.Text = "排氣壓力傳感器"
            Label5.Text = "排氣溫度傳感器"

            GroupBox3.Text = "增强信息"
            LblC_31.Text = "燃油壓力"
            LblC_32.Text = "燃油溫度"
            LblC_33.Text = "機油溫度"
            LblC_34.Text = "進氣口溫度"
            LblC_35.Text = "排氣口溫度"
            LblC_36.Text = "渦輪壓力"
            LblC_37.Text = "冷却液位"
            LblC_91.Text = "冷卻液溫度"
            LblC_92.Text = "機油壓力"
            LblC_38.Text = "冷却液壓力"
            LblC_39.Text = "燃油消耗"
            LblC_310.Text = "累計燃油消耗"
            LblC_311.Text = "發動機負載率"
            LblC_312.Text = "扭矩百分比"
            LblC_313.Text = "燃油中有水"
            LblC_314.Text = "尿素液位"
            LblC_1.Text = "DPF煙塵負載率"
            LblC_3.Text = "SCR進氣溫度"
            LblC_5.Text = "SCR出口溫度"

            GroupBox4.Text = "輸入口"
            LblC_41.Text = "輸入口 1"
            LblC_42.Text = "輸入口 2"
            LblC_43.Text = "輸入口 3"
            LblC_44.Text = "輸入口 4"
            LblC_45.Text = "輸入口 5"
            LblC_46.Text = "輸入口 6"
            LblC_47.Text = "輸入口 7"
            LblC_48.Text = "輸入口 8"
            LblC_49.Text = "輸入口 9"
            LblC_50.Text = "輸入口 10"
            LblC_411.Text = "緊急停機"

            GroupBox5.Text = "運行"
            LblC_51.Text = "本次運行"
            LblC_52.Text = "累計運行"
            LblC_53.Text = "累計開機次數"

            GroupBox8.Text = "輸出口"
            LblC_81.Text = "輸出口 1"
            LblC_82.Text = "輸出口 2"
            LblC_83.Text = "輸出口 3"
            LblC_84.Text = "輸出口 4"
            LblC_85.Text = "輸出口 5"
            LblC_86.Text = "輸出口 6"
            LblC_87.Text = "輸出口 7"
            LblC_88.Text = "輸出口 8"
            LblC_89.Text = "輸出口 9"
            LblC_90.Text = "輸出口 10"
            LblC_Start.Text = "起動繼電器輸出"


            Btn_11.Text = "輸出"
            Btn_12.Text = "不輸"
            Btn_21.Text = "輸出"
            Btn_22.Text = "不輸"
            Btn_31.Text = "輸出"
            Btn_32.Text = "不輸"
            Btn_41.Text = "輸出"
            Btn_42.Text = "不輸"
            Btn_51.Text = "輸出"
            Btn_52.Text = "不輸"
            Btn_61.Text = "輸出"
            Btn_62.Text = "不輸"
            Btn_71.Text = "輸出"
            Btn_72.Text = "不輸"
            Btn_81.Text = "輸出"
            Btn_82.Text = "不輸"
            Btn_91.Text = "輸出"
            Btn_92.Text = "不輸"
            Btn_101.Text = "輸出"
            Btn_102.Text = "不輸"

            GroupBox10.Text = "模塊日期和時間"
            LblC_101.Text = "日期"
            LblC_102.Text = "時間"

            GroupBox11.Text = "發動機狀態及延時"
            LblC_111.Text = "發動機狀態"
            LblC_112.Text = "延時"
            LblC_113.Text = "遠程開機狀態"
            LblC_114.Text = "延時"
            ' Here LblC_115 comes straight after the delay labels. The position makes no
            ' difference, because each assignment stands on its own.
            LblC_115.Text = "加卸載狀態"

            GroupBox12.Text = "維護計時"
            LblC_1201.Text = "油濾器"
            LblC_1202.Text = "油分器"
            LblC_1203.Text = "空濾"
            LblC_1204.Text = "潤滑油"
            LblC_1205.Text = "發動機機濾"
            LblC_1206.Text = "發動機油濾"
            LblC_1207.Text = "發動機潤滑油"
            LblC_1208.Text = "發動機首保內使用時間"
            LblC_1209.Text = "空壓機首保內使用時間"
            LblC_1210.Text = "冷凝水排放前使用時間"

            GroupBox15.Text = "報警"
            Lbl_Alarm1.Text = "停機報警"
            Lbl_Alarm4.Text = "警  告"
            Lbl_Alarm5.Text = "指  示"

            Label4.Text = "油分壓差"

        Else
            ' English fallback, used for every language value other than the two Chinese members.
            GroupBox1.Text = "Engine Info"
            LblC_11.Text = "Engine Speed"
            LblC_12.Text = "Charger Voltage D+"
            LblC_13.Text = "Battery Volt"

            GroupBox2.Text = "Sensor Info"
            LblC_20.Text = "Temperature Sensor"
            LblC_21.Text = "Oil Pressure Sensor"
            LblC_22.Text = "Flexible Sensor 1"
            LblC_23.Text = "Flexible Sensor 2"
            LblC_23_1.Text = "Flexible Sensor 3"
            LblC_24.Text = "Flexible Sensor 4"
            LblC_25.Text = "Flexible Sensor 5"
            LblC_26.Text = "Flexible Sensor 6"
            LblC_27.Text = "Flexible Sensor 7"
            LblC_28.Text = "Flexible Sensor 8"

            Label1.Text = "Engine Level Sensor"
            Label3.Text = "Air Press Sensor"
            Label5.Text = "Air Temp Sensor"

            GroupBox3.Text = "More Info"
            LblC_31.Text = "Fuel Pres."
            LblC_32.Text = "Fuel Temp"
            LblC_33.Text = "Oil Temp"
            LblC_34.Text = "Inlet Temp"
            LblC_35.Text = "Exhaust Temp"
            LblC_36.Text = "Turbo Pres."
            LblC_37.Text = "Coolant Level"
            LblC_91.Text = "Coolant Temp"
            LblC_92.Text = "OilPressure"
            LblC_38.Text = "Coolant Pres."
            LblC_39.Text = "Fuel Used"
            LblC_310.Text = "Total Fuel Used"
            LblC_311.Text = "Load Ratio"
            LblC_312.Text = "Torque Percent"
            LblC_313.Text = "Water In Fuel"
            LblC_314.Text = "DEF Level"
            LblC_1.Text = "DPF Soot Load"
            LblC_3.Text = "SCR IntakeTemp"
            LblC_5.Text = "SCR OutletTemp"

            GroupBox4.Text = "Inputs"
            LblC_41.Text = "Input 1"
            LblC_42.Text = "Input 2"
            LblC_43.Text = "Input 3"
            LblC_44.Text = "Input 4"
            LblC_45.Text = "Input 5"
            LblC_46.Text = "Input 6"
            LblC_47.Text = "Input 7"
            LblC_48.Text = "Input 8"
            LblC_49.Text = "Input 9"
            LblC_50.Text = "Input 10"
            LblC_411.Text = "Emergency Stop"

            GroupBox5.Text = "Run"
            LblC_51.Text = "Current Run"
            LblC_52.Text = "Total Run"
            LblC_53.Text = "Total Starts"

            GroupBox8.Text = "Outputs"
            LblC_81.Text = "Output 1"
            LblC_82.Text = "Output 2"
            LblC_83.Text = "Output 3"
            LblC_84.Text = "Output 4"
            LblC_85.Text = "Output 5"
            LblC_86.Text = "Output 6"
            LblC_87.Text = "Output 7"
            LblC_88.Text = "Output 8"
            LblC_89.Text = "Output 9"
            LblC_90.Text = "Output 10"
            LblC_Start.Text = "Start Relay"

            ' In English the output buttons use the single letters Y and N instead of full words.
            Btn_11.Text = "Y"
            Btn_12.Text = "N"
            Btn_21.Text = "Y"
            Btn_22.Text = "N"
            Btn_31.Text = "Y"
            Btn_32.Text = "N"
            Btn_41.Text = "Y"
            Btn_42.Text = "N"
            Btn_51.Text = "Y"
            Btn_52.Text = "N"
            Btn_61.Text = "Y"
            Btn_62.Text = "N"
            Btn_71.Text = "Y"
            Btn_72.Text = "N"
            Btn_81.Text = "Y"
            Btn_82.Text = "N"
            Btn_91.Text = "Y"
            Btn_92.Text = "N"
            Btn_101.Text = "Y"
            Btn_102.Text = "N"

            GroupBox10.Text = "Module Date and Time"
            LblC_101.Text = "Date"
            LblC_102.Text = "Time"


            GroupBox11.Text = "Engine Status And Delay"
            LblC_111.Text = "Engine Status"
            LblC_112.Text = "Delay"
            LblC_113.Text = "Remote Start Status"
            LblC_114.Text = "Delay"


            LblC_115.Text = "UnLoad Status"


            GroupBox12.Text = "Maintenance"
            LblC_1201.Text = "Oil Filter"
            LblC_1202.Text = "Oil Separator"
            LblC_1203.Text = "Air Filter"
            LblC_1204.Text = "Lubrication"
            LblC_1205.Text = "Engine Oil Filter"
            LblC_1206.Text = "Fuel Filter"
            LblC_1207.Text = "EngineLubrication"
            LblC_1208.Text = "EngineFirst Maint Life"
            LblC_1209.Text = "CompressorFirst Maint. Life"
            LblC_1210.Text = "Condensate Discharge Life"


            GroupBox15.Text = "Alarms"
            Lbl_Alarm1.Text = "Shutdown"
            Lbl_Alarm4.Text = "Warn"
            Lbl_Alarm5.Text = "Indication"
            ' Label4 is captioned last, as in the two Chinese branches.
            Label4.Text = "Oil Separator Diff"

        End If
    End Sub

    ''' <summary>
    ''' Enter fires when focus moves into a container, so any child of these group boxes and panels
    ''' that receives focus hands it straight to CheckBox1. MouseEnter on Panel1 and on the form
    ''' does the same when the pointer moves over them. GroupBox4 and GroupBox10 are not in the
    ''' list, so focus that enters them stays where it lands.
    ''' </summary>
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter, GroupBox2.Enter, GroupBox3.Enter, _
         GroupBox5.Enter, GroupBox8.Enter, GroupBox11.Enter, GroupBox12.Enter, GroupBox15.Enter, Panel1.Enter, Panel2.Enter, Panel1.MouseEnter, Me.MouseEnter
        ' Focus returns False and leaves focus unchanged if CheckBox1 cannot take focus, for
        ' example when it is hidden or disabled.
        CheckBox1.Focus()
    End Sub
End Class
