' Edits one numbered optional configuration set held in the shared configuration lists. Load takes
' the set number from Tag, fills the load-output choices, applies the current language and copies
' the stored entries into the controls through ReadValue. WriteValue copies the controls back into
' the same entries when the form closes. When the form is enabled again, the shared ReadValueFlag
' decides whether the controls are refreshed from the lists or pushed into them. Each check box
' enables the panel it heads, and the speed editors show their percentage together with the speed
' derived from the rated-speed value.
Imports NorleNix.Common

Public Class Frm_Alt

    ''' <summary>
    ''' Zero-based set number taken from Tag; it selects a block of entries with stride 8 in the
    ''' optional list and stride 13 from entry 79 in the expanded list, so set 1 reaches optional
    ''' entries 8, 13 and 15 and expanded entries 92 to 104.
    ''' </summary>
    Private index As UShort = 0
    Private sucessIndex As Byte

    ''' <summary>
    ''' Only the change to enabled acts; the shared flag picks the direction, where true reloads the
    ''' controls from the lists and false stores the controls into them.
    ''' </summary>
    Private Sub Frm_Alt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_ACC7200.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Alt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing stores the controls, so edits reach the lists without a separate save step.
        WriteValue()
    End Sub

    Private Sub Frm_Alt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Tag must hold a value convertible to UInt16, and it is read first because Linguister and
        ' ReadValue both depend on index.
        index = CType(Me.Tag, UInt16)
        ' The items are added before ReadValue so that its bounds check against Items.Count sees
        ' the full list.
        Common_ACC7200.AddComboItem(Me.ComboBox1, _
                                   ParaSet_ACC7200.LoadOutput＿C, _
                                   ParaSet_ACC7200.LoadOutput＿TW, _
                                   ParaSet_ACC7200.LoadOutput_E)
        Linguister()
        ReadValue()
        ' Panels are synced here because a check box that ReadValue leaves at its designer value
        ' raises no CheckedChanged.
        Panel3.Enabled = CheckBox2.Checked
        Panel4.Enabled = CheckBox3.Checked
        Panel5.Enabled = CheckBox4.Checked
    End Sub

    '从控制器更新界面上数据
    Private Sub ReadValue()
        ' Panel2 follows entry 0 of the set. It is set again right after the hidden CheckBox1,
        ' because a box that keeps its value raises no CheckedChanged.
        Panel2.Enabled = True
        ' Only a stored value of exactly 1 checks the box; any other value leaves it unchecked.
        Me.CheckBox1.Checked = IIf(Define_ACC7200.BigConfig_Optional.ConfigList(0 + index * 8).IndataValue = 1, True, False)
        Panel2.Enabled = Me.CheckBox1.Checked
        ' A stored value outside the item list is not applied, so the entries below are still read.
        If Define_ACC7200.BigConfig_Optional.ConfigList(5 + index * 8).IndataValue < Me.ComboBox1.Items.Count Then
            Me.ComboBox1.SelectedIndex = Define_ACC7200.BigConfig_Optional.ConfigList(5 + index * 8).IndataValue
        End If
        ' The engine entry fills both the label and EditConfig_3, whose value is the multiplier
        ' used for the r/min figures; WriteValue stores neither this entry nor optional entry 0.
        Me.Label4.Text = CStr(CType(Define_ACC7200.BigConfig_Engine.ConfigList(4).IndataValue, UInt16)) & "r/min"
        Me.EditConfig_3.CValue = Define_ACC7200.BigConfig_Engine.ConfigList(4).IndataValue
        Me.EditConfig_6.CValue = Define_ACC7200.BigConfig_Optional.ConfigList(7 + index * 8).IndataValue
        ' The three flag entries (79, 85 and 89 plus the set offset) follow the same rule: 1 means
        ' on and anything else means off.
        Me.CheckBox2.Checked = IIf(Define_ACC7200.BigConfig_Exp.ConfigList(79 + index * 13).IndataValue = 1, True, False)
        Me.EditConfig_9.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(80 + index * 13).IndataValue
        Me.EditConfig_10.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(81 + index * 13).IndataValue
        Me.EditConfig_11.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(82 + index * 13).IndataValue
        Me.EditConfig_12.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(83 + index * 13).IndataValue
        Me.EditConfig_13.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(84 + index * 13).IndataValue
        Me.CheckBox3.Checked = IIf(Define_ACC7200.BigConfig_Exp.ConfigList(85 + index * 13).IndataValue = 1, True, False)
        Me.EditConfig_18.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(86 + index * 13).IndataValue
        Me.EditConfig_17.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(87 + index * 13).IndataValue
        Me.EditConfig_16.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(88 + index * 13).IndataValue
        Me.CheckBox4.Checked = IIf(Define_ACC7200.BigConfig_Exp.ConfigList(89 + index * 13).IndataValue = 1, True, False)
        Me.EditConfig_19.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(90 + index * 13).IndataValue
        Me.EditConfig_14.CValue = Define_ACC7200.BigConfig_Exp.ConfigList(91 + index * 13).IndataValue

    End Sub

    '将界面上的数据写入到控制器
    Private Sub WriteValue()
        ' Mirrors ReadValue entry for entry, except for optional entry 0 and the engine entry,
        ' which this form only reads.
        Define_ACC7200.BigConfig_Optional.ConfigList(5 + index * 8).IndataValue = Me.ComboBox1.SelectedIndex
        Define_ACC7200.BigConfig_Optional.ConfigList(7 + index * 8).IndataValue = Me.EditConfig_6.CValue
        ' Check boxes are stored back as 1 or 0, matching the test ReadValue applies.
        Define_ACC7200.BigConfig_Exp.ConfigList(79 + index * 13).IndataValue = IIf(Me.CheckBox2.Checked = True, 1, 0)
        Define_ACC7200.BigConfig_Exp.ConfigList(80 + index * 13).IndataValue = Me.EditConfig_9.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(81 + index * 13).IndataValue = Me.EditConfig_10.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(82 + index * 13).IndataValue = Me.EditConfig_11.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(83 + index * 13).IndataValue = Me.EditConfig_12.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(84 + index * 13).IndataValue = Me.EditConfig_13.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(85 + index * 13).IndataValue = IIf(Me.CheckBox3.Checked = True, 1, 0)
        Define_ACC7200.BigConfig_Exp.ConfigList(86 + index * 13).IndataValue = Me.EditConfig_18.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(87 + index * 13).IndataValue = Me.EditConfig_17.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(88 + index * 13).IndataValue = Me.EditConfig_16.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(89 + index * 13).IndataValue = IIf(Me.CheckBox4.Checked = True, 1, 0)
        Define_ACC7200.BigConfig_Exp.ConfigList(90 + index * 13).IndataValue = Me.EditConfig_19.CValue
        Define_ACC7200.BigConfig_Exp.ConfigList(91 + index * 13).IndataValue = Me.EditConfig_14.CValue

    End Sub


    Private Sub selectCheck()

    End Sub


    'Language
    Private Sub Linguister()
        ' Any language other than the two Chinese settings falls through to the English text.
        If NorleNix.Common.Language = _Language.简体中文 Then
            ' The title shows the set one-based, so index 0 becomes set 1.
            Me.Text = "选择性配置" & CStr(index + 1)
            Me.Label1.Text = "加载输出选择"
            Me.Label3.Text = "发动机额定转速："
            Me.EditConfig_4.CName = "卸荷转速"
            Me.EditConfig_1.CName = "目标压力"
            Me.EditConfig_2.CName = "卸荷动作压力"
            Me.EditConfig_5.CName = "发动机怠速"
            Me.EditConfig_6.CName = "带载转速"
            Me.GroupBox2.Text = "负载率过高"
            Me.EditConfig_7.CName = "维持转速"
            Me.GroupBox13.Text = "排气压力差设置"
            Me.EditConfig_8.CName = "设置值"
            Me.GroupBox15.Text = "升压曲线设置"
            Me.Label2.Text = "升压曲线"
            Me.CheckBox2.Text = "ECO使能"
            Me.EditConfig_9.CName = "设置值"
            Me.GroupBox8.Text = "升速压力设置"
            Me.EditConfig_10.CName = "设置值"
            Me.GroupBox7.Text = "PID参数设置"
            Me.EditConfig_11.CName = "P"
            Me.EditConfig_12.CName = "I"
            Me.EditConfig_13.CName = "不工作区"
            Me.CheckBox3.Text = "气压高报警"
            Me.EditConfig_18.CName = "设置值"
            Me.EditConfig_17.CName = "返回值"
            Me.EditConfig_16.CName = "延时值"
            Me.CheckBox4.Text = "气压高停机"
            Me.EditConfig_19.CName = "设置值"
            Me.EditConfig_14.CName = "延时值"
        ElseIf NorleNix.Common.Language = _Language.繁体中文 Then
            Me.Text = "選擇性配置" & CStr(index + 1)
            Me.Label1.Text = "加載輸出選項"
            Me.Label3.Text = "發動機額定轉速："
            Me.EditConfig_4.CName = "卸荷轉速"
            Me.EditConfig_1.CName = "目標壓力"
            Me.EditConfig_2.CName = "卸荷動作壓力"
            Me.EditConfig_5.CName = "發動機怠速"
            Me.EditConfig_6.CName = "帶載轉速"
            Me.GroupBox2.Text = "負載率過高"
            Me.EditConfig_7.CName = "維持轉速"
            Me.GroupBox13.Text = "排氣壓力差設置"
            Me.EditConfig_8.CName = "設置值"
            Me.GroupBox15.Text = "升壓曲線設置"
            Me.Label2.Text = "升壓曲線"
            Me.CheckBox2.Text = "ECO使能"
            Me.EditConfig_9.CName = "设置值"
            Me.GroupBox8.Text = "升速壓力設置"
            Me.EditConfig_10.CName = "設置值"
            Me.GroupBox7.Text = "PID參數設置"
            Me.EditConfig_11.CName = "P"
            Me.EditConfig_12.CName = "I"
            Me.EditConfig_13.CName = "不工作區"
            Me.CheckBox3.Text = "氣壓高報警"
            Me.EditConfig_18.CName = "設置值"
            Me.EditConfig_17.CName = "返回值"
            Me.EditConfig_16.CName = "延時值"
            Me.CheckBox4.Text = "氣壓高停機"
            Me.EditConfig_19.CName = "設置值"
            Me.EditConfig_14.CName = "延時值"
        Else
            Me.Text = "Alt. Config " & CStr(index + 1) & " Set"
            Me.Label1.Text = "Load Output Selection"
            Me.Label3.Text = "Rated Speed："
            Me.EditConfig_4.CName = "Unload Speed"
            Me.EditConfig_1.CName = "TargetPressure"
            Me.EditConfig_2.CName = "UnloadActPress"
            Me.EditConfig_5.CName = "Engine Idle Speed"
            Me.EditConfig_6.CName = "Load Speed"
            Me.GroupBox2.Text = "Overload"
            Me.EditConfig_7.CName = "Keep Speed"
            Me.GroupBox13.Text = "ExhaustPress Diff Set"
            Me.EditConfig_8.CName = "Set Value"
            Me.GroupBox15.Text = "Press.Rise Curve Set"
            Me.Label2.Text = "Press.Rise Curve"
            Me.CheckBox2.Text = "ECO Set"
            Me.EditConfig_9.CName = "Setval"
            Me.GroupBox8.Text = "Raise Speed Press."
            Me.EditConfig_10.CName = "Setval"
            Me.GroupBox7.Text = "PID Parameters Set"
            Me.EditConfig_11.CName = "P"
            Me.EditConfig_12.CName = "I"
            Me.EditConfig_13.CName = "Dead Zone"
            Me.CheckBox3.Text = "Over Warn"
            Me.EditConfig_18.CName = "Setval"
            Me.EditConfig_17.CName = "Return"
            Me.EditConfig_16.CName = "Delay"
            Me.CheckBox4.Text = "Over Shutdown"
            Me.EditConfig_19.CName = "Setval"
            Me.EditConfig_14.CName = "Delay"
        End If
        ' Copied after the branches, so the hidden box carries the title in whichever language was
        ' applied.
        Me.CheckBox1.Text = Me.Text
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = Me.CheckBox1.Checked
    End Sub

    'CView切换
    Private Sub EditConfig_3_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange, EditConfig_5.CValueChange, EditConfig_3.CValueChange, EditConfig_6.CValueChange, EditConfig_7.CValueChange
        ' CValue is in tenths of a percent of the rated speed; for example, 850 with a rated speed
        ' of 1800 shows "85.0%(1530r/min)", since 850 × 1800 / 1000 = 1530.
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & Format(EditConfig_4.CValue * EditConfig_3.CValue / 1000, "0") & "r/min)"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & Format(EditConfig_5.CValue * EditConfig_3.CValue / 1000, "0") & "r/min)"
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") & "%(" & Format(EditConfig_6.CValue * EditConfig_3.CValue / 1000, "0") & "r/min)"
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & Format(EditConfig_7.CValue * EditConfig_3.CValue / 1000, "0") & "r/min)"

    End Sub

   
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A fresh curve form is created on each click and shown modally, so this form waits until
        ' it closes.
        Dim fr As New Frm_PressCurve
        ' The curve form receives the one-based set number, not the zero-based index used here.
        fr.Tag = index + 1
        fr.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so it is released here once the
        ' dialog returns.
        fr.Dispose()
    End Sub

    ''' <summary>
    ''' Panels 3 to 5 each follow the check box that heads them, which disables their editors while
    ''' the feature is off.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel5.Enabled = CheckBox4.Checked
    End Sub
End Class
