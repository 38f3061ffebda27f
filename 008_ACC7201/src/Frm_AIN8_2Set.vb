' A settings form that edits two entries of BigConfig_AIN8_2.ConfigList: entry 0 is the
' expansion-module enable flag and entry 1 is the combo-box index for the communication-failure
' action. Values are copied into the controls on Load and copied back on FormClosing. When the
' form becomes enabled or visible, ReadValueFlag picks whether to reload the controls or save
' them. The checkbox enables or disables the label and combo box.
Imports System.Windows.Forms

Public Class Frm_AIN8_2Set


    Private Sub Frm_AIN8_2Set_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items must exist before ReadValue sets SelectedIndex, or that assignment throws.
        AddComboItem(Me.ComboBox1, ParaSet_ACC7200.SensorAction_C, ParaSet_ACC7200.SensorAction_TW, ParaSet_ACC7200.SensorAction_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_AIN8_2Set_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_AIN8_2Set_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If (Me.Enabled) Then
            If (ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_AIN8_2Set_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If (Me.Enabled) Then
            If (ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box; any other value, such as 2, reads as unchecked.
            Me.CheckBox1.Checked = IIf(BigConfig_AIN8_2.ConfigList(0).IndataValue = 1, True, False)
            ' An out-of-range stored value throws here, and the catch then skips the enable
            ' syncing below.
            Me.ComboBox1.SelectedIndex = BigConfig_AIN8_2.ConfigList(1).IndataValue
            Me.Label1.Enabled = Me.CheckBox1.Checked
            Me.ComboBox1.Enabled = Me.CheckBox1.Checked
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_AIN8_2.ConfigList(0).IndataValue = IIf(Me.CheckBox1.Checked = True, 1, 0)
            ' With no item selected, SelectedIndex is -1 and that -1 is stored.
            BigConfig_AIN8_2.ConfigList(1).IndataValue = Me.ComboBox1.SelectedIndex
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Me.Label1.Text = "通讯失败动作"
            Me.CheckBox1.Text = "扩展AIN8模块"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Me.Label1.Text = "通訊失敗動作"
            Me.CheckBox1.Text = "擴展AIN8模塊"
        Else
            Me.Label1.Text = "Com Fail Action"
            Me.CheckBox1.Text = "Expandsion AIN8 Enable"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Label1.Enabled = Me.CheckBox1.Checked
        Me.ComboBox1.Enabled = Me.CheckBox1.Checked
    End Sub
End Class
