' Engine speed page: Engine 5-16.
Public Class Frm_Engine_Speed

    Private Sub Frm_Engine_Speed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Engine_Speed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Engine_Speed_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(5).IndataValue
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(6).IndataValue
            EditConfig_3.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(7).IndataValue
            EditConfig_4.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(8).IndataValue
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(9).IndataValue
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(10).IndataValue
            EditConfig_7.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(11).IndataValue
            EditConfig_8.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(12).IndataValue
            EditConfig_9.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(13).IndataValue
            EditConfig_10.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(14).IndataValue
            EditConfig_11.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(15).IndataValue
            EditConfig_12.CValue = Define_ACC5100.BigConfig_Engine.ConfigList(16).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC5100.BigConfig_Engine.ConfigList(5).IndataValue = EditConfig_1.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(6).IndataValue = EditConfig_2.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(7).IndataValue = EditConfig_3.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(8).IndataValue = EditConfig_4.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(9).IndataValue = EditConfig_5.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(10).IndataValue = EditConfig_6.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(11).IndataValue = EditConfig_7.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(12).IndataValue = EditConfig_8.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(13).IndataValue = EditConfig_9.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(14).IndataValue = EditConfig_10.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(15).IndataValue = EditConfig_11.CValue
            Define_ACC5100.BigConfig_Engine.ConfigList(16).IndataValue = EditConfig_12.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "发动机转速"
            EditConfig_1.CName = "超速停机值"
            EditConfig_2.CName = "超速停机延时"
            EditConfig_3.CName = "超速警告值"
            EditConfig_4.CName = "欠速停机值"
            EditConfig_5.CName = "欠速停机延时"
            EditConfig_6.CName = "欠速警告值"
            EditConfig_7.CName = "转速丢失延时"
            EditConfig_8.CName = "超速使能"
            EditConfig_9.CName = "超速返回值"
            EditConfig_10.CName = "欠速返回值"
            EditConfig_11.CName = "欠速使能"
            EditConfig_12.CName = "转速警告延时"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "發動機轉速"
            EditConfig_1.CName = "超速停機值"
            EditConfig_2.CName = "超速停機延時"
            EditConfig_3.CName = "超速警告值"
            EditConfig_4.CName = "欠速停機值"
            EditConfig_5.CName = "欠速停機延時"
            EditConfig_6.CName = "欠速警告值"
            EditConfig_7.CName = "轉速丢失延時"
            EditConfig_8.CName = "超速使能"
            EditConfig_9.CName = "超速返回值"
            EditConfig_10.CName = "欠速返回值"
            EditConfig_11.CName = "欠速使能"
            EditConfig_12.CName = "轉速警告延時"
        Else
            LblTitle.Text = "Engine Speed"
            EditConfig_1.CName = "Over Speed Shutdown"
            EditConfig_2.CName = "Over Speed Shutdown Delay"
            EditConfig_3.CName = "Over Speed Warn"
            EditConfig_4.CName = "Under Speed Shutdown"
            EditConfig_5.CName = "Under Speed Shutdown Delay"
            EditConfig_6.CName = "Under Speed Warn"
            EditConfig_7.CName = "Loss Of Speed Delay"
            EditConfig_8.CName = "Over Speed Enable"
            EditConfig_9.CName = "Over Speed Return"
            EditConfig_10.CName = "Under Speed Return"
            EditConfig_11.CName = "Under Speed Enable"
            EditConfig_12.CName = "Speed Warn Delay"
        End If
    End Sub
End Class
