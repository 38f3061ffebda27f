' Edits air-compressor settings, plus one engine setting and one speed-curve setting, held in the
' shared tables BigConfig_Compressor, BigConfig_Engine and BigConfig_RDCurve. On load it fills
' three combo boxes, shows or hides the high-pressure speed editor by bit 15 of BitData(0),
' applies captions for the current language, then copies table values into the controls through
' ReadValue. WriteValue copies the controls back into the same table slots; it runs when the form
' closes, and when the form becomes enabled while ReadValueFlag is false. ReadValue and WriteValue
' must pair each control with the same table and index, or a value read from one slot is saved
' into another. Checkbox handlers enable the controls that depend on each option, and CValueChange
' handlers build display text that shows a percentage with its matching speed.
Imports NorleNix.Common

Public Class Frm_AirCompressor
    Private sucessIndex As Byte
    ''' <summary>
    ''' Nothing happens when the form is disabled. Once it becomes enabled again, the shared
    ''' ReadValueFlag picks the direction: true reloads the controls from the tables, and false
    ''' pushes the current control values into the tables.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then '用户可见
            If ReadValueFlag Then '界面上数据需要更新
                ReadValue()
            Else '需要写入参数
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the controls into the tables on close, so edits are kept even if the form is never
    ''' re-enabled after them.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each combo box gets its items here, before ReadValue runs, because assigning
        ' SelectedIndex beyond the item count throws ArgumentOutOfRangeException.
        Common_ACC5100.AddComboItem(ComboBox2, ParaSet_ACC5100.TempProtect_C, ParaSet_ACC5100.TempProtect_TW, ParaSet_ACC5100.TempProtect_E)
        Common_ACC5100.AddComboItem(ComboBox4, ParaSet_ACC5100.CorrelateSensorSet2_C, ParaSet_ACC5100.CorrelateSensorSet2_TW, ParaSet_ACC5100.CorrelateSensorSet2_E)
        Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.CorrelateSensorSet_Air_C, ParaSet_ACC5100.CorrelateSensorSet_Air_TW, ParaSet_ACC5100.CorrelateSensorSet_Air_E)
        ' With bit 15 set only one on-load speed is used, so EditConfig_23 is hidden and
        ' Linguister captions EditConfig_22 as a plain on-load speed. With the bit clear,
        ' EditConfig_22 and EditConfig_23 form a low-pressure and high-pressure pair.
        If Common_ACC5100.BitDataN(BitData(0), 15) Then
            EditConfig_23.Visible = False
        Else
            EditConfig_23.Visible = True
        End If
        Common_ACC5100.AddComboItem(ComboBox3, ParaSet_ACC5100.SelectAdjust_C, ParaSet_ACC5100.SelectAdjust_TW, ParaSet_ACC5100.SelectAdjust_E)
        '界面语言切换
        Linguister()

        ' Runs last, after the items and captions exist, so the loaded indexes land on populated
        ' lists.
        ReadValue()
    End Sub
    ''' <summary>
    ''' A checkbox is ticked only when its stored value is exactly 1; any other value unticks it.
    ''' Combo boxes take the stored number directly as SelectedIndex, so a value outside the item
    ''' range throws. When a Checked value changes, its CheckedChanged handler runs, so the
    ''' dependent panels follow the loaded state.
    ''' </summary>
    Private Sub ReadValue()

        ' This reads the engine table at index 42, not the compressor table; compressor index 42
        ' belongs to CheckBox2 further down.
        CheckBox6.Checked = IIf(BigConfig_Engine.ConfigList(42).IndataValue = 1, True, False) '发动机:开机自动加载使能
        ComboBox2.SelectedIndex = BigConfig_Compressor.ConfigList(44).IndataValue
        CheckBox5.Checked = IIf(BigConfig_Compressor.ConfigList(22).IndataValue = 1, True, False) '空压机:加载阀自动控制使能
        EditConfig_3.CValue = BigConfig_Compressor.ConfigList(25).IndataValue '空压机:最大目标压力
        CheckBox10.Checked = IIf(BigConfig_Compressor.ConfigList(28).IndataValue = 1, True, False) '开机怠速延时关联温度
        EditConfig_16.CValue = BigConfig_Compressor.ConfigList(29).IndataValue '怠速延时关联温度
        CheckBox11.Checked = IIf(BigConfig_Compressor.ConfigList(0).IndataValue = 1, True, False) '负载率过高保护
        EditConfig_21.CValue = BigConfig_Compressor.ConfigList(1).IndataValue '设置值
        EditConfig_20.CValue = BigConfig_Compressor.ConfigList(2).IndataValue '返回值
        EditConfig_19.CValue = BigConfig_Compressor.ConfigList(3).IndataValue '延时值
        EditConfig_18.CValue = BigConfig_Compressor.ConfigList(4).IndataValue '负载率过高降速速率
        EditConfig_17.CValue = BigConfig_Compressor.ConfigList(5).IndataValue '负载率过高维持转速
        ' The sensor link for the idle-delay temperature comes from compressor index 27, while its
        ' enable flag and set value sit at 28 and 29.
        ComboBox4.SelectedIndex = BigConfig_Compressor.ConfigList(27).IndataValue '怠速延时关联温度
        CheckBox1.Checked = IIf(BigConfig_Compressor.ConfigList(36).IndataValue = 1, True, False) '待机
        EditConfig_5.CValue = BigConfig_Compressor.ConfigList(40).IndataValue '待机
        EditConfig_1.CValue = BigConfig_Compressor.ConfigList(37).IndataValue '待机
        EditConfig_4.CValue = BigConfig_Compressor.ConfigList(38).IndataValue '待机
        EditConfig_6.CValue = BigConfig_Compressor.ConfigList(39).IndataValue '待机
        CheckBox2.Checked = IIf(BigConfig_Compressor.ConfigList(42).IndataValue = 1, True, False) '目标压力补偿
        EditConfig_9.CValue = BigConfig_Compressor.ConfigList(43).IndataValue '目标压力补偿
        CheckBox3.Checked = IIf(BigConfig_Compressor.ConfigList(32).IndataValue = 1, True, False) '超压自动卸载
        EditConfig_8.CValue = BigConfig_Compressor.ConfigList(33).IndataValue
        EditConfig_10.CValue = BigConfig_Compressor.ConfigList(34).IndataValue
        EditConfig_7.CValue = BigConfig_Compressor.ConfigList(35).IndataValue
        ComboBox1.SelectedIndex = BigConfig_Compressor.ConfigList(41).IndataValue
        EditConfig_14.CValue = BigConfig_Compressor.ConfigList(23).IndataValue
        EditConfig_13.CValue = BigConfig_Compressor.ConfigList(24).IndataValue
        ' EditConfig_23 is loaded here even when the bit-15 check in Load has hidden it.
        EditConfig_15.CValue = BigConfig_Compressor.ConfigList(55).IndataValue
        EditConfig_22.CValue = BigConfig_Compressor.ConfigList(53).IndataValue
        EditConfig_23.CValue = BigConfig_Compressor.ConfigList(54).IndataValue
        ' The speed-control choice comes from BigConfig_RDCurve index 60, the only value taken
        ' from that table.
        ComboBox3.SelectedIndex = BigConfig_RDCurve.ConfigList(60).IndataValue
    End Sub
    ''' <summary>
    ''' Every table slot is written exactly once, so the order of these lines does not matter.
    ''' Checkboxes are stored as 1 or 0. A combo box with no selection stores -1, which ReadValue
    ''' would later pass back as SelectedIndex, clearing the selection.
    ''' </summary>
    Private Sub WriteValue()

        BigConfig_Engine.ConfigList(42).IndataValue = IIf(CheckBox6.Checked, 1, 0) '发动机:开机自动加载使能
        BigConfig_Compressor.ConfigList(44).IndataValue = ComboBox2.SelectedIndex
        BigConfig_Compressor.ConfigList(22).IndataValue = IIf(CheckBox5.Checked, 1, 0) '空压机:加载阀自动控制使能
        BigConfig_Compressor.ConfigList(25).IndataValue = EditConfig_3.CValue '空压机:最大目标压力
        BigConfig_Compressor.ConfigList(28).IndataValue = IIf(CheckBox10.Checked, 1, 0) '开机怠速延时关联温度
        BigConfig_Compressor.ConfigList(29).IndataValue = EditConfig_16.CValue '怠速延时关联温度
        BigConfig_Compressor.ConfigList(0).IndataValue = IIf(CheckBox11.Checked, 1, 0) '负载率过高保护
        BigConfig_Compressor.ConfigList(1).IndataValue = EditConfig_21.CValue '设置值
        BigConfig_Compressor.ConfigList(2).IndataValue = EditConfig_20.CValue '返回值
        BigConfig_Compressor.ConfigList(3).IndataValue = EditConfig_19.CValue '延时值
        BigConfig_Compressor.ConfigList(4).IndataValue = EditConfig_18.CValue '负载率过高降速速率
        BigConfig_Compressor.ConfigList(5).IndataValue = EditConfig_17.CValue '负载率过高维持转速
        BigConfig_Compressor.ConfigList(27).IndataValue = ComboBox4.SelectedIndex '怠速延时关联温度
        BigConfig_Compressor.ConfigList(36).IndataValue = IIf(CheckBox1.Checked, 1, 0) '待机
        BigConfig_Compressor.ConfigList(40).IndataValue = EditConfig_5.CValue '待机
        BigConfig_Compressor.ConfigList(37).IndataValue = EditConfig_1.CValue '待机
        BigConfig_Compressor.ConfigList(38).IndataValue = EditConfig_4.CValue '待机
        BigConfig_Compressor.ConfigList(39).IndataValue = EditConfig_6.CValue '待机
        BigConfig_Compressor.ConfigList(41).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Compressor.ConfigList(42).IndataValue = IIf(CheckBox2.Checked, 1, 0) '目标压力补偿
        BigConfig_Compressor.ConfigList(43).IndataValue = EditConfig_9.CValue '目标压力补偿
        BigConfig_Compressor.ConfigList(32).IndataValue = IIf(CheckBox3.Checked, 1, 0) '超压自动卸载
        BigConfig_Compressor.ConfigList(33).IndataValue = EditConfig_8.CValue
        BigConfig_Compressor.ConfigList(34).IndataValue = EditConfig_10.CValue
        BigConfig_Compressor.ConfigList(35).IndataValue = EditConfig_7.CValue
        BigConfig_Compressor.ConfigList(23).IndataValue = EditConfig_14.CValue
        BigConfig_Compressor.ConfigList(24).IndataValue = EditConfig_13.CValue
        BigConfig_Compressor.ConfigList(55).IndataValue = EditConfig_15.CValue
        BigConfig_Compressor.ConfigList(53).IndataValue = EditConfig_22.CValue
        ' The hidden EditConfig_23 is still written back, so its table value round-trips unchanged
        ' unless it was edited while shown.
        BigConfig_Compressor.ConfigList(54).IndataValue = EditConfig_23.CValue
        BigConfig_RDCurve.ConfigList(60).IndataValue = ComboBox3.SelectedIndex
    End Sub
    ''' <summary>
    ''' Three branches: simplified Chinese, traditional Chinese, and English for any other Language
    ''' value. GroupBox4 is relabelled only in the traditional and English branches, so in
    ''' simplified Chinese it keeps its designer caption.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then '简体中文
            CheckBox5.Text = "加载阀自动控制使能"
            EditConfig_3.CName = "最大目标压力"
            EditConfig_2.CName = "卸荷动作压力"
            CheckBox10.Text = "开机怠速延时关联温度"
            EditConfig_16.CName = "设置值"
            CheckBox11.Text = "负载率过高保护"
            EditConfig_21.CName = "设置值"
            EditConfig_20.CName = "返回值"
            EditConfig_19.CName = "延时值"
            EditConfig_18.CName = "负载率过高降速速率"
            EditConfig_17.CName = "负载率过高维持转速"
            Label9.Text = "传感器关联"
            Label5.Text = "排气温度保护范围"
            CheckBox3.Text = "超压自动卸载"
            EditConfig_8.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_7.CName = "延时值"
            CheckBox1.Text = "自动待机"
            EditConfig_1.CName = "待机延时"
            EditConfig_4.CName = "启动压力"
            EditConfig_6.CName = "延时"
            EditConfig_5.CName = "停机压力"
            Label1.Text = "压力传感器关联"
            CheckBox2.Text = "目标压力补偿"
            EditConfig_9.CName = "补偿系数"
            CheckBox6.Text = "开机自动加载使能"
            EditConfig_12.CName = "发动机卸荷转速"
            EditConfig_11.CName = "带载转速"
            GroupBox7.Text = "调速设置"
            EditConfig_14.CName = "升速速率"
            EditConfig_13.CName = "降速速率"
            EditConfig_15.CName = "流量转速比"
            ' Uses the same bit-15 test as Load, so this caption agrees with whether EditConfig_23
            ' is visible. The same test is repeated in the other two language branches.
            If Common_ACC5100.BitDataN(BitData(0), 15) Then
                EditConfig_22.CName = "带载转速"
            Else
                EditConfig_22.CName = "低压带载转速"
            End If
            EditConfig_23.CName = "高压带载转速"
            GroupBox17.Text = "调速设置"
            Label2.Text = "发动机调速选择"
        ElseIf Language = _Language.繁体中文 Then '繁体中文
            GroupBox4.Text = "空壓機設置"
            CheckBox5.Text = "加載閥自動控制使能"
            EditConfig_3.CName = "最大目標壓力"
            EditConfig_2.CName = "卸荷動作壓力"
            CheckBox10.Text = "開機怠速延時關聯溫度"
            EditConfig_16.CName = "設置值"
            CheckBox11.Text = "負載率過高保護"
            EditConfig_21.CName = "設置值"
            EditConfig_20.CName = "返回值"
            EditConfig_19.CName = "延時值"
            EditConfig_18.CName = "負載率過高降速速率"
            EditConfig_17.CName = "負載率過高維持轉速"
            Label9.Text = "傳感器關聯"
            Label5.Text = "排氣溫度保護範圍"
            CheckBox3.Text = "超壓自動卸載"
            EditConfig_8.CName = "設置值"
            EditConfig_10.CName = "返回值"
            EditConfig_7.CName = "延時值"
            CheckBox1.Text = "自動待機"
            EditConfig_1.CName = "待機延時"
            EditConfig_4.CName = "啓動壓力"
            EditConfig_6.CName = "延時"
            EditConfig_5.CName = "停機壓力"
            Label1.Text = "壓力傳感器關聯"
            CheckBox2.Text = "目標壓力補償"
            EditConfig_9.CName = "補償係數"
            CheckBox6.Text = "開機自動加載使能"
            EditConfig_12.CName = "發動機卸荷轉速"
            EditConfig_11.CName = "帶載轉速"
            GroupBox7.Text = "調速設置"
            EditConfig_14.CName = "升速速率"
            EditConfig_13.CName = "降速速率"
            EditConfig_15.CName = "流量轉速比"
            ' Same bit-15 caption choice as the simplified branch, with traditional characters.
            If Common_ACC5100.BitDataN(BitData(0), 15) Then
                EditConfig_22.CName = "帶載轉速"
            Else
                EditConfig_22.CName = "低壓帶載轉速"
            End If
            EditConfig_23.CName = "高壓帶載轉速"
            GroupBox17.Text = "調速設置"
            Label2.Text = "發動機調速選擇"
        Else '英文
            GroupBox4.Text = "Air Compressor"
            CheckBox5.Text = "Auto Load Control Enable"
            EditConfig_3.CName = "Maximum target press"
            EditConfig_2.CName = "UnloadActPress"
            CheckBox10.Text = "IdleDelay Corre.Temp"
            EditConfig_16.CName = "Set Value"
            CheckBox11.Text = "Overload Protect"
            EditConfig_21.CName = "Set Value"
            EditConfig_20.CName = "Return"
            EditConfig_19.CName = "Delay"
            EditConfig_18.CName = "Overload Drop Speed"
            EditConfig_17.CName = "Overload Keep Speed"
            Label9.Text = "Sensor Correlate"
            Label5.Text = "ExhaustTemp Protect"
            CheckBox3.Text = "Over Press Unloading"
            EditConfig_8.CName = "Set Value"
            EditConfig_10.CName = "Return"
            EditConfig_7.CName = "Delay"
            CheckBox1.Text = "Auto Standby"
            EditConfig_1.CName = "Standby Delay"
            EditConfig_4.CName = "Start Pressure"
            EditConfig_6.CName = "Delay"
            EditConfig_5.CName = "Stop Pressure"
            Label1.Text = "Pressure Correlate"
            CheckBox2.Text = "TargetPress Offset"
            EditConfig_9.CName = "Factor"
            CheckBox6.Text = "Startup Auto Load"
            EditConfig_12.CName = "EngineUnloadSpeed"
            EditConfig_11.CName = "On-load Speed"
            GroupBox7.Text = "Adjust Speed Set"
            EditConfig_14.CName = "Raise Speed Rate"
            EditConfig_13.CName = "Drop Speed Rate"
            EditConfig_15.CName = "Flow Speed ratio"
            ' Same bit-15 caption choice in English: a single on-load speed, or the LP half of an
            ' LP/HP pair.
            If Common_ACC5100.BitDataN(BitData(0), 15) Then
                EditConfig_22.CName = "On-load Speed"
            Else
                EditConfig_22.CName = "On-load Speed LP"
            End If
            EditConfig_23.CName = "On-load Speed HP"
            GroupBox17.Text = "Adjust Set"
            Label2.Text = "EngSpeed control sel"
        End If
    End Sub


    Private Sub Frm_Engine_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
    End Sub

    ''' <summary>
    ''' The idle-delay temperature value, its sensor label and its sensor combo are usable only
    ''' while CheckBox10 is ticked.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        EditConfig_16.Enabled = CheckBox10.Checked
        Label9.Enabled = CheckBox10.Checked
        ComboBox4.Enabled = CheckBox10.Checked
    End Sub

    ''' <summary>
    ''' Panel8 holds the overload-protection values (set, return, delay, drop rate, keep speed), and
    ''' it is enabled only while the protection is on.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        Panel8.Enabled = CheckBox11.Checked
    End Sub

    ''' <summary>
    ''' Panel1 holds the standby settings, and it is enabled only while auto standby is ticked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' CValue is a whole percentage of engine table index 4. The speed is that value times the
    ''' percentage over 100, rounded by CLng, which rounds halves to even. With index 4 at 2200 and
    ''' CValue 60, 2200*60/100 = 1320, shown as "60%(1320r/min)". The "* 1" does not change the
    ''' result.
    ''' </summary>
    Private Sub EditConfig_12_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditConfig_12.CView = EditConfig_12.CValue & "%(" & CLng(BigConfig_Engine.ConfigList(4).IndataValue * 1 * EditConfig_12.CValue / 100) & "r/min)"
    End Sub

    ''' <summary>
    ''' Same calculation as EditConfig_12, against the same engine table index 4 base.
    ''' </summary>
    Private Sub EditConfig_11_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditConfig_11.CView = EditConfig_11.CValue & "%(" & CLng(BigConfig_Engine.ConfigList(4).IndataValue * 1 * EditConfig_11.CValue / 100) & "r/min)"
    End Sub

    ''' <summary>
    ''' CValue here is in tenths of a percent against compressor index 47. With CValue 655 and index
    ''' 47 at 2000, the text is 65.5 percent and 2000*655/1000 = 1310.0, giving
    ''' "65.5%(1310.0r/min)".
    ''' </summary>
    Private Sub EditConfig_22_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_22.CValueChange
        EditConfig_22.CView = Format(EditConfig_22.CValue / 10, "0.0") & "%(" & Format(BigConfig_Compressor.ConfigList(47).IndataValue * EditConfig_22.CValue / 1000, "0.0") & "r/min)"
    End Sub

    ''' <summary>
    ''' Same tenths-of-a-percent format as EditConfig_22, but the base speed comes from compressor
    ''' index 51 instead of 47.
    ''' </summary>
    Private Sub EditConfig_23_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_23.CValueChange
        EditConfig_23.CView = Format(EditConfig_23.CValue / 10, "0.0") & "%(" & Format(BigConfig_Compressor.ConfigList(51).IndataValue * EditConfig_23.CValue / 1000, "0.0") & "r/min)"
    End Sub
End Class
