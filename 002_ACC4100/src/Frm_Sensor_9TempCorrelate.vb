Imports NorleNix.Common

Public Class Frm_Sensor_9TempCorrelate

    Private Sub Frm_Sensor_9TempCorrelate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Sensor_9TempCorrelate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_9TempCorrelate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(360).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(361).IndataValue
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(362).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(363).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(364).IndataValue
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(365).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Sensor.ConfigList(360).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(361).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(362).IndataValue = EditConfig_3.CValue
            BigConfig_Sensor.ConfigList(363).IndataValue = EditConfig_4.CValue
            BigConfig_Sensor.ConfigList(364).IndataValue = EditConfig_5.CValue
            BigConfig_Sensor.ConfigList(365).IndataValue = EditConfig_6.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "发动机温度关联"
            EditConfig_1.CName = "传感器参数360"
            EditConfig_2.CName = "传感器参数361"
            EditConfig_3.CName = "传感器参数362"
            EditConfig_4.CName = "传感器参数363"
            EditConfig_5.CName = "传感器参数364"
            EditConfig_6.CName = "传感器参数365"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "發動機溫度關聯"
            EditConfig_1.CName = "傳感器參數360"
            EditConfig_2.CName = "傳感器參數361"
            EditConfig_3.CName = "傳感器參數362"
            EditConfig_4.CName = "傳感器參數363"
            EditConfig_5.CName = "傳感器參數364"
            EditConfig_6.CName = "傳感器參數365"
        Else
            GroupBox1.Text = "Engine Temperature Correlation"
            EditConfig_1.CName = "Sensor Parameter 360"
            EditConfig_2.CName = "Sensor Parameter 361"
            EditConfig_3.CName = "Sensor Parameter 362"
            EditConfig_4.CName = "Sensor Parameter 363"
            EditConfig_5.CName = "Sensor Parameter 364"
            EditConfig_6.CName = "Sensor Parameter 365"
        End If
    End Sub
End Class
