' Edits the engine oil-pressure correlation settings stored in
' Define_ACC5100.BigConfig_Sensor.ConfigList entries 555, 65, 69–71 and 76–79, moving them between
' that list and the form's combo boxes, check boxes and EditConfig_ controls. Loading fills the
' combo lists, sets captions by language, then reads the stored values. Re-enabling the form reads
' or writes depending on Define_ACC5100.ReadValueFlag, and closing writes. ReadValue and
' WriteValue share the same index-to-control mapping, so a change to one must be mirrored in the
' other.
Imports NorleNix.Common

Public Class Frm_10EngineOPCorrelate

    Private Sub Frm_Sensor_Fuel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' Only the switch to enabled triggers a sync; the global flag decides whether the config
        ' list or the controls win.
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_Fuel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing writes the control values back, so edits reach the config list without a
        ' separate save step.
        Call WriteValue()
    End Sub

    Private Sub Frm_Sensor_Fuel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo items must exist before ReadValue sets SelectedIndex, because an index beyond
        ' the item count throws.
        Call AddComboItem(ComboBox1, ParaSet_ACC5100.CorrelateSensorSet_ECU_C, ParaSet_ACC5100.CorrelateSensorSet_ECU_TW, ParaSet_ACC5100.CorrelateSensorSet_ECU_E)
        Call AddComboItem(ComboBox3, ParaSet_ACC5100.PressureUnit_C, ParaSet_ACC5100.PressureUnit_TW, ParaSet_ACC5100.PressureUnit_E)

        Call Linguister()
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        ' Stored values are used directly as item positions, so a stored 0 selects the first combo
        ' entry. If any assignment throws, the later controls keep whatever they held before.
        Try
            '关联传感器设置
            ComboBox1.SelectedIndex = Define_ACC5100.BigConfig_Sensor.ConfigList(555).IndataValue
            '显示单位
            ComboBox3.SelectedIndex = Define_ACC5100.BigConfig_Sensor.ConfigList(65).IndataValue
            '过低停机设置
            CheckBox1.Checked = IIf(Define_ACC5100.BigConfig_Sensor.ConfigList(69).IndataValue = 1, True, False)
            ' Per the captions, EditConfig_1 and EditConfig_2 hold the low-pressure shutdown set
            ' value and delay.
            EditConfig_1.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(70).IndataValue
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(71).IndataValue
            '过低警告设置
            CheckBox2.Checked = IIf(Define_ACC5100.BigConfig_Sensor.ConfigList(76).IndataValue = 1, True, False)
            ' EditConfig_3 to EditConfig_5 hold the low-pressure warning set value, return value
            ' and delay.
            EditConfig_3.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(77).IndataValue
            EditConfig_4.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(78).IndataValue
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Sensor.ConfigList(79).IndataValue

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        ' SelectedIndex is -1 when no combo item is selected, and that -1 is stored unchanged.
        Try
            '关联传感器设置
            Define_ACC5100.BigConfig_Sensor.ConfigList(555).IndataValue = ComboBox1.SelectedIndex
            '显示单位
            Define_ACC5100.BigConfig_Sensor.ConfigList(65).IndataValue = ComboBox3.SelectedIndex
            '过低停机设置
            Define_ACC5100.BigConfig_Sensor.ConfigList(69).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            ' The check boxes are stored as 1 or 0, matching ReadValue, which ticks a box only for
            ' exactly 1.
            Define_ACC5100.BigConfig_Sensor.ConfigList(70).IndataValue = EditConfig_1.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(71).IndataValue = EditConfig_2.CValue
            '过低警告设置
            Define_ACC5100.BigConfig_Sensor.ConfigList(76).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            Define_ACC5100.BigConfig_Sensor.ConfigList(77).IndataValue = EditConfig_3.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(78).IndataValue = EditConfig_4.CValue
            Define_ACC5100.BigConfig_Sensor.ConfigList(79).IndataValue = EditConfig_5.CValue

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese variants falls through to the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "发动机油压关联设置"
            Me.Label1.Text = "关联传感器设置"
            Me.Label3.Text = "显示单位"
            Me.CheckBox1.Text = "过低停机设置"
            Me.EditConfig_1.CName = "设置值"
            Me.EditConfig_2.CName = "延时值"
            Me.CheckBox2.Text = "过低警告设置"
            Me.EditConfig_3.CName = "设置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_5.CName = "延时值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "發動機油壓關聯設置"
            Me.Label1.Text = "關聯傳感器設置"
            Me.Label3.Text = "顯示單位"
            Me.CheckBox1.Text = "過低停機設置"
            Me.EditConfig_1.CName = "設置值"
            Me.EditConfig_2.CName = "延時值"
            Me.CheckBox2.Text = "過低警告設置"
            Me.EditConfig_3.CName = "設置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_5.CName = "延時值"

        Else
            Me.GroupBox1.Text = "Engine OP Correlate"
            Me.Label1.Text = "Sensor Correlate Set"
            Me.Label3.Text = "Display Unit"
            Me.CheckBox1.Text = "Under Shutdown"
            Me.EditConfig_1.CName = "Set Value"
            Me.EditConfig_2.CName = "Delay"
            Me.CheckBox2.Text = "Under Warn"
            Me.EditConfig_3.CName = "Set Value"
            Me.EditConfig_4.CName = "Return"
            Me.EditConfig_5.CName = "Delay"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The panel is enabled only while its check box is ticked, and is re-evaluated each time
        ' Checked changes, including when ReadValue sets it.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_3.CValueChange, EditConfig_4.CValueChange
        ' Only the three pressure editors are wired here; the delay editors 2 and 5 keep their own
        ' display text.
        Dim TempEditConfig As NorleNix.EditConfig_ = CType(sender, NorleNix.EditConfig_)
        With TempEditConfig
            ' CValue is treated as kPa whatever unit ComboBox3 shows, e.g. 250 gives
            ' "2.50bar(36.25psi,250kPa)" from 250/100 and 250*0.145.
            .CView = Format(.CValue / 100, "0.00") & "bar(" & Format(.CValue * 0.145, "0.00") & "psi," & .CValue & "kPa)"
        End With
    End Sub

End Class
