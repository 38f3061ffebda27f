Imports NorleNix

Public Class Frm_AIN8Set

    Private Sub Frm_AIN8Set_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_AIN8Set_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_AIN8Set_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            CheckBox1.Checked = (Define_ACC7100.BigConfig_AIN8.ConfigList(0).IndataValue = 1)
            EditConfig_1.CValue = Define_ACC7100.BigConfig_AIN8.ConfigList(1).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_AIN8.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            Define_ACC7100.BigConfig_AIN8.ConfigList(1).IndataValue = EditConfig_1.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "AIN8扩展模块"
            CheckBox1.Text = "AIN8扩展模块使能"
            EditConfig_1.CName = "参数1"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "AIN8擴展模塊"
            CheckBox1.Text = "AIN8擴展模塊使能"
            EditConfig_1.CName = "參數1"
        Else
            GroupBox1.Text = "AIN8 Expansion"
            CheckBox1.Text = "AIN8 Module Enable"
            EditConfig_1.CName = "Setting 1"
        End If
    End Sub

End Class
