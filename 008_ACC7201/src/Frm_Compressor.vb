''' <summary>
''' Edits compressor settings and a few expansion settings held in the shared lists
''' Define_ACC7200.BigConfig_Compressor and BigConfig_Exp. The controls are edit boxes, check boxes
''' and combo boxes. ReadValue copies each stored IndataValue into a control, and WriteValue copies
''' the controls back, storing a check box as 1 or 0 and a combo box as its selected index. Load
''' fills the combo boxes, sets the captions and then reads, so the lists must hold data before the
''' form opens. Edits are written back on close. Each time the form is re-enabled,
''' Define_ACC7200.ReadValueFlag decides whether it reads or writes.
''' </summary>
Public Class Frm_Compressor
    Private sucessIndex As Byte

    ''' <summary>
    ''' The event fires on both enable and disable, but only the change back to enabled does
    ''' anything. When the flag is True, the controls are refreshed from the lists and any unsaved
    ''' edits in them are lost. When it is False, the values now in the controls are pushed into the
    ''' lists.
    ''' </summary>
    Private Sub Frm_Compressor_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7200.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always commits whatever the controls hold, because nothing here can cancel the
    ''' write. Edits made on the form therefore stay in the shared lists after the form is gone.
    ''' </summary>
    Private Sub Frm_Compressor_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Compressor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo boxes must be filled before ReadValue runs, because ReadValue selects a stored
        ' index only if it is below the item count. With empty boxes, every stored selection would
        ' be skipped and the boxes would stay unselected.
        Common_ACC7200.AddComboItem(ComboBox1, ParaSet_ACC7200.CorrelateSensorSet_C, ParaSet_ACC7200.CorrelateSensorSet_TW, ParaSet_ACC7200.CorrelateSensorSet_E)
        ' ComboBox2 is filled from the same three ParaSet_ACC7200 lists as ComboBox1.
        Common_ACC7200.AddComboItem(ComboBox2, ParaSet_ACC7200.CorrelateSensorSet_C, ParaSet_ACC7200.CorrelateSensorSet_TW, ParaSet_ACC7200.CorrelateSensorSet_E)
        ' ComboBox3 uses the ECO lists, and its selection is read from and written to index 118 of
        ' BigConfig_Exp.
        Common_ACC7200.AddComboItem(ComboBox3, ParaSet_ACC7200.ECO_C, ParaSet_ACC7200.ECO_TW, ParaSet_ACC7200.ECO_E)
        Linguister()
        ReadValue()
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Controls are not paired with list indices in order. For example, CheckBox1 reads index 5,
    ''' EditConfig_4 reads index 17 and EditConfig_16 reads index 18. WriteValue must use exactly
    ''' the same pairs, or a value would move to another slot on the next save. Across this block,
    ''' each compressor index from 0 through 34 is used exactly once.
    ''' </summary>
    Private Sub ReadValue()
        EditConfig_1.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(0).IndataValue
        EditConfig_2.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(1).IndataValue
        EditConfig_3.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(2).IndataValue
        ' Only a stored 1 checks a box. Any other value, such as 2, leaves it unchecked, and the
        ' next WriteValue then stores 0, so a round trip turns 2 into 0.
        CheckBox1.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(5).IndataValue = 1, True, False)
        EditConfig_5.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(3).IndataValue
        EditConfig_6.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(4).IndataValue
        CheckBox2.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(8).IndataValue = 1, True, False)
        EditConfig_7.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(9).IndataValue
        EditConfig_8.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(10).IndataValue
        CheckBox3.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(13).IndataValue = 1, True, False)
        EditConfig_9.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(14).IndataValue
        EditConfig_10.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(15).IndataValue
        EditConfig_11.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(16).IndataValue
        EditConfig_4.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(17).IndataValue
        EditConfig_16.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(18).IndataValue
        CheckBox4.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(20).IndataValue = 1, True, False)
        EditConfig_12.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(21).IndataValue
        EditConfig_13.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(22).IndataValue
        EditConfig_14.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(23).IndataValue
        ' These three panels are set straight from the stored flags instead of being left to the
        ' CheckedChanged handlers. Setting Checked to the value it already has raises no event, so
        ' the panel would otherwise keep whatever state it had before.
        Panel3.Enabled = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(8).IndataValue = 1, True, False)
        Panel8.Enabled = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(13).IndataValue = 1, True, False)
        Panel1.Enabled = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(20).IndataValue = 1, True, False)
        EditConfig_15.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(25).IndataValue
        CheckBox5.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(26).IndataValue = 1, True, False)
        EditConfig_17.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(27).IndataValue
        EditConfig_18.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(28).IndataValue
        CheckBox6.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(29).IndataValue = 1, True, False)
        CheckBox7.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(30).IndataValue = 1, True, False)
        EditConfig_19.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(31).IndataValue
        EditConfig_20.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(32).IndataValue
        CheckBox8.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(33).IndataValue = 1, True, False)
        EditConfig_21.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(34).IndataValue
        ' CheckBox9, CheckBox10 and their time values read indices 6, 7, 11, 12, 19 and 24, which
        ' fill the gaps left by the earlier assignments.
        CheckBox9.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(6).IndataValue = 1, True, False)
        EditConfig_22.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(7).IndataValue
        EditConfig_23.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(11).IndataValue
        CheckBox10.Checked = IIf(Define_ACC7200.BigConfig_Compressor.ConfigList(12).IndataValue = 1, True, False)
        EditConfig_24.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(19).IndataValue
        EditConfig_25.CValue = Define_ACC7200.BigConfig_Compressor.ConfigList(24).IndataValue
        ' From here on, values come from the expansion list BigConfig_Exp: index 0, the block 70
        ' to 75, and later index 118.
        EditConfig_31.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(0).IndataValue
        CheckBox11.Checked = IIf(Define_ACC7200.BigConfig_Exp.ConfigList(70).IndataValue = 1, True, False)
        EditConfig_26.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(71).IndataValue
        EditConfig_27.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(72).IndataValue
        EditConfig_28.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(73).IndataValue
        EditConfig_30.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(74).IndataValue
        ' A stored value not below the item count is not applied, so the next entry is still
        ' read. The items are added in Load before this runs.
        If Define_ACC7200.BigConfig_Exp.ConfigList(75).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = Define_ACC7200.BigConfig_Exp.ConfigList(75).IndataValue
        If Define_ACC7200.BigConfig_Exp.ConfigList(118).IndataValue < ComboBox3.Items.Count Then ComboBox3.SelectedIndex = Define_ACC7200.BigConfig_Exp.ConfigList(118).IndataValue
    End Sub

    ''' <summary>
    ''' Every control is copied back using the same index pairs as ReadValue. Each edit value goes
    ''' through CUShort, so it must convert to a whole number from 0 to 65535. A fractional number
    ''' is rounded to the nearest integer, with halves going to the even neighbour, so 2.5 becomes 2
    ''' and 3.5 becomes 4.
    ''' </summary>
    Private Sub WriteValue()
        Define_ACC7200.BigConfig_Compressor.ConfigList(0).IndataValue = CUShort(EditConfig_1.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(1).IndataValue = CUShort(EditConfig_2.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(2).IndataValue = CUShort(EditConfig_3.CValue)
        ' IIf returns an Object, so the 1 or 0 is converted to the list's element type on
        ' assignment. A checked box stores 1, which is the exact value ReadValue tests for when it
        ' restores the box.
        Define_ACC7200.BigConfig_Compressor.ConfigList(5).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(3).IndataValue = CUShort(EditConfig_5.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(4).IndataValue = CUShort(EditConfig_6.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(8).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(9).IndataValue = CUShort(EditConfig_7.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(10).IndataValue = CUShort(EditConfig_8.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(13).IndataValue = IIf(CheckBox3.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(14).IndataValue = CUShort(EditConfig_9.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(15).IndataValue = CUShort(EditConfig_10.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(16).IndataValue = CUShort(EditConfig_11.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(17).IndataValue = CUShort(EditConfig_4.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(18).IndataValue = CUShort(EditConfig_16.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(20).IndataValue = IIf(CheckBox4.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(21).IndataValue = CUShort(EditConfig_12.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(22).IndataValue = CUShort(EditConfig_13.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(23).IndataValue = CUShort(EditConfig_14.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(25).IndataValue = CUShort(EditConfig_15.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(26).IndataValue = IIf(CheckBox5.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(27).IndataValue = CUShort(EditConfig_17.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(28).IndataValue = CUShort(EditConfig_18.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(29).IndataValue = IIf(CheckBox6.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(30).IndataValue = IIf(CheckBox7.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(31).IndataValue = CUShort(EditConfig_19.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(32).IndataValue = CUShort(EditConfig_20.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(33).IndataValue = IIf(CheckBox8.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(34).IndataValue = CUShort(EditConfig_21.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(6).IndataValue = IIf(CheckBox9.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(7).IndataValue = CUShort(EditConfig_22.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(11).IndataValue = CUShort(EditConfig_23.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(12).IndataValue = IIf(CheckBox10.Checked, 1, 0)
        Define_ACC7200.BigConfig_Compressor.ConfigList(19).IndataValue = CUShort(EditConfig_24.CValue)
        Define_ACC7200.BigConfig_Compressor.ConfigList(24).IndataValue = CUShort(EditConfig_25.CValue)
        ' Only index 0, the block 70 to 75 and index 118 of the expansion list are written. Every
        ' other BigConfig_Exp entry keeps whatever it already held.
        Define_ACC7200.BigConfig_Exp.ConfigList(0).IndataValue = CUShort(EditConfig_31.CValue)
        Define_ACC7200.BigConfig_Exp.ConfigList(70).IndataValue = IIf(CheckBox11.Checked, 1, 0)
        Define_ACC7200.BigConfig_Exp.ConfigList(71).IndataValue = CUShort(EditConfig_26.CValue)
        Define_ACC7200.BigConfig_Exp.ConfigList(72).IndataValue = CUShort(EditConfig_27.CValue)
        Define_ACC7200.BigConfig_Exp.ConfigList(73).IndataValue = CUShort(EditConfig_28.CValue)
        Define_ACC7200.BigConfig_Exp.ConfigList(74).IndataValue = CUShort(EditConfig_30.CValue)
        ' SelectedIndex must be 0 or more here, because an unsigned 16-bit value cannot hold -1,
        ' which is the index a combo box reports when nothing is selected.
        Define_ACC7200.BigConfig_Exp.ConfigList(75).IndataValue = CUShort(ComboBox1.SelectedIndex)
        Define_ACC7200.BigConfig_Exp.ConfigList(118).IndataValue = CUShort(ComboBox3.SelectedIndex)
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub
    ''' <summary>
    ''' Captions are chosen from the current language setting: Simplified Chinese, Traditional
    ''' Chinese, or English for any other value. Each branch must set the same controls, because a
    ''' control skipped in one branch keeps its designer text when that language is active. Several
    ''' edit boxes share a generic caption, such as the set, return and delay captions, so they are
    ''' told apart only by where they sit on the form.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox1.Text = "空压机选项"
            GroupBox7.Text = "调速设置"
            CheckBox1.Text = "加载阀自动控制使能"
            CheckBox2.Text = "自动排水阀控制"
            CheckBox3.Text = "负载率过高保护"
            CheckBox4.Text = "超压自动卸载"
            EditConfig_1.CName = "卸荷转速"
            EditConfig_2.CName = "目标压力"
            EditConfig_3.CName = "卸荷动作压力"
            EditConfig_4.CName = "降速速率"
            EditConfig_16.CName = "维持转速"
            EditConfig_5.CName = "升速速率设置"
            EditConfig_6.CName = "降速速率设置"
            EditConfig_7.CName = "输出时间"
            EditConfig_8.CName = "间隔时间"
            EditConfig_9.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延时值"
            EditConfig_12.CName = "设置值"
            EditConfig_13.CName = "返回值"
            EditConfig_14.CName = "延时值"
            EditConfig_15.CName = "带载转速"
            CheckBox5.Text = "旁通阀控制"
            EditConfig_17.CName = "旁通转速"
            EditConfig_18.CName = "旁通压力"
            CheckBox6.Text = "开机自动加载使能"
            CheckBox7.Text = "排气压力高禁止开机"
            EditConfig_19.CName = "设置值"
            EditConfig_20.CName = "旁通延时"
            CheckBox8.Text = "排气温度低禁止加载"
            EditConfig_21.CName = "设置值"
            CheckBox9.Text = "自动排水阀2控制"
            EditConfig_22.CName = "输出时间"
            EditConfig_23.CName = "间隔时间"
            CheckBox10.Text = "自动排水阀3控制"
            EditConfig_24.CName = "输出时间"
            EditConfig_25.CName = "间隔时间"
            GroupBox13.Text = "排气压力差设置"
            EditConfig_31.CName = "设置值"
            GroupBox15.Text = "升压曲线设置"
            Label2.Text = "升压曲线"
            CheckBox11.Text = "自动待机设置"
            EditConfig_26.CName = "待机延时"
            EditConfig_27.CName = "起动压力"
            EditConfig_28.CName = "延时"
            EditConfig_30.CName = "自动停机压力"
            Label1.Text = "压力传感器关联"
            CheckBox12.Text = "推杆控制设置"
            EditConfig_29.CName = "设置值"
            Label3.Text = "传感器关联"
            GroupBox14.Text = "ECO参考压力关联设置"
            Label4.Text = "关联设置"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            GroupBox1.Text = "空壓機選項"
            GroupBox7.Text = "調速設置"
            CheckBox1.Text = "加載閥自動控制使能"
            CheckBox2.Text = "自動排水閥控制"
            CheckBox3.Text = "負載率過高保護"
            CheckBox4.Text = "超壓自動卸載"
            EditConfig_1.CName = "卸荷轉速"
            EditConfig_2.CName = "目標壓力"
            EditConfig_3.CName = "卸荷動作壓力"
            EditConfig_4.CName = "降速速率"
            EditConfig_16.CName = "維持轉速"
            EditConfig_5.CName = "升速速率設置"
            EditConfig_6.CName = "降速速率設置"
            EditConfig_7.CName = "輸出時間"
            EditConfig_8.CName = "間隔時間"
            EditConfig_9.CName = "設置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延時值"
            EditConfig_12.CName = "設置值"
            EditConfig_13.CName = "返回值"
            EditConfig_14.CName = "延時值"
            EditConfig_15.CName = "帶載轉速"
            CheckBox5.Text = "旁通閥控制"
            EditConfig_17.CName = "旁通轉速"
            EditConfig_18.CName = "旁通壓力"
            CheckBox6.Text = "開機自動加載使能"
            CheckBox7.Text = "排氣壓力高禁止開機"
            EditConfig_19.CName = "設置值"
            EditConfig_20.CName = "旁通延時"
            CheckBox8.Text = "排氣溫度低禁止加載"
            EditConfig_21.CName = "設置值"
            CheckBox9.Text = "自動排水閥2控制"
            EditConfig_22.CName = "輸出時間"
            EditConfig_23.CName = "間隔時間"
            CheckBox10.Text = "自動排水閥3控制"
            EditConfig_24.CName = "輸出時間"
            EditConfig_25.CName = "間隔時間"
            GroupBox13.Text = "排氣壓力差設置"
            EditConfig_31.CName = "設置值"
            GroupBox15.Text = "升壓曲線設置"
            Label2.Text = "升壓曲線"
            CheckBox11.Text = "自動待機設置"
            EditConfig_26.CName = "待機延時"
            EditConfig_27.CName = "起动压力"
            EditConfig_28.CName = "延時"
            EditConfig_30.CName = "自動停機壓力"
            Label1.Text = "壓力傳感器關聯"
            CheckBox12.Text = "推杆控制設置"
            EditConfig_29.CName = "設置值"
            Label3.Text = "傳感器關聯"
            GroupBox14.Text = "ECO參考壓力關聯設置"
            Label4.Text = "關聯設置"
        Else
            ' Any language value other than the two Chinese ones reaches this branch, so these
            ' English captions are the fallback.
            GroupBox1.Text = "Compressor Set"
            GroupBox7.Text = "Speed Rate Set"
            CheckBox1.Text = "Auto Load Control Set"
            CheckBox2.Text = "Auto DrainControl Set"
            CheckBox3.Text = "Overload Protect"
            CheckBox4.Text = "OverPress Auto Unload"
            EditConfig_1.CName = "Unload Speed"
            EditConfig_2.CName = "TargetPressure"
            EditConfig_3.CName = "UnloadActPress"
            EditConfig_4.CName = "Drop Speed"
            EditConfig_16.CName = "Keep Speed"
            EditConfig_5.CName = "Raise Speed Rate"
            EditConfig_6.CName = "Drop Speed Rate"
            EditConfig_7.CName = "Output Time"
            EditConfig_8.CName = "Rest Time"
            EditConfig_9.CName = "Set Value"
            EditConfig_10.CName = "Return"
            EditConfig_11.CName = "Delay"
            EditConfig_12.CName = "Set Value"
            EditConfig_13.CName = "Return"
            EditConfig_14.CName = "Delay"
            EditConfig_15.CName = "Load Speed"
            CheckBox5.Text = "Bypass Value Control"
            EditConfig_17.CName = "Speed"
            EditConfig_18.CName = "Pressure"
            CheckBox6.Text = "Startup Auto Load"
            CheckBox7.Text = "HighPressInhibitStart"
            EditConfig_19.CName = "Set Value"
            EditConfig_20.CName = "Delay"
            CheckBox8.Text = "LowTemp Inhibit Load"
            EditConfig_21.CName = "Set Value"
            CheckBox9.Text = "Auto DrainControl Set 2"
            EditConfig_22.CName = "Output Time"
            EditConfig_23.CName = "Rest Time"
            CheckBox10.Text = "Auto DrainControl Set 3"
            EditConfig_24.CName = "Output Time"
            EditConfig_25.CName = "Rest Time"
            GroupBox13.Text = "ExhaustPress Diff Set"
            EditConfig_31.CName = "Set Value"
            GroupBox15.Text = "Press.Rise Curve Set"
            Label2.Text = "Press.Rise Curve"
            CheckBox11.Text = "Auto Standby Set"
            EditConfig_26.CName = "StandbyTim"
            EditConfig_27.CName = "StartPres"
            EditConfig_28.CName = "Delay"
            EditConfig_30.CName = "Auto Stop Press"
            Label1.Text = "Pressure Correlate"
            CheckBox12.Text = "Push Rod Ctrl Set"
            EditConfig_29.CName = "Set Value"
            Label3.Text = "Correlate"
            GroupBox14.Text = "ECO Reference Press Correlat Set"
            Label4.Text = "Correlat Set"
        End If
    End Sub

    ''' <summary>
    ''' Each handler of this kind ties a panel's Enabled state to its check box, so the dependent
    ''' settings can be edited only while the option is on. ReadValue and WriteValue still read and
    ''' write the values inside a panel whatever its state.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel8.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel1.Enabled = CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Unlike Panel3, Panel8 and Panel1, this panel is not set in ReadValue, so it follows the
    ''' check box only through this event.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel4.Enabled = CheckBox5.Checked
    End Sub

    ''' <summary>
    ''' CheckBox6 has no handler of its own. Panel5 follows CheckBox7, and Panel6 follows CheckBox8.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Panel5.Enabled = CheckBox7.Checked
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        Panel6.Enabled = CheckBox8.Checked
    End Sub


    ''' <summary>
    ''' Panel7 and Panel9 hold the output and interval times for the second and third drain entries,
    ''' at indices 7 and 11 and at 19 and 24.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        Panel7.Enabled = CheckBox9.Checked
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        Panel9.Enabled = CheckBox10.Checked
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        Panel10.Enabled = CheckBox11.Checked
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Panel11.Enabled = CheckBox12.Checked
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until Frm_PressCurve is dismissed. Close and Dispose then release it, so a
    ''' new instance is created on every click. The Tag value 0 is handed to that form for its own
    ''' use.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As Frm_PressCurve = New Frm_PressCurve
        frm.Tag = 0
        frm.ShowDialog()
        frm.Close()
        frm.Dispose()
    End Sub
End Class
