Imports NorleNix.Common
Public Class Frm_Sensor_2ECUOilPress

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Sensor_2ECUOilPress_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Sensor_2ECUOilPress_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Sensor_2ECUOilPress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox1, SensorSet_C, SensorSet_TW, SensorSet_E)
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            If BigConfig_Sensor.ConfigList(320).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(320).IndataValue
            CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(321).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(322).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(323).IndataValue
            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(324).IndataValue = 1, True, False)
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(325).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(326).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(327).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        If ComboBox1.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(320).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Sensor.ConfigList(321).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        BigConfig_Sensor.ConfigList(322).IndataValue = EditConfig_1.CValue
        BigConfig_Sensor.ConfigList(323).IndataValue = EditConfig_2.CValue
        BigConfig_Sensor.ConfigList(324).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        BigConfig_Sensor.ConfigList(325).IndataValue = EditConfig_3.CValue
        BigConfig_Sensor.ConfigList(326).IndataValue = EditConfig_4.CValue
        BigConfig_Sensor.ConfigList(327).IndataValue = EditConfig_5.CValue
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "机油压力传感器设置"
            Me.Label1.Text = "信号来源"
            Me.CheckBox1.Text = "过低停机"
            Me.EditConfig_1.CName = "设置值"
            Me.EditConfig_2.CName = "延时值"
            Me.CheckBox2.Text = "过低警告"
            Me.EditConfig_3.CName = "设置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_5.CName = "延时值"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "機油壓力傳感器設置"
            Me.Label1.Text = "信號來源"
            Me.CheckBox1.Text = "過低停機"
            Me.EditConfig_1.CName = "設置值"
            Me.EditConfig_2.CName = "延時值"
            Me.CheckBox2.Text = "過低警告"
            Me.EditConfig_3.CName = "設置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_5.CName = "延時值"
        Else
            Me.GroupBox1.Text = "Oil Pressure Sensor"
            Me.Label1.Text = "Signal Source"
            Me.CheckBox1.Text = "Low Shutdown"
            Me.EditConfig_1.CName = "Set Value"
            Me.EditConfig_2.CName = "Delay"
            Me.CheckBox2.Text = "Low Warning"
            Me.EditConfig_3.CName = "Set Value"
            Me.EditConfig_4.CName = "Return"
            Me.EditConfig_5.CName = "Delay"
        End If
    End Sub
End Class
