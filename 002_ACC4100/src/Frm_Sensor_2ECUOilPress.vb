Imports NorleNix.Common

Public Class Frm_Sensor_2ECUOilPress

    Private Sub Frm_Sensor_2ECUOilPress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Sensor_2ECUOilPress_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_2ECUOilPress_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(52).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(53).IndataValue
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(54).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(55).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(56).IndataValue
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(57).IndataValue
            EditConfig_7.CValue = BigConfig_Sensor.ConfigList(58).IndataValue
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(59).IndataValue
            EditConfig_9.CValue = BigConfig_Sensor.ConfigList(60).IndataValue
            EditConfig_10.CValue = BigConfig_Sensor.ConfigList(61).IndataValue
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(62).IndataValue
            EditConfig_12.CValue = BigConfig_Sensor.ConfigList(63).IndataValue
            EditConfig_13.CValue = BigConfig_Sensor.ConfigList(64).IndataValue
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(65).IndataValue
            EditConfig_15.CValue = BigConfig_Sensor.ConfigList(66).IndataValue
            EditConfig_16.CValue = BigConfig_Sensor.ConfigList(67).IndataValue
            EditConfig_17.CValue = BigConfig_Sensor.ConfigList(68).IndataValue
            EditConfig_18.CValue = BigConfig_Sensor.ConfigList(69).IndataValue
            EditConfig_19.CValue = BigConfig_Sensor.ConfigList(70).IndataValue
            EditConfig_20.CValue = BigConfig_Sensor.ConfigList(71).IndataValue
            EditConfig_21.CValue = BigConfig_Sensor.ConfigList(72).IndataValue
            EditConfig_22.CValue = BigConfig_Sensor.ConfigList(73).IndataValue
            EditConfig_23.CValue = BigConfig_Sensor.ConfigList(74).IndataValue
            EditConfig_24.CValue = BigConfig_Sensor.ConfigList(75).IndataValue
            EditConfig_25.CValue = BigConfig_Sensor.ConfigList(76).IndataValue
            EditConfig_26.CValue = BigConfig_Sensor.ConfigList(77).IndataValue
            EditConfig_27.CValue = Cint16(BigConfig_Sensor.ConfigList(78).IndataValue)
            EditConfig_28.CValue = Cint16(BigConfig_Sensor.ConfigList(79).IndataValue)
            EditConfig_29.CValue = Cint16(BigConfig_Sensor.ConfigList(80).IndataValue)
            EditConfig_30.CValue = Cint16(BigConfig_Sensor.ConfigList(81).IndataValue)
            EditConfig_31.CValue = Cint16(BigConfig_Sensor.ConfigList(82).IndataValue)
            EditConfig_32.CValue = Cint16(BigConfig_Sensor.ConfigList(83).IndataValue)
            EditConfig_33.CValue = Cint16(BigConfig_Sensor.ConfigList(84).IndataValue)
            EditConfig_34.CValue = Cint16(BigConfig_Sensor.ConfigList(85).IndataValue)
            TextBox1.Text = Config_string.传感器2字符串
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Sensor.ConfigList(52).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(53).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(54).IndataValue = EditConfig_3.CValue
            BigConfig_Sensor.ConfigList(55).IndataValue = EditConfig_4.CValue
            BigConfig_Sensor.ConfigList(56).IndataValue = EditConfig_5.CValue
            BigConfig_Sensor.ConfigList(57).IndataValue = EditConfig_6.CValue
            BigConfig_Sensor.ConfigList(58).IndataValue = EditConfig_7.CValue
            BigConfig_Sensor.ConfigList(59).IndataValue = EditConfig_8.CValue
            BigConfig_Sensor.ConfigList(60).IndataValue = EditConfig_9.CValue
            BigConfig_Sensor.ConfigList(61).IndataValue = EditConfig_10.CValue
            BigConfig_Sensor.ConfigList(62).IndataValue = EditConfig_11.CValue
            BigConfig_Sensor.ConfigList(63).IndataValue = EditConfig_12.CValue
            BigConfig_Sensor.ConfigList(64).IndataValue = EditConfig_13.CValue
            BigConfig_Sensor.ConfigList(65).IndataValue = EditConfig_14.CValue
            BigConfig_Sensor.ConfigList(66).IndataValue = EditConfig_15.CValue
            BigConfig_Sensor.ConfigList(67).IndataValue = EditConfig_16.CValue
            BigConfig_Sensor.ConfigList(68).IndataValue = EditConfig_17.CValue
            BigConfig_Sensor.ConfigList(69).IndataValue = EditConfig_18.CValue
            BigConfig_Sensor.ConfigList(70).IndataValue = EditConfig_19.CValue
            BigConfig_Sensor.ConfigList(71).IndataValue = EditConfig_20.CValue
            BigConfig_Sensor.ConfigList(72).IndataValue = EditConfig_21.CValue
            BigConfig_Sensor.ConfigList(73).IndataValue = EditConfig_22.CValue
            BigConfig_Sensor.ConfigList(74).IndataValue = EditConfig_23.CValue
            BigConfig_Sensor.ConfigList(75).IndataValue = EditConfig_24.CValue
            BigConfig_Sensor.ConfigList(76).IndataValue = EditConfig_25.CValue
            BigConfig_Sensor.ConfigList(77).IndataValue = EditConfig_26.CValue
            BigConfig_Sensor.ConfigList(78).IndataValue = Cuint16(EditConfig_27.CValue)
            BigConfig_Sensor.ConfigList(79).IndataValue = Cuint16(EditConfig_28.CValue)
            BigConfig_Sensor.ConfigList(80).IndataValue = Cuint16(EditConfig_29.CValue)
            BigConfig_Sensor.ConfigList(81).IndataValue = Cuint16(EditConfig_30.CValue)
            BigConfig_Sensor.ConfigList(82).IndataValue = Cuint16(EditConfig_31.CValue)
            BigConfig_Sensor.ConfigList(83).IndataValue = Cuint16(EditConfig_32.CValue)
            BigConfig_Sensor.ConfigList(84).IndataValue = Cuint16(EditConfig_33.CValue)
            BigConfig_Sensor.ConfigList(85).IndataValue = Cuint16(EditConfig_34.CValue)
            Config_string.传感器2字符串 = TextBox1.Text
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "机油压力传感器"
            EditConfig_1.CName = "传感器参数52"
            EditConfig_2.CName = "传感器参数53"
            EditConfig_3.CName = "传感器参数54"
            EditConfig_4.CName = "传感器参数55"
            EditConfig_5.CName = "传感器参数56"
            EditConfig_6.CName = "传感器参数57"
            EditConfig_7.CName = "传感器参数58"
            EditConfig_8.CName = "传感器参数59"
            EditConfig_9.CName = "传感器参数60"
            EditConfig_10.CName = "传感器参数61"
            EditConfig_11.CName = "传感器参数62"
            EditConfig_12.CName = "传感器参数63"
            EditConfig_13.CName = "传感器参数64"
            EditConfig_14.CName = "传感器参数65"
            EditConfig_15.CName = "传感器参数66"
            EditConfig_16.CName = "传感器参数67"
            EditConfig_17.CName = "传感器参数68"
            EditConfig_18.CName = "传感器参数69"
            EditConfig_19.CName = "第1点X"
            EditConfig_20.CName = "第2点X"
            EditConfig_21.CName = "第3点X"
            EditConfig_22.CName = "第4点X"
            EditConfig_23.CName = "第5点X"
            EditConfig_24.CName = "第6点X"
            EditConfig_25.CName = "第7点X"
            EditConfig_26.CName = "第8点X"
            EditConfig_27.CName = "第1点Y"
            EditConfig_28.CName = "第2点Y"
            EditConfig_29.CName = "第3点Y"
            EditConfig_30.CName = "第4点Y"
            EditConfig_31.CName = "第5点Y"
            EditConfig_32.CName = "第6点Y"
            EditConfig_33.CName = "第7点Y"
            EditConfig_34.CName = "第8点Y"
            Label1.Text = "传感器名称"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "機油壓力傳感器"
            EditConfig_1.CName = "傳感器參數52"
            EditConfig_2.CName = "傳感器參數53"
            EditConfig_3.CName = "傳感器參數54"
            EditConfig_4.CName = "傳感器參數55"
            EditConfig_5.CName = "傳感器參數56"
            EditConfig_6.CName = "傳感器參數57"
            EditConfig_7.CName = "傳感器參數58"
            EditConfig_8.CName = "傳感器參數59"
            EditConfig_9.CName = "傳感器參數60"
            EditConfig_10.CName = "傳感器參數61"
            EditConfig_11.CName = "傳感器參數62"
            EditConfig_12.CName = "傳感器參數63"
            EditConfig_13.CName = "傳感器參數64"
            EditConfig_14.CName = "傳感器參數65"
            EditConfig_15.CName = "傳感器參數66"
            EditConfig_16.CName = "傳感器參數67"
            EditConfig_17.CName = "傳感器參數68"
            EditConfig_18.CName = "傳感器參數69"
            EditConfig_19.CName = "第1點X"
            EditConfig_20.CName = "第2點X"
            EditConfig_21.CName = "第3點X"
            EditConfig_22.CName = "第4點X"
            EditConfig_23.CName = "第5點X"
            EditConfig_24.CName = "第6點X"
            EditConfig_25.CName = "第7點X"
            EditConfig_26.CName = "第8點X"
            EditConfig_27.CName = "第1點Y"
            EditConfig_28.CName = "第2點Y"
            EditConfig_29.CName = "第3點Y"
            EditConfig_30.CName = "第4點Y"
            EditConfig_31.CName = "第5點Y"
            EditConfig_32.CName = "第6點Y"
            EditConfig_33.CName = "第7點Y"
            EditConfig_34.CName = "第8點Y"
            Label1.Text = "傳感器名稱"
        Else
            GroupBox1.Text = "Oil Pressure Sensor"
            EditConfig_1.CName = "Sensor Parameter 52"
            EditConfig_2.CName = "Sensor Parameter 53"
            EditConfig_3.CName = "Sensor Parameter 54"
            EditConfig_4.CName = "Sensor Parameter 55"
            EditConfig_5.CName = "Sensor Parameter 56"
            EditConfig_6.CName = "Sensor Parameter 57"
            EditConfig_7.CName = "Sensor Parameter 58"
            EditConfig_8.CName = "Sensor Parameter 59"
            EditConfig_9.CName = "Sensor Parameter 60"
            EditConfig_10.CName = "Sensor Parameter 61"
            EditConfig_11.CName = "Sensor Parameter 62"
            EditConfig_12.CName = "Sensor Parameter 63"
            EditConfig_13.CName = "Sensor Parameter 64"
            EditConfig_14.CName = "Sensor Parameter 65"
            EditConfig_15.CName = "Sensor Parameter 66"
            EditConfig_16.CName = "Sensor Parameter 67"
            EditConfig_17.CName = "Sensor Parameter 68"
            EditConfig_18.CName = "Sensor Parameter 69"
            EditConfig_19.CName = "Point 1 X"
            EditConfig_20.CName = "Point 2 X"
            EditConfig_21.CName = "Point 3 X"
            EditConfig_22.CName = "Point 4 X"
            EditConfig_23.CName = "Point 5 X"
            EditConfig_24.CName = "Point 6 X"
            EditConfig_25.CName = "Point 7 X"
            EditConfig_26.CName = "Point 8 X"
            EditConfig_27.CName = "Point 1 Y"
            EditConfig_28.CName = "Point 2 Y"
            EditConfig_29.CName = "Point 3 Y"
            EditConfig_30.CName = "Point 4 Y"
            EditConfig_31.CName = "Point 5 Y"
            EditConfig_32.CName = "Point 6 Y"
            EditConfig_33.CName = "Point 7 Y"
            EditConfig_34.CName = "Point 8 Y"
            Label1.Text = "Sensor Name"
        End If
    End Sub
End Class
