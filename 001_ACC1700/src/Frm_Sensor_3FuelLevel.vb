Imports NorleNix.Common
Public Class Frm_Sensor_3FuelLevel

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Sensor_3FuelLevel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Sensor_3FuelLevel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Sensor_3FuelLevel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox1, SensorSet_C, SensorSet_TW, SensorSet_E)
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            If BigConfig_Sensor.ConfigList(328).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(328).IndataValue
            CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(329).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(330).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(331).IndataValue
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(332).IndataValue
            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(333).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(334).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        If ComboBox1.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(328).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Sensor.ConfigList(329).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        BigConfig_Sensor.ConfigList(330).IndataValue = EditConfig_1.CValue
        BigConfig_Sensor.ConfigList(331).IndataValue = EditConfig_2.CValue
        BigConfig_Sensor.ConfigList(332).IndataValue = EditConfig_3.CValue
        BigConfig_Sensor.ConfigList(333).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        BigConfig_Sensor.ConfigList(334).IndataValue = EditConfig_4.CValue
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "燃油位传感器设置"
            Me.Label1.Text = "信号来源"
            Me.CheckBox1.Text = "过低警告"
            Me.EditConfig_1.CName = "设置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig_3.CName = "延时值"
            Me.CheckBox2.Text = "显示升数"
            Me.EditConfig_4.CName = "油箱容量"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "燃油位傳感器設置"
            Me.Label1.Text = "信號來源"
            Me.CheckBox1.Text = "過低警告"
            Me.EditConfig_1.CName = "設置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig_3.CName = "延時值"
            Me.CheckBox2.Text = "顯示升數"
            Me.EditConfig_4.CName = "油箱容量"
        Else
            Me.GroupBox1.Text = "Fuel Level Sensor"
            Me.Label1.Text = "Signal Source"
            Me.CheckBox1.Text = "Low Warning"
            Me.EditConfig_1.CName = "Set Value"
            Me.EditConfig_2.CName = "Return"
            Me.EditConfig_3.CName = "Delay"
            Me.CheckBox2.Text = "Show Litres"
            Me.EditConfig_4.CName = "Tank Capacity"
        End If
    End Sub
End Class
