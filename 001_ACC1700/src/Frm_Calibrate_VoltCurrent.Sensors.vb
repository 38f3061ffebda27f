' Handles the calibration and configuration controls on this form. Each write handler first checks
' that ComCmd.WriteJZData is zero, because a nonzero value means an earlier write is still
' pending. It then fills the shared JZDataBuf and sets WriteJZData to the target address as the
' request. Battery and charger voltage coefficients are derived from the operator's reference
' values, the coefficients in RXishu and the readings in RValue, then range-checked before
' sending. Sensor type choices go to config entries spaced 50 apart from Addr_Config_Sensor, and
' Linguister sets every caption for the selected language.
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Init_1 As System.Windows.Forms.Button
    Friend WithEvents Btn_All_1 As System.Windows.Forms.Button
    Friend WithEvents Btn_15 As System.Windows.Forms.Button
    Friend WithEvents Btn_14 As System.Windows.Forms.Button
    Friend WithEvents Btn_13 As System.Windows.Forms.Button
    Friend WithEvents LblC_15 As System.Windows.Forms.Label
    Friend WithEvents LblC_14 As System.Windows.Forms.Label
    Friend WithEvents LblC_13 As System.Windows.Forms.Label
    Friend WithEvents Btn_12 As System.Windows.Forms.Button
    Friend WithEvents LblC_12 As System.Windows.Forms.Label
    Friend WithEvents Btn_11 As System.Windows.Forms.Button
    Friend WithEvents LblC_11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Init_2 As System.Windows.Forms.Button
    Friend WithEvents Btn_All_2 As System.Windows.Forms.Button
    Friend WithEvents Btn_23 As System.Windows.Forms.Button
    Friend WithEvents LblC_23 As System.Windows.Forms.Label
    Friend WithEvents Btn_21 As System.Windows.Forms.Button
    Friend WithEvents LblC_21 As System.Windows.Forms.Label
    Friend WithEvents Btn_16 As System.Windows.Forms.Button
    Friend WithEvents LblC_16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_32 As System.Windows.Forms.Button
    Friend WithEvents Btn_31 As System.Windows.Forms.Button
    Friend WithEvents LblC_32 As System.Windows.Forms.Label
    Friend WithEvents LblC_31 As System.Windows.Forms.Label
    Friend WithEvents Cbo_31 As System.Windows.Forms.ComboBox
    Friend WithEvents Dtp_31 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_s4 As System.Windows.Forms.Button
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_spqyl As System.Windows.Forms.Button
    Friend WithEvents RadioButton01 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton03 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton02 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_s3 As System.Windows.Forms.Button
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Holds the readings. In Battery, index 0 pairs with the battery voltage input NumericUpDown21
    ''' and index 1 with the charger voltage input NumericUpDown23, as Btn_All_2 uses them. The
    ''' arrays are Nothing until they are sized.
    ''' </summary>
    Public Structure ReadValue

        Public Sensor() As UShort
        Public Battery() As UShort
    End Structure

    ''' <summary>
    ''' Holds the coefficients currently on the device, in the same layout as ReadValue. The Battery
    ''' entries feed the voltage recalculation in Btn_All_2.
    ''' </summary>
    Public Structure ReadXishu

        Public Sensor() As UShort   '用户不能设置
        Public Battery() As UShort

    End Structure

    ''' <summary>
    ''' Holds one type code (0, 1 or 2) per programmable sensor, as set by the Sensor*InitValue
    ''' routines. Index 0 is sensor 1 and index 5 is sensor 6.
    ''' </summary>
    Public Structure ReadSensorType

        Public Sensor() As UShort

    End Structure

    ''' <summary>
    ''' Uses the same codes and indices as ReadSensorType, filled by the Sensor*CurrentValue
    ''' routines.
    ''' </summary>
    Public Structure ReadCurrentSensorType

        Public Sensor() As UShort

    End Structure

    ''' <summary>
    ''' Its Sensor array starts as Nothing. It must hold at least six elements before any
    ''' Sensor*CurrentValue routine runs, or those routines throw.
    ''' </summary>
    Private RCurrentSensorType As ReadCurrentSensorType

    Private Sub Btn_All_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_All_2.Click

        ' A pending write makes this click do nothing, and the inputs are left as they are.
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If

        Try
            ReDim JZDataBuf(1)
            Try
                ' Scales the old coefficient by reference over reading. A reference of 12.0 with
                ' coefficient 1000 and reading 120 gives 12*10*1000/120 = 1000. The |reading-1|+1
                ' divisor equals the reading for any reading of 1 or more and turns a zero reading
                ' into 2, so it never divides by zero.
                JZDataBuf(0) = Convert.ToInt64(NumericUpDown21.Value * 10 * RXishu.Battery(0) / (Math.Abs(RValue.Battery(0) - 1) + 1))
            Catch ex As Exception
                ' Any failure here, such as unsized arrays or an overflow in the conversion, marks
                ' the slot with &HFFFF.
                JZDataBuf(0) = &HFFFF
            End Try
            Try
                JZDataBuf(1) = Convert.ToInt64(NumericUpDown23.Value * 10 * RXishu.Battery(1) / (Math.Abs(RValue.Battery(1) - 1) + 1))
            Catch ex As Exception
                JZDataBuf(1) = &HFFFF
            End Try
            '增加范围判断
            ErrorProvider1.Clear()
            ' Only coefficients from 700 to 1300 (within 30% of 1000) are accepted. An &HFFFF from
            ' a failed conversion also lands in this branch, since 65535 > 1300, so it gets the
            ' error icon too.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                JZDataBuf(0) = &HFFFF
                ErrorProvider1.SetIconAlignment(NumericUpDown21, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown21, Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
            End If

            If JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Then
                JZDataBuf(1) = &HFFFF
                ErrorProvider1.SetIconAlignment(NumericUpDown23, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown23, Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
            End If

            ' Both slots go out in one write starting at 18 + CompanyJZAddr. A rejected slot is
            ' sent as &HFFFF, and any exception in the block ends the click silently.
            ComCmd.WriteJZData = 18 + CompanyJZAddr
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Resets both voltage coefficients to 1000, the centre of the accepted range, at the address
    ''' Btn_All_2 uses, and clears any range errors still shown.
    ''' </summary>
    Private Sub Btn_Init_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init_2.Click

        If Not (ComCmd.WriteJZData = 0) Then

            Return

        End If

        ReDim JZDataBuf(1)

        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000

        ErrorProvider1.Clear()
        ComCmd.WriteJZData = 18 + CompanyJZAddr


    End Sub

    Private Sub Btn_31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_31.Click

        If Not (ComCmd.WriteJZData = 0) Then

            Return

        End If

        ReDim JZDataBuf(0)
        ' Sends the chosen expiry action as the combo index. With nothing selected, SelectedIndex
        ' is -1.
        JZDataBuf(0) = Cbo_31.SelectedIndex
        ComCmd.WriteJZData = 21 + CompanyJZAddr

    End Sub

    Private Sub Btn_32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_32.Click

        If Not (ComCmd.WriteJZData = 0) Then

            Return

        End If

        ReDim JZDataBuf(2)
        ' Right keeps the last two digits of the four-digit year, and that string is converted
        ' back to a number when stored.
        JZDataBuf(0) = Microsoft.VisualBasic.Right(Dtp_31.Value.Year, 2)
        JZDataBuf(1) = Dtp_31.Value.Month
        JZDataBuf(2) = Dtp_31.Value.Day
        ' Year, month and day go out as three values in one write at 22 + CompanyJZAddr.
        ComCmd.WriteJZData = 22 + CompanyJZAddr

    End Sub

    '可编程传感器1
    Private Sub Sensor1InitValue()

        ' Resistance-type default: the control is set to 300 and the type code to 0.
        ' RSensorType.Sensor must already be sized to six elements.
        NumericUpDown11.Value = 300

        RSensorType.Sensor(0) = 0

    End Sub
    '可编程传感器2
    Private Sub Sensor2InitValue()

        NumericUpDown12.Value = 300

        RSensorType.Sensor(1) = 0

    End Sub
    '可编程传感器3
    Private Sub Sensor3InitValue()

        NumericUpDown13.Value = 300

        RSensorType.Sensor(2) = 0

    End Sub
    '可编程传感器4
    Private Sub Sensor4InitValue()

        ' The stored mode of sensor 4 is ConfigList(151), the same entry Button_s4 writes. Mode 2
        ' gives type 1 with default 12, mode 3 gives type 2 with default 5, and anything else
        ' falls back to the resistance default of 300.
        If BigConfig_Sensor.ConfigList(151).ModValue = 2 Then

            NumericUpDown14.Value = 12
            RSensorType.Sensor(3) = 1

        ElseIf BigConfig_Sensor.ConfigList(151).ModValue = 3 Then

            NumericUpDown14.Value = 5
            RSensorType.Sensor(3) = 2

        Else

            NumericUpDown14.Value = 300
            RSensorType.Sensor(3) = 0

        End If

    End Sub
    '可编程传感器5
    Private Sub Sensor5InitValue()

        ' Sensor 5 always starts as type 1 with default 12.
        NumericUpDown15.Value = 12

        RSensorType.Sensor(4) = 1

        ' The control shows two decimals in 0.01 steps. Sensor4InitValue never changes these
        ' settings for its own control.
        NumericUpDown15.DecimalPlaces = 2
        NumericUpDown15.Increment = 0.01
    End Sub
    '可编程传感器6
    Private Sub Sensor6InitValue()

        ' Uses the same mode mapping as sensor 4, read from ConfigList(251). Only modes 2 and 3
        ' switch the control to two decimals; the else branch leaves the decimal settings as they
        ' were.
        If BigConfig_Sensor.ConfigList(251).ModValue = 2 Then

            NumericUpDown16.Value = 12
            RSensorType.Sensor(5) = 1
            NumericUpDown16.DecimalPlaces = 2
            NumericUpDown16.Increment = 0.01
        ElseIf BigConfig_Sensor.ConfigList(251).ModValue = 3 Then

            NumericUpDown16.Value = 5
            RSensorType.Sensor(5) = 2
            NumericUpDown16.DecimalPlaces = 2
            NumericUpDown16.Increment = 0.01
        Else

            NumericUpDown16.Value = 300
            RSensorType.Sensor(5) = 0

        End If

    End Sub
    '电流型
    Private Sub Sensor1CurrentValue()

        ' The *CurrentValue routines copy the type codes of the matching *InitValue routines into
        ' RCurrentSensorType and touch no control.
        RCurrentSensorType.Sensor(0) = 0

    End Sub

    Private Sub Sensor2CurrentValue()

        RCurrentSensorType.Sensor(1) = 0

    End Sub

    Private Sub Sensor3CurrentValue()

        RCurrentSensorType.Sensor(2) = 0

    End Sub

    Private Sub Sensor4CurrentValue()

        ' Uses the same ConfigList(151) mode mapping as Sensor4InitValue, so both type arrays
        ' agree for sensor 4.
        If BigConfig_Sensor.ConfigList(151).ModValue = 2 Then

            RCurrentSensorType.Sensor(3) = 1

        ElseIf BigConfig_Sensor.ConfigList(151).ModValue = 3 Then
            RCurrentSensorType.Sensor(3) = 2

        Else

            RCurrentSensorType.Sensor(3) = 0

        End If

    End Sub

    Private Sub Sensor5CurrentValue()

        RCurrentSensorType.Sensor(4) = 1

    End Sub

    Private Sub Sensor6CurrentValue()

        ' Mirrors Sensor6InitValue, using ConfigList(251).
        If BigConfig_Sensor.ConfigList(251).ModValue = 2 Then

            RCurrentSensorType.Sensor(5) = 1

        ElseIf BigConfig_Sensor.ConfigList(251).ModValue = 3 Then
            RCurrentSensorType.Sensor(5) = 2

        Else

            RCurrentSensorType.Sensor(5) = 0

        End If

    End Sub

    '语言
    Private Sub Linguister()

        ' Has three branches: simplified Chinese, traditional Chinese, and English for every other
        ' language value.
        If Language = _Language.简体中文 Then

            GroupBox1.Text = "传感器值系数"

            '可编程传感器1
            LblC_11.Text = "可编程传感器1"
            '可编程传感器2
            LblC_12.Text = "可编程传感器2"
            '可编程传感器3
            LblC_13.Text = "可编程传感器3"
            '可编程传感器4
            LblC_14.Text = "可编程传感器4"
            '可编程传感器5
            LblC_15.Text = "可编程传感器5"
            '可编程传感器6
            LblC_16.Text = "可编程传感器6"

            '设置按钮
            Btn_11.Text = "设置"
            Btn_12.Text = "设置"
            Btn_13.Text = "设置"
            Btn_14.Text = "设置"
            Btn_15.Text = "设置"
            Btn_16.Text = "设置"

            '默认值
            Btn_Init_1.Text = "默认值"
            '设置全部  
            Btn_All_1.Text = "设置全部"

            '电压系数

            GroupBox2.Text = "电池电压系数"

            '电池电压
            LblC_21.Text = "电池电压"
            '充电机电压
            LblC_23.Text = "充电机电压"

            Btn_21.Text = "设置"            '设置
            Btn_23.Text = "设置"

            '默认值 
            Btn_Init_2.Text = "默认值"
            '设置全部
            Btn_All_2.Text = "设置全部"

            '启用期限
            GroupBox3.Text = "授权期限设置"
            '授权到期动作
            LblC_31.Text = "授权到期动作"
            '授权到期时间
            LblC_32.Text = "授权期限"

            '设置
            Btn_31.Text = "设置"
            Btn_32.Text = "设置"

            Button1.Text = "清除用户新增字库"

            ' GroupBox5 is titled sensor 1 and GroupBox4 sensor 5, matching Button3 (config offset
            ' 1) and Button2 (config offset 201).
            GroupBox5.Text = "可编程传感器1类型"
            GroupBox12.Text = "可编程传感器2类型"
            GroupBox13.Text = "可编程传感器3类型"
            GroupBox14.Text = "可编程传感器4类型"
            GroupBox4.Text = "可编程传感器5类型"
            ' Only the first radio button of each group gets a caption here. The other choices
            ' keep their designer text in every language.
            RadioButton4.Text = "电阻型"
            RadioButton01.Text = "电阻型"
            RadioButton11.Text = "电阻型"
            RadioButton21.Text = "电阻型"
            RadioButton1.Text = "电阻型"
            Button_spqyl.Text = "设置"
            Button_s3.Text = "设置"
            Button_s4.Text = "设置"

        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "傳感器值係數"

            '可编程传感器1
            LblC_11.Text = "可編程傳感器1"
            '可编程传感器2
            LblC_12.Text = "可編程傳感器2"
            '可编程传感器3
            LblC_13.Text = "可編程傳感器3"
            '可编程传感器4
            LblC_14.Text = "可編程傳感器4"
            '可编程传感器5
            LblC_15.Text = "可編程傳感器5"
            '可编程传感器6
            LblC_16.Text = "可編程傳感器6"

            '设置按钮
            Btn_11.Text = "設置"
            Btn_12.Text = "設置"
            Btn_13.Text = "設置"
            Btn_14.Text = "設置"
            Btn_15.Text = "設置"
            Btn_16.Text = "設置"

            '默认值
            Btn_Init_1.Text = "默認值"
            '设置全部  
            Btn_All_1.Text = "設置全部"

            '电压系数

            GroupBox2.Text = "電池電壓係數"

            '电池电压
            LblC_21.Text = "電池電壓"
            '充电机电压
            LblC_23.Text = "充電機電壓"

            Btn_21.Text = "設置"            '设置
            Btn_23.Text = "設置"

            '默认值 
            Btn_Init_2.Text = "默認值"
            '设置全部
            Btn_All_2.Text = "設置全部"

            '启用期限
            GroupBox3.Text = "授權期限設置"
            '授权到期动作
            LblC_31.Text = "授權到期動作"
            '授权到期时间
            LblC_32.Text = "授權期限"

            '设置
            Btn_31.Text = "設置"
            Btn_32.Text = "設置"

            Button1.Text = "清除用戶新增字庫"

            GroupBox5.Text = "可編程感測器1類型"
            GroupBox12.Text = "可編程感測器2類型"
            GroupBox13.Text = "可編程感測器3類型"
            GroupBox14.Text = "可編程感測器4類型"
            GroupBox4.Text = "可編程感測器5類型"
            RadioButton4.Text = "電阻型"
            RadioButton01.Text = "電阻型"
            RadioButton11.Text = "電阻型"
            RadioButton21.Text = "電阻型"
            RadioButton1.Text = "電阻型"
            Button_spqyl.Text = "設置"
            Button_s3.Text = "設置"
            Button_s4.Text = "設置"
        Else

            ' The English branch must set the same controls as the two Chinese branches, or a
            ' caption keeps the previous language after a switch.
            GroupBox1.Text = "Sensor Value"

            '可编程传感器1
            LblC_11.Text = "Flexible 1"
            '可编程传感器2
            LblC_12.Text = "Flexible 2"
            '可编程传感器3
            LblC_13.Text = "Flexible 3"
            '可编程传感器4
            LblC_14.Text = "Flexible 4 "
            '可编程传感器5
            LblC_15.Text = "Flexible 5"
            '可编程传感器6
            LblC_16.Text = "Flexible 6"

            '设置按钮
            Btn_11.Text = "Set"
            Btn_12.Text = "Set"
            Btn_13.Text = "Set"
            Btn_14.Text = "Set"
            Btn_15.Text = "Set"
            Btn_16.Text = "Set"

            '默认值
            Btn_Init_1.Text = "Default"
            '设置全部  
            Btn_All_1.Text = "Set All"

            '电压系数

            GroupBox2.Text = "Voltage"

            '电池电压
            LblC_21.Text = "Bat Volt"
            '充电机电压
            LblC_23.Text = "D+ Volt"

            Btn_21.Text = "Set"            '设置
            Btn_23.Text = "Set"

            '默认值 
            Btn_Init_2.Text = "Default"
            '设置全部
            Btn_All_2.Text = "Set All"

            '启用期限
            GroupBox3.Text = "End Of The Mandate"
            '授权到期动作
            LblC_31.Text = "Action"
            '授权到期时间
            LblC_32.Text = "Mandate Date"

            '设置
            Btn_31.Text = "Set"
            Btn_32.Text = "Set"

            Button1.Text = "Clean Customized Font"

            GroupBox5.Text = "Flexible 1 "
            GroupBox12.Text = "Flexible 2 "
            GroupBox13.Text = "Flexible 3 "
            GroupBox14.Text = "Flexible 4 "
            GroupBox4.Text = "Flexible 5 "
            RadioButton4.Text = "Resistance"
            RadioButton01.Text = "Resistance"
            RadioButton11.Text = "Resistance"
            RadioButton21.Text = "Resistance"
            RadioButton1.Text = "Resistance"
            Button_spqyl.Text = "Set"
            Button_s3.Text = "Set"
            Button_s4.Text = "Set"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Raises the clear-font flag and sets WorkNum to 12. Unlike the write handlers, it does
        ' not check whether a write is pending.
        ComCmd.ClearLabelStrWord = True
        WorkNum = 12
    End Sub

    Private Sub Button_spqyl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_spqyl.Click
        ' Sensor 2 type: the radio choices map to codes 1 to 3. With none checked, the configured
        ' initial value of entry 51 is sent instead.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton01.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton02.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton03.Checked = True Then
            JZDataBuf(0) = 3
        Else

            JZDataBuf(0) = BigConfig_Sensor.ConfigList(51).InitValue

        End If
        ' Config entries are spaced 50 apart per sensor (1, 51, 101, 151, 201), and each write
        ' address matches the ConfigList index used for the fallback.
        ComCmd.WriteJZData = 51 + Addr_Config_Sensor
    End Sub
    Private Sub Button_s3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_s3.Click
        ' Sensor 3 type, with the same code mapping and fallback through entry 101.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton11.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton12.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton13.Checked = True Then
            JZDataBuf(0) = 3
        Else

            JZDataBuf(0) = BigConfig_Sensor.ConfigList(101).InitValue

        End If
        ComCmd.WriteJZData = 101 + Addr_Config_Sensor
    End Sub
    Private Sub Button_s4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_s4.Click
        ' Sensor 4 type, with the same code mapping and fallback through entry 151.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton21.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton22.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton23.Checked = True Then
            JZDataBuf(0) = 3
        Else

            JZDataBuf(0) = BigConfig_Sensor.ConfigList(151).InitValue

        End If
        ' Entry 151 is the mode that Sensor4InitValue and Sensor4CurrentValue read.
        ComCmd.WriteJZData = 151 + Addr_Config_Sensor
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Sensor 5 type, written to entry 201.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton1.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton3.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton2.Checked = True Then
            JZDataBuf(0) = 3
        Else

            JZDataBuf(0) = BigConfig_Sensor.ConfigList(201).InitValue
        End If
        ComCmd.WriteJZData = 201 + Addr_Config_Sensor
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Sensor 1 type, written to entry 1.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton4.Checked = True Then
            JZDataBuf(0) = 1
        ElseIf RadioButton6.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton5.Checked = True Then
            JZDataBuf(0) = 3
        Else

            ' With no choice checked, the initial value of ConfigList(1) is sent, the entry this
            ' handler writes.
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(1).InitValue
        End If
        ComCmd.WriteJZData = 1 + Addr_Config_Sensor
    End Sub
End Class
