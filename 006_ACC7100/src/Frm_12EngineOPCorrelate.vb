Imports NorleNix

Public Class Frm_12EngineOPCorrelate

    Private Sub Frm_12EngineOPCorrelate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_12EngineOPCorrelate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_12EngineOPCorrelate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(464).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(465).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(466).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(467).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(468).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(469).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(470).IndataValue
            EditConfig_8.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(471).IndataValue
            EditConfig_9.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(472).IndataValue
            EditConfig_10.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(473).IndataValue
            EditConfig_11.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(474).IndataValue
            EditConfig_12.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(475).IndataValue
            EditConfig_13.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(476).IndataValue
            EditConfig_14.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(477).IndataValue
            EditConfig_15.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(478).IndataValue
            EditConfig_16.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(479).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Sensor.ConfigList(464).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(465).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(466).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(467).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(468).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(469).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(470).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(471).IndataValue = EditConfig_8.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(472).IndataValue = EditConfig_9.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(473).IndataValue = EditConfig_10.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(474).IndataValue = EditConfig_11.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(475).IndataValue = EditConfig_12.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(476).IndataValue = EditConfig_13.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(477).IndataValue = EditConfig_14.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(478).IndataValue = EditConfig_15.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(479).IndataValue = EditConfig_16.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "油压关联设置"
            EditConfig_1.CName = "参数464"
            EditConfig_2.CName = "参数465"
            EditConfig_3.CName = "参数466"
            EditConfig_4.CName = "参数467"
            EditConfig_5.CName = "参数468"
            EditConfig_6.CName = "参数469"
            EditConfig_7.CName = "参数470"
            EditConfig_8.CName = "参数471"
            EditConfig_9.CName = "参数472"
            EditConfig_10.CName = "参数473"
            EditConfig_11.CName = "参数474"
            EditConfig_12.CName = "参数475"
            EditConfig_13.CName = "参数476"
            EditConfig_14.CName = "参数477"
            EditConfig_15.CName = "参数478"
            EditConfig_16.CName = "参数479"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "油壓關聯設置"
            EditConfig_1.CName = "參數464"
            EditConfig_2.CName = "參數465"
            EditConfig_3.CName = "參數466"
            EditConfig_4.CName = "參數467"
            EditConfig_5.CName = "參數468"
            EditConfig_6.CName = "參數469"
            EditConfig_7.CName = "參數470"
            EditConfig_8.CName = "參數471"
            EditConfig_9.CName = "參數472"
            EditConfig_10.CName = "參數473"
            EditConfig_11.CName = "參數474"
            EditConfig_12.CName = "參數475"
            EditConfig_13.CName = "參數476"
            EditConfig_14.CName = "參數477"
            EditConfig_15.CName = "參數478"
            EditConfig_16.CName = "參數479"
        Else
            GroupBox1.Text = "Oil Pressure Correlate"
            EditConfig_1.CName = "Setting 464"
            EditConfig_2.CName = "Setting 465"
            EditConfig_3.CName = "Setting 466"
            EditConfig_4.CName = "Setting 467"
            EditConfig_5.CName = "Setting 468"
            EditConfig_6.CName = "Setting 469"
            EditConfig_7.CName = "Setting 470"
            EditConfig_8.CName = "Setting 471"
            EditConfig_9.CName = "Setting 472"
            EditConfig_10.CName = "Setting 473"
            EditConfig_11.CName = "Setting 474"
            EditConfig_12.CName = "Setting 475"
            EditConfig_13.CName = "Setting 476"
            EditConfig_14.CName = "Setting 477"
            EditConfig_15.CName = "Setting 478"
            EditConfig_16.CName = "Setting 479"
        End If
    End Sub

End Class
