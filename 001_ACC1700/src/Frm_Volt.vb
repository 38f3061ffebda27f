Imports NorleNix.Common
Public Class Frm_Volt

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Volt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Engine.ConfigList(21).IndataValue
            CheckBox1.Checked = IIf(BigConfig_Engine.ConfigList(22).IndataValue = 1, True, False)
            EditConfig_2.CValue = BigConfig_Engine.ConfigList(23).IndataValue
            EditConfig_3.CValue = BigConfig_Engine.ConfigList(24).IndataValue
            EditConfig_4.CValue = BigConfig_Engine.ConfigList(25).IndataValue
            CheckBox2.Checked = IIf(BigConfig_Engine.ConfigList(26).IndataValue = 1, True, False)
            EditConfig_5.CValue = BigConfig_Engine.ConfigList(27).IndataValue
            EditConfig_6.CValue = BigConfig_Engine.ConfigList(28).IndataValue
            EditConfig_7.CValue = BigConfig_Engine.ConfigList(29).IndataValue
            CheckBox3.Checked = IIf(BigConfig_Engine.ConfigList(30).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_Engine.ConfigList(31).IndataValue
            EditConfig_9.CValue = BigConfig_Engine.ConfigList(32).IndataValue
            EditConfig_10.CValue = BigConfig_Engine.ConfigList(33).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Engine.ConfigList(21).IndataValue = EditConfig_1.CValue
        BigConfig_Engine.ConfigList(22).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        BigConfig_Engine.ConfigList(23).IndataValue = EditConfig_2.CValue
        BigConfig_Engine.ConfigList(24).IndataValue = EditConfig_3.CValue
        BigConfig_Engine.ConfigList(25).IndataValue = EditConfig_4.CValue
        BigConfig_Engine.ConfigList(26).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        BigConfig_Engine.ConfigList(27).IndataValue = EditConfig_5.CValue
        BigConfig_Engine.ConfigList(28).IndataValue = EditConfig_6.CValue
        BigConfig_Engine.ConfigList(29).IndataValue = EditConfig_7.CValue
        BigConfig_Engine.ConfigList(30).IndataValue = IIf(CheckBox3.Checked, 1, 0)
        BigConfig_Engine.ConfigList(31).IndataValue = EditConfig_8.CValue
        BigConfig_Engine.ConfigList(32).IndataValue = EditConfig_9.CValue
        BigConfig_Engine.ConfigList(33).IndataValue = EditConfig_10.CValue
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "电池电压"
            Me.EditConfig_1.CName = "额定电池电压"
            Me.CheckBox1.Text = "过电压警告"
            Me.EditConfig_2.CName = "过电压设置"
            Me.EditConfig_3.CName = "过电压返回"
            Me.EditConfig_4.CName = "过电压延时"
            Me.CheckBox2.Text = "欠电压警告"
            Me.EditConfig_5.CName = "欠电压设置"
            Me.EditConfig_6.CName = "欠电压返回"
            Me.EditConfig_7.CName = "欠电压延时"
            Me.CheckBox3.Text = "充电失败警告"
            Me.EditConfig_8.CName = "充电失败设置"
            Me.EditConfig_9.CName = "充电失败返回"
            Me.EditConfig_10.CName = "充电失败延时"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "電池電壓"
            Me.EditConfig_1.CName = "額定電池電壓"
            Me.CheckBox1.Text = "過電壓警告"
            Me.EditConfig_2.CName = "過電壓設置"
            Me.EditConfig_3.CName = "過電壓返回"
            Me.EditConfig_4.CName = "過電壓延時"
            Me.CheckBox2.Text = "欠電壓警告"
            Me.EditConfig_5.CName = "欠電壓設置"
            Me.EditConfig_6.CName = "欠電壓返回"
            Me.EditConfig_7.CName = "欠電壓延時"
            Me.CheckBox3.Text = "充電失敗警告"
            Me.EditConfig_8.CName = "充電失敗設置"
            Me.EditConfig_9.CName = "充電失敗返回"
            Me.EditConfig_10.CName = "充電失敗延時"
        Else
            Me.GroupBox1.Text = "Battery Voltage"
            Me.EditConfig_1.CName = "Rated Battery Voltage"
            Me.CheckBox1.Text = "Over Voltage Warning"
            Me.EditConfig_2.CName = "Over Voltage Set"
            Me.EditConfig_3.CName = "Over Voltage Return"
            Me.EditConfig_4.CName = "Over Voltage Delay"
            Me.CheckBox2.Text = "Under Voltage Warning"
            Me.EditConfig_5.CName = "Under Voltage Set"
            Me.EditConfig_6.CName = "Under Voltage Return"
            Me.EditConfig_7.CName = "Under Voltage Delay"
            Me.CheckBox3.Text = "Charge Fail Warning"
            Me.EditConfig_8.CName = "Charge Fail Set"
            Me.EditConfig_9.CName = "Charge Fail Return"
            Me.EditConfig_10.CName = "Charge Fail Delay"
        End If
    End Sub
End Class
