' Edits discharge-pressure settings by copying values between this form's controls and entries in
' BigConfig_Compressor and BigConfig_Sensor. On load, the combo box is filled, captions are set
' for the current language, and the stored values are read in. Each time the form becomes enabled
' again, the shared ReadValueFlag decides whether values are reloaded from config or pushed back
' into it. Closing the form always writes the controls back. The two check boxes turn their panels
' on and off.
Imports NorleNix.Common
Imports ACC5100.Define_ACC5100
Imports ACC5100.Common_ACC5100
Public Class Frm_13DischargePressure
    ''' <summary>
    ''' Acts only when the form becomes enabled; a change to disabled does nothing.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Sensor_Fuel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Sensor_Fuel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue sets SelectedIndex, or an out-of-range index would
        ' throw.
        AddComboItem(ComboBox1, CorrelateSensorSet_C, CorrelateSensorSet_TW, CorrelateSensorSet_E)
        Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' Only a stored value of exactly 1 ticks the box; 0 or any other number leaves it
            ' unticked.
            CheckBox5.Checked = IIf(BigConfig_Compressor.ConfigList(10).IndataValue = 1, True, False)
            EditConfig_11.CValue = BigConfig_Compressor.ConfigList(11).IndataValue
            EditConfig_12.CValue = BigConfig_Compressor.ConfigList(12).IndataValue
            CheckBox6.Checked = IIf(BigConfig_Compressor.ConfigList(6).IndataValue = 1, True, False)
            ' Config indexes do not follow control numbering: CheckBox6 and EditConfig_13 to 15
            ' map to entries 6 to 9. WriteValue uses the same mapping, so a change in one must be
            ' mirrored in the other.
            EditConfig_13.CValue = BigConfig_Compressor.ConfigList(7).IndataValue
            EditConfig_14.CValue = BigConfig_Compressor.ConfigList(8).IndataValue
            EditConfig_15.CValue = BigConfig_Compressor.ConfigList(9).IndataValue
            ' The stored number is used directly as the list position, so for a value of 2 the
            ' third item is selected.
            ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(558).IndataValue
        Catch ex As Exception
            ' The first failing assignment skips every assignment after it in the Try block.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' With nothing selected the stored value is kept.
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(558).IndataValue = ComboBox1.SelectedIndex
            ' A ticked box is stored as 1 and an unticked box as 0, matching the test in
            ' ReadValue.
            BigConfig_Compressor.ConfigList(10).IndataValue = IIf(CheckBox5.Checked, 1, 0)
            BigConfig_Compressor.ConfigList(11).IndataValue = EditConfig_11.CValue
            BigConfig_Compressor.ConfigList(12).IndataValue = EditConfig_12.CValue
            BigConfig_Compressor.ConfigList(6).IndataValue = IIf(CheckBox6.Checked, 1, 0)
            BigConfig_Compressor.ConfigList(7).IndataValue = EditConfig_13.CValue
            BigConfig_Compressor.ConfigList(8).IndataValue = EditConfig_14.CValue
            BigConfig_Compressor.ConfigList(9).IndataValue = EditConfig_15.CValue

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub Linguister()
        ' Any language other than the two Chinese variants falls through to the English captions.
        If Language = _Language.简体中文 Then
            Me.GroupBox1.Text = "排气压力关联设置"
            Me.Label1.Text = "关联传感器设置"
            Me.CheckBox5.Text = "过高停机目标百分比"
            Me.EditConfig_11.CName = "设置值"
            Me.EditConfig_12.CName = "延时值"
            Me.CheckBox6.Text = "过高警告目标百分比"
            Me.EditConfig_13.CName = "设置值"
            Me.EditConfig_14.CName = "返回值"
            Me.EditConfig_15.CName = "延时值"
        ElseIf Language = _Language.繁体中文 Then
            Me.GroupBox1.Text = "排氣壓力關聯設置"
            Me.Label1.Text = "關聯傳感器設置"
            Me.CheckBox5.Text = "過高停機目標百分比"
            Me.EditConfig_11.CName = "設置值"
            Me.EditConfig_12.CName = "延時值"
            Me.CheckBox6.Text = "過高警告目標百分比"
            Me.EditConfig_13.CName = "設置值"
            Me.EditConfig_14.CName = "返回值"
            Me.EditConfig_15.CName = "延時值"
        Else
            Me.GroupBox1.Text = "Discharge Pressure"
            Me.Label1.Text = "Sensor Correlate Set"
            Me.CheckBox5.Text = "Over Shut.Percentage"
            Me.EditConfig_11.CName = "Set Value"
            Me.EditConfig_12.CName = "Delay"
            Me.CheckBox6.Text = "Over Warn Percentage"
            Me.EditConfig_13.CName = "Set Value"
            Me.EditConfig_14.CName = "Return"
            Me.EditConfig_15.CName = "Delay"
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' CheckBox5 only controls whether Panel6 can be used. WriteValue still stores
        ' EditConfig_11 and 12 while the box is unticked.
        Panel6.Enabled = CheckBox5.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ' CheckBox6 gates Panel7 in the same way, and EditConfig_13 to 15 are still written back.
        Panel7.Enabled = CheckBox6.Checked
    End Sub
End Class
