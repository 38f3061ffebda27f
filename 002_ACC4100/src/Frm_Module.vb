Imports NorleNix.Common

Public Class Frm_Module

    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Module_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Module.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Module.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_Module.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_Module.ConfigList(3).IndataValue
            CheckBox1.Checked = Define_ACC4100.IFWriteContrPassword
            EditConfig_5.CValue = BigConfig_Module.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_Module.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_Module.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_Module.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_Module.ConfigList(9).IndataValue
            EditConfig_10.CValue = BigConfig_Module.ConfigList(29).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Module.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_Module.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_Module.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_Module.ConfigList(3).IndataValue = EditConfig_4.CValue
            Define_ACC4100.IFWriteContrPassword = CheckBox1.Checked
            BigConfig_Module.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_Module.ConfigList(5).IndataValue = EditConfig_6.CValue
            BigConfig_Module.ConfigList(6).IndataValue = EditConfig_7.CValue
            BigConfig_Module.ConfigList(7).IndataValue = EditConfig_8.CValue
            BigConfig_Module.ConfigList(9).IndataValue = EditConfig_9.CValue
            BigConfig_Module.ConfigList(29).IndataValue = EditConfig_10.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "模块配置"
            EditConfig_1.CName = "模块参数0"
            EditConfig_2.CName = "模块参数1"
            EditConfig_3.CName = "模块参数2"
            EditConfig_4.CName = "模块密码"
            CheckBox1.Text = "写配置时写入新密码"
            EditConfig_5.CName = "模块参数4"
            EditConfig_6.CName = "模块参数5"
            EditConfig_7.CName = "模块参数6"
            EditConfig_8.CName = "模块参数7"
            EditConfig_9.CName = "模块参数9"
            EditConfig_10.CName = "模块参数29"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "模塊配置"
            EditConfig_1.CName = "模塊參數0"
            EditConfig_2.CName = "模塊參數1"
            EditConfig_3.CName = "模塊參數2"
            EditConfig_4.CName = "模塊密碼"
            CheckBox1.Text = "寫配置時寫入新密碼"
            EditConfig_5.CName = "模塊參數4"
            EditConfig_6.CName = "模塊參數5"
            EditConfig_7.CName = "模塊參數6"
            EditConfig_8.CName = "模塊參數7"
            EditConfig_9.CName = "模塊參數9"
            EditConfig_10.CName = "模塊參數29"
        Else
            GroupBox1.Text = "Module Settings"
            EditConfig_1.CName = "Module Parameter 0"
            EditConfig_2.CName = "Module Parameter 1"
            EditConfig_3.CName = "Module Parameter 2"
            EditConfig_4.CName = "Module Password"
            CheckBox1.Text = "Write the new password with the configuration"
            EditConfig_5.CName = "Module Parameter 4"
            EditConfig_6.CName = "Module Parameter 5"
            EditConfig_7.CName = "Module Parameter 6"
            EditConfig_8.CName = "Module Parameter 7"
            EditConfig_9.CName = "Module Parameter 9"
            EditConfig_10.CName = "Module Parameter 29"
        End If
    End Sub
End Class
