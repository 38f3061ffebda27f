''' <summary>
''' Edits nine entries of BigConfig_Sensor.ConfigList: the ComboBox1 selection, two checkbox flags
''' stored as 1 or 0, and six values held in the CValue of the EditConfig controls. On load it fills
''' the combo list, sets captions for the current language, then copies the entries into the
''' controls. Closing the form copies the controls back. Each time the form becomes enabled,
''' Define_ACC7200.ReadValueFlag decides whether the list is read into the controls or the controls
''' are written to the list. Each checkbox enables its own panel.
''' </summary>
Public Class Frm_14Temp

    ''' <summary>
    ''' Acts only when the form turns enabled. Turning it disabled neither reads nor writes.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        If Me.Enabled Then
            If Define_ACC7200.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_Fuel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Writing on close keeps edits made since the last write, even if the form is never
        ' enabled again.
        WriteValue()
    End Sub

    Private Sub Frm_Sensor_Fuel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The items must be in the list before ReadValue sets SelectedIndex. An index outside the
        ' list is not applied, and the later entries are still read.
        AddComboItem(ComboBox1, CorrelateSensorSet_C, CorrelateSensorSet_TW, CorrelateSensorSet_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' For example, a stored 5 with three items leaves the selection unchanged. On first
            ' load that selection is -1, so WriteValue keeps the stored 5 rather than overwriting
            ' it.
            If BigConfig_Sensor.ConfigList(475).IndataValue < ComboBox1.Items.Count Then
                ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(475).IndataValue
            End If
            ' Only a stored value of exactly 1 checks the box. When the state changes,
            ' CheckedChanged also updates Panel6 to match.
            CheckBox5.Checked = IIf(BigConfig_Sensor.ConfigList(463).IndataValue = 1, True, False)
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(464).IndataValue
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(465).IndataValue
            EditConfig_12.CValue = BigConfig_Sensor.ConfigList(466).IndataValue

            CheckBox6.Checked = IIf(BigConfig_Sensor.ConfigList(467).IndataValue = 1, True, False)
            EditConfig_13.CValue = BigConfig_Sensor.ConfigList(468).IndataValue
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(469).IndataValue
            EditConfig_15.CValue = BigConfig_Sensor.ConfigList(470).IndataValue

        Catch ex As Exception
            ' An exception stops the remaining assignments. Controls already set keep their new
            ' values.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()

        Try
            ' With nothing selected the stored value is kept.
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(475).IndataValue = ComboBox1.SelectedIndex
            ' Checkboxes are stored as 1 or 0, which matches the exactly-1 test in ReadValue.
            BigConfig_Sensor.ConfigList(463).IndataValue = IIf(CheckBox5.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(464).IndataValue = EditConfig_11.CValue
            BigConfig_Sensor.ConfigList(465).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(466).IndataValue = EditConfig_12.CValue

            BigConfig_Sensor.ConfigList(467).IndataValue = IIf(CheckBox6.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(468).IndataValue = EditConfig_13.CValue
            BigConfig_Sensor.ConfigList(469).IndataValue = EditConfig_14.CValue
            BigConfig_Sensor.ConfigList(470).IndataValue = EditConfig_15.CValue
        Catch ex As Exception
            ' A failure part way through leaves the earlier entries already written.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese ones gets the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox1.Text = "排气温度关联设置"
            Label1.Text = "关联传感器设置"
            CheckBox5.Text = "螺杆油压冷却控制1"
            CheckBox6.Text = "螺杆油压冷却控制2"

            EditConfig_11.CName = "打开"
            EditConfig_1.CName = "关闭"
            EditConfig_12.CName = "最长打开时间"

            EditConfig_13.CName = "打开"
            EditConfig_14.CName = "关闭"
            EditConfig_15.CName = "最长打开时间"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            GroupBox1.Text = "排氣溫度關聯設置"
            Label1.Text = "關聯傳感器設置"
            CheckBox5.Text = "螺杆油壓冷却控制1"
            CheckBox6.Text = "螺杆油壓冷却控制2"

            EditConfig_11.CName = "打開"
            EditConfig_1.CName = "關閉"
            EditConfig_12.CName = "最長打開時間"

            EditConfig_13.CName = "打開"
            EditConfig_14.CName = "關閉"
            EditConfig_15.CName = "最長打開時間"
        Else
            GroupBox1.Text = "DischargeTemp Correlate"
            Label1.Text = "Sensor Correlate Set"
            CheckBox5.Text = "ScrewOil Cooler 1"
            CheckBox6.Text = "ScrewOil Cooler 2"

            EditConfig_11.CName = "On"
            EditConfig_1.CName = "Off"
            EditConfig_12.CName = "Max On Time"
            EditConfig_13.CName = "On"
            EditConfig_14.CName = "Off"
            EditConfig_15.CName = "Max On Time"
        End If

    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Disabling the panel only blocks editing. WriteValue still saves the values inside it.
        Panel6.Enabled = CheckBox5.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ' Same rule as CheckBox5: Panel7 follows CheckBox6, and its values are still written.
        Panel7.Enabled = CheckBox6.Checked
    End Sub
End Class
