' Edits one block of twelve entries in Define_ACC5100.BigConfig_AltConfig.ConfigList, selected by
' the form's Tag, through localized editor controls. Load takes the block number from Tag, sets
' the captions and then copies the stored values into the controls. Whenever the form becomes
' enabled again, it either reloads or saves, depending on Define_ACC5100.ReadValueFlag, and
' closing always saves. ReadValue and WriteValue share one slot-to-control mapping, so a change to
' either must be made in both.
Imports NorleNix

Public Class Frm_Alt
    ''' <summary>
    ''' Zero-based configuration number; the block starts at index * 12, so index 2 uses entries 24
    ''' to 30 (offsets 0 to 6).
    ''' </summary>
    Dim index As UShort = 0
    Dim sucessIndex As Byte

    ''' <summary>
    ''' Acts only on the transition to enabled; disabling does nothing, and the shared flag decides
    ''' the direction of the copy.
    ''' </summary>
    Private Sub Frm_Alt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Closing writes the controls back into the shared list, so edits are kept without a separate
    ''' save step.
    ''' </summary>
    Private Sub Frm_Alt_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Alt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag must be set before the form loads, because both the title built in Linguister and
        ' every list offset depend on index.
        index = Me.Tag
        Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        ' Offset 0 is the on/off flag: only the value 1 enables the panel and ticks the box; any
        ' other value clears both.
        Panel2.Enabled = IIf(Define_ACC5100.BigConfig_AltConfig.ConfigList(0 + index * 12).IndataValue = 1, True, False)
        CheckBox1.Checked = IIf(Define_ACC5100.BigConfig_AltConfig.ConfigList(0 + index * 12).IndataValue = 1, True, False)
        EditConfig_3.CValue = Define_ACC5100.BigConfig_AltConfig.ConfigList(1 + index * 12).IndataValue
        EditConfig_4.CValue = Define_ACC5100.BigConfig_AltConfig.ConfigList(2 + index * 12).IndataValue
        EditConfig_1.CValue = Define_ACC5100.BigConfig_AltConfig.ConfigList(3 + index * 12).IndataValue
        EditConfig_2.CValue = Define_ACC5100.BigConfig_AltConfig.ConfigList(4 + index * 12).IndataValue
        ' Offsets 5 and 6 are crossed against the control numbering: offset 6 feeds EditConfig_5
        ' and offset 5 feeds EditConfig_7, and WriteValue keeps the same pairing.
        EditConfig_5.CValue = Define_ACC5100.BigConfig_AltConfig.ConfigList(6 + index * 12).IndataValue
        EditConfig_7.CValue = Define_ACC5100.BigConfig_AltConfig.ConfigList(5 + index * 12).IndataValue
    End Sub
    Private Sub WriteValue()
        ' The checkbox is stored back as exactly 1 or 0, which matches the test in ReadValue.
        Define_ACC5100.BigConfig_AltConfig.ConfigList(0 + index * 12).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        Define_ACC5100.BigConfig_AltConfig.ConfigList(1 + index * 12).IndataValue = EditConfig_3.CValue
        Define_ACC5100.BigConfig_AltConfig.ConfigList(2 + index * 12).IndataValue = EditConfig_4.CValue
        Define_ACC5100.BigConfig_AltConfig.ConfigList(3 + index * 12).IndataValue = EditConfig_1.CValue
        Define_ACC5100.BigConfig_AltConfig.ConfigList(4 + index * 12).IndataValue = EditConfig_2.CValue
        Define_ACC5100.BigConfig_AltConfig.ConfigList(6 + index * 12).IndataValue = EditConfig_5.CValue
        Define_ACC5100.BigConfig_AltConfig.ConfigList(5 + index * 12).IndataValue = EditConfig_7.CValue
    End Sub
    Private Sub selectCheck()

    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then '中文设置
            ' The title shows the one-based number, so index 0 appears as configuration 1.
            Me.Text = "选择性配置" & index + 1
            GroupBox2.Text = "发动机"
            GroupBox3.Text = "空压机"
            EditConfig_3.CName = "额定转速"
            EditConfig_4.CName = "卸荷转速"
            EditConfig_1.CName = "额定压力"
            EditConfig_2.CName = "卸荷动作压力"
            EditConfig_5.CName = "带载转速"
            GroupBox4.Text = "负载率过高"
            EditConfig_7.CName = "维持转速"
            GroupBox5.Text = "容调曲线设置"
            Label3.Text = "容调曲线"
        ElseIf Common.Language = Common._Language.繁体中文 Then '繁体
            Me.Text = "選擇性配置" & index + 1
            GroupBox2.Text = "發動機"
            GroupBox3.Text = "空壓機"
            EditConfig_3.CName = "額定轉速"
            EditConfig_4.CName = "卸荷轉速"
            EditConfig_1.CName = "額定壓力"
            EditConfig_2.CName = "卸荷動作壓力"
            EditConfig_5.CName = "帶載轉速"
            GroupBox4.Text = "負載率過高"
            EditConfig_7.CName = "維持轉速"
            GroupBox5.Text = "容調曲線設置"
            Label3.Text = "容調曲線"
        Else
            Me.Text = "Alt. Config " & index + 1 & " Set"
            GroupBox2.Text = "Engine"
            GroupBox3.Text = "AirCom."
            EditConfig_3.CName = "Rated Speed"
            EditConfig_4.CName = "Unload Speed"
            EditConfig_1.CName = "Rated Pressure"
            EditConfig_2.CName = "UnloadActPress"
            EditConfig_5.CName = "On-load Speed"
            GroupBox4.Text = "Overload"
            EditConfig_7.CName = "Keep Speed"
            GroupBox5.Text = "CapacityAdj.Curve Set"
            Label3.Text = "CapacityAdj.Curve"
        End If
        ' The checkbox caption repeats the window title built above.
        CheckBox1.Text = Me.Text
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        ' The value is held in tenths of a percent of the rated speed in EditConfig_3. For
        ' example, a rated speed of 1800 and a value of 650 show as 65.0%(1170.0r/min), since 1800
        ' * 650 / 1000 = 1170.
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & Format(EditConfig_3.CValue * EditConfig_4.CValue / 1000, "0.0") & "r/min)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & Format(EditConfig_3.CValue * EditConfig_5.CValue / 1000, "0.0") & "r/min)"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & Format(EditConfig_3.CValue * EditConfig_7.CValue / 1000, "0.0") & "r/min)"
    End Sub

    ''' <summary>
    ''' All three dependent speed views use the rated speed, so changing it refreshes each of them
    ''' rather than only its own view.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & Format(EditConfig_3.CValue * EditConfig_4.CValue / 1000, "0.0") & "r/min)"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & Format(EditConfig_3.CValue * EditConfig_5.CValue / 1000, "0.0") & "r/min)"
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & Format(EditConfig_3.CValue * EditConfig_7.CValue / 1000, "0.0") & "r/min)"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frmRd As New Frm_RDCurve
        ' The curve dialog receives the one-based configuration number, not the zero-based index.
        frmRd.Tag = index + 1
        frmRd.ShowDialog()
        frmRd.Dispose()
        frmRd.Close()
    End Sub
End Class
