Imports NorleNix

Public Class Frm_Volt

    Private Sub Frm_Volt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(17).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(18).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(19).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(20).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(21).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(22).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(23).IndataValue
            EditConfig_8.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(24).IndataValue
            EditConfig_9.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(25).IndataValue
            EditConfig_10.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(26).IndataValue
            EditConfig_11.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(27).IndataValue
            EditConfig_12.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(28).IndataValue
            EditConfig_13.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(29).IndataValue
            EditConfig_14.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(30).IndataValue
            EditConfig_15.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(31).IndataValue
            EditConfig_16.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(32).IndataValue
            EditConfig_17.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(33).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Engine.ConfigList(17).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(18).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(19).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(20).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(21).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(22).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(23).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(24).IndataValue = EditConfig_8.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(25).IndataValue = EditConfig_9.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(26).IndataValue = EditConfig_10.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(27).IndataValue = EditConfig_11.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(28).IndataValue = EditConfig_12.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(29).IndataValue = EditConfig_13.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(30).IndataValue = EditConfig_14.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(31).IndataValue = EditConfig_15.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(32).IndataValue = EditConfig_16.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(33).IndataValue = EditConfig_17.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "电池电压设置"
            EditConfig_1.CName = "参数17"
            EditConfig_2.CName = "参数18"
            EditConfig_3.CName = "参数19"
            EditConfig_4.CName = "参数20"
            EditConfig_5.CName = "参数21"
            EditConfig_6.CName = "参数22"
            EditConfig_7.CName = "参数23"
            EditConfig_8.CName = "参数24"
            EditConfig_9.CName = "参数25"
            EditConfig_10.CName = "参数26"
            EditConfig_11.CName = "参数27"
            EditConfig_12.CName = "参数28"
            EditConfig_13.CName = "参数29"
            EditConfig_14.CName = "参数30"
            EditConfig_15.CName = "参数31"
            EditConfig_16.CName = "参数32"
            EditConfig_17.CName = "参数33"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "電池電壓設置"
            EditConfig_1.CName = "參數17"
            EditConfig_2.CName = "參數18"
            EditConfig_3.CName = "參數19"
            EditConfig_4.CName = "參數20"
            EditConfig_5.CName = "參數21"
            EditConfig_6.CName = "參數22"
            EditConfig_7.CName = "參數23"
            EditConfig_8.CName = "參數24"
            EditConfig_9.CName = "參數25"
            EditConfig_10.CName = "參數26"
            EditConfig_11.CName = "參數27"
            EditConfig_12.CName = "參數28"
            EditConfig_13.CName = "參數29"
            EditConfig_14.CName = "參數30"
            EditConfig_15.CName = "參數31"
            EditConfig_16.CName = "參數32"
            EditConfig_17.CName = "參數33"
        Else
            GroupBox1.Text = "Battery Voltage Set"
            EditConfig_1.CName = "Setting 17"
            EditConfig_2.CName = "Setting 18"
            EditConfig_3.CName = "Setting 19"
            EditConfig_4.CName = "Setting 20"
            EditConfig_5.CName = "Setting 21"
            EditConfig_6.CName = "Setting 22"
            EditConfig_7.CName = "Setting 23"
            EditConfig_8.CName = "Setting 24"
            EditConfig_9.CName = "Setting 25"
            EditConfig_10.CName = "Setting 26"
            EditConfig_11.CName = "Setting 27"
            EditConfig_12.CName = "Setting 28"
            EditConfig_13.CName = "Setting 29"
            EditConfig_14.CName = "Setting 30"
            EditConfig_15.CName = "Setting 31"
            EditConfig_16.CName = "Setting 32"
            EditConfig_17.CName = "Setting 33"
        End If
    End Sub

End Class
