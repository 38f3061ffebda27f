' Timer page: the 16 Timer registers, one field each.
Public Class Frm_StateDelay

    Private Sub Frm_StateDelay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_StateDelay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_StateDelay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(0).IndataValue
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(1).IndataValue
            EditConfig_3.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(2).IndataValue
            EditConfig_4.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(3).IndataValue
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(4).IndataValue
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(5).IndataValue
            EditConfig_7.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(6).IndataValue
            EditConfig_8.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(7).IndataValue
            EditConfig_9.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(8).IndataValue
            EditConfig_10.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(9).IndataValue
            EditConfig_11.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(10).IndataValue
            EditConfig_12.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(11).IndataValue
            EditConfig_13.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(12).IndataValue
            EditConfig_14.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(13).IndataValue
            EditConfig_15.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(14).IndataValue
            EditConfig_16.CValue = Define_ACC5100.BigConfig_Timer.ConfigList(15).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC5100.BigConfig_Timer.ConfigList(0).IndataValue = EditConfig_1.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(1).IndataValue = EditConfig_2.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(2).IndataValue = EditConfig_3.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(3).IndataValue = EditConfig_4.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(4).IndataValue = EditConfig_5.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(5).IndataValue = EditConfig_6.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(6).IndataValue = EditConfig_7.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(7).IndataValue = EditConfig_8.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(8).IndataValue = EditConfig_9.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(9).IndataValue = EditConfig_10.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(10).IndataValue = EditConfig_11.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(11).IndataValue = EditConfig_12.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(12).IndataValue = EditConfig_13.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(13).IndataValue = EditConfig_14.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(14).IndataValue = EditConfig_15.CValue
            Define_ACC5100.BigConfig_Timer.ConfigList(15).IndataValue = EditConfig_16.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "定时器设置"
            EditConfig_1.CName = "起动延时"
            EditConfig_2.CName = "停机延时"
            EditConfig_3.CName = "预热延时"
            EditConfig_4.CName = "起动时间"
            EditConfig_5.CName = "起动间隔时间"
            EditConfig_6.CName = "安全延时"
            EditConfig_7.CName = "开机怠速延时"
            EditConfig_8.CName = "高速暖机时间"
            EditConfig_9.CName = "等待带载延时"
            EditConfig_10.CName = "卸载延时"
            EditConfig_11.CName = "高速散热时间"
            EditConfig_12.CName = "停机怠速时间"
            EditConfig_13.CName = "得电停机时间"
            EditConfig_14.CName = "等待停稳时间"
            EditConfig_15.CName = "定时器14"
            EditConfig_16.CName = "定时器15"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "定時器設置"
            EditConfig_1.CName = "起動延時"
            EditConfig_2.CName = "停機延時"
            EditConfig_3.CName = "預熱延時"
            EditConfig_4.CName = "起動時間"
            EditConfig_5.CName = "起動間隔時間"
            EditConfig_6.CName = "安全延時"
            EditConfig_7.CName = "開機怠速延時"
            EditConfig_8.CName = "高速暖機時間"
            EditConfig_9.CName = "等待帶載延時"
            EditConfig_10.CName = "卸載延時"
            EditConfig_11.CName = "高速散熱時間"
            EditConfig_12.CName = "停機怠速時間"
            EditConfig_13.CName = "得電停機時間"
            EditConfig_14.CName = "等待停穩時間"
            EditConfig_15.CName = "定時器14"
            EditConfig_16.CName = "定時器15"
        Else
            LblTitle.Text = "Timers"
            EditConfig_1.CName = "Start Delay"
            EditConfig_2.CName = "Stop Delay"
            EditConfig_3.CName = "Preheat Delay"
            EditConfig_4.CName = "Cranking Time"
            EditConfig_5.CName = "Crank Rest Time"
            EditConfig_6.CName = "Safety On Delay"
            EditConfig_7.CName = "Start Idle Time"
            EditConfig_8.CName = "Warming Up Time"
            EditConfig_9.CName = "Wait Load Delay"
            EditConfig_10.CName = "Unload Delay"
            EditConfig_11.CName = "Cooling Time"
            EditConfig_12.CName = "Stop Idle Time"
            EditConfig_13.CName = "ETS Solenoid Hold"
            EditConfig_14.CName = "Fail To Stop Delay"
            EditConfig_15.CName = "Timer 14"
            EditConfig_16.CName = "Timer 15"
        End If
    End Sub
End Class
