Imports NorleNix

Public Class Frm_Alt

    Private Sub Frm_Alt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Alt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Alt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 0).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 1).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 2).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 3).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 4).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 5).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 6).IndataValue
            EditConfig_8.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 7).IndataValue
            EditConfig_9.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 8).IndataValue
            EditConfig_10.CValue = Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 9).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 0).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 1).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 2).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 3).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 4).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 5).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 6).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 7).IndataValue = EditConfig_8.CValue
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 8).IndataValue = EditConfig_9.CValue
            Define_ACC7100.BigConfig_Optional.ConfigList(10 * CInt(Me.Tag) + 9).IndataValue = EditConfig_10.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "备用配置"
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
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "備用配置"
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
        Else
            GroupBox1.Text = "Alternative Config"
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
        End If
    End Sub

End Class
