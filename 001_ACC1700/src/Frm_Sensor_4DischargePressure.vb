' Provides the settings page for the discharge pressure sensor, which edits entries 335 to 342 of
' BigConfig_Sensor.ConfigList. On load it fills the signal-source list, sets captions for the
' current language and then copies the stored values into the controls. Whenever the form becomes
' enabled, ReadValueFlag decides whether the controls are refreshed from the list or pushed into
' it. Closing the form always writes the control values back.
Imports NorleNix.Common
Public Class Frm_Sensor_4DischargePressure

    ''' <summary>
    ''' Nothing happens when the form is disabled; only becoming enabled triggers a read or a write.
    ''' </summary>
    Private Sub Frm_Sensor_Oil_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edits are saved here even if the form is never re-enabled after they were made.
    ''' </summary>
    Private Sub Frm_Sensor_Oil_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Sensor_Oil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox3, SensorSetN_C, SensorSetN_TW, SensorSetN_E)
        ' Captions are set before ReadValue so the controls already show their labels when the
        ' values arrive.
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' The combo items must already exist, since the stored value is used as an item index.
            ' An out-of-range value is not applied, and the remaining fields are still loaded.
            If BigConfig_Sensor.ConfigList(335).IndataValue < ComboBox3.Items.Count Then ComboBox3.SelectedIndex = BigConfig_Sensor.ConfigList(335).IndataValue
            ' Only a stored 1 checks the box, and any other value leaves it unchecked. If the
            ' state changes, CheckedChanged fires and toggles the matching panel.
            CheckBox5.Checked = IIf(BigConfig_Sensor.ConfigList(340).IndataValue = 1, True, False)
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(341).IndataValue
            EditConfig_12.CValue = BigConfig_Sensor.ConfigList(342).IndataValue
            CheckBox6.Checked = IIf(BigConfig_Sensor.ConfigList(336).IndataValue = 1, True, False)
            EditConfig_13.CValue = BigConfig_Sensor.ConfigList(337).IndataValue
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(338).IndataValue
            EditConfig_15.CValue = BigConfig_Sensor.ConfigList(339).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' There is no Try block here, so an exception reaches whichever handler called this method.
    ''' </summary>
    Private Sub WriteValue()
        ' If no item is selected, the stored value is kept.
        If ComboBox3.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(335).IndataValue = ComboBox3.SelectedIndex
        ' Shutdown settings live in 340 to 342, while the warning settings are stored earlier, in
        ' 336 to 339.
        BigConfig_Sensor.ConfigList(340).IndataValue = IIf(CheckBox5.Checked, 1, 0)
        BigConfig_Sensor.ConfigList(341).IndataValue = EditConfig_11.CValue
        BigConfig_Sensor.ConfigList(342).IndataValue = EditConfig_12.CValue
        BigConfig_Sensor.ConfigList(336).IndataValue = IIf(CheckBox6.Checked, 1, 0)
        BigConfig_Sensor.ConfigList(337).IndataValue = EditConfig_13.CValue
        BigConfig_Sensor.ConfigList(338).IndataValue = EditConfig_14.CValue
        BigConfig_Sensor.ConfigList(339).IndataValue = EditConfig_15.CValue
    End Sub
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Disabling the panel only blocks editing; WriteValue still saves its values.
        Panel6.Enabled = CheckBox5.Checked
    End Sub
    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel7.Enabled = CheckBox6.Checked
    End Sub
    ''' <summary>
    ''' No Handles clause is shown, so this handler runs only if it is attached elsewhere. For
    ''' example, a CValue of 1000 shows "1000kPa(145.0psi,10.0bar,1.0MPa)".
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Rnid As NorleNix.EditConfig_ = CType(sender, NorleNix.EditConfig_)
        With Rnid
            .CView = .CValue & "kPa(" & Format(.CValue * 0.145, "0.0#") & "psi," & Format(.CValue / 100, "0.0#") & "bar," & Format(.CValue / 1000, "0.0#") & "MPa)"
        End With
    End Sub
    Private Sub Linguister()
        ' Any Language value other than the two Chinese ones falls through to the English
        ' captions.
        If Language = NorleNix.Common._Language.简体中文 Then
            '中文简体
            Me.GroupBox1.Text = "排气压力传感器设置"
            Me.Label3.Text = "信号来源"
            Me.CheckBox5.Text = "过高停机目标百分比"
            Me.EditConfig_11.CName = "设置值"
            Me.EditConfig_12.CName = "延时值"
            Me.CheckBox6.Text = "过高警告目标百分比"
            Me.EditConfig_13.CName = "设置值"
            Me.EditConfig_14.CName = "返回值"
            Me.EditConfig_15.CName = "延时值"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            '中文繁体
            Me.GroupBox1.Text = "排氣壓力傳感器設置"
            Me.Label3.Text = "信號來源"
            Me.CheckBox5.Text = "過高停機目標百分比"
            Me.EditConfig_11.CName = "設置值"
            Me.EditConfig_12.CName = "延時值"
            Me.CheckBox6.Text = "過高警告目標百分比"
            Me.EditConfig_13.CName = "設置值"
            Me.EditConfig_14.CName = "返回值"
            Me.EditConfig_15.CName = "延時值"
        Else
            '英文
            Me.GroupBox1.Text = "DischargePressure Sensor "
            Me.Label3.Text = "Signal Source"
            Me.CheckBox5.Text = "Over Shut.Percentage"
            Me.EditConfig_11.CName = "Set Value"
            Me.EditConfig_12.CName = "Delay"
            Me.CheckBox6.Text = "Over Warn Percentage"
            Me.EditConfig_13.CName = "Set Value"
            Me.EditConfig_14.CName = "Return"
            Me.EditConfig_15.CName = "Delay"
        End If
    End Sub
End Class
