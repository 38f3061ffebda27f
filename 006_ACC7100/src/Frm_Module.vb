Imports NorleNix

Public Class Frm_Module

    Private Sub Frm_Module_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.Language_C, ParaSet_ACC7100.Language_TW, ParaSet_ACC7100.Language_E)
        Common_ACC7100.AddComboItem(ComboBox2, ParaSet_ACC7100.LockOption_C, ParaSet_ACC7100.LockOption_TW, ParaSet_ACC7100.LockOption_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Module_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Module.ConfigList(0).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Module.ConfigList(1).IndataValue
            If Define_ACC7100.BigConfig_Module.ConfigList(2).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Module.ConfigList(2).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Module.ConfigList(3).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Module.ConfigList(4).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Module.ConfigList(5).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Module.ConfigList(6).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Module.ConfigList(7).IndataValue
            EditConfig_8.CValue = Define_ACC7100.BigConfig_Module.ConfigList(9).IndataValue
            EditConfig_9.CValue = Define_ACC7100.BigConfig_Module.ConfigList(10).IndataValue
            If Define_ACC7100.BigConfig_Module.ConfigList(11).IndataValue < ComboBox2.Items.Count Then ComboBox2.SelectedIndex = Define_ACC7100.BigConfig_Module.ConfigList(11).IndataValue
            EditConfig_10.CValue = Define_ACC7100.BigConfig_Module.ConfigList(12).IndataValue
            EditConfig_11.CValue = Define_ACC7100.BigConfig_Module.ConfigList(13).IndataValue
            EditConfig_12.CValue = Define_ACC7100.BigConfig_Module.ConfigList(17).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Module.ConfigList(0).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Module.ConfigList(1).IndataValue = EditConfig_2.CValue
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Module.ConfigList(2).IndataValue = ComboBox1.SelectedIndex
            Define_ACC7100.BigConfig_Module.ConfigList(3).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Module.ConfigList(4).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Module.ConfigList(5).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Module.ConfigList(6).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Module.ConfigList(7).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Module.ConfigList(9).IndataValue = EditConfig_8.CValue
            Define_ACC7100.BigConfig_Module.ConfigList(10).IndataValue = EditConfig_9.CValue
            If ComboBox2.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Module.ConfigList(11).IndataValue = ComboBox2.SelectedIndex
            Define_ACC7100.BigConfig_Module.ConfigList(12).IndataValue = EditConfig_10.CValue
            Define_ACC7100.BigConfig_Module.ConfigList(13).IndataValue = EditConfig_11.CValue
            Define_ACC7100.BigConfig_Module.ConfigList(17).IndataValue = EditConfig_12.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "模块设置"
            EditConfig_1.CName = "参数0"
            EditConfig_2.CName = "参数1"
            Label1.Text = "语言"
            EditConfig_3.CName = "管理员密码"
            EditConfig_4.CName = "参数4"
            EditConfig_5.CName = "参数5"
            EditConfig_6.CName = "参数6"
            EditConfig_7.CName = "参数7"
            EditConfig_8.CName = "参数9"
            EditConfig_9.CName = "锁定密码"
            Label2.Text = "锁定方式"
            EditConfig_10.CName = "参数12"
            EditConfig_11.CName = "参数13"
            EditConfig_12.CName = "参数17"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "模塊設置"
            EditConfig_1.CName = "參數0"
            EditConfig_2.CName = "參數1"
            Label1.Text = "語言"
            EditConfig_3.CName = "管理員密碼"
            EditConfig_4.CName = "參數4"
            EditConfig_5.CName = "參數5"
            EditConfig_6.CName = "參數6"
            EditConfig_7.CName = "參數7"
            EditConfig_8.CName = "參數9"
            EditConfig_9.CName = "鎖定密碼"
            Label2.Text = "鎖定方式"
            EditConfig_10.CName = "參數12"
            EditConfig_11.CName = "參數13"
            EditConfig_12.CName = "參數17"
        Else
            GroupBox1.Text = "Module Set"
            EditConfig_1.CName = "Setting 0"
            EditConfig_2.CName = "Setting 1"
            Label1.Text = "Language"
            EditConfig_3.CName = "Admin Password"
            EditConfig_4.CName = "Setting 4"
            EditConfig_5.CName = "Setting 5"
            EditConfig_6.CName = "Setting 6"
            EditConfig_7.CName = "Setting 7"
            EditConfig_8.CName = "Setting 9"
            EditConfig_9.CName = "Lock Password"
            Label2.Text = "Lock Mode"
            EditConfig_10.CName = "Setting 12"
            EditConfig_11.CName = "Setting 13"
            EditConfig_12.CName = "Setting 17"
        End If
    End Sub

    Private Sub EditConfig_3_CValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_3.CValueChange
        If Not Reading Then Define_ACC7100.IFWriteContrPassword = True
    End Sub
End Class
