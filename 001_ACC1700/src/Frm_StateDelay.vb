Imports NorleNix.Common
Public Class Frm_StateDelay

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_StateDelay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_StateDelay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_StateDelay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Timer.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Timer.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_Timer.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_Timer.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_Timer.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_Timer.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_Timer.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_Timer.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_Timer.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_Timer.ConfigList(9).IndataValue
            EditConfig_11.CValue = BigConfig_Timer.ConfigList(10).IndataValue
            EditConfig_12.CValue = BigConfig_Timer.ConfigList(11).IndataValue
            EditConfig_13.CValue = BigConfig_Timer.ConfigList(12).IndataValue
            EditConfig_14.CValue = BigConfig_Timer.ConfigList(13).IndataValue
            EditConfig_15.CValue = BigConfig_Timer.ConfigList(14).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Timer.ConfigList(0).IndataValue = EditConfig_1.CValue
        BigConfig_Timer.ConfigList(1).IndataValue = EditConfig_2.CValue
        BigConfig_Timer.ConfigList(2).IndataValue = EditConfig_3.CValue
        BigConfig_Timer.ConfigList(3).IndataValue = EditConfig_4.CValue
        BigConfig_Timer.ConfigList(4).IndataValue = EditConfig_5.CValue
        BigConfig_Timer.ConfigList(5).IndataValue = EditConfig_6.CValue
        BigConfig_Timer.ConfigList(6).IndataValue = EditConfig_7.CValue
        BigConfig_Timer.ConfigList(7).IndataValue = EditConfig_8.CValue
        BigConfig_Timer.ConfigList(8).IndataValue = EditConfig_9.CValue
        BigConfig_Timer.ConfigList(9).IndataValue = EditConfig_10.CValue
        BigConfig_Timer.ConfigList(10).IndataValue = EditConfig_11.CValue
        BigConfig_Timer.ConfigList(11).IndataValue = EditConfig_12.CValue
        BigConfig_Timer.ConfigList(12).IndataValue = EditConfig_13.CValue
        BigConfig_Timer.ConfigList(13).IndataValue = EditConfig_14.CValue
        BigConfig_Timer.ConfigList(14).IndataValue = EditConfig_15.CValue
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "状态延时"
            Me.EditConfig_1.CName = "加载延时"
            Me.EditConfig_2.CName = "启动马达断开延时"
            Me.EditConfig_3.CName = "定时器2"
            Me.EditConfig_4.CName = "启动尝试次数"
            Me.EditConfig_5.CName = "启动尝试间隔"
            Me.EditConfig_6.CName = "启动失败延时"
            Me.EditConfig_7.CName = "机油压力延时"
            Me.EditConfig_8.CName = "机油压力正常延时"
            Me.EditConfig_9.CName = "加热器延时"
            Me.EditConfig_10.CName = "燃烧时间"
            Me.EditConfig_11.CName = "减速怠速时间"
            Me.EditConfig_12.CName = "加速怠速时间"
            Me.EditConfig_13.CName = "油滤压力延时"
            Me.EditConfig_14.CName = "定时器13"
            Me.EditConfig_15.CName = "定时器14"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "狀態延時"
            Me.EditConfig_1.CName = "加載延時"
            Me.EditConfig_2.CName = "啟動馬達斷開延時"
            Me.EditConfig_3.CName = "定時器2"
            Me.EditConfig_4.CName = "啟動嘗試次數"
            Me.EditConfig_5.CName = "啟動嘗試間隔"
            Me.EditConfig_6.CName = "啟動失敗延時"
            Me.EditConfig_7.CName = "機油壓力延時"
            Me.EditConfig_8.CName = "機油壓力正常延時"
            Me.EditConfig_9.CName = "加熱器延時"
            Me.EditConfig_10.CName = "燃燒時間"
            Me.EditConfig_11.CName = "減速怠速時間"
            Me.EditConfig_12.CName = "加速怠速時間"
            Me.EditConfig_13.CName = "油濾壓力延時"
            Me.EditConfig_14.CName = "定時器13"
            Me.EditConfig_15.CName = "定時器14"
        Else
            Me.GroupBox1.Text = "State Delay"
            Me.EditConfig_1.CName = "Load Delay"
            Me.EditConfig_2.CName = "Crank Disconnect Delay"
            Me.EditConfig_3.CName = "Timer 2"
            Me.EditConfig_4.CName = "Crank Attempts"
            Me.EditConfig_5.CName = "Crank Rest Time"
            Me.EditConfig_6.CName = "Fail To Start Delay"
            Me.EditConfig_7.CName = "Oil Pressure Delay"
            Me.EditConfig_8.CName = "Oil Pressure OK Delay"
            Me.EditConfig_9.CName = "Heater Off Delay"
            Me.EditConfig_10.CName = "Burn Time"
            Me.EditConfig_11.CName = "Idle Down Time"
            Me.EditConfig_12.CName = "Idle Up Time"
            Me.EditConfig_13.CName = "Oil Filter Pressure Delay"
            Me.EditConfig_14.CName = "Timer 13"
            Me.EditConfig_15.CName = "Timer 14"
        End If
    End Sub
End Class
