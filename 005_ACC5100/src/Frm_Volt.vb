' Battery/charger voltage page: Engine 17-33 (thresholds in 0.1 V, delays in s, enables 0/1).
Public Class Frm_Volt

    Private Sub Frm_Volt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(17).IndataValue
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(18).IndataValue
            EditConfig_3.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(19).IndataValue
            EditConfig_4.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(20).IndataValue
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(21).IndataValue
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(22).IndataValue
            EditConfig_7.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(23).IndataValue
            EditConfig_8.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(24).IndataValue
            EditConfig_9.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(25).IndataValue
            EditConfig_10.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(26).IndataValue
            EditConfig_11.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(27).IndataValue
            EditConfig_12.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(28).IndataValue
            EditConfig_13.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(29).IndataValue
            EditConfig_14.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(30).IndataValue
            EditConfig_15.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(31).IndataValue
            EditConfig_16.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(32).IndataValue
            EditConfig_17.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(33).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC5100.BigConfig_Engine.ConfigList(17).IndataValue = EditConfig_1.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(18).IndataValue = EditConfig_2.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(19).IndataValue = EditConfig_3.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(20).IndataValue = EditConfig_4.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(21).IndataValue = EditConfig_5.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(22).IndataValue = EditConfig_6.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(23).IndataValue = EditConfig_7.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(24).IndataValue = EditConfig_8.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(25).IndataValue = EditConfig_9.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(26).IndataValue = EditConfig_10.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(27).IndataValue = EditConfig_11.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(28).IndataValue = EditConfig_12.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(29).IndataValue = EditConfig_13.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(30).IndataValue = EditConfig_14.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(31).IndataValue = EditConfig_15.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(32).IndataValue = EditConfig_16.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(33).IndataValue = EditConfig_17.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "发动机电池电压"
            EditConfig_1.CName = "电池电压低使能"
            EditConfig_2.CName = "电池电压低警告值"
            EditConfig_3.CName = "电池电压低返回值"
            EditConfig_4.CName = "电池电压低延时"
            EditConfig_5.CName = "电池电压高警告值"
            EditConfig_6.CName = "电池电压高使能"
            EditConfig_7.CName = "电池电压高停机值"
            EditConfig_8.CName = "电池电压高返回值"
            EditConfig_9.CName = "电池电压高延时"
            EditConfig_10.CName = "充电失败使能"
            EditConfig_11.CName = "充电失败警告值"
            EditConfig_12.CName = "充电失败返回值"
            EditConfig_13.CName = "充电失败延时"
            EditConfig_14.CName = "充电电压低使能"
            EditConfig_15.CName = "充电电压低值"
            EditConfig_16.CName = "充电电压低返回值"
            EditConfig_17.CName = "充电电压低延时"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "發動機電池電壓"
            EditConfig_1.CName = "電池電壓低使能"
            EditConfig_2.CName = "電池電壓低警告值"
            EditConfig_3.CName = "電池電壓低返回值"
            EditConfig_4.CName = "電池電壓低延時"
            EditConfig_5.CName = "電池電壓高警告值"
            EditConfig_6.CName = "電池電壓高使能"
            EditConfig_7.CName = "電池電壓高停機值"
            EditConfig_8.CName = "電池電壓高返回值"
            EditConfig_9.CName = "電池電壓高延時"
            EditConfig_10.CName = "充電失敗使能"
            EditConfig_11.CName = "充電失敗警告值"
            EditConfig_12.CName = "充電失敗返回值"
            EditConfig_13.CName = "充電失敗延時"
            EditConfig_14.CName = "充電電壓低使能"
            EditConfig_15.CName = "充電電壓低值"
            EditConfig_16.CName = "充電電壓低返回值"
            EditConfig_17.CName = "充電電壓低延時"
        Else
            LblTitle.Text = "Battery Voltage"
            EditConfig_1.CName = "Battery Low Enable"
            EditConfig_2.CName = "Battery Low Warn"
            EditConfig_3.CName = "Battery Low Return"
            EditConfig_4.CName = "Battery Low Delay"
            EditConfig_5.CName = "Battery High Warn"
            EditConfig_6.CName = "Battery High Enable"
            EditConfig_7.CName = "Battery High Shutdown"
            EditConfig_8.CName = "Battery High Return"
            EditConfig_9.CName = "Battery High Delay"
            EditConfig_10.CName = "Charge Fail Enable"
            EditConfig_11.CName = "Charge Fail Warn"
            EditConfig_12.CName = "Charge Fail Return"
            EditConfig_13.CName = "Charge Fail Delay"
            EditConfig_14.CName = "Charger Low Enable"
            EditConfig_15.CName = "Charger Low"
            EditConfig_16.CName = "Charger Low Return"
            EditConfig_17.CName = "Charger Low Delay"
        End If
    End Sub
End Class
