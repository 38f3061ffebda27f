Imports NorleNix

''' <summary>
''' One sensor's 34 words from word B() of Cfg(). The discharge pressure, discharge temperature,
''' fuel level, flexible sensor and AIN8 pages inherit this page and differ in what they bind.
''' </summary>
Public Class Frm_Sensor_2ECUOilPress

    Protected Overridable Function Cfg() As BigConfig
        Return Define_ACC7100.BigConfig_Sensor
    End Function

    Protected Overridable Function B() As Integer
        Return 52
    End Function

    Protected Overridable Sub AddUnitItems()
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.PressureUnit_C, ParaSet_ACC7100.PressureUnit_TW, ParaSet_ACC7100.PressureUnit_E)
    End Sub

    Private Sub Frm_Sensor_2ECUOilPress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.SensorType_C, ParaSet_ACC7100.SensorType_TW, ParaSet_ACC7100.SensorType_E)
        Common_ACC7100.AddComboItem(ComboBox2, ParaSet_ACC7100.SensorAction_C, ParaSet_ACC7100.SensorAction_TW, ParaSet_ACC7100.SensorAction_E)
        AddUnitItems()
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Sensor_2ECUOilPress_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Sensor_2ECUOilPress_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Protected Overridable Sub ReadValue()
        Try
            If Cfg.ConfigList(B + 0).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = Cfg.ConfigList(B + 0).IndataValue
            EditConfig_1.CValue = Cfg.ConfigList(B + 1).IndataValue
            If Cfg.ConfigList(B + 2).IndataValue < ComboBox2.Items.Count Then ComboBox2.SelectedIndex = Cfg.ConfigList(B + 2).IndataValue
            If Cfg.ConfigList(B + 3).IndataValue < ComboBox3.Items.Count Then ComboBox3.SelectedIndex = Cfg.ConfigList(B + 3).IndataValue
            EditConfig_2.CValue = Cfg.ConfigList(B + 4).IndataValue
            EditConfig_3.CValue = Cfg.ConfigList(B + 5).IndataValue
            EditConfig_4.CValue = Cfg.ConfigList(B + 6).IndataValue
            EditConfig_5.CValue = Cfg.ConfigList(B + 7).IndataValue
            EditConfig_6.CValue = Cfg.ConfigList(B + 8).IndataValue
            EditConfig_7.CValue = Cfg.ConfigList(B + 9).IndataValue
            EditConfig_8.CValue = Cfg.ConfigList(B + 10).IndataValue
            EditConfig_9.CValue = Cfg.ConfigList(B + 11).IndataValue
            EditConfig_10.CValue = Cfg.ConfigList(B + 12).IndataValue
            EditConfig_11.CValue = Cfg.ConfigList(B + 13).IndataValue
            EditConfig_12.CValue = Cfg.ConfigList(B + 14).IndataValue
            EditConfig_13.CValue = Cfg.ConfigList(B + 15).IndataValue
            EditConfig_14.CValue = Cfg.ConfigList(B + 16).IndataValue
            EditConfig_15.CValue = Cfg.ConfigList(B + 17).IndataValue
            EditConfig_16.CValue = Cfg.ConfigList(B + 18).IndataValue
            EditConfig_17.CValue = Cfg.ConfigList(B + 19).IndataValue
            EditConfig_18.CValue = Cfg.ConfigList(B + 20).IndataValue
            EditConfig_19.CValue = Cfg.ConfigList(B + 21).IndataValue
            EditConfig_20.CValue = Cfg.ConfigList(B + 22).IndataValue
            EditConfig_21.CValue = Cfg.ConfigList(B + 23).IndataValue
            EditConfig_22.CValue = Cfg.ConfigList(B + 24).IndataValue
            EditConfig_23.CValue = Cfg.ConfigList(B + 25).IndataValue
            EditConfig_24.CValue = Cfg.ConfigList(B + 26).IndataValue
            EditConfig_25.CValue = Cfg.ConfigList(B + 27).IndataValue
            EditConfig_26.CValue = Cfg.ConfigList(B + 28).IndataValue
            EditConfig_27.CValue = Cfg.ConfigList(B + 29).IndataValue
            EditConfig_28.CValue = Cfg.ConfigList(B + 30).IndataValue
            EditConfig_29.CValue = Cfg.ConfigList(B + 31).IndataValue
            EditConfig_30.CValue = Cfg.ConfigList(B + 32).IndataValue
            EditConfig_31.CValue = Cfg.ConfigList(B + 33).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Protected Overridable Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Cfg.ConfigList(B + 0).IndataValue = ComboBox1.SelectedIndex
            Cfg.ConfigList(B + 1).IndataValue = EditConfig_1.CValue
            If ComboBox2.SelectedIndex >= 0 Then Cfg.ConfigList(B + 2).IndataValue = ComboBox2.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then Cfg.ConfigList(B + 3).IndataValue = ComboBox3.SelectedIndex
            Cfg.ConfigList(B + 4).IndataValue = EditConfig_2.CValue
            Cfg.ConfigList(B + 5).IndataValue = EditConfig_3.CValue
            Cfg.ConfigList(B + 6).IndataValue = EditConfig_4.CValue
            Cfg.ConfigList(B + 7).IndataValue = EditConfig_5.CValue
            Cfg.ConfigList(B + 8).IndataValue = EditConfig_6.CValue
            Cfg.ConfigList(B + 9).IndataValue = EditConfig_7.CValue
            Cfg.ConfigList(B + 10).IndataValue = EditConfig_8.CValue
            Cfg.ConfigList(B + 11).IndataValue = EditConfig_9.CValue
            Cfg.ConfigList(B + 12).IndataValue = EditConfig_10.CValue
            Cfg.ConfigList(B + 13).IndataValue = EditConfig_11.CValue
            Cfg.ConfigList(B + 14).IndataValue = EditConfig_12.CValue
            Cfg.ConfigList(B + 15).IndataValue = EditConfig_13.CValue
            Cfg.ConfigList(B + 16).IndataValue = EditConfig_14.CValue
            Cfg.ConfigList(B + 17).IndataValue = EditConfig_15.CValue
            Cfg.ConfigList(B + 18).IndataValue = EditConfig_16.CValue
            Cfg.ConfigList(B + 19).IndataValue = EditConfig_17.CValue
            Cfg.ConfigList(B + 20).IndataValue = EditConfig_18.CValue
            Cfg.ConfigList(B + 21).IndataValue = EditConfig_19.CValue
            Cfg.ConfigList(B + 22).IndataValue = EditConfig_20.CValue
            Cfg.ConfigList(B + 23).IndataValue = EditConfig_21.CValue
            Cfg.ConfigList(B + 24).IndataValue = EditConfig_22.CValue
            Cfg.ConfigList(B + 25).IndataValue = EditConfig_23.CValue
            Cfg.ConfigList(B + 26).IndataValue = EditConfig_24.CValue
            Cfg.ConfigList(B + 27).IndataValue = EditConfig_25.CValue
            Cfg.ConfigList(B + 28).IndataValue = EditConfig_26.CValue
            Cfg.ConfigList(B + 29).IndataValue = EditConfig_27.CValue
            Cfg.ConfigList(B + 30).IndataValue = EditConfig_28.CValue
            Cfg.ConfigList(B + 31).IndataValue = EditConfig_29.CValue
            Cfg.ConfigList(B + 32).IndataValue = EditConfig_30.CValue
            Cfg.ConfigList(B + 33).IndataValue = EditConfig_31.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Protected Overridable Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "油压传感器"
            Label1.Text = "传感器类型"
            EditConfig_1.CName = "曲线类型"
            Label2.Text = "开路动作"
            Label3.Text = "显示单位"
            EditConfig_2.CName = "参数4"
            EditConfig_3.CName = "参数5"
            EditConfig_4.CName = "参数6"
            EditConfig_5.CName = "参数7"
            EditConfig_6.CName = "参数8"
            EditConfig_7.CName = "参数9"
            EditConfig_8.CName = "参数10"
            EditConfig_9.CName = "参数11"
            EditConfig_10.CName = "参数12"
            EditConfig_11.CName = "参数13"
            EditConfig_12.CName = "参数14"
            EditConfig_13.CName = "参数15"
            EditConfig_14.CName = "参数16"
            EditConfig_15.CName = "参数17"
            EditConfig_16.CName = "曲线点1 X"
            EditConfig_17.CName = "曲线点2 X"
            EditConfig_18.CName = "曲线点3 X"
            EditConfig_19.CName = "曲线点4 X"
            EditConfig_20.CName = "曲线点5 X"
            EditConfig_21.CName = "曲线点6 X"
            EditConfig_22.CName = "曲线点7 X"
            EditConfig_23.CName = "曲线点8 X"
            EditConfig_24.CName = "曲线点1 Y"
            EditConfig_25.CName = "曲线点2 Y"
            EditConfig_26.CName = "曲线点3 Y"
            EditConfig_27.CName = "曲线点4 Y"
            EditConfig_28.CName = "曲线点5 Y"
            EditConfig_29.CName = "曲线点6 Y"
            EditConfig_30.CName = "曲线点7 Y"
            EditConfig_31.CName = "曲线点8 Y"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "油壓傳感器"
            Label1.Text = "傳感器類型"
            EditConfig_1.CName = "曲線類型"
            Label2.Text = "開路動作"
            Label3.Text = "顯示單位"
            EditConfig_2.CName = "參數4"
            EditConfig_3.CName = "參數5"
            EditConfig_4.CName = "參數6"
            EditConfig_5.CName = "參數7"
            EditConfig_6.CName = "參數8"
            EditConfig_7.CName = "參數9"
            EditConfig_8.CName = "參數10"
            EditConfig_9.CName = "參數11"
            EditConfig_10.CName = "參數12"
            EditConfig_11.CName = "參數13"
            EditConfig_12.CName = "參數14"
            EditConfig_13.CName = "參數15"
            EditConfig_14.CName = "參數16"
            EditConfig_15.CName = "參數17"
            EditConfig_16.CName = "曲線點1 X"
            EditConfig_17.CName = "曲線點2 X"
            EditConfig_18.CName = "曲線點3 X"
            EditConfig_19.CName = "曲線點4 X"
            EditConfig_20.CName = "曲線點5 X"
            EditConfig_21.CName = "曲線點6 X"
            EditConfig_22.CName = "曲線點7 X"
            EditConfig_23.CName = "曲線點8 X"
            EditConfig_24.CName = "曲線點1 Y"
            EditConfig_25.CName = "曲線點2 Y"
            EditConfig_26.CName = "曲線點3 Y"
            EditConfig_27.CName = "曲線點4 Y"
            EditConfig_28.CName = "曲線點5 Y"
            EditConfig_29.CName = "曲線點6 Y"
            EditConfig_30.CName = "曲線點7 Y"
            EditConfig_31.CName = "曲線點8 Y"
        Else
            GroupBox1.Text = "Oil Pressure Sensor"
            Label1.Text = "Sensor Type"
            EditConfig_1.CName = "Curve Type"
            Label2.Text = "Open Action"
            Label3.Text = "Unit"
            EditConfig_2.CName = "Setting 4"
            EditConfig_3.CName = "Setting 5"
            EditConfig_4.CName = "Setting 6"
            EditConfig_5.CName = "Setting 7"
            EditConfig_6.CName = "Setting 8"
            EditConfig_7.CName = "Setting 9"
            EditConfig_8.CName = "Setting 10"
            EditConfig_9.CName = "Setting 11"
            EditConfig_10.CName = "Setting 12"
            EditConfig_11.CName = "Setting 13"
            EditConfig_12.CName = "Setting 14"
            EditConfig_13.CName = "Setting 15"
            EditConfig_14.CName = "Setting 16"
            EditConfig_15.CName = "Setting 17"
            EditConfig_16.CName = "Curve Point 1 X"
            EditConfig_17.CName = "Curve Point 2 X"
            EditConfig_18.CName = "Curve Point 3 X"
            EditConfig_19.CName = "Curve Point 4 X"
            EditConfig_20.CName = "Curve Point 5 X"
            EditConfig_21.CName = "Curve Point 6 X"
            EditConfig_22.CName = "Curve Point 7 X"
            EditConfig_23.CName = "Curve Point 8 X"
            EditConfig_24.CName = "Curve Point 1 Y"
            EditConfig_25.CName = "Curve Point 2 Y"
            EditConfig_26.CName = "Curve Point 3 Y"
            EditConfig_27.CName = "Curve Point 4 Y"
            EditConfig_28.CName = "Curve Point 5 Y"
            EditConfig_29.CName = "Curve Point 6 Y"
            EditConfig_30.CName = "Curve Point 7 Y"
            EditConfig_31.CName = "Curve Point 8 Y"
        End If
    End Sub

End Class
