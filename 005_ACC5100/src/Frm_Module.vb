' Module page: passwords Module 3/9/10/40/42 (a changed one sets its IFWrite...Password flag, so Write configuration sends it), other-language select Module 2, description Module 14-33.
Public Class Frm_Module

    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.Language_C, ParaSet_ACC5100.Language_TW, ParaSet_ACC5100.Language_E)
        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Module_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = IIf(Define_ACC5100.BigConfig_Module.ConfigList(2).IndataValue < ComboBox1.Items.Count, Define_ACC5100.BigConfig_Module.ConfigList(2).IndataValue, -1)
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Module.ConfigList(3).IndataValue
            EditConfig_3.CValue = Define_ACC5100.BigConfig_Module.ConfigList(9).IndataValue
            EditConfig_4.CValue = Define_ACC5100.BigConfig_Module.ConfigList(10).IndataValue
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Module.ConfigList(40).IndataValue
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Module.ConfigList(42).IndataValue
            TextBox7.Text = stringFromConfig(Define_ACC5100.BigConfig_Module, 14, 20, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Module.ConfigList(2).IndataValue = ComboBox1.SelectedIndex
            If Define_ACC5100.BigConfig_Module.ConfigList(3).IndataValue <> EditConfig_2.CValue Then IFWriteContrPassword = True
            Define_ACC5100.BigConfig_Module.ConfigList(3).IndataValue = EditConfig_2.CValue
            If Define_ACC5100.BigConfig_Module.ConfigList(9).IndataValue <> EditConfig_3.CValue Then IFWriteMaintancePassword = True
            Define_ACC5100.BigConfig_Module.ConfigList(9).IndataValue = EditConfig_3.CValue
            If Define_ACC5100.BigConfig_Module.ConfigList(10).IndataValue <> EditConfig_4.CValue Then IFWriteUserPassword = True
            Define_ACC5100.BigConfig_Module.ConfigList(10).IndataValue = EditConfig_4.CValue
            If Define_ACC5100.BigConfig_Module.ConfigList(40).IndataValue <> EditConfig_5.CValue Then IFWriteYunPassword = True
            Define_ACC5100.BigConfig_Module.ConfigList(40).IndataValue = EditConfig_5.CValue
            If Define_ACC5100.BigConfig_Module.ConfigList(42).IndataValue <> EditConfig_6.CValue Then IFWriteLockPassword = True
            Define_ACC5100.BigConfig_Module.ConfigList(42).IndataValue = EditConfig_6.CValue
            string2Config(TextBox7.Text, Define_ACC5100.BigConfig_Module, 14, 20)
            Call Get_Config_string()
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "模块设置"
            Label1.Text = "其它语言选择"
            EditConfig_2.CName = "控制器密码"
            EditConfig_3.CName = "维护密码"
            EditConfig_4.CName = "用户密码"
            EditConfig_5.CName = "云密码"
            EditConfig_6.CName = "锁机密码"
            Label7.Text = "控制器描述"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "模塊設置"
            Label1.Text = "其它語言選擇"
            EditConfig_2.CName = "控制器密碼"
            EditConfig_3.CName = "維護密碼"
            EditConfig_4.CName = "用戶密碼"
            EditConfig_5.CName = "雲密碼"
            EditConfig_6.CName = "鎖機密碼"
            Label7.Text = "控制器描述"
        Else
            LblTitle.Text = "Module"
            Label1.Text = "Other Language"
            EditConfig_2.CName = "Module Password"
            EditConfig_3.CName = "Maintenance Password"
            EditConfig_4.CName = "User Password"
            EditConfig_5.CName = "Cloud Password"
            EditConfig_6.CName = "Lock Password"
            Label7.Text = "Module Description"
        End If
    End Sub
End Class
