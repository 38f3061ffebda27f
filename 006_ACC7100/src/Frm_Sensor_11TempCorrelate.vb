Imports NorleNix

Public Class Frm_Sensor_11TempCorrelate

    Private Sub Frm_Sensor_11TempCorrelate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Sensor_11TempCorrelate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Sensor_11TempCorrelate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(448).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(449).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(450).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(451).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(452).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(453).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(454).IndataValue
            EditConfig_8.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(455).IndataValue
            EditConfig_9.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(456).IndataValue
            EditConfig_10.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(457).IndataValue
            EditConfig_11.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(458).IndataValue
            EditConfig_12.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(459).IndataValue
            EditConfig_13.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(460).IndataValue
            EditConfig_14.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(461).IndataValue
            EditConfig_15.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(462).IndataValue
            EditConfig_16.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(463).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Sensor.ConfigList(448).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(449).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(450).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(451).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(452).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(453).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(454).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(455).IndataValue = EditConfig_8.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(456).IndataValue = EditConfig_9.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(457).IndataValue = EditConfig_10.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(458).IndataValue = EditConfig_11.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(459).IndataValue = EditConfig_12.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(460).IndataValue = EditConfig_13.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(461).IndataValue = EditConfig_14.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(462).IndataValue = EditConfig_15.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(463).IndataValue = EditConfig_16.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "温度关联设置"
            EditConfig_1.CName = "参数448"
            EditConfig_2.CName = "参数449"
            EditConfig_3.CName = "参数450"
            EditConfig_4.CName = "参数451"
            EditConfig_5.CName = "参数452"
            EditConfig_6.CName = "参数453"
            EditConfig_7.CName = "参数454"
            EditConfig_8.CName = "参数455"
            EditConfig_9.CName = "参数456"
            EditConfig_10.CName = "参数457"
            EditConfig_11.CName = "参数458"
            EditConfig_12.CName = "参数459"
            EditConfig_13.CName = "参数460"
            EditConfig_14.CName = "参数461"
            EditConfig_15.CName = "参数462"
            EditConfig_16.CName = "参数463"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "溫度關聯設置"
            EditConfig_1.CName = "參數448"
            EditConfig_2.CName = "參數449"
            EditConfig_3.CName = "參數450"
            EditConfig_4.CName = "參數451"
            EditConfig_5.CName = "參數452"
            EditConfig_6.CName = "參數453"
            EditConfig_7.CName = "參數454"
            EditConfig_8.CName = "參數455"
            EditConfig_9.CName = "參數456"
            EditConfig_10.CName = "參數457"
            EditConfig_11.CName = "參數458"
            EditConfig_12.CName = "參數459"
            EditConfig_13.CName = "參數460"
            EditConfig_14.CName = "參數461"
            EditConfig_15.CName = "參數462"
            EditConfig_16.CName = "參數463"
        Else
            GroupBox1.Text = "Temp Correlate"
            EditConfig_1.CName = "Setting 448"
            EditConfig_2.CName = "Setting 449"
            EditConfig_3.CName = "Setting 450"
            EditConfig_4.CName = "Setting 451"
            EditConfig_5.CName = "Setting 452"
            EditConfig_6.CName = "Setting 453"
            EditConfig_7.CName = "Setting 454"
            EditConfig_8.CName = "Setting 455"
            EditConfig_9.CName = "Setting 456"
            EditConfig_10.CName = "Setting 457"
            EditConfig_11.CName = "Setting 458"
            EditConfig_12.CName = "Setting 459"
            EditConfig_13.CName = "Setting 460"
            EditConfig_14.CName = "Setting 461"
            EditConfig_15.CName = "Setting 462"
            EditConfig_16.CName = "Setting 463"
        End If
    End Sub

End Class
