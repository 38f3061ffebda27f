Imports NorleNix.Common

Public Class Frm_Sensor_1ECUTemp

    Private Sub Frm_Sensor_1ECUTemp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Sensor_1ECUTemp_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_1ECUTemp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_Sensor.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_Sensor.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_Sensor.ConfigList(9).IndataValue
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(10).IndataValue
            EditConfig_12.CValue = BigConfig_Sensor.ConfigList(11).IndataValue
            EditConfig_13.CValue = BigConfig_Sensor.ConfigList(12).IndataValue
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(13).IndataValue
            EditConfig_15.CValue = BigConfig_Sensor.ConfigList(14).IndataValue
            EditConfig_16.CValue = BigConfig_Sensor.ConfigList(15).IndataValue
            EditConfig_17.CValue = BigConfig_Sensor.ConfigList(16).IndataValue
            EditConfig_18.CValue = BigConfig_Sensor.ConfigList(17).IndataValue
            EditConfig_19.CValue = BigConfig_Sensor.ConfigList(18).IndataValue
            EditConfig_20.CValue = BigConfig_Sensor.ConfigList(19).IndataValue
            EditConfig_21.CValue = BigConfig_Sensor.ConfigList(20).IndataValue
            EditConfig_22.CValue = BigConfig_Sensor.ConfigList(21).IndataValue
            EditConfig_23.CValue = BigConfig_Sensor.ConfigList(22).IndataValue
            EditConfig_24.CValue = BigConfig_Sensor.ConfigList(23).IndataValue
            EditConfig_25.CValue = BigConfig_Sensor.ConfigList(24).IndataValue
            EditConfig_26.CValue = BigConfig_Sensor.ConfigList(25).IndataValue
            EditConfig_27.CValue = Cint16(BigConfig_Sensor.ConfigList(26).IndataValue)
            EditConfig_28.CValue = Cint16(BigConfig_Sensor.ConfigList(27).IndataValue)
            EditConfig_29.CValue = Cint16(BigConfig_Sensor.ConfigList(28).IndataValue)
            EditConfig_30.CValue = Cint16(BigConfig_Sensor.ConfigList(29).IndataValue)
            EditConfig_31.CValue = Cint16(BigConfig_Sensor.ConfigList(30).IndataValue)
            EditConfig_32.CValue = Cint16(BigConfig_Sensor.ConfigList(31).IndataValue)
            EditConfig_33.CValue = Cint16(BigConfig_Sensor.ConfigList(32).IndataValue)
            EditConfig_34.CValue = Cint16(BigConfig_Sensor.ConfigList(33).IndataValue)
            EditConfig_35.CValue = BigConfig_Sensor.ConfigList(44).IndataValue
            EditConfig_36.CValue = BigConfig_Sensor.ConfigList(45).IndataValue
            EditConfig_37.CValue = BigConfig_Sensor.ConfigList(46).IndataValue
            EditConfig_38.CValue = BigConfig_Sensor.ConfigList(47).IndataValue
            EditConfig_39.CValue = BigConfig_Sensor.ConfigList(48).IndataValue
            EditConfig_40.CValue = BigConfig_Sensor.ConfigList(49).IndataValue
            EditConfig_41.CValue = BigConfig_Sensor.ConfigList(50).IndataValue
            EditConfig_42.CValue = BigConfig_Sensor.ConfigList(51).IndataValue
            TextBox1.Text = Config_string.传感器1字符串
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Sensor.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_Sensor.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_Sensor.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_Sensor.ConfigList(5).IndataValue = EditConfig_6.CValue
            BigConfig_Sensor.ConfigList(6).IndataValue = EditConfig_7.CValue
            BigConfig_Sensor.ConfigList(7).IndataValue = EditConfig_8.CValue
            BigConfig_Sensor.ConfigList(8).IndataValue = EditConfig_9.CValue
            BigConfig_Sensor.ConfigList(9).IndataValue = EditConfig_10.CValue
            BigConfig_Sensor.ConfigList(10).IndataValue = EditConfig_11.CValue
            BigConfig_Sensor.ConfigList(11).IndataValue = EditConfig_12.CValue
            BigConfig_Sensor.ConfigList(12).IndataValue = EditConfig_13.CValue
            BigConfig_Sensor.ConfigList(13).IndataValue = EditConfig_14.CValue
            BigConfig_Sensor.ConfigList(14).IndataValue = EditConfig_15.CValue
            BigConfig_Sensor.ConfigList(15).IndataValue = EditConfig_16.CValue
            BigConfig_Sensor.ConfigList(16).IndataValue = EditConfig_17.CValue
            BigConfig_Sensor.ConfigList(17).IndataValue = EditConfig_18.CValue
            BigConfig_Sensor.ConfigList(18).IndataValue = EditConfig_19.CValue
            BigConfig_Sensor.ConfigList(19).IndataValue = EditConfig_20.CValue
            BigConfig_Sensor.ConfigList(20).IndataValue = EditConfig_21.CValue
            BigConfig_Sensor.ConfigList(21).IndataValue = EditConfig_22.CValue
            BigConfig_Sensor.ConfigList(22).IndataValue = EditConfig_23.CValue
            BigConfig_Sensor.ConfigList(23).IndataValue = EditConfig_24.CValue
            BigConfig_Sensor.ConfigList(24).IndataValue = EditConfig_25.CValue
            BigConfig_Sensor.ConfigList(25).IndataValue = EditConfig_26.CValue
            BigConfig_Sensor.ConfigList(26).IndataValue = Cuint16(EditConfig_27.CValue)
            BigConfig_Sensor.ConfigList(27).IndataValue = Cuint16(EditConfig_28.CValue)
            BigConfig_Sensor.ConfigList(28).IndataValue = Cuint16(EditConfig_29.CValue)
            BigConfig_Sensor.ConfigList(29).IndataValue = Cuint16(EditConfig_30.CValue)
            BigConfig_Sensor.ConfigList(30).IndataValue = Cuint16(EditConfig_31.CValue)
            BigConfig_Sensor.ConfigList(31).IndataValue = Cuint16(EditConfig_32.CValue)
            BigConfig_Sensor.ConfigList(32).IndataValue = Cuint16(EditConfig_33.CValue)
            BigConfig_Sensor.ConfigList(33).IndataValue = Cuint16(EditConfig_34.CValue)
            BigConfig_Sensor.ConfigList(44).IndataValue = EditConfig_35.CValue
            BigConfig_Sensor.ConfigList(45).IndataValue = EditConfig_36.CValue
            BigConfig_Sensor.ConfigList(46).IndataValue = EditConfig_37.CValue
            BigConfig_Sensor.ConfigList(47).IndataValue = EditConfig_38.CValue
            BigConfig_Sensor.ConfigList(48).IndataValue = EditConfig_39.CValue
            BigConfig_Sensor.ConfigList(49).IndataValue = EditConfig_40.CValue
            BigConfig_Sensor.ConfigList(50).IndataValue = EditConfig_41.CValue
            BigConfig_Sensor.ConfigList(51).IndataValue = EditConfig_42.CValue
            Config_string.传感器1字符串 = TextBox1.Text
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "发动机温度传感器"
            EditConfig_1.CName = "传感器参数0"
            EditConfig_2.CName = "传感器参数1"
            EditConfig_3.CName = "传感器参数2"
            EditConfig_4.CName = "传感器参数3"
            EditConfig_5.CName = "传感器参数4"
            EditConfig_6.CName = "传感器参数5"
            EditConfig_7.CName = "传感器参数6"
            EditConfig_8.CName = "传感器参数7"
            EditConfig_9.CName = "传感器参数8"
            EditConfig_10.CName = "传感器参数9"
            EditConfig_11.CName = "传感器参数10"
            EditConfig_12.CName = "传感器参数11"
            EditConfig_13.CName = "传感器参数12"
            EditConfig_14.CName = "传感器参数13"
            EditConfig_15.CName = "传感器参数14"
            EditConfig_16.CName = "传感器参数15"
            EditConfig_17.CName = "传感器参数16"
            EditConfig_18.CName = "传感器参数17"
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
            EditConfig_35.CName = "传感器参数44"
            EditConfig_36.CName = "传感器参数45"
            EditConfig_37.CName = "传感器参数46"
            EditConfig_38.CName = "传感器参数47"
            EditConfig_39.CName = "传感器参数48"
            EditConfig_40.CName = "传感器参数49"
            EditConfig_41.CName = "传感器参数50"
            EditConfig_42.CName = "传感器参数51"
            Label1.Text = "传感器名称"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "發動機溫度傳感器"
            EditConfig_1.CName = "傳感器參數0"
            EditConfig_2.CName = "傳感器參數1"
            EditConfig_3.CName = "傳感器參數2"
            EditConfig_4.CName = "傳感器參數3"
            EditConfig_5.CName = "傳感器參數4"
            EditConfig_6.CName = "傳感器參數5"
            EditConfig_7.CName = "傳感器參數6"
            EditConfig_8.CName = "傳感器參數7"
            EditConfig_9.CName = "傳感器參數8"
            EditConfig_10.CName = "傳感器參數9"
            EditConfig_11.CName = "傳感器參數10"
            EditConfig_12.CName = "傳感器參數11"
            EditConfig_13.CName = "傳感器參數12"
            EditConfig_14.CName = "傳感器參數13"
            EditConfig_15.CName = "傳感器參數14"
            EditConfig_16.CName = "傳感器參數15"
            EditConfig_17.CName = "傳感器參數16"
            EditConfig_18.CName = "傳感器參數17"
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
            EditConfig_35.CName = "傳感器參數44"
            EditConfig_36.CName = "傳感器參數45"
            EditConfig_37.CName = "傳感器參數46"
            EditConfig_38.CName = "傳感器參數47"
            EditConfig_39.CName = "傳感器參數48"
            EditConfig_40.CName = "傳感器參數49"
            EditConfig_41.CName = "傳感器參數50"
            EditConfig_42.CName = "傳感器參數51"
            Label1.Text = "傳感器名稱"
        Else
            GroupBox1.Text = "Engine Temperature Sensor"
            EditConfig_1.CName = "Sensor Parameter 0"
            EditConfig_2.CName = "Sensor Parameter 1"
            EditConfig_3.CName = "Sensor Parameter 2"
            EditConfig_4.CName = "Sensor Parameter 3"
            EditConfig_5.CName = "Sensor Parameter 4"
            EditConfig_6.CName = "Sensor Parameter 5"
            EditConfig_7.CName = "Sensor Parameter 6"
            EditConfig_8.CName = "Sensor Parameter 7"
            EditConfig_9.CName = "Sensor Parameter 8"
            EditConfig_10.CName = "Sensor Parameter 9"
            EditConfig_11.CName = "Sensor Parameter 10"
            EditConfig_12.CName = "Sensor Parameter 11"
            EditConfig_13.CName = "Sensor Parameter 12"
            EditConfig_14.CName = "Sensor Parameter 13"
            EditConfig_15.CName = "Sensor Parameter 14"
            EditConfig_16.CName = "Sensor Parameter 15"
            EditConfig_17.CName = "Sensor Parameter 16"
            EditConfig_18.CName = "Sensor Parameter 17"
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
            EditConfig_35.CName = "Sensor Parameter 44"
            EditConfig_36.CName = "Sensor Parameter 45"
            EditConfig_37.CName = "Sensor Parameter 46"
            EditConfig_38.CName = "Sensor Parameter 47"
            EditConfig_39.CName = "Sensor Parameter 48"
            EditConfig_40.CName = "Sensor Parameter 49"
            EditConfig_41.CName = "Sensor Parameter 50"
            EditConfig_42.CName = "Sensor Parameter 51"
            Label1.Text = "Sensor Name"
        End If
    End Sub
End Class
