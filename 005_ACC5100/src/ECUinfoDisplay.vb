' ECU info display page: Engine 48 enable, Engine 49/50 item bit masks.
Public Class ECUinfoDisplay

    Private Sub ECUinfoDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub ECUinfoDisplay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub ECUinfoDisplay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            CheckBox1.Checked = (Define_ACC5100.BigConfig_Engine.ConfigList(48).IndataValue = 1)
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(49).IndataValue
            EditConfig_3.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(50).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC5100.BigConfig_Engine.ConfigList(48).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            Define_ACC5100.BigConfig_Engine.ConfigList(49).IndataValue = EditConfig_2.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(50).IndataValue = EditConfig_3.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "ECU信息显示设置"
            Label1.Text = "ECU信息显示使能"
            EditConfig_2.CName = "显示项目1"
            EditConfig_3.CName = "显示项目2"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "ECU信息顯示設置"
            Label1.Text = "ECU信息顯示使能"
            EditConfig_2.CName = "顯示項目1"
            EditConfig_3.CName = "顯示項目2"
        Else
            LblTitle.Text = "ECU Info Display"
            Label1.Text = "ECU Info Display Enable"
            EditConfig_2.CName = "Display Items 1"
            EditConfig_3.CName = "Display Items 2"
        End If
    End Sub
End Class
