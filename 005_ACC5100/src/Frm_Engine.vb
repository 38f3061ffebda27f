' Binds the engine and cranking controls on this form to entries in the shared lists
' BigConfig_Engine, BigConfig_Compressor and Define_ACC5100.BigConfig_Module. ReadValue copies
' stored values into the controls when the form loads, and when it is re-enabled with
' readValueFlag set. WriteValue copies them back when the form closes, and when it is re-enabled
' with the flag clear. Some entries are scaled or inverted on the way in and out. A timer shows
' RealTimeData(5), and Linguister sets the captions for the current language.
Imports NorleNix.Common

Public Class Frm_Engine
    ''' <summary>
    ''' Code for the start-success checkboxes stored in engine entry 35. Being a field, it keeps its
    ''' last value whenever none of the three branches in WriteValue matches.
    ''' </summary>
    Dim sucessIndex As Byte
#Region "初始化窗口"
    ''' <summary>
    ''' The shared readValueFlag decides the direction of the sync each time the form becomes
    ''' enabled again: refresh the controls from config, or push the controls into config.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If readValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing the form always saves the current control state into the config lists.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' The combo boxes must be filled before ReadValue, because ReadValue sets their SelectedIndex
    ''' and an index past the item count would throw. The timer starts last, so the live label only
    ''' updates once the values are loaded.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'I/O标题初始化
        AddComboItem(ComboBox1, EngineType_C, EngineType_TW, EngineType_E)   '发动机类型
        AddComboItem(ComboBox3, SpeedSignal_C, SpeedSignal_TW, SpeedSignal_E)  '速度信号来源
        AddComboItem(ComboBox2, SourceOfCharge_C, SourceOfCharge_TW, SourceOfCharge_E)
        Linguister()
        ReadValue()
        Timer1.Enabled = True
    End Sub
#End Region
#Region "参数定义区"
    ''' <summary>
    ''' Setting SelectedIndex and Checked here also fires the change handlers below, so the enabled
    ''' state of dependent controls follows the loaded values. NumericUpDown.Value throws if a
    ''' scaled value falls outside the control's Minimum or Maximum.
    ''' </summary>
    Private Sub ReadValue()
        ComboBox1.SelectedIndex = BigConfig_Engine.ConfigList(0).IndataValue
        CheckBox1.Checked = IIf(BigConfig_Engine.ConfigList(41).IndataValue = 1, True, False)
        CheckBox4.Checked = IIf(Define_ACC5100.BigConfig_Module.ConfigList(8).IndataValue = 1, True, False)
        ' Entry 3 is stored in tenths: a stored 125 shows as 12.5.
        NumericUpDown1.Value = BigConfig_Engine.ConfigList(3).IndataValue / 10
        EditConfig_1.CValue = BigConfig_Engine.ConfigList(4).IndataValue

        EditConfig_6.CValue = BigConfig_Engine.ConfigList(47).IndataValue
        ComboBox3.SelectedIndex = BigConfig_Engine.ConfigList(1).IndataValue
        ' Entry 2 is stored in hundredths: a stored 150 shows as 1.5.
        NumericUpDown3.Value = BigConfig_Engine.ConfigList(2).IndataValue / 100
        NumericUpDown2.Value = BigConfig_Engine.ConfigList(34).IndataValue
        EditConfig_4.CValue = BigConfig_Engine.ConfigList(37).IndataValue
        EditConfig_5.CValue = BigConfig_Engine.ConfigList(38).IndataValue
        EditConfig_15.CValue = BigConfig_Compressor.ConfigList(31).IndataValue
        CheckBox7.Checked = IIf(BigConfig_Engine.ConfigList(36).IndataValue = 1, True, False)
        ' This mapping is inverted, unlike the other checkboxes: a stored 0 means checked.
        CheckBox5.Checked = IIf(BigConfig_Engine.ConfigList(44).IndataValue = 0, True, False)
        ComboBox2.SelectedIndex = BigConfig_Engine.ConfigList(43).IndataValue
        CheckBox10.Checked = IIf(BigConfig_Engine.ConfigList(51).IndataValue = 1, True, False)
        EditConfig_16.CValue = BigConfig_Engine.ConfigList(52).IndataValue
        ' CheckBox2 and CheckBox3 are not set directly; selectCheck decodes them from entry 35.
        selectCheck()
    End Sub

    Private Sub WriteValue()
        BigConfig_Engine.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Engine.ConfigList(41).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
        Define_ACC5100.BigConfig_Module.ConfigList(8).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
        BigConfig_Engine.ConfigList(3).IndataValue = NumericUpDown1.Value * 10
        BigConfig_Engine.ConfigList(4).IndataValue = EditConfig_1.CValue

        BigConfig_Engine.ConfigList(47).IndataValue = EditConfig_6.CValue
        BigConfig_Engine.ConfigList(1).IndataValue = ComboBox3.SelectedIndex
        BigConfig_Engine.ConfigList(2).IndataValue = NumericUpDown3.Value * 100
        BigConfig_Engine.ConfigList(34).IndataValue = NumericUpDown2.Value
        BigConfig_Engine.ConfigList(37).IndataValue = EditConfig_4.CValue
        BigConfig_Engine.ConfigList(38).IndataValue = EditConfig_5.CValue
        ' Encodes the two checkboxes as 0 = CheckBox2 only, 1 = CheckBox3 only, 2 = both. This
        ' matches the decoding in selectCheck.
        If CheckBox2.Checked = True And CheckBox3.Checked = False Then
            sucessIndex = 0
        End If
        If CheckBox2.Checked = False And CheckBox3.Checked = True Then
            sucessIndex = 1
        End If
        If CheckBox2.Checked = True And CheckBox3.Checked = True Then
            sucessIndex = 2
        End If
        BigConfig_Engine.ConfigList(35).IndataValue = sucessIndex
        BigConfig_Compressor.ConfigList(31).IndataValue = EditConfig_15.CValue
        BigConfig_Engine.ConfigList(36).IndataValue = IIf(CheckBox7.Checked = True, 1, 0)
        BigConfig_Engine.ConfigList(44).IndataValue = IIf(CheckBox5.Checked = True, 0, 1)
        BigConfig_Engine.ConfigList(43).IndataValue = ComboBox2.SelectedIndex
        BigConfig_Engine.ConfigList(51).IndataValue = IIf(CheckBox10.Checked = True, 1, 0)
        BigConfig_Engine.ConfigList(52).IndataValue = EditConfig_16.CValue

    End Sub
    ''' <summary>
    ''' Values of entry 35 other than 0, 1 or 2 leave both checkboxes as they were. The edit
    ''' controls are then enabled to match whatever state results.
    ''' </summary>
    Private Sub selectCheck()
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

    ''' <summary>
    ''' Index 0 only disables CheckBox1 and does not clear it, so WriteValue still stores its
    ''' checked state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 0 Then
            CheckBox1.Enabled = False
        Else
            CheckBox1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only indexes 0 and 1 swap which panel is usable; any other index leaves both panels in their
    ''' previous state.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex = 0 Then
            Panel5.Enabled = False
            Panel6.Enabled = True
        ElseIf ComboBox3.SelectedIndex = 1 Then
            Panel5.Enabled = True
            Panel6.Enabled = False
        End If
    End Sub
#End Region
#Region "定时器"
    ''' <summary>
    ''' While either communication error flag is set, dashes replace the reading. Otherwise CUInt
    ''' turns the value into a whole number for display.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err = True Or Com_Err = True Then
            Label11.Text = "- - -"
        Else
            Label11.Text = CUInt(RealTimeData(5))
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Shows the percentage together with the absolute speed it represents. For example,
    ''' EditConfig_1 = 1500 and EditConfig_4 = 30 give "30%(450r/min)", with CLng rounding any
    ''' fractional rpm.
    ''' </summary>
    Private Sub EditConfig_4_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = CStr(EditConfig_4.CValue) & "%(" & CLng(EditConfig_1.CValue * EditConfig_4.CValue / 100) & "r/min)"
    End Sub

    ''' <summary>
    ''' Rebuilds the same caption when the maximum speed changes, so the rpm shown in EditConfig_4
    ''' stays consistent.
    ''' </summary>
    Private Sub EditConfig_1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        EditConfig_4.CView = CStr(EditConfig_4.CValue) & "%(" & CLng(EditConfig_1.CValue * EditConfig_4.CValue / 100) & "r/min)"
    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
    End Sub

    ''' <summary>
    ''' CheckBox already toggled its state before Click fires. Unticking CheckBox2 while CheckBox3
    ''' is clear re-ticks it, so at least one success condition always stays selected.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If CheckBox3.Checked = False Then
            CheckBox2.Checked = True
        End If
        EditConfig_4.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Mirrors the CheckBox2 rule: CheckBox3 cannot be cleared while CheckBox2 is clear.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If CheckBox2.Checked = False Then
            CheckBox3.Checked = True
        End If
        EditConfig_5.Enabled = CheckBox3.Checked
    End Sub
    ''' <summary>
    ''' Simplified and Traditional Chinese each return early. Any other language value falls through
    ''' to the English captions.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "发动机选项"
            CheckBox1.Text = "ECU报警停机使能"
            Label1.Text = "发动机类型"
            Label2.Text = "发动机齿数"
            EditConfig_1.CName = "最大额定转速"
            EditConfig_6.CName = "发动机怠速设置"

            GroupBox2.Text = "起动"
            Label3.Text = "起动次数"
            Label4.Text = "(1-10)次"
            GroupBox3.Text = "起动成功条件内容"
            EditConfig_4.CName = "转速"
            EditConfig_5.CName = "油压"

            Label6.Text = "速度信号来源"
            Label7.Text = "W/L变比"
            Label10.Text = "W/L频率"
            CheckBox4.Text = "越控模式使能"
            CheckBox9.Text = "报警使能"

            EditConfig_15.CName = "固定怠速设置"

            CheckBox7.Text = "尼桑发动机报警使能"
            CheckBox5.Text = "充电机励磁控制使能"
            Label5.Text = "充电机电压来源"
            CheckBox10.Text = "预热关联温度使能"
            EditConfig_16.CName = "设置值"
            Return
        End If
        If Language = _Language.繁体中文 Then
            GroupBox1.Text = "發動機選項"
            CheckBox1.Text = "ECU報警停機使能"
            Label1.Text = "發動機類型"
            Label2.Text = "發動機齒數"
            EditConfig_1.CName = "最大額定轉速"
            EditConfig_6.CName = "發動機怠速設置"

            GroupBox2.Text = "起動"
            Label3.Text = "起動次數"
            Label4.Text = "(1-10)次"
            GroupBox3.Text = "起動成功條件內容"
            EditConfig_4.CName = "轉速"
            EditConfig_5.CName = "油壓"

            Label6.Text = "速度信號來源"
            Label7.Text = "W/L變比"
            Label10.Text = "W/L頻率"
            CheckBox4.Text = "越控模式使能"
            CheckBox9.Text = "報警使能"

            EditConfig_15.CName = "固定怠速設置"

            CheckBox7.Text = "尼桑發動機報警使能"
            CheckBox5.Text = "充電機勵磁控制使能"
            Label5.Text = "充電機電壓來源"
            CheckBox10.Text = "預熱關聯溫度使能"
            EditConfig_16.CName = "設置值"
            Return
        End If
        '英文
        GroupBox1.Text = "Engine Options"
        CheckBox1.Text = "Enable ECU Shutdown"
        Label1.Text = "Engine Type"
        Label2.Text = "Flywheel Teeth"
        EditConfig_1.CName = "Maximum Rated Speed"
        EditConfig_6.CName = "Engine Idle"

        GroupBox2.Text = "Cranking"
        Label3.Text = "Start Attempts"
        Label4.Text = "(1-10)times"
        GroupBox3.Text = "Crank Disconnect Conditions"
        EditConfig_4.CName = "Speed"
        EditConfig_5.CName = "Oil Pressure"

        Label6.Text = "Source Of Speed Signal"
        Label7.Text = "W/L Ratio"
        Label10.Text = "W/L Frequency"
        CheckBox4.Text = "Override Mode Enable"
        CheckBox9.Text = "Alarm Enable"

        EditConfig_15.CName = "Fixed Idle Speed"

        CheckBox7.Text = "Nissan.Alarm Enable"
        CheckBox5.Text = "Charge Excitaion Enable"
        Label5.Text = "Source Of ChargerVolt"
        CheckBox10.Text = "PreHeatLinkTemp Enable"
        EditConfig_16.CName = "Set Value"
    End Sub

    ''' <summary>
    ''' Also fires when ReadValue changes Checked, which keeps EditConfig_16 editable only while
    ''' CheckBox10 is ticked.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        EditConfig_16.Enabled = CheckBox10.Checked
    End Sub
End Class
