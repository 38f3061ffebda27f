''' <summary>
''' Edits a group of discharge-pressure correlation settings held in the shared list
''' Define_ACC7200.BigConfig_Sensor.ConfigList, entries 456 to 462 and 474. On load it fills the
''' combo box, sets captions for the current language, and reads the stored values into the
''' controls. When the form is re-enabled, Define_ACC7200.ReadValueFlag decides whether controls are
''' reloaded from the list or saved into it. Closing saves them back. Each checkbox switches its
''' panel's Enabled state.
''' </summary>
Public Class Frm_13Press

    ''' <summary>
    ''' Syncing happens only when the form becomes enabled; disabling does nothing. A True flag
    ''' discards unsaved control edits by reloading, and a False flag stores them.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7200.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every close saves the controls, so edits persist even if the form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub
    ''' <summary>
    ''' The combo items must be added before ReadValue, because entry 474 is checked against
    ''' Items.Count; with no items, no selection is applied.
    ''' </summary>
    Private Sub Frm_Sensor_Fuel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_ACC7200.AddComboItem(ComboBox1, ParaSet_ACC7200.CorrelateSensorSet_C, ParaSet_ACC7200.CorrelateSensorSet_TW, ParaSet_ACC7200.CorrelateSensorSet_E)
        Call Linguister()
        Call ReadValue()
    End Sub
    ''' <summary>
    ''' Entry 474 becomes the combo index. Entries 460 and 456 become checkbox states, where only
    ''' exactly 1 counts as checked. The remaining entries become numeric editor values. For
    ''' example, 460 holding 2 leaves CheckBox5 unchecked.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' A stored value outside the list is not applied, and the controls below are still read.
            If Define_ACC7200.BigConfig_Sensor.ConfigList(474).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = Define_ACC7200.BigConfig_Sensor.ConfigList(474).IndataValue
            ' A changed Checked value raises CheckBox5_CheckedChanged, so Panel6 follows the
            ' stored flag.
            CheckBox5.Checked = IIf(Define_ACC7200.BigConfig_Sensor.ConfigList(460).IndataValue = 1, True, False)
            EditConfig_11.CValue = Define_ACC7200.BigConfig_Sensor.ConfigList(461).IndataValue
            EditConfig_12.CValue = Define_ACC7200.BigConfig_Sensor.ConfigList(462).IndataValue

            CheckBox6.Checked = IIf(Define_ACC7200.BigConfig_Sensor.ConfigList(456).IndataValue = 1, True, False)
            EditConfig_13.CValue = Define_ACC7200.BigConfig_Sensor.ConfigList(457).IndataValue
            EditConfig_14.CValue = Define_ACC7200.BigConfig_Sensor.ConfigList(458).IndataValue
            EditConfig_15.CValue = Define_ACC7200.BigConfig_Sensor.ConfigList(459).IndataValue
        Catch myerror As Exception

            ' An exception skips the remaining assignments, so later controls keep their previous
            ' values.
            MsgBox(myerror.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same entry numbers as ReadValue. Checkboxes are stored as 1 or 0, so a stored 2
    ''' read and then written back becomes 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' With no selection the stored value is kept.
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC7200.BigConfig_Sensor.ConfigList(474).IndataValue = ComboBox1.SelectedIndex
            Define_ACC7200.BigConfig_Sensor.ConfigList(460).IndataValue = IIf(CheckBox5.Checked, 1, 0)
            Define_ACC7200.BigConfig_Sensor.ConfigList(461).IndataValue = EditConfig_11.CValue
            Define_ACC7200.BigConfig_Sensor.ConfigList(462).IndataValue = EditConfig_12.CValue

            Define_ACC7200.BigConfig_Sensor.ConfigList(456).IndataValue = IIf(CheckBox6.Checked, 1, 0)
            Define_ACC7200.BigConfig_Sensor.ConfigList(457).IndataValue = EditConfig_13.CValue
            Define_ACC7200.BigConfig_Sensor.ConfigList(458).IndataValue = EditConfig_14.CValue
            Define_ACC7200.BigConfig_Sensor.ConfigList(459).IndataValue = EditConfig_15.CValue
        Catch myerror As Exception
            ' Entries assigned before the failure stay changed, and later ones stay untouched.
            MsgBox(myerror.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Only the panel's Enabled state changes; WriteValue still saves every editor value whatever
    ''' the checkbox says.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel6.Enabled = CheckBox5.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel7.Enabled = CheckBox6.Checked
    End Sub
    ''' <summary>
    ''' Only captions and editor names change, not values. Any language other than the two Chinese
    ''' options gets English text.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox1.Text = "排气压力关联设置"
            Label1.Text = "关联传感器设置"

            CheckBox5.Text = "过高停机目标百分比"
            EditConfig_11.CName = "设置值"
            EditConfig_12.CName = "延时值"

            CheckBox6.Text = "过高警告目标百分比"
            EditConfig_13.CName = "设置值"
            EditConfig_14.CName = "返回值"
            EditConfig_15.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            GroupBox1.Text = "排氣壓力關聯設置"
            Label1.Text = "關聯傳感器設置"

            CheckBox5.Text = "過高停機目標百分比"
            EditConfig_11.CName = "設置值"
            EditConfig_12.CName = "延時值"

            CheckBox6.Text = "過高警告目標百分比"
            EditConfig_13.CName = "設置值"
            EditConfig_14.CName = "返回值"
            EditConfig_15.CName = "延時值"
        Else
            GroupBox1.Text = "DischargePressure Correlate"
            Label1.Text = "Sensor Correlate Set"

            CheckBox5.Text = "Over Shut.Percentage"
            EditConfig_11.CName = "Set Value"
            EditConfig_12.CName = "Delay"

            CheckBox6.Text = "Over Warn Percentage"
            EditConfig_13.CName = "Set Value"
            EditConfig_14.CName = "Return"
            EditConfig_15.CName = "Delay"
        End If

    End Sub
End Class
