' Partial form code that localizes the calibration screen's captions and turns button clicks into
' pending writes of configuration data. Each Set handler fills the shared JZDataBuf buffer and
' then assigns a target address to Common.ComCmd.WriteJZData. While WriteJZData is non-zero,
' further clicks are ignored, so the buffer must be filled before the address is assigned. The
' sensor-type radio buttons preset the matching NumericUpDown and store a type code in
' RSensorType.Sensor. The Set buttons read those same radio buttons to choose the value they
' write.
Imports NorleNix

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VBFixedArray(7) gives an upper bound of 7, so Sensor holds eight UShort entries, indexes 0
    ''' to 7. The type handlers below write indexes 3 to 7 of RSensorType.Sensor.
    ''' </summary>
    Structure ReadSensorType
        <VBFixedArray(7)> Dim Sensor() As UShort
    End Structure
    Structure ReadCurrentSensorType
        <VBFixedArray(7)> Dim Sensor() As UShort
    End Structure

    ''' <summary>
    ''' Sensor has the same eight entries as above, and Battery has upper bound 1, so two entries,
    ''' indexes 0 and 1.
    ''' </summary>
    Structure ReadXishu
        <VBFixedArray(7)> Dim Sensor() As UShort
        <VBFixedArray(1)> Dim Battery() As UShort

    End Structure

    ''' <summary>
    ''' Same layout as ReadXishu: eight Sensor entries and two Battery entries.
    ''' </summary>
    Structure ReadValue
        <VBFixedArray(7)> Dim Sensor() As UShort
        <VBFixedArray(1)> Dim Battery() As UShort
    End Structure


    ''' <summary>
    ''' Picks one of three caption sets from Common.Language: Simplified Chinese, Traditional
    ''' Chinese, or English for any other value. Every branch sets the same controls, so a control
    ''' added to one branch must be added to all three, or it keeps its designer text in the other
    ''' languages.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "传感器值系数"
            LblC_11.Text = "可编程传感器1"
            LblC_12.Text = "可编程传感器2"
            LblC_13.Text = "可编程传感器3"
            LblC_14.Text = "可编程传感器4"
            LblC_15.Text = "可编程传感器5"
            LblC_16.Text = "可编程传感器6"
            LblC_17.Text = "可编程传感器7"
            LblC_18.Text = "可编程传感器8"
            Btn_11.Text = "设置"
            Btn_12.Text = "设置"
            Btn_13.Text = "设置"
            Btn_14.Text = "设置"
            Btn_15.Text = "设置"
            Btn_16.Text = "设置"
            Btn_17.Text = "设置"
            Btn_18.Text = "设置"
            Btn_Init_1.Text = "默认值"
            Btn_All_1.Text = "设置全部"

            GroupBox2.Text = "电池电压系数"
            LblC_21.Text = "电池电压"
            LblC_23.Text = "充电机电压"
            Btn_21.Text = "设置"
            Btn_23.Text = "设置"
            Btn_Init_2.Text = "默认值"
            Btn_All_2.Text = "设置全部"

            GroupBox3.Text = "授权期限设置"
            LblC_31.Text = "授权到期动作"
            LblC_32.Text = "授权期限"
            Btn_31.Text = "设置"
            Btn_32.Text = "设置"
            Button1.Text = "清除用户新增字库"

            ' GroupBox numbers do not follow sensor numbers: GroupBox13 and GroupBox14 carry
            ' sensors 6 and 7, while GroupBox5 to GroupBox8 carry sensors 3, 4, 5 and 8.
            GroupBox11.Text = "可编程传感器1类型"
            GroupBox12.Text = "可编程传感器2类型"
            GroupBox13.Text = "可编程传感器6类型"
            GroupBox14.Text = "可编程传感器7类型"
            GroupBox5.Text = "可编程传感器3类型"
            GroupBox6.Text = "可编程传感器4类型"
            GroupBox7.Text = "可编程传感器5类型"
            GroupBox8.Text = "可编程传感器8类型"

            ' Each of these is captioned as the resistance option. RadioButton7, 10, 11, 21 and 16
            ' have Click handlers below that set their NumericUpDown to 300 with one decimal place
            ' and store type code 0.
            RadioButton1.Text = "电阻型"
            RadioButton01.Text = "电阻型"
            RadioButton11.Text = "电阻型"
            RadioButton21.Text = "电阻型"
            RadioButton4.Text = "电阻型"
            RadioButton7.Text = "电阻型"
            RadioButton10.Text = "电阻型"
            RadioButton16.Text = "电阻型"

            ' Each of these eight buttons writes the type choice of one programmable sensor. The
            ' handlers below show which radio buttons each one reads and which config index it
            ' targets.
            Button_sryw.Text = "设置"
            Button_spqyl.Text = "设置"
            Button_s3.Text = "设置"
            Button_s4.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"
            Button5.Text = "设置"

            GroupBox4.Text = "温度监控"
            Label3.Text = "单片机温度"
            Label4.Text = "液晶屏温度"

            GroupBox9.Text = "维保限时"
            LblC_61.Text = "使能"
            LblC_62.Text = "限时时间"
            Btn_61.Text = "设置"
            Btn_62.Text = "设置"

            GroupBox22.Text = "运行时间"
            RuntimeSet_Command.Text = "设置"

        ElseIf Common.Language = Common._Language.繁体中文 Then

            GroupBox1.Text = "傳感器值係數" '传感器值系数
            LblC_11.Text = "可編程傳感器1" '可编程传感器1
            LblC_12.Text = "可編程傳感器2" '可编程传感器2
            LblC_13.Text = "可編程傳感器3" '可编程传感器3
            LblC_14.Text = "可編程傳感器4" '可编程传感器4
            LblC_15.Text = "可編程傳感器5" '可编程传感器5
            LblC_16.Text = "可編程傳感器6" '可编程传感器6
            LblC_17.Text = "可編程傳感器7" '可编程传感器7
            LblC_18.Text = "可編程傳感器8" '可编程传感器8
            Btn_11.Text = "設置" '设置
            Btn_12.Text = "設置" '设置
            Btn_13.Text = "設置" '设置
            Btn_14.Text = "設置" '设置
            Btn_15.Text = "設置" '设置
            Btn_16.Text = "設置" '设置
            Btn_17.Text = "設置" '设置
            Btn_18.Text = "設置" '设置
            Btn_Init_1.Text = "默認值" '默认值
            Btn_All_1.Text = "設置全部" '设置全部

            GroupBox2.Text = "電池電壓係數" '电池电压系数
            LblC_21.Text = "電池電壓" '电池电压
            LblC_23.Text = "充電機電壓" '充电机电压
            Btn_21.Text = "設置" '设置
            Btn_23.Text = "設置" '设置
            Btn_Init_2.Text = "默認值" '默认值
            Btn_All_2.Text = "設置全部" '设置全部

            GroupBox3.Text = "授權期限設置" '授权期限设置
            LblC_31.Text = "授權到期動作" '授权到期动作
            LblC_32.Text = "授權期限" '授权期限
            Btn_31.Text = "設置" '设置
            Btn_32.Text = "設置" '设置
            Button1.Text = "清除用戶新增字庫"

            GroupBox11.Text = "可編程感測器1類型" '可编程传感器1类型
            GroupBox12.Text = "可編程感測器2類型" '可编程传感器2类型
            GroupBox13.Text = "可編程感測器6類型" '可编程传感器6类型
            GroupBox14.Text = "可編程感測器7類型" '可编程传感器7类型
            GroupBox5.Text = "可編程感測器3類型" '可编程传感器3类型
            GroupBox6.Text = "可編程感測器4類型" '可编程传感器4类型
            GroupBox7.Text = "可編程感測器5類型" '可编程传感器5类型
            GroupBox8.Text = "可編程感測器8類型" '可编程传感器8类型

            RadioButton1.Text = "電阻型" '电阻型
            RadioButton01.Text = "電阻型" '电阻型
            RadioButton11.Text = "電阻型" '电阻型
            RadioButton21.Text = "電阻型" '电阻型
            RadioButton4.Text = "電阻型" '电阻型
            RadioButton7.Text = "電阻型" '电阻型
            RadioButton10.Text = "電阻型" '电阻型
            RadioButton16.Text = "電阻型" '电阻型

            Button_sryw.Text = "設置" '设置
            Button_spqyl.Text = "設置" '设置
            Button_s3.Text = "設置" '设置
            Button_s4.Text = "設置" '设置
            Button2.Text = "設置" '设置
            Button3.Text = "設置" '设置
            Button4.Text = "設置" '设置
            Button5.Text = "設置" '设置

            GroupBox4.Text = "溫度監控"
            Label3.Text = "單片機溫度"
            Label4.Text = "液晶屏溫度"


            GroupBox9.Text = "維保限時"
            LblC_61.Text = "使能"
            LblC_62.Text = "限時時間"
            Btn_61.Text = "設置"
            Btn_62.Text = "設置"


            GroupBox22.Text = "運行時間"
            RuntimeSet_Command.Text = "設置"

        Else

            ' This branch is the fallback for every language value other than the two Chinese
            ' ones.
            GroupBox1.Text = "Sensor Value" '传感器值系数
            LblC_11.Text = "Flexible 1" '可编程传感器1
            LblC_12.Text = "Flexible 2" '可编程传感器2
            LblC_13.Text = "Flexible 3" '可编程传感器3
            LblC_14.Text = "Flexible 4" '可编程传感器4
            LblC_15.Text = "Flexible 5" '可编程传感器5
            LblC_16.Text = "Flexible 6" '可编程传感器6
            LblC_17.Text = "Flexible 7" '可编程传感器7
            LblC_18.Text = "Flexible 8" '可编程传感器8
            Btn_11.Text = "Set" '设置
            Btn_12.Text = "Set" '设置
            Btn_13.Text = "Set" '设置
            Btn_14.Text = "Set" '设置
            Btn_15.Text = "Set" '设置
            Btn_16.Text = "Set" '设置
            Btn_17.Text = "Set" '设置
            Btn_18.Text = "Set" '设置
            Btn_Init_1.Text = "Default" '默认值
            Btn_All_1.Text = "Set All" '设置全部

            GroupBox2.Text = "Voltage" '电池电压系数
            LblC_21.Text = "Bat Volt" '电池电压
            LblC_23.Text = "D+ Volt" '充电机电压
            Btn_21.Text = "Set" '设置
            Btn_23.Text = "Set" '设置
            Btn_Init_2.Text = "Default" '默认值
            Btn_All_2.Text = "Set All" '设置全部

            GroupBox3.Text = "End Of The Mandate" '授权期限设置
            LblC_31.Text = "Action" '授权到期动作
            LblC_32.Text = "Mandate Date" '授权期限
            Btn_31.Text = "Set" '设置
            Btn_32.Text = "Set" '设置
            Button1.Text = "Clean Customized Font" '清除用户新增字库

            GroupBox11.Text = "Flexible 1" '可编程传感器1类型
            GroupBox12.Text = "Flexible 2" '可编程传感器2类型
            GroupBox13.Text = "Flexible 6 " '可编程传感器6类型
            GroupBox14.Text = "Flexible 7 " '可编程传感器7类型
            GroupBox5.Text = "Flexible 3" '可编程传感器3类型
            GroupBox6.Text = "Flexible 4" '可编程传感器4类型
            GroupBox7.Text = "Flexible 5" '可编程传感器5类型
            GroupBox8.Text = "Flexible 8" '可编程传感器8类型

            RadioButton1.Text = "Resistance" '电阻型
            RadioButton01.Text = "Resistance" '电阻型
            RadioButton11.Text = "Resistance" '电阻型
            RadioButton21.Text = "Resistance" '电阻型
            RadioButton4.Text = "Resistance" '电阻型
            RadioButton7.Text = "Resistance" '电阻型
            RadioButton10.Text = "Resistance" '电阻型
            RadioButton16.Text = "Resistance" '电阻型

            Button_sryw.Text = "Set" '设置
            Button_spqyl.Text = "Set" '设置
            Button_s3.Text = "Set" '设置
            Button_s4.Text = "Set" '设置
            Button2.Text = "Set" '设置
            Button3.Text = "Set" '设置
            Button4.Text = "Set" '设置
            Button5.Text = "Set" '设置

            GroupBox4.Text = "Temp. Monitor"
            Label3.Text = "MCU Temp."
            Label4.Text = "LCD Temp."

            GroupBox9.Text = "Maintenance Deadline"
            LblC_61.Text = "Enable"
            LblC_62.Text = "Maintenance Time"
            Btn_61.Text = "Set"
            Btn_62.Text = "Set"

            GroupBox22.Text = "Total Time"
            RuntimeSet_Command.Text = "Set"
        End If
    End Sub

    ''' <summary>
    ''' Raises ClearLabelStrWord on the shared command object and sets WorkNum to 12. Unlike the Set
    ''' handlers, it does not check WriteJZData first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

        Common.ComCmd.ClearLabelStrWord = True
        WorkNum = 12
    End Sub

    ''' <summary>
    ''' Writes sensor type code 1, 2 or 3 to config entry 89. The eight type buttons target entries
    ''' 89 + 44 * k for sensor index k = 0 to 7, so this handler is k = 0. The device address is
    ''' that index plus Addr_Config_Sensor.
    ''' </summary>
    Private Sub Button_sryw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_sryw.Click

        ' A non-zero WriteJZData means a write is still pending, so a second click is dropped
        ' rather than overwriting the buffer in use.
        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ' Only one value is sent, so the buffer is resized to a single element, index 0.
        ReDim JZDataBuf(0)
        If RadioButton1.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton2.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton3.Checked = True Then
            JZDataBuf(0) = 3
        Else
            ' If no radio button in the group is checked, the entry's InitValue from
            ' BigConfig_Sensor is sent instead, so a defined value is still written.
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(89).InitValue
        End If
        ' Assigned last because a non-zero address marks the write as pending. Setting it before
        ' filling JZDataBuf could let a stale buffer be sent.
        Common.ComCmd.WriteJZData = 89 + Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor

    End Sub

    ''' <summary>
    ''' Same pattern for sensor index 1: 89 + 44 = 133.
    ''' </summary>
    Private Sub Button_spqyl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_spqyl.Click

        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton01.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton02.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton03.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(133).InitValue
        End If
        Common.ComCmd.WriteJZData = 133 + Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor

    End Sub


    ''' <summary>
    ''' Sensor index 2, entry 177. Note that RadioButton6 gives 2 and RadioButton5 gives 3, so the
    ''' code follows the control names, not their numbers.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click

        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton4.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton6.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton5.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(177).InitValue
        End If
        Common.ComCmd.WriteJZData = 177 + Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor

    End Sub

    ''' <summary>
    ''' Sensor index 3, entry 89 + 3 * 44 = 221. The value written is one more than the code its
    ''' radio handler stores in RSensorType.Sensor(3): RadioButton7 stores 0 and writes 1,
    ''' RadioButton9 stores 1 and writes 2, RadioButton8 stores 2 and writes 3.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click

        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton7.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton9.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton8.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(221).InitValue
        End If
        Common.ComCmd.WriteJZData = 221 + Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor

    End Sub

    ''' <summary>
    ''' Sensor index 4, entry 265. RadioButton10, 15 and 14 give 1, 2 and 3, matching the codes 0, 1
    ''' and 2 their Click handlers store in Sensor(4).
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click

        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton10.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton15.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton14.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(265).InitValue
        End If
        Common.ComCmd.WriteJZData = 265 + Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor

    End Sub

    ''' <summary>
    ''' Sensor index 5, entry 309, read from RadioButton11, 12 and 13.
    ''' </summary>
    Private Sub Button_s3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_s3.Click

        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton11.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton12.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton13.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(309).InitValue
        End If
        Common.ComCmd.WriteJZData = 309 + Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor

    End Sub

    ''' <summary>
    ''' Sensor index 6, entry 353, read from RadioButton21, 22 and 23.
    ''' </summary>
    Private Sub Button_s4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_s4.Click

        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton21.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton22.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton23.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(353).InitValue
        End If
        Common.ComCmd.WriteJZData = 353 + Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor

    End Sub

    ''' <summary>
    ''' Sensor index 7, entry 397, the last of the eight. RadioButton18 gives 2 and RadioButton17
    ''' gives 3.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click

        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton16.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton18.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton17.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(397).InitValue
        End If
        Common.ComCmd.WriteJZData = 397 + Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor

    End Sub

    ''' <summary>
    ''' Resistance option for sensor index 3. Assigning Value raises ArgumentOutOfRangeException if
    ''' 300 is outside the control's Minimum to Maximum range. The value is set before the precision
    ''' is changed to one decimal with 0.1 steps.
    ''' </summary>
    Private Sub RadioButton7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton7.Click
        NumericUpDown14.Value = 300
        NumericUpDown14.DecimalPlaces = 1
        NumericUpDown14.Increment = 0.1D
        RSensorType.Sensor(3) = 0
    End Sub

    ''' <summary>
    ''' Precision here is left to SetNumerPoint rather than set inline, and the stored type code is
    ''' 1.
    ''' </summary>
    Private Sub RadioButton9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton9.Click
        NumericUpDown14.Value = 12
        SetNumerPoint(NumericUpDown14)

        RSensorType.Sensor(3) = 1
    End Sub

    ''' <summary>
    ''' Presets 5 and stores type code 2 for sensor index 3.
    ''' </summary>
    Private Sub RadioButton8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton8.Click
        NumericUpDown14.Value = 5
        SetNumerPoint(NumericUpDown14)
        RSensorType.Sensor(3) = 2
    End Sub

    ''' <summary>
    ''' Same three-way pattern for NumericUpDown15 and Sensor(4): resistance gives 300 and code 0.
    ''' </summary>
    Private Sub RadioButton10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton10.Click
        NumericUpDown15.Value = 300
        NumericUpDown15.DecimalPlaces = 1
        NumericUpDown15.Increment = 0.1D
        RSensorType.Sensor(4) = 0
    End Sub

    ''' <summary>
    ''' Presets 12 and stores code 1 for Sensor(4).
    ''' </summary>
    Private Sub RadioButton15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton15.Click
        NumericUpDown15.Value = 12
        SetNumerPoint(NumericUpDown15)

        RSensorType.Sensor(4) = 1
    End Sub

    ''' <summary>
    ''' Presets 5 and stores code 2 for Sensor(4).
    ''' </summary>
    Private Sub RadioButton14_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton14.Click
        NumericUpDown15.Value = 5
        SetNumerPoint(NumericUpDown15)

        RSensorType.Sensor(4) = 2
    End Sub

    ''' <summary>
    ''' NumericUpDown16 and Sensor(5): resistance gives 300 and code 0.
    ''' </summary>
    Private Sub RadioButton11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton11.Click
        NumericUpDown16.Value = 300
        NumericUpDown16.DecimalPlaces = 1
        NumericUpDown16.Increment = 0.1D
        RSensorType.Sensor(5) = 0
    End Sub

    ''' <summary>
    ''' Presets 12 and stores code 1 for Sensor(5).
    ''' </summary>
    Private Sub RadioButton12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton12.Click
        NumericUpDown16.Value = 12
        SetNumerPoint(NumericUpDown16)

        RSensorType.Sensor(5) = 1
    End Sub

    ''' <summary>
    ''' Presets 5 and stores code 2 for Sensor(5).
    ''' </summary>
    Private Sub RadioButton13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton13.Click
        NumericUpDown16.Value = 5
        SetNumerPoint(NumericUpDown16)

        RSensorType.Sensor(5) = 2
    End Sub

    ''' <summary>
    ''' NumericUpDown17 and Sensor(6): resistance gives 300 and code 0.
    ''' </summary>
    Private Sub RadioButton21_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton21.Click
        NumericUpDown17.Value = 300
        NumericUpDown17.DecimalPlaces = 1
        NumericUpDown17.Increment = 0.1D
        RSensorType.Sensor(6) = 0
    End Sub

    ''' <summary>
    ''' Presets 12 and stores code 1 for Sensor(6).
    ''' </summary>
    Private Sub RadioButton22_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton22.Click
        NumericUpDown17.Value = 12
        SetNumerPoint(NumericUpDown17)

        RSensorType.Sensor(6) = 1
    End Sub

    ''' <summary>
    ''' Presets 5 and stores code 2 for Sensor(6).
    ''' </summary>
    Private Sub RadioButton23_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton23.Click
        NumericUpDown17.Value = 5
        SetNumerPoint(NumericUpDown17)

        RSensorType.Sensor(6) = 2
    End Sub

    ''' <summary>
    ''' NumericUpDown18 and Sensor(7): resistance gives 300 and code 0.
    ''' </summary>
    Private Sub RadioButton16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton16.Click
        NumericUpDown18.Value = 300
        NumericUpDown18.DecimalPlaces = 1
        NumericUpDown18.Increment = 0.1D
        RSensorType.Sensor(7) = 0
    End Sub

    ''' <summary>
    ''' Presets 12 and stores code 1 for Sensor(7).
    ''' </summary>
    Private Sub RadioButton18_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton18.Click
        NumericUpDown18.Value = 12
        SetNumerPoint(NumericUpDown18)

        RSensorType.Sensor(7) = 1
    End Sub

    ''' <summary>
    ''' Presets 5 and stores code 2 for Sensor(7).
    ''' </summary>
    Private Sub RadioButton17_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton17.Click
        NumericUpDown18.Value = 5
        SetNumerPoint(NumericUpDown18)

        RSensorType.Sensor(7) = 2
    End Sub



    Private Sub NumericUpDown14_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown14.ValueChanged

    End Sub

    Private Sub RadioButton7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton7.CheckedChanged

    End Sub

    ''' <summary>
    ''' This guard uses &lt;&gt; 0 rather than &gt; 0, so any non-zero value, including a negative
    ''' one, blocks the click. The combo box position is sent as the value, so the order of items in
    ''' Cbo_61 defines the encoding.
    ''' </summary>
    Private Sub Btn_61_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_61.Click

        If (Common.ComCmd.WriteJZData <> 0) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = Cbo_61.SelectedIndex

        ' Clears any validation marks from an earlier attempt before the new write is flagged.
        ErrorProvider1.Clear()
        Common.ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.JZGPSON + Mod_Enum_ACC7201_MITARO.CompanyJZAddr
    End Sub

    ''' <summary>
    ''' Sends the NumericUpDown1 value as a single buffer element to the JZGPSTIME offset within the
    ''' CompanyJZAddr block. The same pending-write guard applies.
    ''' </summary>
    Private Sub Btn_62_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_62.Click

        If (Common.ComCmd.WriteJZData <> 0) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown1.Value

        ErrorProvider1.Clear()
        Common.ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.JZGPSTIME + Mod_Enum_ACC7201_MITARO.CompanyJZAddr
    End Sub

    ''' <summary>
    ''' Packs three values into JZDataBuf and flags a write to JZYSZGH within the JianKongAddr
    ''' block.
    ''' </summary>
    Private Sub RuntimeSet_Command_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RuntimeSet_Command.Click

        If (Common.ComCmd.WriteJZData <> 0) Then Exit Sub
        ReDim JZDataBuf(2)
        ' Mod 65536 keeps the first value within 16 bits. For example, 70000 becomes 70000 - 65536
        ' = 4464.
        JZDataBuf(0) = (NumericUpDown5.Value Mod 65536)
        ' Mod 60 wraps the second value. For example, 75 becomes 15.
        JZDataBuf(1) = (NumericUpDown6.Value Mod 60)
        ' The third element is always sent as 0.
        JZDataBuf(2) = 0
        ' Set before WriteJZData so the flag is already in place when the write becomes pending.
        JZFFFFEnable = True

        ' The address is assigned last, after all three elements and the flag are in place.
        Common.ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.JZYSZGH + Mod_Enum_ACC7201_MITARO.JianKongAddr
    End Sub


End Class
