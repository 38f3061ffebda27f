Imports NorleNix

Public Class Frm_StateDelay

    Private Sub Frm_StateDelay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_StateDelay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_StateDelay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(0).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(1).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(2).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(3).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(4).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(5).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(6).IndataValue
            EditConfig_8.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(7).IndataValue
            EditConfig_9.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(8).IndataValue
            EditConfig_10.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(9).IndataValue
            EditConfig_11.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(10).IndataValue
            EditConfig_12.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(11).IndataValue
            EditConfig_13.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(12).IndataValue
            EditConfig_14.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(13).IndataValue
            EditConfig_15.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(14).IndataValue
            EditConfig_16.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(15).IndataValue
            EditConfig_17.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(16).IndataValue
            EditConfig_18.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(17).IndataValue
            EditConfig_19.CValue = Define_ACC7100.BigConfig_Timer.ConfigList(18).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Timer.ConfigList(0).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(1).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(2).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(3).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(4).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(5).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(6).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(7).IndataValue = EditConfig_8.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(8).IndataValue = EditConfig_9.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(9).IndataValue = EditConfig_10.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(10).IndataValue = EditConfig_11.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(11).IndataValue = EditConfig_12.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(12).IndataValue = EditConfig_13.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(13).IndataValue = EditConfig_14.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(14).IndataValue = EditConfig_15.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(15).IndataValue = EditConfig_16.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(16).IndataValue = EditConfig_17.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(17).IndataValue = EditConfig_18.CValue
            Define_ACC7100.BigConfig_Timer.ConfigList(18).IndataValue = EditConfig_19.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "延时设置"
            EditConfig_1.CName = "参数0"
            EditConfig_2.CName = "参数1"
            EditConfig_3.CName = "参数2"
            EditConfig_4.CName = "参数3"
            EditConfig_5.CName = "参数4"
            EditConfig_6.CName = "参数5"
            EditConfig_7.CName = "参数6"
            EditConfig_8.CName = "参数7"
            EditConfig_9.CName = "参数8"
            EditConfig_10.CName = "参数9"
            EditConfig_11.CName = "参数10"
            EditConfig_12.CName = "参数11"
            EditConfig_13.CName = "参数12"
            EditConfig_14.CName = "参数13"
            EditConfig_15.CName = "参数14"
            EditConfig_16.CName = "参数15"
            EditConfig_17.CName = "参数16"
            EditConfig_18.CName = "参数17"
            EditConfig_19.CName = "参数18"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "延時設置"
            EditConfig_1.CName = "參數0"
            EditConfig_2.CName = "參數1"
            EditConfig_3.CName = "參數2"
            EditConfig_4.CName = "參數3"
            EditConfig_5.CName = "參數4"
            EditConfig_6.CName = "參數5"
            EditConfig_7.CName = "參數6"
            EditConfig_8.CName = "參數7"
            EditConfig_9.CName = "參數8"
            EditConfig_10.CName = "參數9"
            EditConfig_11.CName = "參數10"
            EditConfig_12.CName = "參數11"
            EditConfig_13.CName = "參數12"
            EditConfig_14.CName = "參數13"
            EditConfig_15.CName = "參數14"
            EditConfig_16.CName = "參數15"
            EditConfig_17.CName = "參數16"
            EditConfig_18.CName = "參數17"
            EditConfig_19.CName = "參數18"
        Else
            GroupBox1.Text = "Timer Set"
            EditConfig_1.CName = "Setting 0"
            EditConfig_2.CName = "Setting 1"
            EditConfig_3.CName = "Setting 2"
            EditConfig_4.CName = "Setting 3"
            EditConfig_5.CName = "Setting 4"
            EditConfig_6.CName = "Setting 5"
            EditConfig_7.CName = "Setting 6"
            EditConfig_8.CName = "Setting 7"
            EditConfig_9.CName = "Setting 8"
            EditConfig_10.CName = "Setting 9"
            EditConfig_11.CName = "Setting 10"
            EditConfig_12.CName = "Setting 11"
            EditConfig_13.CName = "Setting 12"
            EditConfig_14.CName = "Setting 13"
            EditConfig_15.CName = "Setting 14"
            EditConfig_16.CName = "Setting 15"
            EditConfig_17.CName = "Setting 16"
            EditConfig_18.CName = "Setting 17"
            EditConfig_19.CName = "Setting 18"
        End If
    End Sub

End Class
