Imports NorleNix.Common
Public Class Frm_Module

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Module_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Module.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Module.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_Module.ConfigList(2).IndataValue
            CheckBox1.Checked = IFWriteContrPassword
            EditConfig_4.CValue = BigConfig_Module.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_Module.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_Module.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_Module.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_Module.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_Module.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_Module.ConfigList(10).IndataValue
            EditConfig_11.CValue = BigConfig_Module.ConfigList(11).IndataValue
            EditConfig_12.CValue = BigConfig_Module.ConfigList(12).IndataValue
            EditConfig_13.CValue = BigConfig_Module.ConfigList(13).IndataValue
            EditConfig_14.CValue = BigConfig_Module.ConfigList(14).IndataValue
            EditConfig_15.CValue = BigConfig_Module.ConfigList(15).IndataValue
            EditConfig_16.CValue = BigConfig_Module.ConfigList(16).IndataValue
            EditConfig_17.CValue = BigConfig_Module.ConfigList(17).IndataValue
            EditConfig_18.CValue = BigConfig_Module.ConfigList(20).IndataValue
            EditConfig_19.CValue = BigConfig_Module.ConfigList(21).IndataValue
            EditConfig_20.CValue = BigConfig_Module.ConfigList(22).IndataValue
            EditConfig_21.CValue = BigConfig_Module.ConfigList(23).IndataValue
            TextBox1.Text = Config_string.蓝牙名称
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Module.ConfigList(0).IndataValue = EditConfig_1.CValue
        BigConfig_Module.ConfigList(1).IndataValue = EditConfig_2.CValue
        BigConfig_Module.ConfigList(2).IndataValue = EditConfig_3.CValue
        IFWriteContrPassword = CheckBox1.Checked
        BigConfig_Module.ConfigList(3).IndataValue = EditConfig_4.CValue
        BigConfig_Module.ConfigList(4).IndataValue = EditConfig_5.CValue
        BigConfig_Module.ConfigList(5).IndataValue = EditConfig_6.CValue
        BigConfig_Module.ConfigList(6).IndataValue = EditConfig_7.CValue
        BigConfig_Module.ConfigList(7).IndataValue = EditConfig_8.CValue
        BigConfig_Module.ConfigList(8).IndataValue = EditConfig_9.CValue
        BigConfig_Module.ConfigList(10).IndataValue = EditConfig_10.CValue
        BigConfig_Module.ConfigList(11).IndataValue = EditConfig_11.CValue
        BigConfig_Module.ConfigList(12).IndataValue = EditConfig_12.CValue
        BigConfig_Module.ConfigList(13).IndataValue = EditConfig_13.CValue
        BigConfig_Module.ConfigList(14).IndataValue = EditConfig_14.CValue
        BigConfig_Module.ConfigList(15).IndataValue = EditConfig_15.CValue
        BigConfig_Module.ConfigList(16).IndataValue = EditConfig_16.CValue
        BigConfig_Module.ConfigList(17).IndataValue = EditConfig_17.CValue
        BigConfig_Module.ConfigList(20).IndataValue = EditConfig_18.CValue
        BigConfig_Module.ConfigList(21).IndataValue = EditConfig_19.CValue
        BigConfig_Module.ConfigList(22).IndataValue = EditConfig_20.CValue
        BigConfig_Module.ConfigList(23).IndataValue = EditConfig_21.CValue
        Config_string.蓝牙名称 = TextBox1.Text : RWWords_ACC1700.string_Conversion_A(TextBox1.Text, BigConfig_Module, 30, True)
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "模块设置"
            Me.EditConfig_1.CName = "配置主机"
            Me.EditConfig_2.CName = "模块参数1"
            Me.EditConfig_3.CName = "主机型号"
            Me.CheckBox1.Text = "修改模块密码"
            Me.EditConfig_4.CName = "模块密码"
            Me.EditConfig_5.CName = "模块参数4"
            Me.EditConfig_6.CName = "模块参数5"
            Me.EditConfig_7.CName = "模块参数6"
            Me.EditConfig_8.CName = "模块参数7"
            Me.EditConfig_9.CName = "模块参数8"
            Me.EditConfig_10.CName = "模块参数10"
            Me.EditConfig_11.CName = "模块参数11"
            Me.EditConfig_12.CName = "模块参数12"
            Me.EditConfig_13.CName = "模块参数13"
            Me.EditConfig_14.CName = "模块参数14"
            Me.EditConfig_15.CName = "模块参数15"
            Me.EditConfig_16.CName = "模块参数16"
            Me.EditConfig_17.CName = "模块参数17"
            Me.EditConfig_18.CName = "模块参数20"
            Me.EditConfig_19.CName = "模块参数21"
            Me.EditConfig_20.CName = "模块参数22"
            Me.EditConfig_21.CName = "模块参数23"
            Me.Label1.Text = "蓝牙名称"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "模塊設置"
            Me.EditConfig_1.CName = "配置主機"
            Me.EditConfig_2.CName = "模塊參數1"
            Me.EditConfig_3.CName = "主機型號"
            Me.CheckBox1.Text = "修改模塊密碼"
            Me.EditConfig_4.CName = "模塊密碼"
            Me.EditConfig_5.CName = "模塊參數4"
            Me.EditConfig_6.CName = "模塊參數5"
            Me.EditConfig_7.CName = "模塊參數6"
            Me.EditConfig_8.CName = "模塊參數7"
            Me.EditConfig_9.CName = "模塊參數8"
            Me.EditConfig_10.CName = "模塊參數10"
            Me.EditConfig_11.CName = "模塊參數11"
            Me.EditConfig_12.CName = "模塊參數12"
            Me.EditConfig_13.CName = "模塊參數13"
            Me.EditConfig_14.CName = "模塊參數14"
            Me.EditConfig_15.CName = "模塊參數15"
            Me.EditConfig_16.CName = "模塊參數16"
            Me.EditConfig_17.CName = "模塊參數17"
            Me.EditConfig_18.CName = "模塊參數20"
            Me.EditConfig_19.CName = "模塊參數21"
            Me.EditConfig_20.CName = "模塊參數22"
            Me.EditConfig_21.CName = "模塊參數23"
            Me.Label1.Text = "藍牙名稱"
        Else
            Me.GroupBox1.Text = "Module Settings"
            Me.EditConfig_1.CName = "Host Config"
            Me.EditConfig_2.CName = "Module Setting 1"
            Me.EditConfig_3.CName = "Host Model"
            Me.CheckBox1.Text = "Change Module Password"
            Me.EditConfig_4.CName = "Module Password"
            Me.EditConfig_5.CName = "Module Setting 4"
            Me.EditConfig_6.CName = "Module Setting 5"
            Me.EditConfig_7.CName = "Module Setting 6"
            Me.EditConfig_8.CName = "Module Setting 7"
            Me.EditConfig_9.CName = "Module Setting 8"
            Me.EditConfig_10.CName = "Module Setting 10"
            Me.EditConfig_11.CName = "Module Setting 11"
            Me.EditConfig_12.CName = "Module Setting 12"
            Me.EditConfig_13.CName = "Module Setting 13"
            Me.EditConfig_14.CName = "Module Setting 14"
            Me.EditConfig_15.CName = "Module Setting 15"
            Me.EditConfig_16.CName = "Module Setting 16"
            Me.EditConfig_17.CName = "Module Setting 17"
            Me.EditConfig_18.CName = "Module Setting 20"
            Me.EditConfig_19.CName = "Module Setting 21"
            Me.EditConfig_20.CName = "Module Setting 22"
            Me.EditConfig_21.CName = "Module Setting 23"
            Me.Label1.Text = "Bluetooth Name"
        End If
    End Sub
End Class
