''' <summary>
''' Form that lets the user edit engine settings stored in the shared Define_ACC7100 tables
''' BigConfig_Engine, BigConfig_Module and BigConfig_6000. On load it fills the combo boxes, sets
''' captions for the current language, then ReadValue copies stored entries into the controls.
''' WriteValue copies them back when the form closes, and also when the form is re-enabled while
''' Define_ACC7100.ReadValueFlag is false; with the flag true, re-enabling reloads instead. Flags
''' are stored as 1/0, combo choices as their selected index, and two check boxes are packed into
''' one code in entry 35.
''' </summary>
Public Class Frm_Engine
    ''' <summary>
    ''' Last start-success code written to entry 35. It keeps its value between calls, so if no
    ''' branch in WriteValue matches, the previous code (initially 0) is written again.
    ''' </summary>
    Dim sucessIndex As Byte

    ''' <summary>
    ''' Acts only when the form turns enabled, not when it turns disabled; ReadValueFlag picks the
    ''' copy direction.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_ACC7100.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always stores the control values, so edits persist without an explicit save.
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items must be added before ReadValue assigns SelectedIndex, because an index past the
        ' item count throws ArgumentOutOfRangeException.
        Common_ACC7100.AddComboItem(Me.ComboBox1, ParaSet_ACC7100.EngineType_C, ParaSet_ACC7100.EngineType_TW, ParaSet_ACC7100.EngineType_E)
        Common_ACC7100.AddComboItem(Me.ComboBox4, ParaSet_ACC7100.CorrelateSensorSet2_C, ParaSet_ACC7100.CorrelateSensorSet2_TW, ParaSet_ACC7100.CorrelateSensorSet2_E)
        Common_ACC7100.AddComboItem(Me.ComboBox8, ParaSet_ACC7100.Range_C, ParaSet_ACC7100.Range_TW, ParaSet_ACC7100.Range_E)
        Common_ACC7100.AddComboItem(Me.ComboBox7, ParaSet_ACC7100.CorrelateSensorSet2_C, ParaSet_ACC7100.CorrelateSensorSet2_TW, ParaSet_ACC7100.CorrelateSensorSet2_E)
        ' Captions are set before values are loaded so the form is fully labelled when shown.
        Me.Linguister()
        Me.ReadValue()
        Me.Timer1.Enabled = True
    End Sub

    Private Sub ReadValue()

        ' Assigning the index raises SelectedIndexChanged, which sets whether CheckBox1 is
        ' enabled.
        Me.ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Engine.ConfigList(0).IndataValue
        ' Only a stored value of exactly 1 counts as checked; any other value leaves it unchecked.
        Me.CheckBox1.Checked = IIf(Define_ACC7100.BigConfig_Engine.ConfigList(41).IndataValue = 1, True, False)

        Me.CheckBox4.Checked = IIf(Define_ACC7100.BigConfig_Module.ConfigList(8).IndataValue = 1, True, False)

        ' Entry 3 is kept at ten times the displayed value, e.g. stored 35 shows 3.5. The stored
        ' value must fall within the control's Minimum and Maximum, or the assignment throws.
        Me.NumericUpDown1.Value = Define_ACC7100.BigConfig_Engine.ConfigList(3).IndataValue / 10
        Me.EditConfig_1.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(4).IndataValue
        Me.EditConfig_6.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(42).IndataValue

        Me.NumericUpDown2.Value = Define_ACC7100.BigConfig_Engine.ConfigList(34).IndataValue
        Me.EditConfig_4.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(37).IndataValue
        Me.EditConfig_5.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(38).IndataValue

        ' Setting this raises CheckedChanged, which enables or disables the air-preheat panel,
        ' label and combo.
        Me.CheckBox12.Checked = IIf(Define_ACC7100.BigConfig_Engine.ConfigList(65).IndataValue = 1, True, False)
        Me.EditConfig_25.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(66).IndataValue
        Me.ComboBox4.SelectedIndex = Define_ACC7100.BigConfig_Engine.ConfigList(67).IndataValue

        Me.CheckBox20.Checked = IIf(Define_ACC7100.BigConfig_Engine.ConfigList(68).IndataValue = 1, True, False)
        Me.EditConfig_39.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(69).IndataValue
        Me.EditConfig_38.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(70).IndataValue
        Me.EditConfig_37.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(71).IndataValue
        Me.ComboBox8.SelectedIndex = Define_ACC7100.BigConfig_Engine.ConfigList(72).IndataValue
        Me.ComboBox7.SelectedIndex = Define_ACC7100.BigConfig_Engine.ConfigList(73).IndataValue

        ' Entry 35 is decoded into CheckBox2 and CheckBox3 here rather than read directly.
        Me.selectCheck()
        ' Unlike the other flags, any nonzero value counts as checked; WriteValue later stores it
        ' back as 1.
        Me.CheckBox8.Checked = IIf(Define_ACC7100.BigConfig_6000.ConfigList(0).IndataValue <> 0, True, False)
        Me.EditConfig_10.CValue = Define_ACC7100.BigConfig_6000.ConfigList(1).IndataValue
    End Sub

    Private Sub WriteValue()

        Define_ACC7100.BigConfig_Engine.ConfigList(0).IndataValue = Me.ComboBox1.SelectedIndex
        Define_ACC7100.BigConfig_Engine.ConfigList(41).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)

        Define_ACC7100.BigConfig_Module.ConfigList(8).IndataValue = IIf(Me.CheckBox4.Checked, 1, 0)

        ' Reverses the divide by 10 in ReadValue, e.g. 3.5 becomes 35.
        Define_ACC7100.BigConfig_Engine.ConfigList(3).IndataValue = Me.NumericUpDown1.Value * 10
        Define_ACC7100.BigConfig_Engine.ConfigList(4).IndataValue = Me.EditConfig_1.CValue
        Define_ACC7100.BigConfig_Engine.ConfigList(42).IndataValue = Me.EditConfig_6.CValue

        Define_ACC7100.BigConfig_Engine.ConfigList(34).IndataValue = Me.NumericUpDown2.Value
        Define_ACC7100.BigConfig_Engine.ConfigList(37).IndataValue = Me.EditConfig_4.CValue
        Define_ACC7100.BigConfig_Engine.ConfigList(38).IndataValue = Me.EditConfig_5.CValue

        Define_ACC7100.BigConfig_Engine.ConfigList(65).IndataValue = IIf(Me.CheckBox12.Checked, 1, 0)
        Define_ACC7100.BigConfig_Engine.ConfigList(66).IndataValue = Me.EditConfig_25.CValue
        Define_ACC7100.BigConfig_Engine.ConfigList(67).IndataValue = Me.ComboBox4.SelectedIndex

        ' Encoding of the two start-success boxes: CheckBox2 only gives 0, CheckBox3 only gives 1,
        ' both give 2. selectCheck decodes the same codes.
        If (Me.CheckBox2.Checked And Not (Me.CheckBox3.Checked)) Then
            sucessIndex = 0
        End If
        If Not (Me.CheckBox2.Checked) And Me.CheckBox3.Checked Then
            sucessIndex = 1
        End If
        If Me.CheckBox2.Checked And Me.CheckBox3.Checked Then
            sucessIndex = 2
        End If
        Define_ACC7100.BigConfig_Engine.ConfigList(35).IndataValue = sucessIndex

        Define_ACC7100.BigConfig_Engine.ConfigList(68).IndataValue = IIf(Me.CheckBox20.Checked, 1, 0)
        Define_ACC7100.BigConfig_Engine.ConfigList(69).IndataValue = Me.EditConfig_39.CValue
        Define_ACC7100.BigConfig_Engine.ConfigList(70).IndataValue = Me.EditConfig_38.CValue
        Define_ACC7100.BigConfig_Engine.ConfigList(71).IndataValue = Me.EditConfig_37.CValue
        Define_ACC7100.BigConfig_Engine.ConfigList(72).IndataValue = Me.ComboBox8.SelectedIndex
        Define_ACC7100.BigConfig_Engine.ConfigList(73).IndataValue = Me.ComboBox7.SelectedIndex

        ' A checked box always stores 1, so a nonzero value loaded as another number comes back as
        ' 1.
        Define_ACC7100.BigConfig_6000.ConfigList(0).IndataValue = IIf(Me.CheckBox8.Checked, 1, 0)
        Define_ACC7100.BigConfig_6000.ConfigList(1).IndataValue = Me.EditConfig_10.CValue
    End Sub

    ''' <summary>
    ''' Sets both start-success boxes from entry 35, then enables each condition's edit control to
    ''' match its box.
    ''' </summary>
    Private Sub selectCheck()
        ' Val turns the stored value into a number before matching. Codes outside 0 to 2 fall to
        ' Case Else, which leaves both boxes in their current state.
        Select Case Val(Define_ACC7100.BigConfig_Engine.ConfigList(35).IndataValue)
            Case 0
                Me.CheckBox2.Checked = True
                Me.CheckBox3.Checked = False
            Case 1
                Me.CheckBox2.Checked = False
                Me.CheckBox3.Checked = True
            Case 2
                Me.CheckBox2.Checked = True
                Me.CheckBox3.Checked = True
            Case Else
        End Select
        ' The enabled state follows whatever the boxes hold after the Select, including the Case
        ' Else path.
        Me.EditConfig_4.Enabled = Me.CheckBox2.Checked
        Me.EditConfig_5.Enabled = Me.CheckBox3.Checked
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 disables the ECU shutdown box. Its checked state is still written by WriteValue.
        If Me.ComboBox1.SelectedIndex = 0 Then
            Me.CheckBox1.Enabled = False
        Else
            Me.CheckBox1.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub
    ''' <summary>
    ''' Shows the speed condition both as a percentage and as r/min of rated speed. For example,
    ''' rated 1500 and 30 gives "30%(450r/min)". CLng rounds the product to a whole number.
    ''' </summary>
    Private Sub EditConfig_4_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        Me.EditConfig_4.CView = CStr(Me.EditConfig_4.CValue) + "%(" + CStr(CLng(Me.EditConfig_1.CValue * Me.EditConfig_4.CValue / 100)) + "r/min)"
    End Sub
    ''' <summary>
    ''' Both dependent views use rated speed, so a change here refreshes the speed condition and the
    ''' idle display.
    ''' </summary>
    Private Sub EditConfig_1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        Me.EditConfig_4.CView = CStr(Me.EditConfig_4.CValue) + "%(" + CStr(CLng(Me.EditConfig_1.CValue * Me.EditConfig_4.CValue / 100)) + "r/min)"
        Me.EditConfig_6.CView = Format(Me.EditConfig_6.CValue / 10, "0.0") + "%(" + CStr(CLng(Me.EditConfig_1.CValue * Me.EditConfig_6.CValue / 1000)) + "r/min)"
    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        ' EditConfig_6 holds tenths of a percent, so its value is divided by 1000 for r/min. For
        ' example, rated 1500 and value 50 gives "5.0%(75r/min)".
        Me.EditConfig_6.CView = Format(Me.EditConfig_6.CValue / 10, "0.0") + "%(" + CStr(CLng(Me.EditConfig_1.CValue * Me.EditConfig_6.CValue / 1000)) + "r/min)"
    End Sub

    ''' <summary>
    ''' The box has already toggled when Click fires. If this uncheck would leave neither condition
    ''' checked, it is re-checked, so at least one start-success condition always stays selected.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If Me.CheckBox3.Checked = False Then
            Me.CheckBox2.Checked = True
        End If
        Me.EditConfig_4.Enabled = Me.CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Same rule as CheckBox2: CheckBox3 cannot be cleared while CheckBox2 is unchecked.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If Me.CheckBox2.Checked = False Then
            Me.CheckBox3.Checked = True
        End If
        Me.EditConfig_5.Enabled = Me.CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Language 0 selects simplified Chinese captions, 2 selects traditional Chinese, and any other
    ''' value selects English.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            Me.GroupBox1.Text = "发动机选项"
            Me.CheckBox1.Text = "ECU报警停机使能"
            Me.Label1.Text = "发动机类型"
            Me.Label2.Text = "发动机齿数"
            Me.EditConfig_1.CName = "额定转速"
            Me.EditConfig_6.CName = "发动机怠速设置"
            Me.GroupBox2.Text = "起动"
            Me.Label3.Text = "起动次数"
            Me.Label4.Text = "(1-10)次"
            Me.GroupBox3.Text = "起动成功条件内容"
            Me.EditConfig_4.CName = "转速"
            Me.EditConfig_5.CName = "油压"

            Me.CheckBox4.Text = "越控模式使能"
            Me.CheckBox12.Text = "空气预热"
            Me.EditConfig_25.CName = "设置值"
            Me.Label9.Text = "传感器关联"

            Me.CheckBox20.Text = "智能水套预热"
            Me.EditConfig_39.CName = "打开"
            Me.EditConfig_38.CName = "关闭"
            Me.EditConfig_37.CName = "最长打开时间"
            Me.Label16.Text = "范围"
            Me.Label15.Text = "水套预热关联设置"

            Me.CheckBox8.Text = "堵转检测设置"
            Me.EditConfig_10.CName = "设置值"
        ElseIf NorleNix.Common.Language = 2 Then
            Me.GroupBox1.Text = "發動機選項"
            Me.CheckBox1.Text = "ECU報警停機使能"
            Me.Label1.Text = "發動機類型"
            Me.Label2.Text = "發動機齒數"
            Me.EditConfig_1.CName = "額定轉速"
            Me.EditConfig_6.CName = "發動機怠速設置"
            Me.GroupBox2.Text = "起動"
            Me.Label3.Text = "起動次數"
            Me.Label4.Text = "(1-10)次"
            Me.GroupBox3.Text = "起動成功條件內容"
            Me.EditConfig_4.CName = "轉速"
            Me.EditConfig_5.CName = "油壓"

            Me.CheckBox4.Text = "越控模式使能"
            Me.CheckBox12.Text = "空氣預熱"
            Me.EditConfig_25.CName = "設置值"
            Me.Label9.Text = "傳感器關聯"

            Me.CheckBox20.Text = "智能水套預熱"
            Me.EditConfig_39.CName = "打開"
            Me.EditConfig_38.CName = "關閉"
            Me.EditConfig_37.CName = "最長打開時間"
            Me.Label16.Text = "範圍"
            Me.Label15.Text = "水套預熱關聯設置"

            Me.CheckBox8.Text = "堵轉檢測設置"
            Me.EditConfig_10.CName = "設置值"
        Else
            Me.GroupBox1.Text = "Engine Options"
            Me.CheckBox1.Text = "Enable ECU Shutdown"
            Me.Label1.Text = "Engine Type"
            Me.Label2.Text = "Flywheel Teeth"
            Me.EditConfig_1.CName = "Rated Speed"
            Me.EditConfig_6.CName = "Engine Idle"
            Me.GroupBox2.Text = "Cranking"
            Me.Label3.Text = "Start Attempts"
            Me.Label4.Text = "(1-10)times"
            Me.GroupBox3.Text = "Crank Disconnect Conditions"
            Me.EditConfig_4.CName = "Speed"
            Me.EditConfig_5.CName = "Oil Pressure"

            Me.CheckBox4.Text = "Override Mode"
            Me.CheckBox12.Text = "Air Preheat"
            Me.EditConfig_25.CName = "Set Value"
            Me.Label9.Text = "Sensor Correlate"

            Me.CheckBox20.Text = "Smart Water Preheat"
            Me.EditConfig_39.CName = "Open"
            Me.EditConfig_38.CName = "Close"
            Me.EditConfig_37.CName = "Max On Time"
            Me.Label16.Text = "Arming"
            Me.Label15.Text = "Water Preheat Corr"

            Me.CheckBox8.Text = "Blockage Detection Set"
            Me.EditConfig_10.CName = "Set Value"
        End If
    End Sub

    ''' <summary>
    ''' The air-preheat setting and sensor link are editable only while preheat is enabled.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Me.Panel7.Enabled = Me.CheckBox12.Checked
        Me.Label9.Enabled = Me.CheckBox12.Checked
        Me.ComboBox4.Enabled = Me.CheckBox12.Checked
    End Sub

    ''' <summary>
    ''' The water-jacket preheat fields are editable only while that option is checked.
    ''' </summary>
    Private Sub CheckBox20_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        Me.Panel13.Enabled = Me.CheckBox20.Checked
    End Sub

    ''' <summary>
    ''' The blockage detection value is editable only while detection is checked.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        Me.Panel5.Enabled = Me.CheckBox8.Checked
    End Sub
End Class
