' Engine temperature correlate page: Sensor 548 (0 none, 1-6 flexible sensor) and the sensor 1 limits Sensor 3-17.
Public Class Frm_Sensor_9TempCorrelate

    Private Sub Frm_Sensor_9TempCorrelate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.CorrelateSensorSet_C, ParaSet_ACC5100.CorrelateSensorSet_TW, ParaSet_ACC5100.CorrelateSensorSet_E)
        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Sensor_9TempCorrelate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_9TempCorrelate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = IIf(Define_ACC5100.BigConfig_Sensor.ConfigList(548).IndataValue < ComboBox1.Items.Count, Define_ACC5100.BigConfig_Sensor.ConfigList(548).IndataValue, -1)
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(3).IndataValue
            EditConfig_3.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(4).IndataValue
            EditConfig_4.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(5).IndataValue
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(6).IndataValue
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(7).IndataValue
            EditConfig_7.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(8).IndataValue
            EditConfig_8.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(9).IndataValue
            EditConfig_9.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(10).IndataValue
            EditConfig_10.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(11).IndataValue
            EditConfig_11.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(12).IndataValue
            EditConfig_12.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(13).IndataValue
            EditConfig_13.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(14).IndataValue
            EditConfig_14.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(15).IndataValue
            EditConfig_15.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(16).IndataValue
            EditConfig_16.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(17).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Sensor.ConfigList(548).IndataValue = ComboBox1.SelectedIndex
            Define_ACC5100.BigConfig_Sensor.ConfigList(3).IndataValue = EditConfig_2.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(4).IndataValue = EditConfig_3.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(5).IndataValue = EditConfig_4.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(6).IndataValue = EditConfig_5.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(7).IndataValue = EditConfig_6.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(8).IndataValue = EditConfig_7.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(9).IndataValue = EditConfig_8.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(10).IndataValue = EditConfig_9.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(11).IndataValue = EditConfig_10.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(12).IndataValue = EditConfig_11.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(13).IndataValue = EditConfig_12.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(14).IndataValue = EditConfig_13.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(15).IndataValue = EditConfig_14.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(16).IndataValue = EditConfig_15.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(17).IndataValue = EditConfig_16.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "发动机温度关联设置"
            Label1.Text = "关联传感器设置"
            EditConfig_2.CName = "低停机使能"
            EditConfig_3.CName = "低停机值"
            EditConfig_4.CName = "低停机延时"
            EditConfig_5.CName = "低警告使能"
            EditConfig_6.CName = "低警告值"
            EditConfig_7.CName = "低警告返回值"
            EditConfig_8.CName = "低警告延时"
            EditConfig_9.CName = "高停机使能"
            EditConfig_10.CName = "高停机值"
            EditConfig_11.CName = "高停机延时"
            EditConfig_12.CName = "高警告使能"
            EditConfig_13.CName = "高警告值"
            EditConfig_14.CName = "高警告返回值"
            EditConfig_15.CName = "高警告延时"
            EditConfig_16.CName = "高温保护范围"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "發動機溫度關聯設置"
            Label1.Text = "關聯傳感器設置"
            EditConfig_2.CName = "低停機使能"
            EditConfig_3.CName = "低停機值"
            EditConfig_4.CName = "低停機延時"
            EditConfig_5.CName = "低警告使能"
            EditConfig_6.CName = "低警告值"
            EditConfig_7.CName = "低警告返回值"
            EditConfig_8.CName = "低警告延時"
            EditConfig_9.CName = "高停機使能"
            EditConfig_10.CName = "高停機值"
            EditConfig_11.CName = "高停機延時"
            EditConfig_12.CName = "高警告使能"
            EditConfig_13.CName = "高警告值"
            EditConfig_14.CName = "高警告返回值"
            EditConfig_15.CName = "高警告延時"
            EditConfig_16.CName = "高溫保護範圍"
        Else
            LblTitle.Text = "Engine Temp Correlate"
            Label1.Text = "Sensor Correlate Set"
            EditConfig_2.CName = "Low Shutdown Enable"
            EditConfig_3.CName = "Low Shutdown"
            EditConfig_4.CName = "Low Shutdown Delay"
            EditConfig_5.CName = "Low Warn Enable"
            EditConfig_6.CName = "Low Warn"
            EditConfig_7.CName = "Low Warn Return"
            EditConfig_8.CName = "Low Warn Delay"
            EditConfig_9.CName = "High Shutdown Enable"
            EditConfig_10.CName = "High Shutdown"
            EditConfig_11.CName = "High Shutdown Delay"
            EditConfig_12.CName = "High Warn Enable"
            EditConfig_13.CName = "High Warn"
            EditConfig_14.CName = "High Warn Return"
            EditConfig_15.CName = "High Warn Delay"
            EditConfig_16.CName = "High Temp Protect Range"
        End If
    End Sub
End Class
