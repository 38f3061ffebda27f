' Sets the visible captions of the engine status form's group boxes, labels and output buttons to
' one of three languages, chosen by the shared `Common.Language` setting. The fields declared here
' are `WithEvents` references to those controls; `Linguister` reads the setting once and writes a
' fixed string into each control's `Text`. The only other logic is an `Enter` handler on
' `GroupBox1` that moves focus elsewhere. Captions change only when `Linguister` runs, so a change
' to `Common.Language` after that call leaves the form in the earlier language until the method is
' run again.
Imports NorleNix

Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring the group box `WithEvents` is what lets `GroupBox1_Enter` attach to its `Enter`
    ''' event through the `Handles` clause at the end of the class.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Label field names follow the pattern `LblC_` plus a group number and a position, so
    ''' `LblC_24` sits in the group whose box caption is set alongside `LblC_2x` in `Linguister`,
    ''' not in `GroupBox1` where it is declared.
    ''' </summary>
    Friend WithEvents LblC_25 As System.Windows.Forms.Label
    Friend WithEvents LblC_24 As System.Windows.Forms.Label
    Friend WithEvents LblC_12 As System.Windows.Forms.Label
    Friend WithEvents LblC_13 As System.Windows.Forms.Label
    Friend WithEvents LblC_11 As System.Windows.Forms.Label
    ''' <summary>
    ''' `GroupBox3` holds the extended readings such as fuel, oil, coolant and exhaust values,
    ''' captioned "More Info" in English.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_38 As System.Windows.Forms.Label
    Friend WithEvents LblC_31 As System.Windows.Forms.Label
    Friend WithEvents LblC_33 As System.Windows.Forms.Label
    Friend WithEvents LblC_37 As System.Windows.Forms.Label
    Friend WithEvents LblC_310 As System.Windows.Forms.Label
    Friend WithEvents LblC_32 As System.Windows.Forms.Label
    Friend WithEvents LblC_39 As System.Windows.Forms.Label
    Friend WithEvents LblC_34 As System.Windows.Forms.Label
    Friend WithEvents LblC_36 As System.Windows.Forms.Label
    Friend WithEvents LblC_35 As System.Windows.Forms.Label
    ''' <summary>
    ''' `GroupBox15` carries the three alarm category captions: shutdown, warning and indication.
    ''' </summary>
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Alarm4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Alarm5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Alarm1 As System.Windows.Forms.Label
    ''' <summary>
    ''' `GroupBox4` lists the digital inputs plus the emergency stop label `LblC_411`.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_45 As System.Windows.Forms.Label
    Friend WithEvents LblC_44 As System.Windows.Forms.Label
    Friend WithEvents LblC_43 As System.Windows.Forms.Label
    Friend WithEvents LblC_41 As System.Windows.Forms.Label
    Friend WithEvents LblC_42 As System.Windows.Forms.Label
    Friend WithEvents LblC_411 As System.Windows.Forms.Label
    ''' <summary>
    ''' `GroupBox8` holds the output labels and, for six of the outputs, a pair of buttons.
    ''' </summary>
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Buttons come in pairs per output: a suffix of 1 is captioned as "output" (Y in English) and
    ''' a suffix of 2 as "not output" (N in English), for outputs 1 to 6.
    ''' </summary>
    Friend WithEvents Btn_62 As System.Windows.Forms.Button
    Friend WithEvents Btn_52 As System.Windows.Forms.Button
    Friend WithEvents Btn_42 As System.Windows.Forms.Button
    Friend WithEvents Btn_32 As System.Windows.Forms.Button
    Friend WithEvents Btn_22 As System.Windows.Forms.Button
    Friend WithEvents Btn_12 As System.Windows.Forms.Button
    Friend WithEvents Btn_61 As System.Windows.Forms.Button
    Friend WithEvents Btn_51 As System.Windows.Forms.Button
    Friend WithEvents Btn_41 As System.Windows.Forms.Button
    Friend WithEvents Btn_31 As System.Windows.Forms.Button
    Friend WithEvents Btn_21 As System.Windows.Forms.Button
    Friend WithEvents Btn_11 As System.Windows.Forms.Button
    Friend WithEvents LblC_86 As System.Windows.Forms.Label
    Friend WithEvents LblC_85 As System.Windows.Forms.Label
    Friend WithEvents LblC_84 As System.Windows.Forms.Label
    Friend WithEvents LblC_83 As System.Windows.Forms.Label
    Friend WithEvents LblC_81 As System.Windows.Forms.Label
    Friend WithEvents LblC_82 As System.Windows.Forms.Label
    ''' <summary>
    ''' `LblC_Start` labels the start relay output, shown in the outputs group beside the numbered
    ''' outputs.
    ''' </summary>
    Friend WithEvents LblC_Start As System.Windows.Forms.Label
    Friend WithEvents LblC_53 As System.Windows.Forms.Label
    Friend WithEvents LblC_52 As System.Windows.Forms.Label
    ''' <summary>
    ''' `GroupBox10` shows the module's own date and time, with separate labels for each.
    ''' </summary>
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_102 As System.Windows.Forms.Label
    Friend WithEvents LblC_101 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_21 As System.Windows.Forms.Label
    Friend WithEvents LblC_20 As System.Windows.Forms.Label
    ''' <summary>
    ''' `GroupBox12` holds the maintenance timer labels, numbered `LblC_1201` upward.
    ''' </summary>
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_1203 As System.Windows.Forms.Label
    Friend WithEvents LblC_1202 As System.Windows.Forms.Label
    Friend WithEvents LblC_1205 As System.Windows.Forms.Label
    Friend WithEvents LblC_1204 As System.Windows.Forms.Label
    Friend WithEvents LblC_1201 As System.Windows.Forms.Label
    Friend WithEvents LblC_27 As System.Windows.Forms.Label
    Friend WithEvents LblC_26 As System.Windows.Forms.Label
    ''' <summary>
    ''' `GroupBox5` covers run figures: current run, total run and total start count.
    ''' </summary>
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_51 As System.Windows.Forms.Label
    ''' <summary>
    ''' `GroupBox11` shows engine, remote start, load and local start status, each with a delay
    ''' label.
    ''' </summary>
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_112 As System.Windows.Forms.Label
    Friend WithEvents LblC_111 As System.Windows.Forms.Label

    ''' <summary>
    ''' Applies one language to every caption on the form by a three-way branch on
    ''' `Common.Language`. The three branches assign the same controls in the same order, so adding
    ''' a control means adding a line to each branch; a control left out of one branch keeps
    ''' whatever caption it last had.
    ''' </summary>
    Private Sub Linguister()
        ' Simplified Chinese is tested first; only an exact match with this enum member selects
        ' this branch.
        If Common.Language = Common._Language.简体中文 Then

            ' Each block starts with the group box caption and then fills the labels inside it,
            ' matching the grouping of the field declarations.
            GroupBox1.Text = ("发动机信息")
            LblC_11.Text = ("发动机转速")
            LblC_12.Text = ("充电机电压")
            LblC_13.Text = ("电池电压")

            GroupBox2.Text = ("传感器信息")
            LblC_20.Text = ("温度传感器")
            LblC_21.Text = ("油压传感器")
            LblC_22.Text = ("燃油位传感器")
            LblC_23.Text = ("排气压力传感器")
            ' `LblC_23_1` is the exhaust temperature sensor label placed directly after the
            ' exhaust pressure label `LblC_23`.
            LblC_23_1.Text = ("排气温度传感器")
            LblC_24.Text = ("可编程传感器1")
            LblC_25.Text = ("可编程传感器2")
            LblC_26.Text = ("可编程传感器3")
            LblC_27.Text = ("可编程传感器4")
            LblC_28.Text = ("可编程传感器5")

            GroupBox3.Text = ("增强信息")
            LblC_31.Text = ("燃油压力")
            LblC_32.Text = ("燃油温度")
            LblC_33.Text = ("机油温度")
            LblC_34.Text = ("进气口温度")
            LblC_35.Text = ("排气口温度")
            LblC_36.Text = ("涡轮压力")
            LblC_37.Text = ("冷却液位")
            LblC_38.Text = ("冷却液压力")
            LblC_39.Text = ("燃油消耗")
            LblC_310.Text = ("累计燃油消耗")
            ' Load ratio, torque percent, water in fuel and urea level continue the extended
            ' readings after the fuel consumption totals.
            LblC_311.Text = ("发动机负载率")
            LblC_312.Text = ("扭矩百分比")
            LblC_313.Text = ("燃油中有水")
            LblC_314.Text = ("尿素液位")
            ' The DPF soot load, SCR temperature and ECU run time labels use short suffixes
            ' (`LblC_1`, `LblC_3`, `LblC_5`, `LblC_223`) but are captioned as part of the extended
            ' readings group.
            LblC_1.Text = ("DPF烟尘负载率")
            LblC_3.Text = ("SCR进气温度")
            LblC_5.Text = ("SCR出口温度")
            LblC_223.Text = ("ECU运行时间")

            GroupBox4.Text = ("输入口")
            LblC_41.Text = ("输入口 1")
            LblC_42.Text = ("输入口 2")
            LblC_43.Text = ("输入口 3")
            LblC_44.Text = ("输入口 4")
            LblC_45.Text = ("输入口 5")
            LblC_46.Text = ("输入口 6")
            LblC_411.Text = ("紧急停机")

            GroupBox5.Text = ("运行")
            LblC_51.Text = ("本次运行")
            LblC_52.Text = ("累计运行")
            LblC_53.Text = ("累计开机次数")

            GroupBox8.Text = ("输出口")
            LblC_81.Text = ("输出口 1")
            LblC_82.Text = ("输出口 2")
            LblC_83.Text = ("输出口 3")
            LblC_84.Text = ("输出口 4")
            LblC_85.Text = ("输出口 5")
            LblC_86.Text = ("输出口 6")
            LblC_87.Text = ("输出口 7")
            LblC_88.Text = ("输出口 8")
            LblC_Start.Text = ("起动继电器输出")

            ' In Chinese the paired buttons read "output" and "not output"; the English branch
            ' uses Y and N for the same buttons.
            Btn_11.Text = ("输出")
            Btn_12.Text = ("不输")
            Btn_21.Text = ("输出")
            Btn_22.Text = ("不输")
            Btn_31.Text = ("输出")
            Btn_32.Text = ("不输")
            Btn_41.Text = ("输出")
            Btn_42.Text = ("不输")
            Btn_51.Text = ("输出")
            Btn_52.Text = ("不输")
            Btn_61.Text = ("输出")
            Btn_62.Text = ("不输")

            GroupBox10.Text = ("模块日期和时间")
            LblC_101.Text = ("日期")
            LblC_102.Text = ("时间")

            ' `LblC_112`, `LblC_114` and `LblC_117` all receive the same "delay" caption; each
            ' sits beside a different status label.
            GroupBox11.Text = ("发动机状态及延时")
            LblC_111.Text = ("发动机状态")
            LblC_112.Text = ("延时")
            LblC_113.Text = ("远程开机状态")
            LblC_114.Text = ("延时")
            LblC_115.Text = ("加卸载状态")
            LblC_116.Text = ("本地开机状态")
            LblC_117.Text = ("延时")

            GroupBox12.Text = ("维护计时")
            LblC_1201.Text = ("油滤器")
            LblC_1202.Text = ("油分器")
            LblC_1203.Text = ("空滤")
            LblC_1204.Text = ("润滑油")
            LblC_1205.Text = ("发动机机滤")
            LblC_1206.Text = ("发动机油滤")
            LblC_1207.Text = ("发动机润滑油")
            ' Maintenance timers 8 to 10 have no specific item and are captioned only by their
            ' number.
            LblC_1208.Text = ("维护 8")
            LblC_1209.Text = ("维护 9")
            LblC_1210.Text = ("维护 10")

            GroupBox15.Text = ("报警")
            Lbl_Alarm1.Text = ("停机报警")
            ' The two spaces inside the warning and indication captions widen the two-character
            ' text.
            Lbl_Alarm4.Text = ("警  告")
            Lbl_Alarm5.Text = ("指  示")
            ' `LblC_29` and `LblC_30` (exhaust flow and oil separator differential) are set last
            ' in every branch, after the alarm captions.
            LblC_29.Text = ("排气量")
            LblC_30.Text = ("油分压差")

        ElseIf Common.Language = Common._Language.繁体中文 Then


            ' Traditional Chinese branch, mirroring the simplified branch control for control with
            ' traditional characters.
            GroupBox1.Text = ("發動機信息")
            LblC_11.Text = ("發動機轉速")
            LblC_12.Text = ("充電機電壓")
            LblC_13.Text = ("電池電壓")

            GroupBox2.Text = ("傳感器信息")
            LblC_20.Text = ("溫度傳感器")
            LblC_21.Text = ("油壓傳感器")
            LblC_22.Text = ("燃油位傳感器")
            LblC_23.Text = ("排氣壓力傳感器")
            LblC_23_1.Text = ("排氣溫度傳感器")
            LblC_24.Text = ("可編程傳感器1")
            LblC_25.Text = ("可編程傳感器2")
            LblC_26.Text = ("可編程傳感器3")
            LblC_27.Text = ("可編程傳感器4")
            LblC_28.Text = ("可編程傳感器5")

            GroupBox3.Text = ("增强信息")
            LblC_31.Text = ("燃油壓力")
            LblC_32.Text = ("燃油溫度")
            LblC_33.Text = ("機油溫度")
            LblC_34.Text = ("進氣口溫度")
            LblC_35.Text = ("排氣口溫度")
            LblC_36.Text = ("渦輪壓力")
            LblC_37.Text = ("冷却液位")
            LblC_38.Text = ("冷却液壓力")
            LblC_39.Text = ("燃油消耗")
            LblC_310.Text = ("累計燃油消耗")
            LblC_311.Text = ("發動機負載率")
            LblC_312.Text = ("扭矩百分比")
            LblC_313.Text = ("燃油中有水")
            LblC_314.Text = ("尿素液位")
            LblC_1.Text = ("DPF煙塵負載率")
            LblC_3.Text = ("SCR進氣溫度")
            LblC_5.Text = ("SCR出口溫度")
            LblC_223.Text = ("ECU運行時間")

            GroupBox4.Text = ("輸入口")
            LblC_41.Text = ("輸入口 1")
            LblC_42.Text = ("輸入口 2")
            LblC_43.Text = ("輸入口 3")
            LblC_44.Text = ("輸入口 4")
            LblC_45.Text = ("輸入口 5")
            LblC_46.Text = ("輸入口 6")
            LblC_411.Text = ("緊急停機")

            GroupBox5.Text = ("運行")
            LblC_51.Text = ("本次運行")
            LblC_52.Text = ("累計運行")
            LblC_53.Text = ("累計開機次數")

            GroupBox8.Text = ("輸出口")
            LblC_81.Text = ("輸出口 1")
            LblC_82.Text = ("輸出口 2")
            LblC_83.Text = ("輸出口 3")
            LblC_84.Text = ("輸出口 4")
            LblC_85.Text = ("輸出口 5")
            LblC_86.Text = ("輸出口 6")
            LblC_87.Text = ("輸出口 7")
            LblC_88.Text = ("輸出口 8")
            LblC_Start.Text = ("起動繼電器輸出")

            Btn_11.Text = ("輸出")
            Btn_12.Text = ("不輸")
            Btn_21.Text = ("輸出")
            Btn_22.Text = ("不輸")
            Btn_31.Text = ("輸出")
            Btn_32.Text = ("不輸")
            Btn_41.Text = ("輸出")
            Btn_42.Text = ("不輸")
            Btn_51.Text = ("輸出")
            Btn_52.Text = ("不輸")
            Btn_61.Text = ("輸出")
            Btn_62.Text = ("不輸")

            GroupBox10.Text = ("模塊日期和時間")
            LblC_101.Text = ("日期")
            LblC_102.Text = ("時間")

            GroupBox11.Text = ("發動機狀態及延時")
            LblC_111.Text = ("發動機狀態")
            LblC_112.Text = ("延時")
            LblC_113.Text = ("遠程開機狀態")
            LblC_114.Text = ("延時")
            LblC_115.Text = ("加卸載狀態")
            LblC_116.Text = ("本地開機狀態")
            LblC_117.Text = ("延時")

            GroupBox12.Text = ("維護計時")
            LblC_1201.Text = ("油濾器")
            LblC_1202.Text = ("油分器")
            LblC_1203.Text = ("空濾")
            LblC_1204.Text = ("潤滑油")
            LblC_1205.Text = ("發動機機濾")
            LblC_1206.Text = ("發動機油濾")
            LblC_1207.Text = ("發動機潤滑油")
            LblC_1208.Text = ("維護 8")
            LblC_1209.Text = ("維護 9")
            LblC_1210.Text = ("維護 10")

            GroupBox15.Text = ("報警")
            Lbl_Alarm1.Text = ("停機報警")
            Lbl_Alarm4.Text = ("警  告")
            Lbl_Alarm5.Text = ("指  示")
            LblC_29.Text = ("排氣量")
            LblC_30.Text = ("油分壓差")
        Else

            ' English is the fallback: any value of `Common.Language` other than the two Chinese
            ' members, including any enum member added later, ends up here.
            GroupBox1.Text = ("Engine Info")
            LblC_11.Text = ("Engine Speed")
            ' The "D+" in the charger voltage caption names the charger terminal; the Chinese
            ' captions omit it.
            LblC_12.Text = ("Charger Voltage D+")
            LblC_13.Text = ("Battery Volt")


            GroupBox2.Text = ("Sensor Info")
            ' English sensor captions shorten some names, for example "DischargePress" and
            ' "DischargeTemp" written without a space.
            LblC_20.Text = ("Temperature Sensor")
            LblC_21.Text = ("Oil Pressure Sensor")
            LblC_22.Text = ("Fuel Level Sensor")
            LblC_23.Text = ("DischargePress Sensor")
            LblC_23_1.Text = ("DischargeTemp Sensor")
            LblC_24.Text = ("Flexible Sensor 1")
            LblC_25.Text = ("Flexible Sensor 2")
            LblC_26.Text = ("Flexible Sensor 3")
            LblC_27.Text = ("Flexible Sensor 4")
            LblC_28.Text = ("Flexible Sensor 5")

            GroupBox3.Text = ("More Info")
            LblC_31.Text = ("Fuel Pres.")
            LblC_32.Text = ("Fuel Temp")
            LblC_33.Text = ("Oil Temp")
            LblC_34.Text = ("Inlet Temp")
            LblC_35.Text = ("Exhaust Temp")
            LblC_36.Text = ("Turbo Pres.")
            LblC_37.Text = ("Coolant Level")
            LblC_38.Text = ("Coolant Pres.")
            LblC_39.Text = ("Fuel Used")
            LblC_310.Text = ("Total Fuel Used")
            LblC_311.Text = ("Load Ratio")
            LblC_312.Text = ("Torque Percent")
            LblC_313.Text = ("Water In Fuel")
            LblC_314.Text = ("DEF Level")
            LblC_1.Text = ("DPF Soot Load")
            LblC_3.Text = ("SCR IntakeTemp")
            LblC_5.Text = ("SCR OutletTemp")
            LblC_223.Text = ("ECU Run Time")

            ' Input captions are numbered 1 to 6; the emergency stop label `LblC_411` follows them
            ' inside the same group.
            GroupBox4.Text = ("Inputs")
            LblC_41.Text = ("Input 1")
            LblC_42.Text = ("Input 2")
            LblC_43.Text = ("Input 3")
            LblC_44.Text = ("Input 4")
            LblC_45.Text = ("Input 5")
            LblC_46.Text = ("Input 6")
            LblC_411.Text = ("Emergency Stop")

            GroupBox5.Text = ("Run")
            LblC_51.Text = ("Current Run")
            LblC_52.Text = ("Total Run")
            LblC_53.Text = ("Total Starts")


            GroupBox8.Text = ("Outputs")
            LblC_81.Text = ("Output 1")
            LblC_82.Text = ("Output 2")
            LblC_83.Text = ("Output 3")
            LblC_84.Text = ("Output 4")
            LblC_85.Text = ("Output 5")
            LblC_86.Text = ("Output 6")
            LblC_87.Text = ("Output 7")
            LblC_88.Text = ("Output 8")
            LblC_Start.Text = ("Start Relay")


            ' Single letters are used instead of words here, keeping each output's button pair
            ' narrow.
            Btn_11.Text = ("Y")
            Btn_12.Text = ("N")
            Btn_21.Text = ("Y")
            Btn_22.Text = ("N")
            Btn_31.Text = ("Y")
            Btn_32.Text = ("N")
            Btn_41.Text = ("Y")
            Btn_42.Text = ("N")
            Btn_51.Text = ("Y")
            Btn_52.Text = ("N")
            Btn_61.Text = ("Y")
            Btn_62.Text = ("N")

            GroupBox10.Text = ("Module Date and Time")
            LblC_101.Text = ("Date")
            LblC_102.Text = ("Time")

            ' The three "Delay" labels repeat the same English word, as in the Chinese branches.
            GroupBox11.Text = ("Engine Status And Delay")
            LblC_111.Text = ("Engine Status")
            LblC_112.Text = ("Delay")
            LblC_113.Text = ("Remote Start Status")
            LblC_114.Text = ("Delay")
            LblC_115.Text = ("UnLoad Status")
            LblC_116.Text = ("Local Start Status")
            LblC_117.Text = ("Delay")

            GroupBox12.Text = ("Maintenance")
            ' English maintenance captions end in "Hours", and some name the item more fully than
            ' the Chinese captions, for example "Comp Oil Filter Hours".
            LblC_1201.Text = ("Comp Oil Filter Hours")
            LblC_1202.Text = ("Oil Separator Hours")
            LblC_1203.Text = ("Comp Air Filter Hours")
            LblC_1204.Text = ("Compressor Oil Hours")
            LblC_1205.Text = ("Engine Oil Filter Hours")
            LblC_1206.Text = ("Fuel Filters Hours")
            LblC_1207.Text = ("Engine Oil Hours")
            LblC_1208.Text = ("Maint 8 Hours")
            LblC_1209.Text = ("Maint 9 Hours")
            LblC_1210.Text = ("Maint 10 Hours")

            GroupBox15.Text = ("Alarms")
            ' The three alarm captions are short single words to match the short Chinese
            ' originals.
            Lbl_Alarm1.Text = ("Shutdown")
            Lbl_Alarm4.Text = ("Warn")
            Lbl_Alarm5.Text = ("Indication")
            ' These two labels get their English captions last, after the alarm group, as in the
            ' Chinese branches.
            LblC_29.Text = ("Exhaust Flow Rate")
            LblC_30.Text = ("Oil Separator Diff")

        End If


    End Sub

    ''' <summary>
    ''' Entering GroupBox1 moves focus straight on to CheckBox1.
    ''' </summary>
    Private Sub GroupBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter
        ' `Control.Focus` returns False when the target cannot take focus, such as when it is
        ' hidden or disabled; that result is ignored here. In that case focus stays wherever
        ' Windows Forms had moved it.
        CheckBox1.Focus()
    End Sub
End Class
