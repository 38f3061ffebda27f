Imports NorleNix.Common

Public Class Frm_EngineOPC

    Private Sub Frm_EngineOPC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_EngineOPC_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_EngineOPC_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(367).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(368).IndataValue
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(370).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(371).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(372).IndataValue
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(373).IndataValue
            EditConfig_7.CValue = BigConfig_Sensor.ConfigList(374).IndataValue
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(375).IndataValue
            EditConfig_9.CValue = BigConfig_Sensor.ConfigList(376).IndataValue
            EditConfig_10.CValue = BigConfig_Sensor.ConfigList(377).IndataValue
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(378).IndataValue
            EditConfig_12.CValue = BigConfig_Sensor.ConfigList(379).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Sensor.ConfigList(367).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(368).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(370).IndataValue = EditConfig_3.CValue
            BigConfig_Sensor.ConfigList(371).IndataValue = EditConfig_4.CValue
            BigConfig_Sensor.ConfigList(372).IndataValue = EditConfig_5.CValue
            BigConfig_Sensor.ConfigList(373).IndataValue = EditConfig_6.CValue
            BigConfig_Sensor.ConfigList(374).IndataValue = EditConfig_7.CValue
            BigConfig_Sensor.ConfigList(375).IndataValue = EditConfig_8.CValue
            BigConfig_Sensor.ConfigList(376).IndataValue = EditConfig_9.CValue
            BigConfig_Sensor.ConfigList(377).IndataValue = EditConfig_10.CValue
            BigConfig_Sensor.ConfigList(378).IndataValue = EditConfig_11.CValue
            BigConfig_Sensor.ConfigList(379).IndataValue = EditConfig_12.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "机油压力关联"
            EditConfig_1.CName = "传感器参数367"
            EditConfig_2.CName = "传感器参数368"
            EditConfig_3.CName = "传感器参数370"
            EditConfig_4.CName = "传感器参数371"
            EditConfig_5.CName = "传感器参数372"
            EditConfig_6.CName = "传感器参数373"
            EditConfig_7.CName = "传感器参数374"
            EditConfig_8.CName = "传感器参数375"
            EditConfig_9.CName = "传感器参数376"
            EditConfig_10.CName = "传感器参数377"
            EditConfig_11.CName = "传感器参数378"
            EditConfig_12.CName = "传感器参数379"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "機油壓力關聯"
            EditConfig_1.CName = "傳感器參數367"
            EditConfig_2.CName = "傳感器參數368"
            EditConfig_3.CName = "傳感器參數370"
            EditConfig_4.CName = "傳感器參數371"
            EditConfig_5.CName = "傳感器參數372"
            EditConfig_6.CName = "傳感器參數373"
            EditConfig_7.CName = "傳感器參數374"
            EditConfig_8.CName = "傳感器參數375"
            EditConfig_9.CName = "傳感器參數376"
            EditConfig_10.CName = "傳感器參數377"
            EditConfig_11.CName = "傳感器參數378"
            EditConfig_12.CName = "傳感器參數379"
        Else
            GroupBox1.Text = "Oil Pressure Correlation"
            EditConfig_1.CName = "Sensor Parameter 367"
            EditConfig_2.CName = "Sensor Parameter 368"
            EditConfig_3.CName = "Sensor Parameter 370"
            EditConfig_4.CName = "Sensor Parameter 371"
            EditConfig_5.CName = "Sensor Parameter 372"
            EditConfig_6.CName = "Sensor Parameter 373"
            EditConfig_7.CName = "Sensor Parameter 374"
            EditConfig_8.CName = "Sensor Parameter 375"
            EditConfig_9.CName = "Sensor Parameter 376"
            EditConfig_10.CName = "Sensor Parameter 377"
            EditConfig_11.CName = "Sensor Parameter 378"
            EditConfig_12.CName = "Sensor Parameter 379"
        End If
    End Sub
End Class
