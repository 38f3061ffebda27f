Imports NorleNix.Common

Public Class Frm_Sensor_3FuelLevel

    Private Sub Frm_Sensor_3FuelLevel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Sensor_3FuelLevel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_3FuelLevel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            If BigConfig_Sensor.ConfigList(97).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(97).IndataValue
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(96).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(98).IndataValue
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(99).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(100).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(101).IndataValue
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(102).IndataValue
            EditConfig_7.CValue = BigConfig_Sensor.ConfigList(103).IndataValue
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(104).IndataValue
            EditConfig_9.CValue = BigConfig_Sensor.ConfigList(105).IndataValue
            EditConfig_10.CValue = BigConfig_Sensor.ConfigList(106).IndataValue
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(107).IndataValue
            EditConfig_12.CValue = BigConfig_Sensor.ConfigList(108).IndataValue
            EditConfig_13.CValue = BigConfig_Sensor.ConfigList(109).IndataValue
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(110).IndataValue
            EditConfig_15.CValue = BigConfig_Sensor.ConfigList(111).IndataValue
            EditConfig_16.CValue = BigConfig_Sensor.ConfigList(112).IndataValue
            EditConfig_17.CValue = BigConfig_Sensor.ConfigList(113).IndataValue
            EditConfig_18.CValue = BigConfig_Sensor.ConfigList(366).IndataValue
            TextBox1.Text = Config_string.传感器3字符串
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(97).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Sensor.ConfigList(96).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(98).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(99).IndataValue = EditConfig_3.CValue
            BigConfig_Sensor.ConfigList(100).IndataValue = EditConfig_4.CValue
            BigConfig_Sensor.ConfigList(101).IndataValue = EditConfig_5.CValue
            BigConfig_Sensor.ConfigList(102).IndataValue = EditConfig_6.CValue
            BigConfig_Sensor.ConfigList(103).IndataValue = EditConfig_7.CValue
            BigConfig_Sensor.ConfigList(104).IndataValue = EditConfig_8.CValue
            BigConfig_Sensor.ConfigList(105).IndataValue = EditConfig_9.CValue
            BigConfig_Sensor.ConfigList(106).IndataValue = EditConfig_10.CValue
            BigConfig_Sensor.ConfigList(107).IndataValue = EditConfig_11.CValue
            BigConfig_Sensor.ConfigList(108).IndataValue = EditConfig_12.CValue
            BigConfig_Sensor.ConfigList(109).IndataValue = EditConfig_13.CValue
            BigConfig_Sensor.ConfigList(110).IndataValue = EditConfig_14.CValue
            BigConfig_Sensor.ConfigList(111).IndataValue = EditConfig_15.CValue
            BigConfig_Sensor.ConfigList(112).IndataValue = EditConfig_16.CValue
            BigConfig_Sensor.ConfigList(113).IndataValue = EditConfig_17.CValue
            BigConfig_Sensor.ConfigList(366).IndataValue = EditConfig_18.CValue
            Config_string.传感器3字符串 = TextBox1.Text
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "燃油液位传感器"
            Label1.Text = "信号类型"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(New Object() {"00 未使用", "01 自定义电阻曲线", "02 自定义4-20mA", "03 自定义0-5V", "04 曲线4", "05 曲线5", "06 曲线6", "07 曲线7", "08 曲线8", "09 曲线9", "10 曲线10", "11 曲线11", "12 曲线12", "13 曲线13", "14 曲线14", "15 曲线15"})
            EditConfig_1.CName = "传感器参数96"
            EditConfig_2.CName = "传感器参数98"
            EditConfig_3.CName = "传感器参数99"
            EditConfig_4.CName = "传感器参数100"
            EditConfig_5.CName = "传感器参数101"
            EditConfig_6.CName = "传感器参数102"
            EditConfig_7.CName = "传感器参数103"
            EditConfig_8.CName = "传感器参数104"
            EditConfig_9.CName = "传感器参数105"
            EditConfig_10.CName = "传感器参数106"
            EditConfig_11.CName = "传感器参数107"
            EditConfig_12.CName = "传感器参数108"
            EditConfig_13.CName = "传感器参数109"
            EditConfig_14.CName = "传感器参数110"
            EditConfig_15.CName = "传感器参数111"
            EditConfig_16.CName = "传感器参数112"
            EditConfig_17.CName = "传感器参数113"
            EditConfig_18.CName = "油箱容量"
            Label2.Text = "传感器名称"
            Button1.Text = "曲线"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "燃油液位傳感器"
            Label1.Text = "信號類型"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(New Object() {"00 未使用", "01 自定義電阻曲線", "02 自定義4-20mA", "03 自定義0-5V", "04 曲線4", "05 曲線5", "06 曲線6", "07 曲線7", "08 曲線8", "09 曲線9", "10 曲線10", "11 曲線11", "12 曲線12", "13 曲線13", "14 曲線14", "15 曲線15"})
            EditConfig_1.CName = "傳感器參數96"
            EditConfig_2.CName = "傳感器參數98"
            EditConfig_3.CName = "傳感器參數99"
            EditConfig_4.CName = "傳感器參數100"
            EditConfig_5.CName = "傳感器參數101"
            EditConfig_6.CName = "傳感器參數102"
            EditConfig_7.CName = "傳感器參數103"
            EditConfig_8.CName = "傳感器參數104"
            EditConfig_9.CName = "傳感器參數105"
            EditConfig_10.CName = "傳感器參數106"
            EditConfig_11.CName = "傳感器參數107"
            EditConfig_12.CName = "傳感器參數108"
            EditConfig_13.CName = "傳感器參數109"
            EditConfig_14.CName = "傳感器參數110"
            EditConfig_15.CName = "傳感器參數111"
            EditConfig_16.CName = "傳感器參數112"
            EditConfig_17.CName = "傳感器參數113"
            EditConfig_18.CName = "油箱容量"
            Label2.Text = "傳感器名稱"
            Button1.Text = "曲線"
        Else
            GroupBox1.Text = "Fuel Level Sensor"
            Label1.Text = "Signal Type"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(New Object() {"00 Not Used", "01 Custom Resistor", "02 Custom 4-20mA", "03 Custom 0-5V", "04 Curve 4", "05 Curve 5", "06 Curve 6", "07 Curve 7", "08 Curve 8", "09 Curve 9", "10 Curve 10", "11 Curve 11", "12 Curve 12", "13 Curve 13", "14 Curve 14", "15 Curve 15"})
            EditConfig_1.CName = "Sensor Parameter 96"
            EditConfig_2.CName = "Sensor Parameter 98"
            EditConfig_3.CName = "Sensor Parameter 99"
            EditConfig_4.CName = "Sensor Parameter 100"
            EditConfig_5.CName = "Sensor Parameter 101"
            EditConfig_6.CName = "Sensor Parameter 102"
            EditConfig_7.CName = "Sensor Parameter 103"
            EditConfig_8.CName = "Sensor Parameter 104"
            EditConfig_9.CName = "Sensor Parameter 105"
            EditConfig_10.CName = "Sensor Parameter 106"
            EditConfig_11.CName = "Sensor Parameter 107"
            EditConfig_12.CName = "Sensor Parameter 108"
            EditConfig_13.CName = "Sensor Parameter 109"
            EditConfig_14.CName = "Sensor Parameter 110"
            EditConfig_15.CName = "Sensor Parameter 111"
            EditConfig_16.CName = "Sensor Parameter 112"
            EditConfig_17.CName = "Sensor Parameter 113"
            EditConfig_18.CName = "Tank Capacity"
            Label2.Text = "Sensor Name"
            Button1.Text = "Curve"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' frm_curve edits the eight curve points of this sensor; Tag "0" to "5" are sensors 3 to 8.
        WriteValue()
        Curve_Type = 2
        Curve_Caption = GroupBox1.Text
        Curve_CommBox = ComboBox1
        Dim f As New Frm_curve
        f.Tag = "0"
        f.ShowDialog()
        f.Dispose()
        ReadValue()
    End Sub
End Class
