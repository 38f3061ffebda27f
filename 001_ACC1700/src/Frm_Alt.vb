' Shows and edits one block of entries in the shared BigConfig_SelectConfig.ConfigList, choosing
' the block from the form's Tag. On load it sets the labels for the current language and copies
' the block's values into the controls. When the form is re-enabled, the global ReadValueFlag
' decides the direction: true reloads from the list, false writes the controls back. Closing the
' form always writes back. Several fields display their value as a percentage of the rated speed,
' along with the resulting speed.
Imports NorleNix

Public Class Frm_Alt

    ''' <summary>
    ''' Block number taken from Tag. Each block spans 12 list entries and this form uses offsets
    ''' 0–7, so index 2 covers entries 24 to 31.
    ''' </summary>
    Private index As UShort = 0
    Private sucessIndex As Byte
    ''' <summary>
    ''' With ReadValueFlag true, unsaved edits in the controls are overwritten by the list's values.
    ''' </summary>
    Private Sub Frm_Alt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Alt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' index must be set before Linguister and ReadValue, since both depend on it for the title
    ''' number and the list offsets.
    ''' </summary>
    Private Sub Frm_Alt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        index = Me.Tag
        Call Linguister()
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        ' Offset 0 is the enable flag. Only a stored value of 1 counts as enabled; any other value
        ' disables the panel and clears the checkbox.
        Panel2.Enabled = IIf(BigConfig_SelectConfig.ConfigList(0 + index * 12).IndataValue = 1, True, False)
        CheckBox1.Checked = IIf(BigConfig_SelectConfig.ConfigList(0 + index * 12).IndataValue = 1, True, False)
        EditConfig_3.CValue = BigConfig_SelectConfig.ConfigList(1 + index * 12).IndataValue
        EditConfig_4.CValue = BigConfig_SelectConfig.ConfigList(2 + index * 12).IndataValue
        EditConfig_1.CValue = BigConfig_SelectConfig.ConfigList(3 + index * 12).IndataValue
        EditConfig_2.CValue = BigConfig_SelectConfig.ConfigList(4 + index * 12).IndataValue
        ' Offsets are not in control order: offset 6 goes to EditConfig_5, offset 7 to
        ' EditConfig_6 and offset 5 to EditConfig_7. WriteValue must keep this same mapping.
        EditConfig_5.CValue = BigConfig_SelectConfig.ConfigList(6 + index * 12).IndataValue
        EditConfig_6.CValue = BigConfig_SelectConfig.ConfigList(7 + index * 12).IndataValue
        EditConfig_7.CValue = BigConfig_SelectConfig.ConfigList(5 + index * 12).IndataValue
    End Sub

    Private Sub WriteValue()
        ' Mirrors ReadValue entry for entry, storing the checkbox as 1 or 0. A round trip leaves
        ' the list unchanged unless the user edits a control.
        BigConfig_SelectConfig.ConfigList(0 + index * 12).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
        BigConfig_SelectConfig.ConfigList(1 + index * 12).IndataValue = EditConfig_3.CValue
        BigConfig_SelectConfig.ConfigList(2 + index * 12).IndataValue = EditConfig_4.CValue
        BigConfig_SelectConfig.ConfigList(3 + index * 12).IndataValue = EditConfig_1.CValue
        BigConfig_SelectConfig.ConfigList(4 + index * 12).IndataValue = EditConfig_2.CValue
        BigConfig_SelectConfig.ConfigList(6 + index * 12).IndataValue = EditConfig_5.CValue
        BigConfig_SelectConfig.ConfigList(7 + index * 12).IndataValue = EditConfig_6.CValue
        BigConfig_SelectConfig.ConfigList(5 + index * 12).IndataValue = EditConfig_7.CValue
    End Sub

    Private Sub selectCheck()

    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese options falls through to the English labels. The
        ' title shows index + 1, so block 0 appears as 1.
        If Common.Language = Common._Language.简体中文 Then
            Me.Text = "选择性配置" & (index + 1)
            Me.GroupBox2.Text = "发动机"
            Me.GroupBox3.Text = "空压机"
            Me.EditConfig_3.CName = "额定转速"
            Me.EditConfig_4.CName = "卸荷转速"
            Me.EditConfig_1.CName = "额定压力"
            Me.EditConfig_2.CName = "卸荷动作压力"
            Me.EditConfig_5.CName = "带载转速"
            Me.EditConfig_6.CName = "发动机怠速"
            Me.GroupBox4.Text = "负载率过高"
            Me.EditConfig_7.CName = "维持转速"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.Text = "選擇性配置" & (index + 1)
            Me.GroupBox2.Text = "發動機"
            Me.GroupBox3.Text = "空壓機"
            Me.EditConfig_3.CName = "額定轉速"
            Me.EditConfig_4.CName = "卸荷轉速"
            Me.EditConfig_1.CName = "額定壓力"
            Me.EditConfig_2.CName = "卸荷動作壓力"
            Me.EditConfig_5.CName = "帶載轉速"
            Me.EditConfig_6.CName = "發動機怠速"
            Me.GroupBox4.Text = "負載率過高"
            Me.EditConfig_7.CName = "維持轉速"
        Else
            Me.Text = "Alt. Config " & (index + 1) & " Set"
            Me.GroupBox2.Text = "Engine"
            Me.GroupBox3.Text = "AirCom."
            Me.EditConfig_3.CName = "Rated Speed"
            Me.EditConfig_4.CName = "Unload Speed"
            Me.EditConfig_1.CName = "Rated Pressure"
            Me.EditConfig_2.CName = "UnloadActPress"
            Me.EditConfig_5.CName = "Load Speed"
            Me.EditConfig_6.CName = "Engine Idle"
            Me.GroupBox4.Text = "Overload"
            Me.EditConfig_7.CName = "Keep Speed"
        End If
        ' The checkbox repeats the form title, so it names which block it enables.
        CheckBox1.Text = Me.Text
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The fields in Panel2 can be edited only while the block is enabled.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        ' CValue is read as tenths of a percent of EditConfig_3's rated speed. For example, a
        ' rated speed of 1800 and a value of 650 give "65.0%(1170.0r/min)", because 1800 × 650 /
        ' 1000 = 1170.
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & Format(EditConfig_3.CValue * EditConfig_4.CValue / 1000, "0.0") & "r/min" & ")"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%" & "(" & Format(EditConfig_3.CValue * EditConfig_5.CValue / 1000, "0.0") & "r/min" & ")"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%" & "(" & Format(EditConfig_3.CValue * EditConfig_7.CValue / 1000, "0.0") & "r/min" & ")"
    End Sub

    Private Sub EditConfig_3_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        ' Every percentage field uses the rated speed in its displayed speed, so a change here
        ' refreshes all four views. EditConfig_1 and EditConfig_2 are not percentage fields and
        ' are left as they are.
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & Format(EditConfig_3.CValue * EditConfig_4.CValue / 1000, "0.0") & "r/min" & ")"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%" & "(" & Format(EditConfig_3.CValue * EditConfig_5.CValue / 1000, "0.0") & "r/min" & ")"
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%" & "(" & Format(EditConfig_3.CValue * EditConfig_7.CValue / 1000, "0.0") & "r/min" & ")"
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") & "%" & "(" & Format(EditConfig_3.CValue * EditConfig_6.CValue / 1000, "0.0") & "r/min" & ")"
    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        ' Uses the same tenths-of-percent formula as the other speed fields, based on the rated
        ' speed.
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") & "%" & "(" & Format(EditConfig_3.CValue * EditConfig_6.CValue / 1000, "0.0") & "r/min" & ")"
    End Sub
End Class
