' Cloud page behind the "Yun" node: the cloud password Module 40.
Public Class Frm_Cat

    Private Sub Frm_Cat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Cat_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Cat_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_ACC5100.BigConfig_Module.ConfigList(40).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If Define_ACC5100.BigConfig_Module.ConfigList(40).IndataValue <> EditConfig_1.CValue Then IFWriteYunPassword = True
            Define_ACC5100.BigConfig_Module.ConfigList(40).IndataValue = EditConfig_1.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "云设置"
            EditConfig_1.CName = "云密码"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "雲設置"
            EditConfig_1.CName = "雲密碼"
        Else
            LblTitle.Text = "Cloud"
            EditConfig_1.CName = "Cloud Password"
        End If
    End Sub
End Class
