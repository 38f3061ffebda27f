Imports NorleNix

Public Class Frm_RDCorrelate

    Private Sub Frm_RDCorrelate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_RDCorrelate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_RDCorrelate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(480).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(481).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(482).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(483).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(484).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(485).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(486).IndataValue
            EditConfig_8.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(487).IndataValue
            EditConfig_9.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(488).IndataValue
            EditConfig_10.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(489).IndataValue
            EditConfig_11.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(490).IndataValue
            EditConfig_12.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(491).IndataValue
            EditConfig_13.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(492).IndataValue
            EditConfig_14.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(493).IndataValue
            EditConfig_15.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(494).IndataValue
            EditConfig_16.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(495).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Sensor.ConfigList(480).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(481).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(482).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(483).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(484).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(485).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(486).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(487).IndataValue = EditConfig_8.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(488).IndataValue = EditConfig_9.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(489).IndataValue = EditConfig_10.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(490).IndataValue = EditConfig_11.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(491).IndataValue = EditConfig_12.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(492).IndataValue = EditConfig_13.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(493).IndataValue = EditConfig_14.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(494).IndataValue = EditConfig_15.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(495).IndataValue = EditConfig_16.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "调容压力关联设置"
            EditConfig_1.CName = "参数480"
            EditConfig_2.CName = "参数481"
            EditConfig_3.CName = "参数482"
            EditConfig_4.CName = "参数483"
            EditConfig_5.CName = "参数484"
            EditConfig_6.CName = "参数485"
            EditConfig_7.CName = "参数486"
            EditConfig_8.CName = "参数487"
            EditConfig_9.CName = "参数488"
            EditConfig_10.CName = "参数489"
            EditConfig_11.CName = "参数490"
            EditConfig_12.CName = "参数491"
            EditConfig_13.CName = "参数492"
            EditConfig_14.CName = "参数493"
            EditConfig_15.CName = "参数494"
            EditConfig_16.CName = "参数495"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "調容壓力關聯設置"
            EditConfig_1.CName = "參數480"
            EditConfig_2.CName = "參數481"
            EditConfig_3.CName = "參數482"
            EditConfig_4.CName = "參數483"
            EditConfig_5.CName = "參數484"
            EditConfig_6.CName = "參數485"
            EditConfig_7.CName = "參數486"
            EditConfig_8.CName = "參數487"
            EditConfig_9.CName = "參數488"
            EditConfig_10.CName = "參數489"
            EditConfig_11.CName = "參數490"
            EditConfig_12.CName = "參數491"
            EditConfig_13.CName = "參數492"
            EditConfig_14.CName = "參數493"
            EditConfig_15.CName = "參數494"
            EditConfig_16.CName = "參數495"
        Else
            GroupBox1.Text = "Capacity Adjust Correlate"
            EditConfig_1.CName = "Setting 480"
            EditConfig_2.CName = "Setting 481"
            EditConfig_3.CName = "Setting 482"
            EditConfig_4.CName = "Setting 483"
            EditConfig_5.CName = "Setting 484"
            EditConfig_6.CName = "Setting 485"
            EditConfig_7.CName = "Setting 486"
            EditConfig_8.CName = "Setting 487"
            EditConfig_9.CName = "Setting 488"
            EditConfig_10.CName = "Setting 489"
            EditConfig_11.CName = "Setting 490"
            EditConfig_12.CName = "Setting 491"
            EditConfig_13.CName = "Setting 492"
            EditConfig_14.CName = "Setting 493"
            EditConfig_15.CName = "Setting 494"
            EditConfig_16.CName = "Setting 495"
        End If
    End Sub

End Class
