''' <summary>
''' Copies seven sensor configuration entries between BigConfig_Sensor.ConfigList and this form's
''' controls: a combo box index, two check boxes stored as 1 or 0, and four EditConfig values.
''' Loading fills the combo box, sets captions for the current language, then reads the stored
''' values. Each time the form becomes enabled, the shared ReadValueFlag decides whether the
''' controls are reloaded from the list or written into it, and closing always writes them back.
''' Each check box enables or disables its panel.
''' </summary>
Public Class Frm_15Fule

    ''' <summary>
    ''' Only the change to enabled does anything; disabling the form leaves both the controls and
    ''' the list untouched.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled) Then
            If (ReadValueFlag) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_Fuel_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub Frm_Sensor_Fuel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue runs, because ReadValue checks the stored index
        ' against Items.Count.
        AddComboItem(ComboBox1, CorrelateSensorSet_C, CorrelateSensorSet_TW, CorrelateSensorSet_E)

        Call Linguister()
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        ' A stored value outside the list is not applied, and the later controls are still read.
        Try
            ' For example, a stored 3 with three items fails 3 < 3, so the current selection
            ' stays.
            If BigConfig_Sensor.ConfigList(473).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(473).IndataValue
            ' Only a stored value of exactly 1 checks the box, so 0, 2 or any other value leaves
            ' it cleared. A change here raises CheckedChanged, which updates Panel4.
            CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(450).IndataValue = 1, True, False)
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(451).IndataValue
            EditConfig_7.CValue = BigConfig_Sensor.ConfigList(452).IndataValue
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(453).IndataValue
            CheckBox4.Checked = IIf(BigConfig_Sensor.ConfigList(454).IndataValue = 1, True, False)
            EditConfig_9.CValue = BigConfig_Sensor.ConfigList(455).IndataValue


        Catch ex As Exception
            ' An exception ends the Try, so the entries after the failing one keep their old
            ' control values.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' With no selection the stored value is kept.
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(473).IndataValue = ComboBox1.SelectedIndex
            ' The check box goes back as 1 or 0, which matches the read rule.
            BigConfig_Sensor.ConfigList(450).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(451).IndataValue = EditConfig_6.CValue
            BigConfig_Sensor.ConfigList(452).IndataValue = EditConfig_7.CValue
            BigConfig_Sensor.ConfigList(453).IndataValue = EditConfig_8.CValue
            BigConfig_Sensor.ConfigList(454).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(455).IndataValue = EditConfig_9.CValue

        Catch ex As Exception
            ' A failure here leaves the later list entries unchanged.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Panel4 is enabled only while fuel pump control is checked.
        Panel4.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel5.Enabled = CheckBox4.Checked
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese options gets the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox1.Text = "燃油位关联设置"
            Label1.Text = "关联传感器设置"
            CheckBox3.Text = "燃油泵控制"
            EditConfig_6.CName = "打开"
            EditConfig_7.CName = "关闭"
            EditConfig_8.CName = "最长打开时间"
            CheckBox4.Text = "油箱容积设置"
            EditConfig_9.CName = "油箱容积"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            GroupBox1.Text = "燃油位關聯設置"
            Label1.Text = "關聯傳感器設置"
            CheckBox3.Text = "燃油泵控制"
            EditConfig_6.CName = "打開"
            EditConfig_7.CName = "關閉"
            EditConfig_8.CName = "最長打開時間"
            CheckBox4.Text = "油箱容積設置"
            EditConfig_9.CName = "油箱容積"
        Else
            GroupBox1.Text = "Fuel Level Correlate"
            Label1.Text = "Sensor Correlate Set"
            CheckBox3.Text = "Fuel Pump Control"
            EditConfig_6.CName = "On"
            EditConfig_7.CName = "Off"
            EditConfig_8.CName = "Max On Time"
            CheckBox4.Text = "FuelTank  Capacity Set"
            EditConfig_9.CName = "Capacity"
        End If

    End Sub

End Class
