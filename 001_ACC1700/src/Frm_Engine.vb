' The form moves engine, cranking, preheat and power-on settings between the shared
' BigConfig_Engine.ConfigList entries and its controls. On load it fills the combo boxes, sets the
' control captions for the current Language, copies the stored values into the controls with
' ReadValue, and starts a timer that shows live data. WriteValue copies the controls back into the
' same list entries. This happens when the form closes, and also when it is re-enabled while
' Define_ACC1700.ReadValueFlag is False; when that flag is True, re-enabling reloads from the list
' instead. Any scaling or inversion added to one of ReadValue and WriteValue must be mirrored in
' the other.
Imports NorleNix.Common

Public Class Frm_Engine

    ''' <summary>
    ''' Holds the start-success code that WriteValue stores in ConfigList(35): 0 means speed only, 1
    ''' oil pressure only, 2 both. Because it is a field, a pass where neither checkbox is checked
    ''' matches none of the three assignments, so the previously held value (0 at first) is written
    ''' again.
    ''' </summary>
    Dim sucessIndex As Byte                 '起动成功内容index



    ''' <summary>
    ''' EnabledChanged also fires when the form is disabled, so only the transition to enabled loads
    ''' or saves anything.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then       '容器创建时以及容器每次显示时都会将
            If Define_ACC1700.ReadValueFlag = True Then      '如果是第一次创建容器则从物理参数储存结构中读取出储存的物理参数值.
                ReadValue()
            Else                     '否则，是由于页面的切换，保存由上一个容器
                WriteValue()                        '传递过来的物理参数值到物理参数储存结构中.
            End If
        End If
    End Sub


    ''' <summary>
    ''' Closing saves the control values, so edits made since the last enable reach ConfigList even
    ''' if the form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo boxes are filled before ReadValue assigns their SelectedIndex, because setting an
    ''' index beyond the item count throws ArgumentOutOfRangeException. The timer is started last,
    ''' so the live label refreshes only after the controls hold the stored values.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AddComboItem(ComboBox1, EngineType_C, EngineType_TW, EngineType_E)
        AddComboItem(ComboBox3, SpeedSignal_C, SpeedSignal_TW, SpeedSignal_E)
        AddComboItem(ComboBox2, TempProtect_C, TempProtect_TW, TempProtect_E)
        AddComboItem(ComboBox4, CorrelateSensorSet2_C, CorrelateSensorSet2_TW, CorrelateSensorSet2_E)

        Call Linguister()

        Call ReadValue()

        Timer1.Enabled = True

    End Sub

    '从物理参数结构中读取参数值到控件上.
    Private Sub ReadValue()
        '发动机选项
        ComboBox1.SelectedIndex = BigConfig_Engine.ConfigList(0).IndataValue
        ' A stored 1 means checked, and any other stored value means unchecked. WriteValue writes
        ' back only 1 or 0.
        CheckBox1.Checked = IIf(BigConfig_Engine.ConfigList(41).IndataValue = 1, True, False)

        ' ConfigList(3) is kept in tenths, so a stored 125 shows as 12.5. A value outside the
        ' NumericUpDown's Minimum to Maximum range throws ArgumentOutOfRangeException here.
        NumericUpDown1.Value = BigConfig_Engine.ConfigList(3).IndataValue / 10
        EditConfig_1.CValue = (BigConfig_Engine.ConfigList(4).IndataValue)
        EditConfig_6.CValue = (BigConfig_Engine.ConfigList(56).IndataValue)
        EditConfig_23.CValue = (BigConfig_Engine.ConfigList(57).IndataValue)

        '起动

        NumericUpDown2.Value = BigConfig_Engine.ConfigList(34).IndataValue
        EditConfig_4.CValue = BigConfig_Engine.ConfigList(37).IndataValue
        EditConfig_5.CValue = BigConfig_Engine.ConfigList(38).IndataValue




        '预热设置
        CheckBox6.Checked = IIf(BigConfig_Engine.ConfigList(72).IndataValue = 1, True, False)
        ' The editor's enabled state follows the same stored flag as CheckBox6, matching what
        ' CheckBox6_CheckedChanged does when the user toggles the box.
        EditConfig_11.Enabled = IIf(BigConfig_Engine.ConfigList(72).IndataValue = 1, True, False)
        EditConfig_11.CValue = (BigConfig_Engine.ConfigList(73).IndataValue)

        '开机设置
        CheckBox9.Checked = IIf(BigConfig_Engine.ConfigList(36).IndataValue = 1, False, True)
        EditConfig_15.CValue = (BigConfig_Engine.ConfigList(67).IndataValue)

        CheckBox10.Checked = IIf(BigConfig_Engine.ConfigList(64).IndataValue = 1, True, False)
        EditConfig_16.CValue = (BigConfig_Engine.ConfigList(65).IndataValue)
        ComboBox4.SelectedIndex = BigConfig_Engine.ConfigList(66).IndataValue
        ' ConfigList(35) is not copied directly. selectCheck turns it into the two start-condition
        ' checkboxes and enables their editors, so it must run after EditConfig_4 and EditConfig_5
        ' have received their values.
        selectCheck()

    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry for entry, with the same tenths scaling and the same inverted
    ''' CheckBox9 flag, and additionally derives ConfigList(35) from CheckBox2 and CheckBox3.
    ''' </summary>
    Private Sub WriteValue()            '保存物理参数值到物理参数储存结构中.

        '发动机选项
        BigConfig_Engine.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Engine.ConfigList(41).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)

        ' Undoes the tenths scaling in ReadValue, for example 12.5 becomes 125. CType rounds to
        ' the nearest integer and throws OverflowException for results below 0 or above 65535.
        BigConfig_Engine.ConfigList(3).IndataValue = CType(NumericUpDown1.Value * 10, UInt16)
        BigConfig_Engine.ConfigList(4).IndataValue = (EditConfig_1.CValue)
        BigConfig_Engine.ConfigList(56).IndataValue = EditConfig_6.CValue
        BigConfig_Engine.ConfigList(57).IndataValue = EditConfig_23.CValue

        '起动
        BigConfig_Engine.ConfigList(34).IndataValue = NumericUpDown2.Value
        BigConfig_Engine.ConfigList(37).IndataValue = EditConfig_4.CValue
        BigConfig_Engine.ConfigList(38).IndataValue = EditConfig_5.CValue
        ' The three tests map the checkbox pair to 0, 1 or 2, which is the same table selectCheck
        ' reads back.
        If CheckBox2.Checked = True And CheckBox3.Checked = False Then sucessIndex = 0
        If CheckBox2.Checked = False And CheckBox3.Checked = True Then sucessIndex = 1
        If CheckBox2.Checked = True And CheckBox3.Checked = True Then sucessIndex = 2
        BigConfig_Engine.ConfigList(35).IndataValue = sucessIndex

        '预热设置
        BigConfig_Engine.ConfigList(72).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)
        BigConfig_Engine.ConfigList(73).IndataValue = EditConfig_11.CValue

        '开机设置
        BigConfig_Engine.ConfigList(36).IndataValue = IIf(CheckBox9.Checked = True, 0, 1)
        BigConfig_Engine.ConfigList(67).IndataValue = EditConfig_15.CValue

        BigConfig_Engine.ConfigList(64).IndataValue = IIf(CheckBox10.Checked = True, 1, 0)
        BigConfig_Engine.ConfigList(65).IndataValue = EditConfig_16.CValue
        BigConfig_Engine.ConfigList(66).IndataValue = ComboBox4.SelectedIndex

    End Sub

    Private Sub selectCheck()
        ' Val turns the stored value into a number. A value other than 0, 1 or 2 leaves both
        ' checkboxes as they were, and the two editors are then enabled to match whatever state
        ' the boxes hold.
        Select Case Val(BigConfig_Engine.ConfigList(35).IndataValue)
            Case 0
                CheckBox2.Checked = True
                CheckBox3.Checked = False
            Case 1
                CheckBox2.Checked = False
                CheckBox3.Checked = True
            Case 2
                CheckBox2.Checked = True
                CheckBox3.Checked = True
        End Select
        EditConfig_4.Enabled = CheckBox2.Checked
        EditConfig_5.Enabled = CheckBox3.Checked
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' CheckBox1 is usable for every engine type except index 0. CheckBox9 is shown only for
        ' index 39, so its stored flag is still read and written while it is hidden.
        If ComboBox1.SelectedIndex = 0 Then CheckBox1.Enabled = False Else CheckBox1.Enabled = True
        If ComboBox1.SelectedIndex = 39 Then CheckBox9.Visible = True Else CheckBox9.Visible = False
    End Sub


    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Only indices 0 and 1 switch between Panel5 and Panel6; any other index leaves both
        ' panels as they were.
        If ComboBox3.SelectedIndex = 0 Then
            Panel5.Enabled = False
            Panel6.Enabled = True
        ElseIf ComboBox3.SelectedIndex = 1 Then
            Panel5.Enabled = True
            Panel6.Enabled = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' Dashes are shown while either communication error flag is set. Otherwise the label shows
        ' RealTimeData(5) on each tick.
        If ComData_Err = True Or Com_Err = True Then

            Label11.Text = "- - -"
        Else
            Label11.Text = RealTimeData(5)

        End If

    End Sub

    Private Sub EditConfig_4_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        ' EditConfig_4's value is in tenths of a percent of the rated speed in EditConfig_1. For
        ' example, rated 1800 and value 500 display "50.0%(900.0r/min)", because 1800*500/1000 =
        ' 900.
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & Format((EditConfig_1.CValue * EditConfig_4.CValue / 1000), "0.0") & "r/min)"
    End Sub

    ''' <summary>
    ''' Runs on changes to EditConfig_1, EditConfig_2 and EditConfig_3, and recomputes the
    ''' EditConfig_4 and EditConfig_6 displays because their r/min part depends on the rated speed.
    ''' EditConfig_7 and EditConfig_10 refresh only when their own value changes.
    ''' </summary>
    Private Sub EditConfig_1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_3.CValueChange, EditConfig_2.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & Format((EditConfig_1.CValue * EditConfig_4.CValue / 1000), "0.0") & "r/min)"
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") & "%" & "(" & Format((EditConfig_1.CValue * EditConfig_6.CValue / 1000), "0.0") & "r/min)"
    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") & "%" & "(" & Format((EditConfig_1.CValue * EditConfig_6.CValue / 1000), "0.0") & "r/min)"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%" & "(" & Format((EditConfig_1.CValue * EditConfig_7.CValue / 1000), "0.0") & "r/min)"
    End Sub

    Private Sub EditConfig_10_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        EditConfig_10.CView = Format(EditConfig_10.CValue / 10, "0.0") & "%" & "(" & Format((EditConfig_1.CValue * EditConfig_10.CValue / 1000), "0.0") & "r/min)"
    End Sub
    ''' <summary>
    ''' By the time Click runs, the box has already toggled. If the user unchecks CheckBox2 while
    ''' CheckBox3 is unchecked, it is re-checked, so at least one start condition stays selected.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If CheckBox3.Checked = False Then CheckBox2.Checked = True
        EditConfig_4.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' The same rule as CheckBox2_Click, seen from the other box: CheckBox3 cannot be cleared while
    ''' CheckBox2 is clear.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If CheckBox2.Checked = False Then CheckBox3.Checked = True
        EditConfig_5.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Sets the captions from the Language setting. Any value other than the two Chinese options
    ''' falls through to the English texts.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then '翻译成中文
            GroupBox1.Text = "发动机选项"
            CheckBox1.Text = "ECU报警停机使能"
            Label1.Text = "发动机类型"
            Label2.Text = "发动机齿数"
            EditConfig_1.CName = "额定转速"
            EditConfig_6.CName = "发动机怠速设置"
            EditConfig_7.CName = "发动机卸荷转速"
            EditConfig_23.CName = "ECU源地址"

            GroupBox2.Text = "起动"
            Label3.Text = "起动次数"
            Label4.Text = "(1-10)次"
            GroupBox3.Text = "起动成功条件内容"
            EditConfig_4.CName = "转速"
            EditConfig_5.CName = "油压"

            GroupBox4.Text = "空压机设置"
            Label6.Text = "速度信号来源"
            Label7.Text = "W/L变比"
            Label10.Text = "W/L频率"
        
            GroupBox7.Text = "调速设置"

            CheckBox5.Text = "加载阀自动控制使能"
            EditConfig_3.CName = "目标压力"
            EditConfig_2.CName = "卸荷动作压力"
            EditConfig_8.CName = "升速速率"
            EditConfig_9.CName = "降速速率"

            CheckBox4.Text = "越控模式使能"
            EditConfig_10.CName = "带载转速"

            CheckBox6.Text = "预热关联温度"
            EditConfig_11.CName = "设置值"

            CheckBox7.Text = "超压自动卸载"
            EditConfig_12.CName = "设置值"
            EditConfig_13.CName = "返回值"
            EditConfig_14.CName = "延时值"

            Label5.Text = "排气温度保护范围"

            CheckBox8.Text = "开机自动加载使能"
            CheckBox9.Text = "报警使能"
            EditConfig_15.CName = "固定怠速设置"

            CheckBox10.Text = "开机怠速延时关联温度"
            EditConfig_16.CName = "设置值"


            CheckBox11.Text = "负载率过高保护"
            EditConfig_21.CName = "设置值"
            EditConfig_20.CName = "返回值"
            EditConfig_19.CName = "延时值"
            EditConfig_18.CName = "负载率过高降速速率"
            EditConfig_17.CName = "负载率过高维持转速"

            CheckBox12.Text = "停机检测压力使能"
            EditConfig_22.CName = "设置值"

            Label9.Text = "传感器关联"


        ElseIf Language = _Language.繁体中文 Then  '翻译成繁体
            GroupBox1.Text = "發動機選項"
            CheckBox1.Text = "ECU報警停機使能"
            Label1.Text = "發動機類型"
            Label2.Text = "發動機齒數"
            EditConfig_1.CName = "額定轉速"
            EditConfig_6.CName = "發動機怠速設置"
            EditConfig_7.CName = "發動機卸荷轉速"
            EditConfig_23.CName = "ECU源地址"


            GroupBox2.Text = "起動"
            Label3.Text = "起動次數"
            Label4.Text = "(1-10)次"
            GroupBox3.Text = "起動成功條件內容"
            EditConfig_4.CName = "轉速"
            EditConfig_5.CName = "油壓"

            GroupBox4.Text = "空壓機設置"
            Label6.Text = "速度信號來源"
            Label7.Text = "W/L變比"
            Label10.Text = "W/L頻率"


            GroupBox7.Text = "調速設置"

            CheckBox5.Text = "加載閥自動控制使能"
            EditConfig_3.CName = "目標壓力"
            EditConfig_2.CName = "卸荷動作壓力"
            EditConfig_8.CName = "升速速率"
            EditConfig_9.CName = "降速速率"

            CheckBox4.Text = "越控模式使能"
            EditConfig_10.CName = "帶載轉速"


            CheckBox6.Text = "預熱關聯溫度"
            EditConfig_11.CName = "設置值"

            CheckBox7.Text = "超壓自動卸載"
            EditConfig_12.CName = "設置值"
            EditConfig_13.CName = "返回值"
            EditConfig_14.CName = "延時值"

            Label5.Text = "排氣溫度保護範圍"

            CheckBox8.Text = "開機自動加載使能"
            CheckBox9.Text = "報警使能"
            EditConfig_15.CName = "固定怠速設置"

            CheckBox10.Text = "開機怠速延時關聯溫度"
            EditConfig_16.CName = "設置值"

            CheckBox11.Text = "負載率過高保護"
            EditConfig_21.CName = "設置值"
            EditConfig_20.CName = "返回值"
            EditConfig_19.CName = "延時值"
            EditConfig_18.CName = "負載率過高降速速率"
            EditConfig_17.CName = "負載率過高維持轉速"

            CheckBox12.Text = "停機檢測壓力使能"
            EditConfig_22.CName = "設置值"

            Label9.Text = "傳感器關聯"

        Else
            GroupBox1.Text = "Engine Options"
            CheckBox1.Text = "Enable ECU Shut"
            Label1.Text = "Engine Type"
            Label2.Text = "Flywheel Teeth"
            EditConfig_1.CName = "Rated Speed"
            EditConfig_6.CName = "Engine Idle"
            EditConfig_7.CName = "EngineUnloadSpeed"
            EditConfig_23.CName = "ECU Source Addr"


            GroupBox2.Text = "Cranking"
            Label3.Text = "Start Attempts"
            Label4.Text = "(1-10)times"
            GroupBox3.Text = "Crank Disconnect Conditions"
            EditConfig_4.CName = "Speed"
            EditConfig_5.CName = "Oil Pressure"

            GroupBox4.Text = "Air Compressor"
            Label6.Text = "Source Of Speed Signal"
            Label7.Text = "W/L Ratio"
            Label10.Text = "W/L Frequency"

            GroupBox7.Text = "Adjust Speed Set"

            CheckBox5.Text = "AutoLoadCtrlEnable"
            EditConfig_3.CName = "AirCom.Target Press."
            EditConfig_2.CName = "AirCom.Unload Press."
            EditConfig_8.CName = "Speed Up Rate"
            EditConfig_9.CName = "Speed Down Rate"

            CheckBox4.Text = "Override Mode Enable"
            EditConfig_10.CName = "Load Speed"


            CheckBox6.Text = "PreHeatLinkTemp"
            EditConfig_11.CName = "Set Value"

            CheckBox7.Text = "OverPressUnload"
            EditConfig_12.CName = "Set Value"
            EditConfig_13.CName = "Return"
            EditConfig_14.CName = "Delay"

            Label5.Text = "DischargeTemp Protect"

            CheckBox8.Text = "Startup Auto Load"
            CheckBox9.Text = "Alarm Enable"
            EditConfig_15.CName = "Fixed Idle Speed"

            CheckBox10.Text = "IdleDelay Corre.Temp"
            EditConfig_16.CName = "Set Value"

            CheckBox11.Text = "Overload Protect"
            EditConfig_21.CName = "Set Value"
            EditConfig_20.CName = "Return"
            EditConfig_19.CName = "Delay"
            EditConfig_18.CName = "Overload Speed Down"
            EditConfig_17.CName = "Overload StableSpeed"

            CheckBox12.Text = "Stop Press.Detect"
            EditConfig_22.CName = "Set Value"

            Label9.Text = "Sensor Correlate"

        End If
    End Sub


    ''' <summary>
    ''' Keeps the preheat set-value editor usable only while the preheat option is checked,
    ''' mirroring what ReadValue sets on load.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        EditConfig_11.Enabled = CheckBox6.Checked

    End Sub

    ''' <summary>
    ''' Panel4 is enabled or disabled as a unit with the over-pressure unload option.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Panel4.Enabled = CheckBox7.Checked
    End Sub

    Private Sub Frm_Engine_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        CheckBox5.Focus()
    End Sub

    ''' <summary>
    ''' The delay set value, the sensor label and the sensor combo box are all enabled or disabled
    ''' together with CheckBox10.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        EditConfig_16.Enabled = CheckBox10.Checked
        Label9.Enabled = CheckBox10.Checked
        ComboBox4.Enabled = CheckBox10.Checked
    End Sub

    ''' <summary>
    ''' Panel8 is enabled or disabled as a unit with the overload protection option.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        Panel8.Enabled = CheckBox11.Checked
    End Sub

    ''' <summary>
    ''' The stop-pressure set-value editor is usable only while CheckBox12 is checked.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        EditConfig_22.Enabled = CheckBox12.Checked
    End Sub
End Class
