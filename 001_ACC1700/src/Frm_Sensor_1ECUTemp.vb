' Shows the temperature-sensor settings held in slots 300 to 319 of the shared
' BigConfig_Sensor.ConfigList and copies edits back into the same slots. On load, the combo items
' are filled, the captions are set for the current language, and ReadValue pulls the stored values
' into the controls. Each time the form becomes enabled again, the shared ReadValueFlag decides
' whether to reload the controls or save them. Closing the form always saves. The check boxes and
' the source combo only switch panels and group boxes on or off, so the controls a user can edit
' follow the loaded values.
Imports NorleNix

Partial Public Class Frm_Sensor_1ECUTemp

    Private Sub Frm_Sensor_Temp_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' Nothing happens when the form is disabled; the read or write runs only when it becomes
        ' enabled.
        If Me.Enabled = True Then
            ' ReadValueFlag is state shared outside this form. When it is true, the controls are
            ' refreshed from the list; when it is false, the current control values are pushed
            ' into it.
            If ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Sensor_Temp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call WriteValue()
    End Sub
    ''' <summary>
    ''' The order matters: the combo must have its items before ReadValue sets its index, and
    ''' captions are set before the values are shown.
    ''' </summary>
    Private Sub Frm_Sensor_Temp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox3, SensorSet_C, SensorSet_TW, SensorSet_E)
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' Slot 300 holds the combo index, so AddComboItem must run first. An out-of-range
            ' value is not applied, and the controls after it are still read.
            If BigConfig_Sensor.ConfigList(300).IndataValue < ComboBox3.Items.Count Then ComboBox3.SelectedIndex = CInt(BigConfig_Sensor.ConfigList(300).IndataValue)

            ' Slots come in five blocks, each led by an enable flag. The blocks hold 301-303,
            ' 304-307, 308-311, 312-315 and 316-319. Only a stored 1 checks a box; 0 or any other
            ' number leaves it clear. Setting Checked raises CheckedChanged when the value
            ' changes, so the matching panel follows.
            CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(301).IndataValue = 1, True, False)
            ' Temperature slots go through Cint16 on read and Cuint16 on write. Delay and
            ' maximum-time slots (303, 307, 311, 315, 319) are copied directly in both directions.
            EditConfig_1.CValue = Cint16(BigConfig_Sensor.ConfigList(302).IndataValue)
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(303).IndataValue

            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(304).IndataValue = 1, True, False)
            EditConfig_3.CValue = Cint16(BigConfig_Sensor.ConfigList(305).IndataValue)
            EditConfig_4.CValue = Cint16(BigConfig_Sensor.ConfigList(306).IndataValue)
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(307).IndataValue

            CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(308).IndataValue = 1, True, False)
            EditConfig_6.CValue = Cint16(BigConfig_Sensor.ConfigList(309).IndataValue)
            EditConfig_7.CValue = Cint16(BigConfig_Sensor.ConfigList(310).IndataValue)
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(311).IndataValue

            CheckBox4.Checked = IIf(BigConfig_Sensor.ConfigList(312).IndataValue = 1, True, False)
            EditConfig_9.CValue = Cint16(BigConfig_Sensor.ConfigList(313).IndataValue)
            EditConfig_10.CValue = Cint16(BigConfig_Sensor.ConfigList(314).IndataValue)
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(315).IndataValue

            CheckBox5.Checked = IIf(BigConfig_Sensor.ConfigList(316).IndataValue = 1, True, False)
            EditConfig_12.CValue = Cint16(BigConfig_Sensor.ConfigList(317).IndataValue)
            EditConfig_13.CValue = Cint16(BigConfig_Sensor.ConfigList(318).IndataValue)
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(319).IndataValue

        Catch ex As Exception
            ' Everything sits in one Try, so an exception on any slot skips all the slots after
            ' it. The message names the form and the method.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' With no item selected, slot 300 keeps its stored value.
            If ComboBox3.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(300).IndataValue = CUShort(ComboBox3.SelectedIndex)

            ' Check boxes are stored as exactly 1 or 0, which matches the "= 1" test in ReadValue.
            BigConfig_Sensor.ConfigList(301).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(302).IndataValue = Cuint16(EditConfig_1.CValue)
            BigConfig_Sensor.ConfigList(303).IndataValue = EditConfig_2.CValue

            BigConfig_Sensor.ConfigList(304).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(305).IndataValue = Cuint16(EditConfig_3.CValue)
            BigConfig_Sensor.ConfigList(306).IndataValue = Cuint16(EditConfig_4.CValue)
            BigConfig_Sensor.ConfigList(307).IndataValue = EditConfig_5.CValue

            BigConfig_Sensor.ConfigList(308).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(309).IndataValue = Cuint16(EditConfig_6.CValue)
            BigConfig_Sensor.ConfigList(310).IndataValue = Cuint16(EditConfig_7.CValue)
            BigConfig_Sensor.ConfigList(311).IndataValue = EditConfig_8.CValue

            BigConfig_Sensor.ConfigList(312).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(313).IndataValue = Cuint16(EditConfig_9.CValue)
            BigConfig_Sensor.ConfigList(314).IndataValue = Cuint16(EditConfig_10.CValue)
            BigConfig_Sensor.ConfigList(315).IndataValue = EditConfig_11.CValue

            BigConfig_Sensor.ConfigList(316).IndataValue = IIf(CheckBox5.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(317).IndataValue = Cuint16(EditConfig_12.CValue)
            BigConfig_Sensor.ConfigList(318).IndataValue = Cuint16(EditConfig_13.CValue)
            BigConfig_Sensor.ConfigList(319).IndataValue = EditConfig_14.CValue
        Catch ex As Exception
            ' As in ReadValue, a failure partway through leaves the earlier slots already updated
            ' and the later ones unchanged.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each check box enables only its own panel of editors, so a disabled block stays visible
        ' but cannot be edited.
        Panel2.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel6.Enabled = CheckBox4.Checked
    End Sub
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel8.Enabled = CheckBox5.Checked
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fm As New Frm_curve
        Curve_Caption = Me.Text
        Curve_Type = 0
        fm.Tag = Me.Tag + 4
        fm.ShowDialog()
        fm.Dispose()
        fm.Close()
    End Sub
    ''' <summary>
    ''' This handler is wired only to the nine temperature editors that use Cint16/Cuint16; the
    ''' delay and time editors keep their own display.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_3.CValueChange, EditConfig_4.CValueChange, EditConfig_6.CValueChange, EditConfig_7.CValueChange, EditConfig_9.CValueChange, EditConfig_10.CValueChange, EditConfig_12.CValueChange, EditConfig_13.CValueChange
        Dim ctl As EditConfig_ = CType(sender, EditConfig_)
        ' The display text adds a Fahrenheit reading rounded by the "###" format. For example,
        ' CValue 37 gives 32 + 66.6 = 98.6, shown as "37°C(99°F)". CValue 100 gives
        ' "100°C(212°F)", and -20 gives 32 - 36, shown as "-20°C(-4°F)".
        ctl.CView = ctl.CValue & "°C" & "(" & Format(32 + ctl.CValue * 1.8, "###") & "°F)"
    End Sub
    Private Sub Linguister()
        ' Only the two Chinese values of Common.Language get their own captions; any other
        ' language falls through to the English branch.
        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox1.Text = "温度传感器设置"
            Me.Label3.Text = "信号来源"

            Me.CheckBox1.Text = "过高停机设置"
            ' Editors take their caption through CName, while check boxes, labels and the group
            ' box use Text.
            Me.EditConfig_1.CName = "设置值"
            Me.EditConfig_2.CName = "延时值"

            Me.CheckBox2.Text = "过高警告设置"
            Me.EditConfig_3.CName = "设置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_5.CName = "延时值"

            Me.CheckBox3.Text = "过低警告设置"
            Me.EditConfig_6.CName = "设置值"
            Me.EditConfig_7.CName = "返回值"
            Me.EditConfig_8.CName = "延时值"

            Me.CheckBox4.Text = "加热器控制设置"
            Me.EditConfig_9.CName = "打开"
            Me.EditConfig_10.CName = "关闭"
            Me.EditConfig_11.CName = "最长打开时间"

            Me.CheckBox5.Text = "冷却器控制设置"
            Me.EditConfig_12.CName = "打开"
            Me.EditConfig_13.CName = "关闭"
            Me.EditConfig_14.CName = "最长打开时间"

        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "溫度傳感器設置"
            Me.Label3.Text = "信號來源"

            Me.CheckBox1.Text = "過高停機設置"
            Me.EditConfig_1.CName = "設置值"
            Me.EditConfig_2.CName = "延時值"

            Me.CheckBox2.Text = "過高警告設置"
            Me.EditConfig_3.CName = "設置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_5.CName = "延時值"

            Me.CheckBox3.Text = "過低警告設置"
            Me.EditConfig_6.CName = "設置值"
            Me.EditConfig_7.CName = "返回值"
            Me.EditConfig_8.CName = "延時值"

            Me.CheckBox4.Text = "加熱器控制設置"
            Me.EditConfig_9.CName = "打開"
            Me.EditConfig_10.CName = "關閉"
            Me.EditConfig_11.CName = "最長打開時間"

            Me.CheckBox5.Text = "冷却器控制設置"
            Me.EditConfig_12.CName = "打開"
            Me.EditConfig_13.CName = "關閉"
            Me.EditConfig_14.CName = "最長打開時間"
        Else
            Me.GroupBox1.Text = "Temperature Sensor"
            Me.Label3.Text = "Signal Source"

            Me.CheckBox1.Text = "Over Shutdown"
            Me.EditConfig_1.CName = "Set Value"
            Me.EditConfig_2.CName = "Delay"

            Me.CheckBox2.Text = "Over Warn"
            Me.EditConfig_3.CName = "Set Value"
            Me.EditConfig_4.CName = "Return"
            Me.EditConfig_5.CName = "Delay"

            Me.CheckBox3.Text = "Under Warn"
            Me.EditConfig_6.CName = "Set Value"
            Me.EditConfig_7.CName = "Return"
            Me.EditConfig_8.CName = "Delay"

            Me.CheckBox4.Text = "Heater Control"
            Me.EditConfig_9.CName = "On"
            Me.EditConfig_10.CName = "Off"
            Me.EditConfig_11.CName = "Max On Time"

            Me.CheckBox5.Text = "Cooler Control"
            Me.EditConfig_12.CName = "On"
            Me.EditConfig_13.CName = "Off"
            Me.EditConfig_14.CName = "Max On Time"
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Only index 0 enables GroupBox4, GroupBox6 and GroupBox7. Every other index disables
        ' them, including -1 when nothing is selected. ReadValue sets the index from slot 300, so
        ' the enabled state follows the stored source.
        If ComboBox3.SelectedIndex = 0 Then
            GroupBox4.Enabled = True
            GroupBox6.Enabled = True
            GroupBox7.Enabled = True
        Else
            GroupBox4.Enabled = False
            GroupBox6.Enabled = False
            GroupBox7.Enabled = False
        End If
    End Sub
End Class
