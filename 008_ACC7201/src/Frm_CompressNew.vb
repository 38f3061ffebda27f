''' <summary>
''' This form edits a set of compressor protection and warning parameters kept in the shared
''' Define_ACC7200.BigConfig_* tables. Each option pairs a checkbox flag with one or two numeric
''' EditConfig fields, and a combo box holds the ECO reference pressure linkage. On load it fills
''' the combo, applies captions for the current language and copies table entries into the controls.
''' ReadValue and WriteValue mirror each other over the same table entries, so an entry added to one
''' must be added to the other. Values are written back when the form closes, and read or written
''' when it is re-enabled, depending on a shared flag.
''' </summary>
Public Class Frm_CompressNew
    Dim sucessIndex As Byte

    Private Sub Frm_Compressor_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only a change to enabled does anything. The shared ReadValueFlag picks the direction:
        ' true refreshes the controls from the tables, and false pushes the current control values
        ' into them.
        If Me.Enabled Then
            If Define_ACC7200.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Compressor_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always commits the control values to the tables, so edits persist without a
        ' separate save step in this form.
        WriteValue()
    End Sub


    Private Sub Frm_Compressor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'ECO参考压力关联下拉列表
        Common_ACC7200.AddComboItem(ComboBox3, ParaSet_ACC7200.ECO_C, ParaSet_ACC7200.ECO_TW, ParaSet_ACC7200.ECO_E)
        Linguister()
        ' ReadValue runs after AddComboItem so that setting ComboBox3.SelectedIndex finds the
        ' items it indexes. WinForms throws if the index is past the item count.
        ReadValue()
        Timer1.Enabled = True


    End Sub

    ''' <summary>
    ''' Most flags count as set only when they equal exactly 1, so a stored 2 shows unchecked.
    ''' Setting Checked raises CheckedChanged when the value changes, so the paired panels enable or
    ''' grey out to match the loaded flags.
    ''' </summary>
    Private Sub ReadValue()
        '停机压力检测
        CheckBox12.Checked = IIf(Define_ACC7200.BigConfig_Engine.ConfigList(43).IndataValue = 1, True, False)
        EditConfig_23.CValue = Define_ACC7200.BigConfig_Engine.ConfigList(56).IndataValue
        '发动机水温低禁止加载
        CheckBox6.Checked = Define_ACC7200.BigConfig_Sensor.ConfigList(440).IndataValue <> 0
        ' This is the only value routed through a conversion, Cint16 here and Cuint16 in
        ' WriteValue, so the two calls must stay paired.
        EditConfig_16.CValue = Common_ACC7200.Cint16(Define_ACC7200.BigConfig_Sensor.ConfigList(441).IndataValue)
        '排气压力高，禁止开机
        CheckBox7.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(30).IndataValue = 1, True, False)
        EditConfig_19.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(31).IndataValue
        '排气温度低禁止加载
        CheckBox8.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(33).IndataValue = 1, True, False)
        EditConfig_21.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(34).IndataValue
        '内压低禁止加载
        CheckBox3.Checked = IIf(Define_ACC7200.BigConfig_Exp.ConfigList(125).IndataValue = 1, True, False)
        EditConfig_5.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(126).IndataValue
        '空载温度预警
        CheckBox1.Checked = IIf(Define_ACC7200.BigConfig_Exp.ConfigList(119).IndataValue = 1, True, False)
        EditConfig_1.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(120).IndataValue
        EditConfig_2.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(121).IndataValue
        '停机冷却预警
        CheckBox2.Checked = IIf(Define_ACC7200.BigConfig_Exp.ConfigList(122).IndataValue = 1, True, False)
        EditConfig_4.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(123).IndataValue
        EditConfig_3.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(124).IndataValue

        'ECO参考压力关联
        ComboBox3.SelectedIndex = Define_ACC7200.BigConfig_Exp.ConfigList(118).IndataValue
    End Sub

    ''' <summary>
    ''' A checked box stores 1 and a cleared one stores 0. For example, entry 440 holding 5 reads as
    ''' checked and comes back as 1 after a round trip. Values are written whether or not their
    ''' fields are enabled.
    ''' </summary>
    Private Sub WriteValue()
        '停机压力检测
        Define_ACC7200.BigConfig_Engine.ConfigList(43).IndataValue = IIf(CheckBox12.Checked, 1, 0)
        Define_ACC7200.BigConfig_Engine.ConfigList(56).IndataValue = EditConfig_23.CValue
        '发动机水温低禁止加载
        Define_ACC7200.BigConfig_Sensor.ConfigList(440).IndataValue = IIf(CheckBox6.Checked, 1, 0)
        Define_ACC7200.BigConfig_Sensor.ConfigList(441).IndataValue = Common_ACC7200.Cuint16(EditConfig_16.CValue)
        '排气压力高，禁止开机
        Define_ACC7200.BigConfig_Compressor.ConfigList(30).IndataValue = IIf(CheckBox7.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(31).IndataValue = EditConfig_19.CValue
        '排气温度低禁止加载
        Define_ACC7200.BigConfig_Compressor.ConfigList(33).IndataValue = IIf(CheckBox8.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(34).IndataValue = EditConfig_21.CValue
        '内压低禁止加载
        Define_ACC7200.BigConfig_Exp.ConfigList(125).IndataValue = IIf(CheckBox3.Checked, 1, 0)
        Define_ACC7200.BigConfig_Exp.ConfigList(126).IndataValue = EditConfig_5.CValue
        '空载温度预警
        Define_ACC7200.BigConfig_Exp.ConfigList(119).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        Define_ACC7200.BigConfig_Exp.ConfigList(120).IndataValue = EditConfig_1.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(121).IndataValue = EditConfig_2.CValue
        '停机冷却预警
        Define_ACC7200.BigConfig_Exp.ConfigList(122).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        Define_ACC7200.BigConfig_Exp.ConfigList(123).IndataValue = EditConfig_4.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(124).IndataValue = EditConfig_3.CValue
        'ECO参考压力关联
        Define_ACC7200.BigConfig_Exp.ConfigList(118).IndataValue = ComboBox3.SelectedIndex

    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        ' Turning detection off only greys out the pressure field. Its value is still written to
        ' the table.
        EditConfig_23.Enabled = CheckBox12.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ' Disabling the panel greys out every child control in it, which covers the set-value
        ' field for this option.
        Panel5.Enabled = CheckBox6.Checked
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel4 holds the set-value and delay fields of the unload temperature warning.
        Panel4.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Panel3 holds the set-value and delay fields of the shutdown temperature warning.
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' The body is empty, so enabling Timer1 at load changes nothing on the form.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


    End Sub

#Region "多语言"
    ''' <summary>
    ''' Captions are chosen by NorleNix.Common.Language: Simplified Chinese, Traditional Chinese, or
    ''' English for any other value. Only text changes, not values. It is called only from Load
    ''' here, so a later language switch takes effect only when the form is opened again.
    ''' </summary>
    Private Sub Linguister()
        If (NorleNix.Common.Language = NorleNix.Common._Language.简体中文) Then

            CheckBox12.Text = "停机压力检测设置"
            EditConfig_23.CName = "压力值"

            CheckBox6.Text = "发动机水温低禁止加载"
            EditConfig_16.CName = "设置值"

            CheckBox7.Text = "排气压力高禁止开机"
            EditConfig_19.CName = "设置值"

            CheckBox8.Text = "排气温度低禁止加载"
            EditConfig_21.CName = "设置值"

            CheckBox3.Text = "内压低禁止加载"
            EditConfig_5.CName = "设置值"

            CheckBox1.Text = "空载排气温度预警"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "延时值"

            CheckBox2.Text = "停机排气温度预警"
            EditConfig_4.CName = "设置值"
            EditConfig_3.CName = "延时值"

            GroupBox14.Text = "ECO参考压力关联设置"

            Label4.Text = "关联设置"

        ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.繁体中文) Then
            CheckBox12.Text = "停機壓力檢測設置"
            EditConfig_23.CName = "壓力值"

            CheckBox6.Text = "發動機水溫低禁止加載"
            EditConfig_16.CName = "設置值"

            CheckBox7.Text = "排氣壓力高禁止開機"
            EditConfig_19.CName = "設置值"

            CheckBox8.Text = "排氣溫度低禁止加載"
            EditConfig_21.CName = "設置值"

            CheckBox3.Text = "內壓低禁止加載"
            EditConfig_5.CName = "設置值"

            CheckBox1.Text = "空載排氣溫度預警"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "延時值"

            CheckBox2.Text = "停機排氣溫度預警"
            EditConfig_4.CName = "設置值"
            EditConfig_3.CName = "延時值"

            GroupBox14.Text = "ECO參考壓力關聯設置"
            Label4.Text = "關聯設置"
        Else
            ' This branch is the fallback for every language not matched above.
            CheckBox12.Text = "Downtime PressDetect"
            EditConfig_23.CName = "Set Value"

            CheckBox6.Text = "Under Engine  temp Inhibit Load "
            EditConfig_16.CName = "Set Value"

            CheckBox7.Text = "HighPressInhibitStart"
            EditConfig_19.CName = "Set Value"

            CheckBox8.Text = "LowTemp Inhibit Load"
            EditConfig_21.CName = "Set Value"

            CheckBox3.Text = "Low internal pressureInhibit Load"
            EditConfig_5.CName = "Set Value"

            CheckBox1.Text = "Unload Discharge Temp Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Delay"

            CheckBox2.Text = "Shutdown Discharge Temp Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_3.CName = "Delay"

            GroupBox14.Text = "ECO Reference Press Correlat Set"
            Label4.Text = "Correlat Set"


        End If

    End Sub

#End Region

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' Same pattern as the other option checkboxes: Panel1 follows CheckBox7 so its field is
        ' editable only while the check is on.
        Panel1.Enabled = CheckBox7.Checked
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        ' Panel6 follows CheckBox8, the low discharge temperature load inhibit option.
        Panel6.Enabled = CheckBox8.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Panel7 follows CheckBox3, the low internal pressure load inhibit option.
        Panel7.Enabled = CheckBox3.Checked
    End Sub
End Class
