Imports NorleNix.Common

Public Class Frm_Volt

    Private Sub Frm_Volt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Engine.ConfigList(5).IndataValue
            EditConfig_2.CValue = BigConfig_Engine.ConfigList(6).IndataValue
            EditConfig_3.CValue = BigConfig_Engine.ConfigList(7).IndataValue
            EditConfig_4.CValue = BigConfig_Engine.ConfigList(8).IndataValue
            EditConfig_5.CValue = BigConfig_Engine.ConfigList(9).IndataValue
            EditConfig_6.CValue = BigConfig_Engine.ConfigList(10).IndataValue
            EditConfig_7.CValue = BigConfig_Engine.ConfigList(11).IndataValue
            EditConfig_8.CValue = BigConfig_Engine.ConfigList(12).IndataValue
            EditConfig_9.CValue = BigConfig_Engine.ConfigList(13).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Engine.ConfigList(5).IndataValue = EditConfig_1.CValue
            BigConfig_Engine.ConfigList(6).IndataValue = EditConfig_2.CValue
            BigConfig_Engine.ConfigList(7).IndataValue = EditConfig_3.CValue
            BigConfig_Engine.ConfigList(8).IndataValue = EditConfig_4.CValue
            BigConfig_Engine.ConfigList(9).IndataValue = EditConfig_5.CValue
            BigConfig_Engine.ConfigList(10).IndataValue = EditConfig_6.CValue
            BigConfig_Engine.ConfigList(11).IndataValue = EditConfig_7.CValue
            BigConfig_Engine.ConfigList(12).IndataValue = EditConfig_8.CValue
            BigConfig_Engine.ConfigList(13).IndataValue = EditConfig_9.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "发动机电池电压"
            EditConfig_1.CName = "发动机参数5"
            EditConfig_2.CName = "发动机参数6"
            EditConfig_3.CName = "发动机参数7"
            EditConfig_4.CName = "发动机参数8"
            EditConfig_5.CName = "发动机参数9"
            EditConfig_6.CName = "发动机参数10"
            EditConfig_7.CName = "发动机参数11"
            EditConfig_8.CName = "发动机参数12"
            EditConfig_9.CName = "发动机参数13"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "發動機電池電壓"
            EditConfig_1.CName = "發動機參數5"
            EditConfig_2.CName = "發動機參數6"
            EditConfig_3.CName = "發動機參數7"
            EditConfig_4.CName = "發動機參數8"
            EditConfig_5.CName = "發動機參數9"
            EditConfig_6.CName = "發動機參數10"
            EditConfig_7.CName = "發動機參數11"
            EditConfig_8.CName = "發動機參數12"
            EditConfig_9.CName = "發動機參數13"
        Else
            GroupBox1.Text = "Engine Battery Voltage"
            EditConfig_1.CName = "Engine Parameter 5"
            EditConfig_2.CName = "Engine Parameter 6"
            EditConfig_3.CName = "Engine Parameter 7"
            EditConfig_4.CName = "Engine Parameter 8"
            EditConfig_5.CName = "Engine Parameter 9"
            EditConfig_6.CName = "Engine Parameter 10"
            EditConfig_7.CName = "Engine Parameter 11"
            EditConfig_8.CName = "Engine Parameter 12"
            EditConfig_9.CName = "Engine Parameter 13"
        End If
    End Sub
End Class
