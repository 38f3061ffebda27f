' Handles the calibration form's captions and turns button clicks into queued device writes. Each
' handler that writes checks Common.ComCmd.WriteJZData and leaves if a write is still pending. It
' then rebuilds JZDataBuf with the values to send, and its last step stores the target address in
' WriteJZData, so the buffer is complete before that field becomes nonzero. Sensor-type radio
' clicks set the paired NumericUpDown's value and precision and record a 0, 1 or 2 code in
' RSensorType.Sensor; the matching Set button sends the same choice as 1, 2 or 3. Linguister picks
' every caption string from Common.Language.
Imports NorleNix
Imports NorleNix.LanguageStrings
Imports NorleNix.Common
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    '输入传感器类型结构体
    Structure ReadSensorType
        ''' <summary>
        ''' Declared without bounds, so the array is Nothing until it is sized with ReDim or
        ''' assigned, and indexing it before then throws.
        ''' </summary>
        Dim Sensor() As UInt16
    End Structure
    '输入电流传感器类型结构体
    Structure ReadCurrentSensorType
        Dim Sensor() As UInt16
    End Structure
    '输入传感器值结构体
    Structure ReadValue
        ''' <summary>
        ''' Sensor and Battery are separate arrays; each needs its own sizing, and nothing here
        ''' keeps their lengths equal.
        ''' </summary>
        Dim Sensor() As UInt16
        Dim Battery() As UInt16
    End Structure
    '输入系数值结构体
    Structure ReadXishu
        Dim Sensor() As UInt16
        Dim Battery() As UInt16
    End Structure

    ''' <summary>
    ''' Captions come from literal strings in three parallel branches. A control added to the form
    ''' has to be added to all three branches, or it keeps its designer text in the languages that
    ''' miss it.
    ''' </summary>
    Private Sub Linguister()

        ' Only the two Chinese values are tested, so any other language value falls through to the
        ' English branch.
        If Common.Language = _Language.简体中文 Then       '中文
            Me.GroupBox1.Text = "传感器值系数"
            Me.LblC_11.Text = "可编程传感器1"
            Me.LblC_12.Text = "可编程传感器2"
            Me.LblC_13.Text = "可编程传感器3"
            Me.LblC_14.Text = "可编程传感器4"
            Me.LblC_15.Text = "可编程传感器5"
            Me.LblC_16.Text = "可编程传感器6"
            Me.LblC_17.Text = "可编程传感器7"
            Me.LblC_18.Text = "可编程传感器8"
            Me.Btn_11.Text = "设置"
            Me.Btn_12.Text = "设置"
            Me.Btn_13.Text = "设置"
            Me.Btn_14.Text = "设置"
            Me.Btn_15.Text = "设置"
            Me.Btn_16.Text = "设置"
            Me.Btn_17.Text = "设置"
            Me.Btn_18.Text = "设置"
            Me.Btn_Init_1.Text = "默认值"
            Me.Btn_All_1.Text = "设置全部"
            Me.GroupBox2.Text = "电池电压系数"
            Me.LblC_21.Text = "电池电压"
            Me.LblC_23.Text = "充电机电压"
            Me.Btn_21.Text = "设置"
            Me.Btn_23.Text = "设置"
            Me.Btn_Init_2.Text = "默认值"
            Me.Btn_All_2.Text = "设置全部"
            Me.GroupBox3.Text = "授权期限设置"
            Me.LblC_31.Text = "授权到期动作"
            Me.LblC_32.Text = "授权期限"
            Me.Btn_31.Text = "设置"
            Me.Btn_32.Text = "设置"
            Me.Button1.Text = "清除用户新增字库"
            ' Group box numbering does not follow sensor order. GroupBox11 and 12 take sensors 1
            ' and 2, GroupBox13 and 14 take 6 and 7, and GroupBox5 to 8 take 3, 4, 5 and 8, the
            ' same in every branch.
            Me.GroupBox11.Text = "可编程传感器1类型"
            Me.GroupBox12.Text = "可编程传感器2类型"
            Me.GroupBox13.Text = "可编程传感器6类型"
            Me.GroupBox14.Text = "可编程传感器7类型"
            Me.GroupBox5.Text = "可编程传感器3类型"
            Me.GroupBox6.Text = "可编程传感器4类型"
            Me.GroupBox7.Text = "可编程传感器5类型"
            Me.GroupBox8.Text = "可编程传感器8类型"
            ' Only the first radio button of each type group is captioned here; the other options
            ' keep their designer text in every language.
            Me.RadioButton1.Text = "电阻型"
            Me.RadioButton01.Text = "电阻型"
            Me.RadioButton11.Text = "电阻型"
            Me.RadioButton21.Text = "电阻型"
            Me.RadioButton4.Text = "电阻型"
            Me.RadioButton7.Text = "电阻型"
            Me.RadioButton10.Text = "电阻型"
            Me.RadioButton16.Text = "电阻型"
            Me.Button_sryw.Text = "设置"
            Me.Button_spqyl.Text = "设置"
            Me.Button_s3.Text = "设置"
            Me.Button_s4.Text = "设置"
            Me.Button2.Text = "设置"
            Me.Button3.Text = "设置"
            Me.Button4.Text = "设置"
            Me.Button5.Text = "设置"
            Me.GroupBox4.Text = "温度监控"
            Me.Label3.Text = "单片机温度"
            Me.Label4.Text = "液晶屏温度"
            Me.GroupBox9.Text = "维保限时"
            Me.LblC_61.Text = "使能"
            Me.LblC_62.Text = "限时时间"
            Me.Btn_61.Text = "设置"
            Me.Btn_62.Text = "设置"
            Me.GroupBox22.Text = "运行时间"
            RuntimeSet_Command.Text = "设置"
        ElseIf Common.Language = _Language.繁体中文 Then     '繁体
            Me.GroupBox1.Text = "傳感器值係數"
            Me.LblC_11.Text = "可編程傳感器1"
            Me.LblC_12.Text = "可編程傳感器2"
            Me.LblC_13.Text = "可編程傳感器3"
            Me.LblC_14.Text = "可編程傳感器4"
            Me.LblC_15.Text = "可編程傳感器5"
            Me.LblC_16.Text = "可編程傳感器6"
            Me.LblC_17.Text = "可編程傳感器7"
            Me.LblC_18.Text = "可編程傳感器8"
            Me.Btn_11.Text = "設置"
            Me.Btn_12.Text = "設置"
            Me.Btn_13.Text = "設置"
            Me.Btn_14.Text = "設置"
            Me.Btn_15.Text = "設置"
            Me.Btn_16.Text = "設置"
            Me.Btn_17.Text = "設置"
            Me.Btn_18.Text = "設置"
            Me.Btn_Init_1.Text = "默認值"
            Me.Btn_All_1.Text = "設置全部"
            Me.GroupBox2.Text = "電池電壓係數"
            Me.LblC_21.Text = "電池電壓"
            Me.LblC_23.Text = "充電機電壓"
            Me.Btn_21.Text = "設置"
            Me.Btn_23.Text = "設置"
            Me.Btn_Init_2.Text = "默認值"
            Me.Btn_All_2.Text = "設置全部"
            Me.GroupBox3.Text = "授權期限設置"
            Me.LblC_31.Text = "授權到期動作"
            Me.LblC_32.Text = "授權期限"
            Me.Btn_31.Text = "設置"
            Me.Btn_32.Text = "設置"
            Me.Button1.Text = "清除用戶新增字庫"
            Me.GroupBox11.Text = "可編程感測器1類型"
            Me.GroupBox12.Text = "可編程感測器2類型"
            Me.GroupBox13.Text = "可編程感測器6類型"
            Me.GroupBox14.Text = "可編程感測器7類型"
            Me.GroupBox5.Text = "可編程感測器3類型"
            Me.GroupBox6.Text = "可編程感測器4類型"
            Me.GroupBox7.Text = "可編程感測器5類型"
            Me.GroupBox8.Text = "可編程感測器8類型"
            Me.RadioButton1.Text = "電阻型"
            Me.RadioButton01.Text = "電阻型"
            Me.RadioButton11.Text = "電阻型"
            Me.RadioButton21.Text = "電阻型"
            Me.RadioButton4.Text = "電阻型"
            Me.RadioButton7.Text = "電阻型"
            Me.RadioButton10.Text = "電阻型"
            Me.RadioButton16.Text = "電阻型"
            Me.Button_sryw.Text = "設置"
            Me.Button_spqyl.Text = "設置"
            Me.Button_s3.Text = "設置"
            Me.Button_s4.Text = "設置"
            Me.Button2.Text = "設置"
            Me.Button3.Text = "設置"
            Me.Button4.Text = "設置"
            Me.Button5.Text = "設置"
            Me.GroupBox4.Text = "溫度監控"
            Me.Label3.Text = "單片機溫度"
            Me.Label4.Text = "液晶屏溫度"
            Me.GroupBox9.Text = "維保限時"
            Me.LblC_61.Text = "使能"
            Me.LblC_62.Text = "限時時間"
            Me.Btn_61.Text = "設置"
            Me.Btn_62.Text = "設置"
            Me.GroupBox22.Text = "運行時間"
            RuntimeSet_Command.Text = "設置"
        Else                                                    '英文
            Me.GroupBox1.Text = "Sensor Value"
            Me.LblC_11.Text = "Flexible 1"
            Me.LblC_12.Text = "Flexible 2"
            Me.LblC_13.Text = "Flexible 3"
            Me.LblC_14.Text = "Flexible 4"
            Me.LblC_15.Text = "Flexible 5"
            Me.LblC_16.Text = "Flexible 6"
            Me.LblC_17.Text = "Flexible 7"
            Me.LblC_18.Text = "Flexible 8"
            Me.Btn_11.Text = "Set"
            Me.Btn_12.Text = "Set"
            Me.Btn_13.Text = "Set"
            Me.Btn_14.Text = "Set"
            Me.Btn_15.Text = "Set"
            Me.Btn_16.Text = "Set"
            Me.Btn_17.Text = "Set"
            Me.Btn_18.Text = "Set"
            Me.Btn_Init_1.Text = "Default"
            Me.Btn_All_1.Text = "Set All"
            Me.GroupBox2.Text = "Voltage"
            Me.LblC_21.Text = "Bat Volt"
            Me.LblC_23.Text = "D+ Volt"
            Me.Btn_21.Text = "Set"
            Me.Btn_23.Text = "Set"
            Me.Btn_Init_2.Text = "Default"
            Me.Btn_All_2.Text = "Set All"
            Me.GroupBox3.Text = "End Of The Mandate"
            Me.LblC_31.Text = "Action"
            Me.LblC_32.Text = "Mandate Date"
            Me.Btn_31.Text = "Set"
            Me.Btn_32.Text = "Set"
            Me.Button1.Text = "Clean Customized Font"
            Me.GroupBox11.Text = "Flexible 1"
            Me.GroupBox12.Text = "Flexible 2"
            Me.GroupBox13.Text = "Flexible 6 "
            Me.GroupBox14.Text = "Flexible 7 "
            Me.GroupBox5.Text = "Flexible 3"
            Me.GroupBox6.Text = "Flexible 4"
            Me.GroupBox7.Text = "Flexible 5"
            Me.GroupBox8.Text = "Flexible 8"
            Me.RadioButton1.Text = "Resistance"
            Me.RadioButton01.Text = "Resistance"
            Me.RadioButton11.Text = "Resistance"
            Me.RadioButton21.Text = "Resistance"
            Me.RadioButton4.Text = "Resistance"
            Me.RadioButton7.Text = "Resistance"
            Me.RadioButton10.Text = "Resistance"
            Me.RadioButton16.Text = "Resistance"
            Me.Button_sryw.Text = "Set"
            Me.Button_spqyl.Text = "Set"
            Me.Button_s3.Text = "Set"
            Me.Button_s4.Text = "Set"
            Me.Button2.Text = "Set"
            Me.Button3.Text = "Set"
            Me.Button4.Text = "Set"
            Me.Button5.Text = "Set"
            Me.GroupBox4.Text = "Temp. Monitor"
            Me.Label3.Text = "MCU Temp."
            Me.Label4.Text = "LCD Temp."
            Me.GroupBox9.Text = "Maintenance Deadline"
            Me.LblC_61.Text = "Enable"
            Me.LblC_62.Text = "Maintenance Time"
            Me.Btn_61.Text = "Set"
            Me.Btn_62.Text = "Set"
            Me.GroupBox22.Text = "Total Time"
            RuntimeSet_Command.Text = "Set"
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Set handlers, this neither checks nor sets WriteJZData, so a pending write does
    ''' not block it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ComCmd.ClearLabelStrWord = True
        WorkNum = 12
    End Sub

    ''' <summary>
    ''' Sends the type choice whose ConfigList entry is 89. A positive WriteJZData means a write is
    ''' still queued, so the click is dropped rather than overwriting JZDataBuf beneath it.
    ''' </summary>
    Private Sub Button_sryw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_sryw.Click
        If Common.ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ' ReDim without Preserve discards the previous contents, leaving one fresh element for the
        ' single value sent.
        ReDim JZDataBuf(0)
        If Me.RadioButton1.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf Me.RadioButton2.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf Me.RadioButton3.Checked = True Then
            JZDataBuf(0) = 3
        Else
            ' With none of the three options checked, the entry's InitValue is sent instead, so
            ' every accepted click writes some value.
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(89).InitValue
        End If
        ' The address is the ConfigList index plus Addr_Config_Sensor. It is assigned last, after
        ' the buffer holds its value.
        Common.ComCmd.WriteJZData = 89 + Addr_Config_Sensor
    End Sub

    ''' <summary>
    ''' Same sequence as Button_sryw_Click for index 133. The eight type handlers use indices 89,
    ''' 133, 177, 221, 265, 309, 353 and 397, each 44 above the one before.
    ''' </summary>
    Private Sub Button_spqyl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_spqyl.Click
        If Common.ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        If Me.RadioButton01.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf Me.RadioButton02.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf Me.RadioButton03.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(133).InitValue
        End If
        Common.ComCmd.WriteJZData = 133 + Addr_Config_Sensor
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Common.ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        ' Radio order is not numeric here: RadioButton6 sends 2 and RadioButton5 sends 3.
        If Me.RadioButton4.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf Me.RadioButton6.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf Me.RadioButton5.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(177).InitValue
        End If
        Common.ComCmd.WriteJZData = 177 + Addr_Config_Sensor
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Common.ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        ' RadioButton9 sends 2 and RadioButton8 sends 3. Their click handlers store 1 and 2 in
        ' RSensorType.Sensor(3), always one less than the value written here.
        If Me.RadioButton7.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf Me.RadioButton9.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf Me.RadioButton8.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(221).InitValue
        End If
        Common.ComCmd.WriteJZData = 221 + Addr_Config_Sensor
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Common.ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        ' RadioButton15 sends 2 and RadioButton14 sends 3, the reverse of their numbering.
        If Me.RadioButton10.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf Me.RadioButton15.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf Me.RadioButton14.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(265).InitValue
        End If
        Common.ComCmd.WriteJZData = 265 + Addr_Config_Sensor
    End Sub

    Private Sub Button_s3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_s3.Click
        If Common.ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        If Me.RadioButton11.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf Me.RadioButton12.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf Me.RadioButton13.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(309).InitValue
        End If
        Common.ComCmd.WriteJZData = 309 + Addr_Config_Sensor
    End Sub

    Private Sub Button_s4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_s4.Click
        If Common.ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        If Me.RadioButton21.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf Me.RadioButton22.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf Me.RadioButton23.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(353).InitValue
        End If
        Common.ComCmd.WriteJZData = 353 + Addr_Config_Sensor
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Common.ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        ' RadioButton18 sends 2 and RadioButton17 sends 3, matching the codes 1 and 2 their click
        ' handlers store in Sensor(7).
        If Me.RadioButton16.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf Me.RadioButton18.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf Me.RadioButton17.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(397).InitValue
        End If
        Common.ComCmd.WriteJZData = 397 + Addr_Config_Sensor
    End Sub

    ''' <summary>
    ''' The first option gives NumericUpDown14 the value 300 with one decimal place and 0.1 steps.
    ''' Value is assigned before the precision, and the setter throws ArgumentOutOfRangeException if
    ''' 300 lies outside the control's Minimum to Maximum.
    ''' </summary>
    Private Sub RadioButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.Click
        NumericUpDown14.Value = 300
        NumericUpDown14.DecimalPlaces = 1
        NumericUpDown14.Increment = 0.1D
        ' The Sensor index is the NumericUpDown number minus 11 (14 gives 3, through 18 giving 7),
        ' so RSensorType.Sensor must already hold at least eight elements.
        RSensorType.Sensor(3) = 0
    End Sub

    ''' <summary>
    ''' The second and third options set 12 or 5 and leave the decimal format to SetNumerPoint,
    ''' instead of fixing one decimal place here.
    ''' </summary>
    Private Sub RadioButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.Click
        NumericUpDown14.Value = 12
        SetNumerPoint(Me.NumericUpDown14)
        RSensorType.Sensor(3) = 1
    End Sub

    Private Sub RadioButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.Click
        NumericUpDown14.Value = 5
        SetNumerPoint(Me.NumericUpDown14)
        RSensorType.Sensor(3) = 2
    End Sub

    ''' <summary>
    ''' Same pattern for NumericUpDown15 and Sensor(4): 300 with one decimal place for the first
    ''' option, code 0.
    ''' </summary>
    Private Sub RadioButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.Click
        NumericUpDown15.Value = 300
        NumericUpDown15.DecimalPlaces = 1
        NumericUpDown15.Increment = 0.1D
        RSensorType.Sensor(4) = 0
    End Sub

    Private Sub RadioButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton15.Click
        NumericUpDown15.Value = 12
        SetNumerPoint(Me.NumericUpDown15)
        RSensorType.Sensor(4) = 1
    End Sub

    Private Sub RadioButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.Click
        NumericUpDown15.Value = 5
        SetNumerPoint(Me.NumericUpDown15)
        RSensorType.Sensor(4) = 2
    End Sub

    ''' <summary>
    ''' Same pattern for NumericUpDown16 and Sensor(5).
    ''' </summary>
    Private Sub RadioButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.Click
        NumericUpDown16.Value = 300
        NumericUpDown16.DecimalPlaces = 1
        NumericUpDown16.Increment = 0.1D
        RSensorType.Sensor(5) = 0
    End Sub

    Private Sub RadioButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.Click
        NumericUpDown16.Value = 12
        SetNumerPoint(Me.NumericUpDown16)
        RSensorType.Sensor(5) = 1

    End Sub

    Private Sub RadioButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.Click
        NumericUpDown16.Value = 5
        SetNumerPoint(Me.NumericUpDown16)
        RSensorType.Sensor(5) = 2
    End Sub

    ''' <summary>
    ''' Same pattern for NumericUpDown17 and Sensor(6).
    ''' </summary>
    Private Sub RadioButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton21.Click
        NumericUpDown17.Value = 300
        NumericUpDown17.DecimalPlaces = 1
        NumericUpDown17.Increment = 0.1D
        RSensorType.Sensor(6) = 0
    End Sub

    Private Sub RadioButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton22.Click
        NumericUpDown17.Value = 12
        SetNumerPoint(Me.NumericUpDown17)
        RSensorType.Sensor(6) = 1
    End Sub

    Private Sub RadioButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton23.Click
        NumericUpDown17.Value = 5
        SetNumerPoint(Me.NumericUpDown17)
        RSensorType.Sensor(6) = 2
    End Sub

    ''' <summary>
    ''' Same pattern for NumericUpDown18 and Sensor(7). The handler for RadioButton17 comes before
    ''' RadioButton18's here, but it still stores code 2.
    ''' </summary>
    Private Sub RadioButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.Click
        NumericUpDown18.Value = 300
        NumericUpDown18.DecimalPlaces = 1
        NumericUpDown18.Increment = 0.1D
        RSensorType.Sensor(7) = 0
    End Sub

    Private Sub RadioButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton17.Click
        NumericUpDown18.Value = 5
        SetNumerPoint(Me.NumericUpDown18)
        RSensorType.Sensor(7) = 2
    End Sub

    Private Sub RadioButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.Click
        NumericUpDown18.Value = 12
        SetNumerPoint(Me.NumericUpDown18)
        RSensorType.Sensor(7) = 1
    End Sub

    ''' <summary>
    ''' Value assignments in the radio handlers also raise this event; with an empty body they cause
    ''' no further work.
    ''' </summary>
    Private Sub NumericUpDown14_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown14.ValueChanged

    End Sub

    ''' <summary>
    ''' The type code is recorded only by the Click handler. Setting RadioButton7.Checked from code
    ''' raises only this empty event and leaves RSensorType unchanged.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged

    End Sub
    '维保时间设置
    Private Sub Btn_61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_61.Click
        ' This tests for any nonzero value rather than > 0, so a negative WriteJZData also blocks
        ' the click, unlike in the sensor-type handlers.
        If (Common.ComCmd.WriteJZData) <> 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' SelectedIndex is -1 when nothing is selected in Cbo_61, and that is the value placed in
        ' the buffer.
        JZDataBuf(0) = Cbo_61.SelectedIndex
        '使能
        ErrorProvider1.Clear()
        ' ErrorProvider1 is cleared before the write is queued. The address offset &H30 is added
        ' to CompanyJZAddr, and Btn_62 uses the next offset, &H31.
        Common.ComCmd.WriteJZData = &H30 + CompanyJZAddr
    End Sub
    Private Sub Btn_62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_62.Click
        If (Common.ComCmd.WriteJZData) <> 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' The control's Decimal value goes straight into the buffer; the only range limits are the
        ' NumericUpDown's own Minimum and Maximum.
        JZDataBuf(0) = NumericUpDown1.Value
        '限时时间
        ErrorProvider1.Clear()
        Common.ComCmd.WriteJZData = &H31 + CompanyJZAddr
    End Sub
    ''' <summary>
    ''' Sends three values in one write: NumericUpDown5 wrapped to 16 bits, NumericUpDown6 reduced
    ''' below 60, and a trailing zero.
    ''' </summary>
    Private Sub RuntimeSet_Command_Click(sender As System.Object, e As System.EventArgs) Handles RuntimeSet_Command.Click
        If (Common.ComCmd.WriteJZData) <> 0 Then Exit Sub
        ReDim JZDataBuf(2)
        ' Mod 65536 keeps a non-negative value within 0 to 65535; for example 70000 becomes 4464.
        ' The Mod 60 on the next line turns 75 into 15.
        JZDataBuf(0) = (NumericUpDown5.Value Mod (65536))
        JZDataBuf(1) = (NumericUpDown6.Value Mod 60)
        JZDataBuf(2) = 0

        ' JZFFFFEnable is set before the address, so it is already true when WriteJZData becomes
        ' nonzero.
        JZFFFFEnable = True
        ' The base here is JianKongAddr, not the CompanyJZAddr or Addr_Config_Sensor bases used by
        ' the other handlers.
        Common.ComCmd.WriteJZData = &H35 + JianKongAddr '参数
    End Sub
End Class
