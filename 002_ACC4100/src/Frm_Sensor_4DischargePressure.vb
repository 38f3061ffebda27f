Imports NorleNix.Common

Public Class Frm_Sensor_4DischargePressure

    Private Sub Frm_Sensor_4DischargePressure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Sensor_4DischargePressure_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_4DischargePressure_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            If BigConfig_Sensor.ConfigList(141).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(141).IndataValue
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(140).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(142).IndataValue
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(143).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(144).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(145).IndataValue
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(146).IndataValue
            EditConfig_7.CValue = BigConfig_Sensor.ConfigList(147).IndataValue
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(148).IndataValue
            EditConfig_9.CValue = BigConfig_Sensor.ConfigList(149).IndataValue
            EditConfig_10.CValue = BigConfig_Sensor.ConfigList(150).IndataValue
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(151).IndataValue
            EditConfig_12.CValue = BigConfig_Sensor.ConfigList(152).IndataValue
            EditConfig_13.CValue = BigConfig_Sensor.ConfigList(153).IndataValue
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(154).IndataValue
            EditConfig_15.CValue = BigConfig_Sensor.ConfigList(155).IndataValue
            EditConfig_16.CValue = BigConfig_Sensor.ConfigList(156).IndataValue
            EditConfig_17.CValue = BigConfig_Sensor.ConfigList(157).IndataValue
            TextBox1.Text = Config_string.传感器4字符串
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(141).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Sensor.ConfigList(140).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(142).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(143).IndataValue = EditConfig_3.CValue
            BigConfig_Sensor.ConfigList(144).IndataValue = EditConfig_4.CValue
            BigConfig_Sensor.ConfigList(145).IndataValue = EditConfig_5.CValue
            BigConfig_Sensor.ConfigList(146).IndataValue = EditConfig_6.CValue
            BigConfig_Sensor.ConfigList(147).IndataValue = EditConfig_7.CValue
            BigConfig_Sensor.ConfigList(148).IndataValue = EditConfig_8.CValue
            BigConfig_Sensor.ConfigList(149).IndataValue = EditConfig_9.CValue
            BigConfig_Sensor.ConfigList(150).IndataValue = EditConfig_10.CValue
            BigConfig_Sensor.ConfigList(151).IndataValue = EditConfig_11.CValue
            BigConfig_Sensor.ConfigList(152).IndataValue = EditConfig_12.CValue
            BigConfig_Sensor.ConfigList(153).IndataValue = EditConfig_13.CValue
            BigConfig_Sensor.ConfigList(154).IndataValue = EditConfig_14.CValue
            BigConfig_Sensor.ConfigList(155).IndataValue = EditConfig_15.CValue
            BigConfig_Sensor.ConfigList(156).IndataValue = EditConfig_16.CValue
            BigConfig_Sensor.ConfigList(157).IndataValue = EditConfig_17.CValue
            Config_string.传感器4字符串 = TextBox1.Text
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "排气压力传感器"
            Label1.Text = "信号类型"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(New Object() {"00 未使用", "01 自定义电阻曲线", "02 自定义4-20mA", "03 自定义0-5V", "04 曲线4", "05 曲线5", "06 曲线6", "07 曲线7", "08 曲线8", "09 曲线9", "10 曲线10", "11 曲线11", "12 曲线12", "13 曲线13", "14 曲线14", "15 曲线15"})
            EditConfig_1.CName = "传感器参数140"
            EditConfig_2.CName = "传感器参数142"
            EditConfig_3.CName = "传感器参数143"
            EditConfig_4.CName = "传感器参数144"
            EditConfig_5.CName = "传感器参数145"
            EditConfig_6.CName = "传感器参数146"
            EditConfig_7.CName = "传感器参数147"
            EditConfig_8.CName = "传感器参数148"
            EditConfig_9.CName = "传感器参数149"
            EditConfig_10.CName = "传感器参数150"
            EditConfig_11.CName = "传感器参数151"
            EditConfig_12.CName = "传感器参数152"
            EditConfig_13.CName = "传感器参数153"
            EditConfig_14.CName = "传感器参数154"
            EditConfig_15.CName = "传感器参数155"
            EditConfig_16.CName = "传感器参数156"
            EditConfig_17.CName = "传感器参数157"
            Label2.Text = "传感器名称"
            Button1.Text = "曲线"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "排氣壓力傳感器"
            Label1.Text = "信號類型"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(New Object() {"00 未使用", "01 自定義電阻曲線", "02 自定義4-20mA", "03 自定義0-5V", "04 曲線4", "05 曲線5", "06 曲線6", "07 曲線7", "08 曲線8", "09 曲線9", "10 曲線10", "11 曲線11", "12 曲線12", "13 曲線13", "14 曲線14", "15 曲線15"})
            EditConfig_1.CName = "傳感器參數140"
            EditConfig_2.CName = "傳感器參數142"
            EditConfig_3.CName = "傳感器參數143"
            EditConfig_4.CName = "傳感器參數144"
            EditConfig_5.CName = "傳感器參數145"
            EditConfig_6.CName = "傳感器參數146"
            EditConfig_7.CName = "傳感器參數147"
            EditConfig_8.CName = "傳感器參數148"
            EditConfig_9.CName = "傳感器參數149"
            EditConfig_10.CName = "傳感器參數150"
            EditConfig_11.CName = "傳感器參數151"
            EditConfig_12.CName = "傳感器參數152"
            EditConfig_13.CName = "傳感器參數153"
            EditConfig_14.CName = "傳感器參數154"
            EditConfig_15.CName = "傳感器參數155"
            EditConfig_16.CName = "傳感器參數156"
            EditConfig_17.CName = "傳感器參數157"
            Label2.Text = "傳感器名稱"
            Button1.Text = "曲線"
        Else
            GroupBox1.Text = "Discharge Pressure Sensor"
            Label1.Text = "Signal Type"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(New Object() {"00 Not Used", "01 Custom Resistor", "02 Custom 4-20mA", "03 Custom 0-5V", "04 Curve 4", "05 Curve 5", "06 Curve 6", "07 Curve 7", "08 Curve 8", "09 Curve 9", "10 Curve 10", "11 Curve 11", "12 Curve 12", "13 Curve 13", "14 Curve 14", "15 Curve 15"})
            EditConfig_1.CName = "Sensor Parameter 140"
            EditConfig_2.CName = "Sensor Parameter 142"
            EditConfig_3.CName = "Sensor Parameter 143"
            EditConfig_4.CName = "Sensor Parameter 144"
            EditConfig_5.CName = "Sensor Parameter 145"
            EditConfig_6.CName = "Sensor Parameter 146"
            EditConfig_7.CName = "Sensor Parameter 147"
            EditConfig_8.CName = "Sensor Parameter 148"
            EditConfig_9.CName = "Sensor Parameter 149"
            EditConfig_10.CName = "Sensor Parameter 150"
            EditConfig_11.CName = "Sensor Parameter 151"
            EditConfig_12.CName = "Sensor Parameter 152"
            EditConfig_13.CName = "Sensor Parameter 153"
            EditConfig_14.CName = "Sensor Parameter 154"
            EditConfig_15.CName = "Sensor Parameter 155"
            EditConfig_16.CName = "Sensor Parameter 156"
            EditConfig_17.CName = "Sensor Parameter 157"
            Label2.Text = "Sensor Name"
            Button1.Text = "Curve"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' frm_curve edits the eight curve points of this sensor; Tag "0" to "5" are sensors 3 to 8.
        WriteValue()
        Curve_Type = 1
        Curve_Caption = GroupBox1.Text
        Curve_CommBox = ComboBox1
        Dim f As New Frm_curve
        f.Tag = "1"
        f.ShowDialog()
        f.Dispose()
        ReadValue()
    End Sub
End Class
