''' <summary>
''' Edits configuration slots 510 to 522 of Define_ACC7100.BigConfig_Sensor.ConfigList through check
''' boxes, combo boxes and EditConfig_ editors. ReadValue copies the slots into the controls and
''' WriteValue copies the controls back. Loading, re-enabling, closing and changing the display unit
''' decide which of the two runs. Each check box enables or disables its panel, and the ComboBox3
''' unit choice switches three pressure editors between kPa and MPa settings and their text views.
''' </summary>
Public Class Frm_13OilDiffP

    ''' <summary>
    ''' Runs only when the form becomes enabled. Define_ACC7100.ReadValueFlag then decides whether
    ''' the controls are refreshed from ConfigList or the current control values are pushed into it.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then : ReadValue()
            Else : WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing always saves, so edits made since the last WriteValue reach ConfigList without an
    ''' explicit save step.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub


    ''' <summary>
    ''' The combo lists must be filled before ReadValue. Otherwise assigning a SelectedIndex from
    ''' ConfigList would fall outside an empty item list and raise the exception that ReadValue
    ''' reports.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Each combo gets three ParaSet_ACC7100 lists in one call. The two sensor selectors share
        ' the same lists, and ComboBox3 gets the pressure unit lists.
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.CorrelateSensorSet_C, ParaSet_ACC7100.CorrelateSensorSet_TW, ParaSet_ACC7100.CorrelateSensorSet_E)
        Common_ACC7100.AddComboItem(ComboBox2, ParaSet_ACC7100.CorrelateSensorSet_C, ParaSet_ACC7100.CorrelateSensorSet_TW, ParaSet_ACC7100.CorrelateSensorSet_E)
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.PressureUnit_C, ParaSet_ACC7100.PressureUnit_TW, ParaSet_ACC7100.PressureUnit_E)

        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Check boxes take a slot value of exactly 1 as checked and any other value as unchecked.
    ''' Setting Checked or SelectedIndex here fires the CheckedChanged and SelectedIndexChanged
    ''' handlers below whenever the value actually changes.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.CheckBox1.Checked = IIf(Define_ACC7100.BigConfig_Sensor.ConfigList(510).IndataValue = 1, True, False)
            Me.ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Sensor.ConfigList(511).IndataValue
            Me.ComboBox2.SelectedIndex = Define_ACC7100.BigConfig_Sensor.ConfigList(512).IndataValue
            Me.EditConfig_1.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(513).IndataValue

            Me.CheckBox3.Checked = IIf(Define_ACC7100.BigConfig_Sensor.ConfigList(515).IndataValue = 1, True, False)
            Me.EditConfig_6.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(516).IndataValue
            Me.EditConfig_2.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(517).IndataValue

            Me.CheckBox2.Checked = IIf(Define_ACC7100.BigConfig_Sensor.ConfigList(518).IndataValue = 1, True, False)
            Me.EditConfig_3.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(519).IndataValue
            Me.EditConfig_4.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(520).IndataValue
            Me.EditConfig_5.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(521).IndataValue

            Me.EditConfig_7.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(522).IndataValue

            ' The unit index is loaded last on purpose. If it changes,
            ' ComboBox3_SelectedIndexChanged calls WriteValue, and by then every other control
            ' already holds the freshly loaded values, so nothing stale is written back.
            Me.ComboBox3.SelectedIndex = Define_ACC7100.BigConfig_Sensor.ConfigList(514).IndataValue

        Catch ex As Exception
            ' On any failure, the assignments made before it stay in place, the rest are skipped,
            ' and the message names the form and the method.
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' This mirrors ReadValue slot for slot. Checked states are stored as 1 or 0, and combo
    ''' selections are stored as their zero-based index, so a combo with no selection writes -1.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Sensor.ConfigList(510).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            Define_ACC7100.BigConfig_Sensor.ConfigList(511).IndataValue = Me.ComboBox1.SelectedIndex
            Define_ACC7100.BigConfig_Sensor.ConfigList(512).IndataValue = Me.ComboBox2.SelectedIndex
            Define_ACC7100.BigConfig_Sensor.ConfigList(513).IndataValue = Me.EditConfig_1.CValue

            Define_ACC7100.BigConfig_Sensor.ConfigList(515).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)
            Define_ACC7100.BigConfig_Sensor.ConfigList(516).IndataValue = Me.EditConfig_6.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(517).IndataValue = Me.EditConfig_2.CValue

            Define_ACC7100.BigConfig_Sensor.ConfigList(518).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
            Define_ACC7100.BigConfig_Sensor.ConfigList(519).IndataValue = Me.EditConfig_3.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(520).IndataValue = Me.EditConfig_4.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(521).IndataValue = Me.EditConfig_5.CValue

            Define_ACC7100.BigConfig_Sensor.ConfigList(522).IndataValue = Me.EditConfig_7.CValue

            Define_ACC7100.BigConfig_Sensor.ConfigList(514).IndataValue = Me.ComboBox3.SelectedIndex

        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Only the EditConfig_3, 4 and 6 pressure editors use this handler. It rebuilds their text
    ''' view from CValue in the unit picked by ComboBox3.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange, EditConfig_4.CValueChange, EditConfig_6.CValueChange
        With CType(sender, NorleNix.EditConfig_)
            If Me.ComboBox3.SelectedIndex = 3 Then
                ' With index 3, CValue is shown as bar. For example, 25 becomes
                ' "2.5MPa(362.5psi,25bar)".
                .CView() = Format(.CValue / 10, "0.0") & "MPa(" & Format(.CValue * 14.5, "0.0") & "psi," & .CValue & "bar)"
            Else
                ' For every other index, CValue is read as kPa. For example, 250 becomes
                ' "250kPa(36.25psi,2.5bar,0.25MPa)".
                .CView() = .CValue & "kPa(" & Format(.CValue * 0.145, "0.0#") & "psi," & Format(.CValue / 100, "0.0#") & "bar," & Format(.CValue / 1000, "0.0#") & "MPa)"
            End If
        End With
    End Sub

    ''' <summary>
    ''' The two Chinese settings pick their own label sets, and every other language falls back to
    ''' English. EditConfig_3 and EditConfig_6 share the same label.
    ''' </summary>
    Private Sub Linguister()
        If (NorleNix.Common.Language = NorleNix.Common._Language.简体中文) Then
            Me.CheckBox1.Text = "油分压差使能"
            Me.Label1.Text = "油分前传感器选择"
            Me.Label2.Text = "油分后传感器选择"
            Me.EditConfig_1.CName = "有效监测范围（排温下限）"
            Me.Label3.Text = "显示单位"
            Me.CheckBox3.Text = "过高停机"
            Me.EditConfig_6.CName = "设置值"
            Me.EditConfig_2.CName = "延时值"
            Me.CheckBox2.Text = "过高警告"
            Me.EditConfig_3.CName = "设置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_5.CName = "延时值"
            Me.GroupBox2.Text = "油分/油滤压差"
            Me.EditConfig_7.CName = "有效监测范围（转速下限）"
        ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.繁体中文) Then
            Me.CheckBox1.Text = "油分壓差使能"
            Me.Label1.Text = "油分前傳感器選擇"
            Me.Label2.Text = "油分後傳感器選擇"
            Me.EditConfig_1.CName = "有效監測範圍（排溫下限）"
            Me.Label3.Text = "顯示單位"
            Me.CheckBox3.Text = "過高停機"
            Me.EditConfig_6.CName = "設置值"
            Me.EditConfig_2.CName = "延時值"
            Me.CheckBox2.Text = "過高警告"
            Me.EditConfig_3.CName = "設置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_5.CName = "延時值"
            Me.GroupBox2.Text = "油分/油濾壓差"
            Me.EditConfig_7.CName = "有效監測範圍（轉速下限）"
        Else
            Me.CheckBox1.Text = "Oil Partial Press Set"
            Me.Label1.Text = "Pre. Oil Sensor"
            Me.Label2.Text = "After Oil Sensor"
            Me.EditConfig_1.CName = "ExhaustTemp Limit"
            Me.Label3.Text = "Display Units"
            Me.CheckBox3.Text = "Over Shutdown"
            Me.EditConfig_6.CName = "Set Value"
            Me.EditConfig_2.CName = "Delay"
            Me.CheckBox2.Text = "Over Warn"
            Me.EditConfig_3.CName = "Set Value"
            Me.EditConfig_4.CName = "Return"
            Me.EditConfig_5.CName = "Delay"
            Me.GroupBox2.Text = "Oil Par./Oil Fil."
            Me.EditConfig_7.CName = "Speed Lower Limit"
        End If
    End Sub

    ''' <summary>
    ''' Panel2 follows the enable check box, so its controls can only be edited while the feature is
    ''' switched on.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Panel2.Enabled = Me.CheckBox1.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.Panel4.Enabled = Me.CheckBox3.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel3.Enabled = Me.CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Switching units rebuilds the three pressure editors in three steps: save, reconfigure,
    ''' reload.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Saving first stores the current editor values and the new unit index in ConfigList
        ' before the editors' scale and limits are changed.
        WriteValue()
        ' Index 3 gives one decimal place with a scale of 10 and a maximum of 900. Every other
        ' index gives whole kPa steps with a maximum of 9000.
        If Me.ComboBox3.SelectedIndex = 3 Then
            Me.EditConfig_6.CUnit = "MPa" : Me.EditConfig_6.CNTScale = 10 : Me.EditConfig_6.CNumIncrement = 0.1 : Me.EditConfig_6.CNumMax = 900 : Me.EditConfig_6.CRange = "(0-900.0)MPa" : Me.EditConfig_6.CNumPoint = 1
            Me.EditConfig_3.CUnit = "MPa" : Me.EditConfig_3.CNTScale = 10 : Me.EditConfig_3.CNumIncrement = 0.1 : Me.EditConfig_3.CNumMax = 900 : Me.EditConfig_3.CRange = "(0-900.0)MPa" : Me.EditConfig_3.CNumPoint = 1
            Me.EditConfig_4.CUnit = "MPa" : Me.EditConfig_4.CNTScale = 10 : Me.EditConfig_4.CNumIncrement = 0.1 : Me.EditConfig_4.CNumMax = 900 : Me.EditConfig_4.CRange = "(0-900.0)MPa" : Me.EditConfig_4.CNumPoint = 1
        Else
            Me.EditConfig_6.CUnit = "kPa" : Me.EditConfig_6.CNTScale = 1 : Me.EditConfig_6.CNumIncrement = 1 : Me.EditConfig_6.CNumMax = 9000 : Me.EditConfig_6.CRange = "(0-9000)kPa" : Me.EditConfig_6.CNumPoint = 0
            Me.EditConfig_3.CUnit = "kPa" : Me.EditConfig_3.CNTScale = 1 : Me.EditConfig_3.CNumIncrement = 1 : Me.EditConfig_3.CNumMax = 9000 : Me.EditConfig_3.CRange = "(0-9000)kPa" : Me.EditConfig_3.CNumPoint = 0
            Me.EditConfig_4.CUnit = "kPa" : Me.EditConfig_4.CNTScale = 1 : Me.EditConfig_4.CNumIncrement = 1 : Me.EditConfig_4.CNumMax = 9000 : Me.EditConfig_4.CRange = "(0-9000)kPa" : Me.EditConfig_4.CNumPoint = 0
        End If

        ' Reloading pushes the saved values back into the reconfigured editors. Because
        ' SelectedIndex is reassigned the same value, this handler does not fire again.
        ReadValue()
    End Sub
End Class
