Imports NorleNix

Public Class ECUinfoDisplay

    Private Sub ECUinfoDisplay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub ECUinfoDisplay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub ECUinfoDisplay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(49).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(50).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(51).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(52).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(53).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(54).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(55).IndataValue
            EditConfig_8.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(56).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Engine.ConfigList(49).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(50).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(51).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(52).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(53).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(54).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(55).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(56).IndataValue = EditConfig_8.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "ECU信息显示设置"
            EditConfig_1.CName = "参数49"
            EditConfig_2.CName = "参数50"
            EditConfig_3.CName = "参数51"
            EditConfig_4.CName = "参数52"
            EditConfig_5.CName = "参数53"
            EditConfig_6.CName = "参数54"
            EditConfig_7.CName = "参数55"
            EditConfig_8.CName = "参数56"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "ECU信息顯示設置"
            EditConfig_1.CName = "參數49"
            EditConfig_2.CName = "參數50"
            EditConfig_3.CName = "參數51"
            EditConfig_4.CName = "參數52"
            EditConfig_5.CName = "參數53"
            EditConfig_6.CName = "參數54"
            EditConfig_7.CName = "參數55"
            EditConfig_8.CName = "參數56"
        Else
            GroupBox1.Text = "ECU Info Display Set"
            EditConfig_1.CName = "Setting 49"
            EditConfig_2.CName = "Setting 50"
            EditConfig_3.CName = "Setting 51"
            EditConfig_4.CName = "Setting 52"
            EditConfig_5.CName = "Setting 53"
            EditConfig_6.CName = "Setting 54"
            EditConfig_7.CName = "Setting 55"
            EditConfig_8.CName = "Setting 56"
        End If
    End Sub

End Class
