''' <summary>
''' A settings form that edits twelve consecutive entries, indices 559 to 570, of
''' BigConfig_Sensor.ConfigList through check boxes, combo boxes and EditConfig_ controls. On load
''' it fills the combo boxes, sets the captions for the current language, then copies the stored
''' values into the controls with ReadValue. WriteValue copies them back in the same index order
''' when the form closes, or when it is re-enabled while ReadValueFlag is false. Each check box
''' enables or disables the panel of settings it governs, and three of the numeric controls show
''' their value as a bar, psi and kPa string.
''' </summary>
Public Class Frm_13OilDiffP

    ''' <summary>
    ''' On re-enabling, the shared ReadValueFlag picks the direction: True reloads the controls from
    ''' ConfigList, and False pushes the control values into it.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Closing always writes back, so edits reach ConfigList without a separate save step.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Sensor_Fuel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo boxes must be filled before ReadValue runs, because assigning a SelectedIndex
        ' past the item count throws and aborts the rest of ReadValue.
        Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.CorrelateSensorSet_C, ParaSet_ACC5100.CorrelateSensorSet_TW, ParaSet_ACC5100.CorrelateSensorSet_E)
        Common_ACC5100.AddComboItem(ComboBox2, ParaSet_ACC5100.CorrelateSensorSet_C, ParaSet_ACC5100.CorrelateSensorSet_TW, ParaSet_ACC5100.CorrelateSensorSet_E)
        Common_ACC5100.AddComboItem(ComboBox3, ParaSet_ACC5100.PressureUnit_C, ParaSet_ACC5100.PressureUnit_TW, ParaSet_ACC5100.PressureUnit_E)

        Linguister()
        ReadValue()

    End Sub

    ''' <summary>
    '''     读取值
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReadValue()

        Try

            ' A stored 1 means checked and any other value unchecks. Changing Checked fires the
            ' CheckedChanged handlers below, so the dependent panels follow the loaded flags.
            CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(559).IndataValue = 1, True, False)
            ' Stored values are used directly as item positions, so they must match the order in
            ' which AddComboItem added the items.
            ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(560).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(561).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Sensor.ConfigList(562).IndataValue
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(563).IndataValue
            CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(564).IndataValue = 1, True, False)
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(565).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(566).IndataValue
            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(567).IndataValue = 1, True, False)
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(568).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(569).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(570).IndataValue

        Catch ex As Exception
            ' On any failure the assignments after the failing one are skipped, leaving the form
            ' partly loaded.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", vbCritical)
        End Try

    End Sub

    ''' <summary>
    '''     写入值
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub WriteValue()

        ' Each index here must pair with the same control as in ReadValue, or values would be
        ' moved between settings on every round trip.
        Try
            BigConfig_Sensor.ConfigList(559).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            ' SelectedIndex is -1 when no item is selected, and that -1 would be stored as is.
            BigConfig_Sensor.ConfigList(560).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Sensor.ConfigList(561).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Sensor.ConfigList(562).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Sensor.ConfigList(563).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(564).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(565).IndataValue = EditConfig_6.CValue
            BigConfig_Sensor.ConfigList(566).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(567).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(568).IndataValue = EditConfig_3.CValue
            BigConfig_Sensor.ConfigList(569).IndataValue = EditConfig_4.CValue
            BigConfig_Sensor.ConfigList(570).IndataValue = EditConfig_5.CValue

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' This handler is shared by EditConfig_3, 4 and 6, so the sender identifies which control to
    ''' update.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange, EditConfig_4.CValueChange, EditConfig_6.CValueChange
        Dim tmp As NorleNix.EditConfig_
        tmp = CType(sender, NorleNix.EditConfig_)
        With tmp
            ' CValue is treated as kPa: dividing by 100 gives bar and multiplying by 0.145 gives
            ' psi. For example, 250 displays as "2.50bar(36.25psi,250kPa)".
            .CView = Format((tmp.CValue / 100), "0.00") + "bar(" + Format((tmp.CValue * 0.145), "0.00") + "psi," & tmp.CValue & "kPa)"
        End With
    End Sub

    Private Sub Linguister()

        ' Any language other than the two Chinese options falls through to the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then

            CheckBox1.Text = "油分压差使能"
            Label1.Text = "油分前传感器选择"
            Label2.Text = "油分后传感器选择"
            EditConfig_1.CName = "有效监测范围（排温下限）"
            Label3.Text = "显示单位"
            CheckBox3.Text = "过高停机"
            EditConfig_6.CName = "设置值"
            EditConfig_2.CName = "延时值"
            CheckBox2.Text = "过高警告"
            EditConfig_3.CName = "设置值"
            EditConfig_4.CName = "返回值"
            EditConfig_5.CName = "延时值"
            GroupBox2.Text = "压差有效检测范围"


        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then

            CheckBox1.Text = "油分壓差使能"
            Label1.Text = "油分前傳感器選擇"
            Label2.Text = "油分後傳感器選擇"
            EditConfig_1.CName = "有效監測範圍（排溫下限）"
            Label3.Text = "顯示單位"
            CheckBox3.Text = "過高停機"
            EditConfig_6.CName = "設置值"
            EditConfig_2.CName = "延時值"
            CheckBox2.Text = "過高警告"
            EditConfig_3.CName = "設置值"
            EditConfig_4.CName = "返回值"
            EditConfig_5.CName = "延時值"
            GroupBox2.Text = "壓差有效檢測範圍"

        Else
            CheckBox1.Text = "Oil Partial Press Set"
            Label1.Text = "Pre. Oil Sensor"
            Label2.Text = "After Oil Sensor"
            EditConfig_1.CName = "ExhaustTemp Limit"
            Label3.Text = "Display Units"
            CheckBox3.Text = "Over Shutdown"
            EditConfig_6.CName = "Set Value"
            EditConfig_2.CName = "Delay"
            CheckBox2.Text = "Over Warn"
            EditConfig_3.CName = "Set Value"
            EditConfig_4.CName = "Return"
            EditConfig_5.CName = "Delay"
            GroupBox2.Text = "Effective range"

        End If

    End Sub

    ''' <summary>
    ''' Disabling a panel also disables every control inside it, so the dependent settings cannot be
    ''' edited while the box is unchecked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' CheckBox3 gates Panel4 in the same way that CheckBox1 gates Panel2.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' CheckBox2 gates Panel3, independently of the CheckBox3 panel.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

End Class
