Imports NorleNix.Common

Public Class Frm_StateDelay

    Private Sub Frm_StateDelay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_StateDelay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_StateDelay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Timer.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Timer.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_Timer.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_Timer.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_Timer.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_Timer.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_Timer.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_Timer.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_Timer.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_Timer.ConfigList(9).IndataValue
            EditConfig_11.CValue = BigConfig_Timer.ConfigList(10).IndataValue
            EditConfig_12.CValue = BigConfig_Timer.ConfigList(11).IndataValue
            EditConfig_13.CValue = BigConfig_Timer.ConfigList(12).IndataValue
            EditConfig_14.CValue = BigConfig_Timer.ConfigList(13).IndataValue
            EditConfig_15.CValue = BigConfig_Timer.ConfigList(14).IndataValue
            EditConfig_16.CValue = BigConfig_Timer.ConfigList(15).IndataValue
            EditConfig_17.CValue = BigConfig_Timer.ConfigList(16).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Timer.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_Timer.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_Timer.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_Timer.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_Timer.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_Timer.ConfigList(5).IndataValue = EditConfig_6.CValue
            BigConfig_Timer.ConfigList(6).IndataValue = EditConfig_7.CValue
            BigConfig_Timer.ConfigList(7).IndataValue = EditConfig_8.CValue
            BigConfig_Timer.ConfigList(8).IndataValue = EditConfig_9.CValue
            BigConfig_Timer.ConfigList(9).IndataValue = EditConfig_10.CValue
            BigConfig_Timer.ConfigList(10).IndataValue = EditConfig_11.CValue
            BigConfig_Timer.ConfigList(11).IndataValue = EditConfig_12.CValue
            BigConfig_Timer.ConfigList(12).IndataValue = EditConfig_13.CValue
            BigConfig_Timer.ConfigList(13).IndataValue = EditConfig_14.CValue
            BigConfig_Timer.ConfigList(14).IndataValue = EditConfig_15.CValue
            BigConfig_Timer.ConfigList(15).IndataValue = EditConfig_16.CValue
            BigConfig_Timer.ConfigList(16).IndataValue = EditConfig_17.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "延时设置"
            EditConfig_1.CName = "延时参数0"
            EditConfig_2.CName = "延时参数1"
            EditConfig_3.CName = "延时参数2"
            EditConfig_4.CName = "延时参数3"
            EditConfig_5.CName = "延时参数4"
            EditConfig_6.CName = "延时参数5"
            EditConfig_7.CName = "延时参数6"
            EditConfig_8.CName = "延时参数7"
            EditConfig_9.CName = "延时参数8"
            EditConfig_10.CName = "延时参数9"
            EditConfig_11.CName = "延时参数10"
            EditConfig_12.CName = "延时参数11"
            EditConfig_13.CName = "延时参数12"
            EditConfig_14.CName = "延时参数13"
            EditConfig_15.CName = "延时参数14"
            EditConfig_16.CName = "延时参数15"
            EditConfig_17.CName = "延时参数16"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "延時設置"
            EditConfig_1.CName = "延時參數0"
            EditConfig_2.CName = "延時參數1"
            EditConfig_3.CName = "延時參數2"
            EditConfig_4.CName = "延時參數3"
            EditConfig_5.CName = "延時參數4"
            EditConfig_6.CName = "延時參數5"
            EditConfig_7.CName = "延時參數6"
            EditConfig_8.CName = "延時參數7"
            EditConfig_9.CName = "延時參數8"
            EditConfig_10.CName = "延時參數9"
            EditConfig_11.CName = "延時參數10"
            EditConfig_12.CName = "延時參數11"
            EditConfig_13.CName = "延時參數12"
            EditConfig_14.CName = "延時參數13"
            EditConfig_15.CName = "延時參數14"
            EditConfig_16.CName = "延時參數15"
            EditConfig_17.CName = "延時參數16"
        Else
            GroupBox1.Text = "Timers"
            EditConfig_1.CName = "Timer Parameter 0"
            EditConfig_2.CName = "Timer Parameter 1"
            EditConfig_3.CName = "Timer Parameter 2"
            EditConfig_4.CName = "Timer Parameter 3"
            EditConfig_5.CName = "Timer Parameter 4"
            EditConfig_6.CName = "Timer Parameter 5"
            EditConfig_7.CName = "Timer Parameter 6"
            EditConfig_8.CName = "Timer Parameter 7"
            EditConfig_9.CName = "Timer Parameter 8"
            EditConfig_10.CName = "Timer Parameter 9"
            EditConfig_11.CName = "Timer Parameter 10"
            EditConfig_12.CName = "Timer Parameter 11"
            EditConfig_13.CName = "Timer Parameter 12"
            EditConfig_14.CName = "Timer Parameter 13"
            EditConfig_15.CName = "Timer Parameter 14"
            EditConfig_16.CName = "Timer Parameter 15"
            EditConfig_17.CName = "Timer Parameter 16"
        End If
    End Sub
End Class
