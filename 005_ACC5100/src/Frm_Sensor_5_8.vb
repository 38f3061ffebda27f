' Flexible sensor page (Tag 0-5 = flexible sensor 1-6 = sensor 5-10): Sensor 224+54k+0...53, label at +34.
Public Class Frm_Sensor_5_8

    Private Base As Integer

    Private Sub Frm_Sensor_5_8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Base = 224 + 54 * CInt(Me.Tag)
        Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.FlexSensorType_C, ParaSet_ACC5100.FlexSensorType_TW, ParaSet_ACC5100.FlexSensorType_E)
        Common_ACC5100.AddComboItem(ComboBox3, ParaSet_ACC5100.PressureUnit_C, ParaSet_ACC5100.PressureUnit_TW, ParaSet_ACC5100.PressureUnit_E)
        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Sensor_5_8_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_5_8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = IIf(Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 0).IndataValue < ComboBox1.Items.Count, Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 0).IndataValue, -1)
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 1).IndataValue
            ComboBox3.SelectedIndex = IIf(Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 3).IndataValue < ComboBox3.Items.Count, Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 3).IndataValue, -1)
            EditConfig_4.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 4).IndataValue
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 5).IndataValue
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 6).IndataValue
            EditConfig_7.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 7).IndataValue
            EditConfig_8.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 8).IndataValue
            EditConfig_9.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 9).IndataValue
            EditConfig_10.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 10).IndataValue
            EditConfig_11.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 11).IndataValue
            EditConfig_12.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 12).IndataValue
            EditConfig_13.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 13).IndataValue
            EditConfig_14.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 14).IndataValue
            EditConfig_15.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 15).IndataValue
            EditConfig_16.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 16).IndataValue
            EditConfig_17.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 17).IndataValue
            EditConfig_18.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 18).IndataValue
            EditConfig_19.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 19).IndataValue
            EditConfig_20.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 20).IndataValue
            EditConfig_21.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 21).IndataValue
            EditConfig_22.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 22).IndataValue
            EditConfig_23.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 23).IndataValue
            EditConfig_24.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 24).IndataValue
            EditConfig_25.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 25).IndataValue
            EditConfig_26.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 26).IndataValue
            EditConfig_27.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 27).IndataValue
            EditConfig_28.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 28).IndataValue
            EditConfig_29.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 29).IndataValue
            EditConfig_30.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 30).IndataValue
            EditConfig_31.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 31).IndataValue
            EditConfig_32.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 32).IndataValue
            EditConfig_33.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 33).IndataValue
            TextBox34.Text = stringFromConfig(Define_ACC5100.BigConfig_Sensor, Base + 34, 20, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 0).IndataValue = ComboBox1.SelectedIndex
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 1).IndataValue = EditConfig_2.CValue
            If ComboBox3.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 3).IndataValue = ComboBox3.SelectedIndex
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 4).IndataValue = EditConfig_4.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 5).IndataValue = EditConfig_5.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 6).IndataValue = EditConfig_6.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 7).IndataValue = EditConfig_7.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 8).IndataValue = EditConfig_8.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 9).IndataValue = EditConfig_9.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 10).IndataValue = EditConfig_10.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 11).IndataValue = EditConfig_11.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 12).IndataValue = EditConfig_12.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 13).IndataValue = EditConfig_13.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 14).IndataValue = EditConfig_14.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 15).IndataValue = EditConfig_15.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 16).IndataValue = EditConfig_16.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 17).IndataValue = EditConfig_17.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 18).IndataValue = EditConfig_18.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 19).IndataValue = EditConfig_19.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 20).IndataValue = EditConfig_20.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 21).IndataValue = EditConfig_21.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 22).IndataValue = EditConfig_22.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 23).IndataValue = EditConfig_23.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 24).IndataValue = EditConfig_24.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 25).IndataValue = EditConfig_25.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 26).IndataValue = EditConfig_26.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 27).IndataValue = EditConfig_27.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 28).IndataValue = EditConfig_28.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 29).IndataValue = EditConfig_29.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 30).IndataValue = EditConfig_30.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 31).IndataValue = EditConfig_31.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 32).IndataValue = EditConfig_32.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(Base + 33).IndataValue = EditConfig_33.CValue
            string2Config(TextBox34.Text, Define_ACC5100.BigConfig_Sensor, Base + 34, 20)
            Call Get_Config_string()
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "可编程传感器设置"
            Label1.Text = "传感器类型"
            EditConfig_2.CName = "曲线类型"
            Label3.Text = "显示单位"
            EditConfig_4.CName = "高停机使能"
            EditConfig_5.CName = "高停机值"
            EditConfig_6.CName = "高停机延时"
            EditConfig_7.CName = "低停机使能"
            EditConfig_8.CName = "低停机值"
            EditConfig_9.CName = "低停机延时"
            EditConfig_10.CName = "高警告使能"
            EditConfig_11.CName = "高警告值"
            EditConfig_12.CName = "高警告返回值"
            EditConfig_13.CName = "高警告延时"
            EditConfig_14.CName = "低警告使能"
            EditConfig_15.CName = "低警告值"
            EditConfig_16.CName = "低警告返回值"
            EditConfig_17.CName = "低警告延时"
            EditConfig_18.CName = "曲线点1电阻"
            EditConfig_19.CName = "曲线点1数值"
            EditConfig_20.CName = "曲线点2电阻"
            EditConfig_21.CName = "曲线点2数值"
            EditConfig_22.CName = "曲线点3电阻"
            EditConfig_23.CName = "曲线点3数值"
            EditConfig_24.CName = "曲线点4电阻"
            EditConfig_25.CName = "曲线点4数值"
            EditConfig_26.CName = "曲线点5电阻"
            EditConfig_27.CName = "曲线点5数值"
            EditConfig_28.CName = "曲线点6电阻"
            EditConfig_29.CName = "曲线点6数值"
            EditConfig_30.CName = "曲线点7电阻"
            EditConfig_31.CName = "曲线点7数值"
            EditConfig_32.CName = "曲线点8电阻"
            EditConfig_33.CName = "曲线点8数值"
            Label34.Text = "传感器标签"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "可編程傳感器設置"
            Label1.Text = "傳感器類型"
            EditConfig_2.CName = "曲線類型"
            Label3.Text = "顯示單位"
            EditConfig_4.CName = "高停機使能"
            EditConfig_5.CName = "高停機值"
            EditConfig_6.CName = "高停機延時"
            EditConfig_7.CName = "低停機使能"
            EditConfig_8.CName = "低停機值"
            EditConfig_9.CName = "低停機延時"
            EditConfig_10.CName = "高警告使能"
            EditConfig_11.CName = "高警告值"
            EditConfig_12.CName = "高警告返回值"
            EditConfig_13.CName = "高警告延時"
            EditConfig_14.CName = "低警告使能"
            EditConfig_15.CName = "低警告值"
            EditConfig_16.CName = "低警告返回值"
            EditConfig_17.CName = "低警告延時"
            EditConfig_18.CName = "曲線點1電阻"
            EditConfig_19.CName = "曲線點1數值"
            EditConfig_20.CName = "曲線點2電阻"
            EditConfig_21.CName = "曲線點2數值"
            EditConfig_22.CName = "曲線點3電阻"
            EditConfig_23.CName = "曲線點3數值"
            EditConfig_24.CName = "曲線點4電阻"
            EditConfig_25.CName = "曲線點4數值"
            EditConfig_26.CName = "曲線點5電阻"
            EditConfig_27.CName = "曲線點5數值"
            EditConfig_28.CName = "曲線點6電阻"
            EditConfig_29.CName = "曲線點6數值"
            EditConfig_30.CName = "曲線點7電阻"
            EditConfig_31.CName = "曲線點7數值"
            EditConfig_32.CName = "曲線點8電阻"
            EditConfig_33.CName = "曲線點8數值"
            Label34.Text = "傳感器標簽"
        Else
            LblTitle.Text = "Flexible Sensor"
            Label1.Text = "Sensor Type"
            EditConfig_2.CName = "Curve Type"
            Label3.Text = "Display Unit"
            EditConfig_4.CName = "High Shutdown Enable"
            EditConfig_5.CName = "High Shutdown"
            EditConfig_6.CName = "High Shutdown Delay"
            EditConfig_7.CName = "Low Shutdown Enable"
            EditConfig_8.CName = "Low Shutdown"
            EditConfig_9.CName = "Low Shutdown Delay"
            EditConfig_10.CName = "High Warn Enable"
            EditConfig_11.CName = "High Warn"
            EditConfig_12.CName = "High Warn Return"
            EditConfig_13.CName = "High Warn Delay"
            EditConfig_14.CName = "Low Warn Enable"
            EditConfig_15.CName = "Low Warn"
            EditConfig_16.CName = "Low Warn Return"
            EditConfig_17.CName = "Low Warn Delay"
            EditConfig_18.CName = "Curve Point 1 Ohm"
            EditConfig_19.CName = "Curve Point 1 Value"
            EditConfig_20.CName = "Curve Point 2 Ohm"
            EditConfig_21.CName = "Curve Point 2 Value"
            EditConfig_22.CName = "Curve Point 3 Ohm"
            EditConfig_23.CName = "Curve Point 3 Value"
            EditConfig_24.CName = "Curve Point 4 Ohm"
            EditConfig_25.CName = "Curve Point 4 Value"
            EditConfig_26.CName = "Curve Point 5 Ohm"
            EditConfig_27.CName = "Curve Point 5 Value"
            EditConfig_28.CName = "Curve Point 6 Ohm"
            EditConfig_29.CName = "Curve Point 6 Value"
            EditConfig_30.CName = "Curve Point 7 Ohm"
            EditConfig_31.CName = "Curve Point 7 Value"
            EditConfig_32.CName = "Curve Point 8 Ohm"
            EditConfig_33.CName = "Curve Point 8 Value"
            Label34.Text = "Sensor Label"
        End If
    End Sub
End Class
