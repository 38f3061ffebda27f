''' <summary>
''' Keeps a fixed block of entries in the shared sensor configuration list (549 to 554 and 557) in
''' step with the form's controls. Loading fills the combo box and the captions, then reads the
''' stored values in. Each later re-enable reads or writes depending on the shared read flag, and
''' closing always writes back. Each check box gates its own panel of settings.
''' </summary>
Public Class Frm_12FuelLevelCorrelate

    ''' <summary>
    ''' Runs each time the form becomes enabled. When the read flag is true the stored values are
    ''' pulled into the controls; when it is false the control values are pushed into the list.
    ''' Disabling the form does nothing.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing writes the controls back, so edits reach the configuration list even without another
    ''' enable cycle.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub


    Private Sub Frm_Sensor_Fuel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must be added before ReadValue runs, because setting SelectedIndex to a stored
        ' value fails when the combo has no item at that index.
        Call Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.CorrelateSensorSet_C, ParaSet_ACC5100.CorrelateSensorSet_TW, ParaSet_ACC5100.CorrelateSensorSet_E)
        Call Linguister()
        Call ReadValue()

    End Sub

    Private Sub ReadValue()
        Try
            ' A stored 1 checks the box and any other value unchecks it. Setting Checked raises
            ' CheckedChanged, so this also enables or disables the matching panel.
            CheckBox3.Checked = IIf(Define_ACC5100.BigConfig_Sensor.ConfigList(549).IndataValue = 1, True, False)
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(550).IndataValue
            EditConfig_7.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(551).IndataValue
            EditConfig_8.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(552).IndataValue
            CheckBox4.Checked = IIf(Define_ACC5100.BigConfig_Sensor.ConfigList(553).IndataValue = 1, True, False)
            EditConfig_9.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(554).IndataValue
            ' A stored value outside the combo's item range throws here, and the error is shown in
            ' the message box below.
            ComboBox1.SelectedIndex = Define_ACC5100.BigConfig_Sensor.ConfigList(557).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' If nothing is selected, the stored value is kept.
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Sensor.ConfigList(557).IndataValue = ComboBox1.SelectedIndex
            ' Check boxes are stored as 1 or 0, matching the test in ReadValue.
            Define_ACC5100.BigConfig_Sensor.ConfigList(549).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            Define_ACC5100.BigConfig_Sensor.ConfigList(550).IndataValue = EditConfig_6.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(551).IndataValue = EditConfig_7.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(552).IndataValue = EditConfig_8.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(553).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            Define_ACC5100.BigConfig_Sensor.ConfigList(554).IndataValue = EditConfig_9.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        ' Language 0 and 2 each have their own set of captions. Any other value falls back to
        ' English.
        If NorleNix.Common.Language = 0 Then
            GroupBox1.Text = "燃油油位关联设置"
            Label1.Text = "关联传感器设置"
            CheckBox3.Text = "燃油泵控制"
            EditConfig_6.CName = "打开"
            EditConfig_7.CName = "关闭"
            EditConfig_8.CName = "最长打开时间"
            CheckBox4.Text = "油箱容积设置"
            EditConfig_9.CName = "油箱容积"
        ElseIf NorleNix.Common.Language = 2 Then
            GroupBox1.Text = "燃油油位關聯設置"
            Label1.Text = "關聯傳感器設置"
            CheckBox3.Text = "燃油泵控制"
            EditConfig_6.CName = "打開"
            EditConfig_7.CName = "關閉"
            EditConfig_8.CName = "最長打開時間"
            CheckBox4.Text = "油箱容積設置"
            EditConfig_9.CName = "油箱容積"
        Else
            GroupBox1.Text = "FuelLevel Correlate"
            Label1.Text = "Sensor Correlate Set"
            CheckBox3.Text = "Fuel Pump Control"
            EditConfig_6.CName = "On"
            EditConfig_7.CName = "Off"
            EditConfig_8.CName = "Max On Time"
            CheckBox4.Text = "Fuel Tank Capacity Set"
            EditConfig_9.CName = "Capacity"
        End If

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' The panel is enabled only when the box is both checked and enabled. For example, a
        ' checked but disabled box leaves the panel disabled.
        Panel4.Enabled = CheckBox3.Checked And CheckBox3.Enabled
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ' Follows the same rule as Panel4 above.
        Panel5.Enabled = CheckBox4.Checked And CheckBox4.Enabled
    End Sub
End Class
