Imports NorleNix.Common

Public Class Frm_Sensor_5_8

    ''' <summary>First Sensor word of flexible sensor Tag + 1 (Tag 0 to 3 are sensors 5 to 8).</summary>
    Private Function B() As Integer
        Return 184 + 44 * CInt(Me.Tag)
    End Function

    Private Sub Frm_Sensor_5_8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Sensor_5_8_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_5_8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            If BigConfig_Sensor.ConfigList(B + 0).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(B + 0).IndataValue
            If BigConfig_Sensor.ConfigList(B + 1).IndataValue < ComboBox2.Items.Count Then ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(B + 1).IndataValue
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(B + 2).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(B + 3).IndataValue
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(B + 4).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(B + 5).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(B + 6).IndataValue
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(B + 7).IndataValue
            EditConfig_7.CValue = BigConfig_Sensor.ConfigList(B + 8).IndataValue
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(B + 9).IndataValue
            EditConfig_9.CValue = BigConfig_Sensor.ConfigList(B + 10).IndataValue
            EditConfig_10.CValue = BigConfig_Sensor.ConfigList(B + 11).IndataValue
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(B + 12).IndataValue
            EditConfig_12.CValue = BigConfig_Sensor.ConfigList(B + 13).IndataValue
            EditConfig_13.CValue = BigConfig_Sensor.ConfigList(B + 14).IndataValue
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(B + 15).IndataValue
            EditConfig_15.CValue = BigConfig_Sensor.ConfigList(B + 16).IndataValue
            EditConfig_16.CValue = BigConfig_Sensor.ConfigList(B + 17).IndataValue
            Select Case CInt(Me.Tag)
                Case 0
                    TextBox1.Text = Config_string.传感器5字符串
                Case 1
                    TextBox1.Text = Config_string.传感器6字符串
                Case 2
                    TextBox1.Text = Config_string.传感器7字符串
                Case 3
                    TextBox1.Text = Config_string.传感器8字符串
            End Select
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(B + 0).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(B + 1).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Sensor.ConfigList(B + 2).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(B + 3).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(B + 4).IndataValue = EditConfig_3.CValue
            BigConfig_Sensor.ConfigList(B + 5).IndataValue = EditConfig_4.CValue
            BigConfig_Sensor.ConfigList(B + 6).IndataValue = EditConfig_5.CValue
            BigConfig_Sensor.ConfigList(B + 7).IndataValue = EditConfig_6.CValue
            BigConfig_Sensor.ConfigList(B + 8).IndataValue = EditConfig_7.CValue
            BigConfig_Sensor.ConfigList(B + 9).IndataValue = EditConfig_8.CValue
            BigConfig_Sensor.ConfigList(B + 10).IndataValue = EditConfig_9.CValue
            BigConfig_Sensor.ConfigList(B + 11).IndataValue = EditConfig_10.CValue
            BigConfig_Sensor.ConfigList(B + 12).IndataValue = EditConfig_11.CValue
            BigConfig_Sensor.ConfigList(B + 13).IndataValue = EditConfig_12.CValue
            BigConfig_Sensor.ConfigList(B + 14).IndataValue = EditConfig_13.CValue
            BigConfig_Sensor.ConfigList(B + 15).IndataValue = EditConfig_14.CValue
            BigConfig_Sensor.ConfigList(B + 16).IndataValue = EditConfig_15.CValue
            BigConfig_Sensor.ConfigList(B + 17).IndataValue = EditConfig_16.CValue
            Select Case CInt(Me.Tag)
                Case 0
                    Config_string.传感器5字符串 = TextBox1.Text
                Case 1
                    Config_string.传感器6字符串 = TextBox1.Text
                Case 2
                    Config_string.传感器7字符串 = TextBox1.Text
                Case 3
                    Config_string.传感器8字符串 = TextBox1.Text
            End Select
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "灵活传感器"
            Label1.Text = "传感器用途"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(New Object() {"0 未使用", "1 温度", "2 压力", "3 液位"})
            Label2.Text = "信号类型"
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(New Object() {"00 未使用", "01 自定义电阻曲线", "02 自定义4-20mA", "03 自定义0-5V", "04 曲线4", "05 曲线5", "06 曲线6", "07 曲线7", "08 曲线8", "09 曲线9", "10 曲线10", "11 曲线11", "12 曲线12", "13 曲线13", "14 曲线14", "15 曲线15"})
            EditConfig_1.CName = "传感器参数+2"
            EditConfig_2.CName = "传感器参数+3"
            EditConfig_3.CName = "传感器参数+4"
            EditConfig_4.CName = "传感器参数+5"
            EditConfig_5.CName = "传感器参数+6"
            EditConfig_6.CName = "传感器参数+7"
            EditConfig_7.CName = "传感器参数+8"
            EditConfig_8.CName = "传感器参数+9"
            EditConfig_9.CName = "传感器参数+10"
            EditConfig_10.CName = "传感器参数+11"
            EditConfig_11.CName = "传感器参数+12"
            EditConfig_12.CName = "传感器参数+13"
            EditConfig_13.CName = "传感器参数+14"
            EditConfig_14.CName = "传感器参数+15"
            EditConfig_15.CName = "传感器参数+16"
            EditConfig_16.CName = "传感器参数+17"
            Label3.Text = "传感器名称"
            Button1.Text = "曲线"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "靈活傳感器"
            Label1.Text = "傳感器用途"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(New Object() {"0 未使用", "1 溫度", "2 壓力", "3 液位"})
            Label2.Text = "信號類型"
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(New Object() {"00 未使用", "01 自定義電阻曲線", "02 自定義4-20mA", "03 自定義0-5V", "04 曲線4", "05 曲線5", "06 曲線6", "07 曲線7", "08 曲線8", "09 曲線9", "10 曲線10", "11 曲線11", "12 曲線12", "13 曲線13", "14 曲線14", "15 曲線15"})
            EditConfig_1.CName = "傳感器參數+2"
            EditConfig_2.CName = "傳感器參數+3"
            EditConfig_3.CName = "傳感器參數+4"
            EditConfig_4.CName = "傳感器參數+5"
            EditConfig_5.CName = "傳感器參數+6"
            EditConfig_6.CName = "傳感器參數+7"
            EditConfig_7.CName = "傳感器參數+8"
            EditConfig_8.CName = "傳感器參數+9"
            EditConfig_9.CName = "傳感器參數+10"
            EditConfig_10.CName = "傳感器參數+11"
            EditConfig_11.CName = "傳感器參數+12"
            EditConfig_12.CName = "傳感器參數+13"
            EditConfig_13.CName = "傳感器參數+14"
            EditConfig_14.CName = "傳感器參數+15"
            EditConfig_15.CName = "傳感器參數+16"
            EditConfig_16.CName = "傳感器參數+17"
            Label3.Text = "傳感器名稱"
            Button1.Text = "曲線"
        Else
            GroupBox1.Text = "Flexible Sensor"
            Label1.Text = "Sensor Usage"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(New Object() {"0 Not Used", "1 Temperature", "2 Pressure", "3 Level"})
            Label2.Text = "Signal Type"
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(New Object() {"00 Not Used", "01 Custom Resistor", "02 Custom 4-20mA", "03 Custom 0-5V", "04 Curve 4", "05 Curve 5", "06 Curve 6", "07 Curve 7", "08 Curve 8", "09 Curve 9", "10 Curve 10", "11 Curve 11", "12 Curve 12", "13 Curve 13", "14 Curve 14", "15 Curve 15"})
            EditConfig_1.CName = "Sensor Parameter +2"
            EditConfig_2.CName = "Sensor Parameter +3"
            EditConfig_3.CName = "Sensor Parameter +4"
            EditConfig_4.CName = "Sensor Parameter +5"
            EditConfig_5.CName = "Sensor Parameter +6"
            EditConfig_6.CName = "Sensor Parameter +7"
            EditConfig_7.CName = "Sensor Parameter +8"
            EditConfig_8.CName = "Sensor Parameter +9"
            EditConfig_9.CName = "Sensor Parameter +10"
            EditConfig_10.CName = "Sensor Parameter +11"
            EditConfig_11.CName = "Sensor Parameter +12"
            EditConfig_12.CName = "Sensor Parameter +13"
            EditConfig_13.CName = "Sensor Parameter +14"
            EditConfig_14.CName = "Sensor Parameter +15"
            EditConfig_15.CName = "Sensor Parameter +16"
            EditConfig_16.CName = "Sensor Parameter +17"
            Label3.Text = "Sensor Name"
            Button1.Text = "Curve"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' frm_curve edits the eight curve points of this sensor; Tag "0" to "5" are sensors 3 to 8.
        WriteValue()
        Curve_Type = IIf(ComboBox1.SelectedIndex > 0, ComboBox1.SelectedIndex - 1, 0)
        Curve_Caption = GroupBox1.Text
        Curve_CommBox = ComboBox2
        Dim f As New Frm_curve
        f.Tag = CStr(CInt(Me.Tag) + 2)
        f.ShowDialog()
        f.Dispose()
        ReadValue()
    End Sub
End Class
