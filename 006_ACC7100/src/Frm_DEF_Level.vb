' Keeps the low-level shutdown and warning settings in the shared
' Define_ACC7100.BigConfig_Engine.ConfigList, entries 57 to 63, in sync with two check boxes and
' five EditConfig controls. On load, ReadValue copies the entries into the controls after the
' labels are localized. Closing the form always copies them back with WriteValue. Each time the
' form is re-enabled, Define_ACC7100.ReadValueFlag picks the direction.
Option Explicit On

Imports NorleNix

Public Class Frm_DEF_Level

    Private RateSpeed As UShort
    ''' <summary>
    ''' Only the transition to enabled acts. A true flag reloads the controls from ConfigList, and a
    ''' false flag pushes the controls' current values into it. Disabling the form does nothing.
    ''' </summary>
    Private Sub Frm_DEF_Level_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Saving happens on close with no confirmation, so any edits reach ConfigList even if the user
    ''' never re-enables the form.
    ''' </summary>
    Private Sub Frm_DEF_Level_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_DEF_Level_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try

            ' An entry counts as on only when it equals 1, so 0 or 2 both leave the box unchecked.
            ' Setting Checked raises CheckedChanged, which updates the matching panel.
            CheckBox1.Checked = IIf(Define_ACC7100.BigConfig_Engine.ConfigList(57).IndataValue = 1, True, False)
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(58).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(59).IndataValue

            CheckBox3.Checked = IIf(Define_ACC7100.BigConfig_Engine.ConfigList(60).IndataValue = 1, True, False)
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(61).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(62).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(63).IndataValue

        Catch ex As Exception
            ' Entries read before the failing one stay loaded in their controls, and the user only
            ' sees a critical message naming this method.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try

            ' Uses the same indices as ReadValue, and each check box is stored as exactly 1 or 0.
            Define_ACC7100.BigConfig_Engine.ConfigList(57).IndataValue = IIf(CheckBox1.Checked, 1, 0)

            Define_ACC7100.BigConfig_Engine.ConfigList(58).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(59).IndataValue = EditConfig_2.CValue

            Define_ACC7100.BigConfig_Engine.ConfigList(60).IndataValue = IIf(CheckBox3.Checked, 1, 0)

            Define_ACC7100.BigConfig_Engine.ConfigList(61).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(62).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(63).IndataValue = EditConfig_7.CValue

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel6 can be edited only while CheckBox1 is checked.
        Panel6.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel8.Enabled = CheckBox3.Checked
    End Sub

    Private Sub Linguister()

        ' Any language other than the two Chinese options gets English text.
        If Common.Language = Common._Language.简体中文 Then
            '分组
            Me.GroupBox1.Text = "尿素液位设置"
            Me.CheckBox1.Text = "过低停机设置"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "延时值"

            Me.CheckBox3.Text = "过低警告设置"
            EditConfig_5.CName = "设置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延时值"

        ElseIf Common.Language = Common._Language.繁体中文 Then '繁体
            Me.GroupBox1.Text = "尿素液位設置"
            Me.CheckBox1.Text = "過低停機設置"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "延時值"

            Me.CheckBox3.Text = "過低警告設置"
            EditConfig_5.CName = "設置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延時值"

        Else
            Me.GroupBox1.Text = "DEF Level Set"
            Me.CheckBox1.Text = "Low Shut"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Delay"
            Me.CheckBox3.Text = "Low Warn"
            EditConfig_5.CName = "Set Value"
            EditConfig_6.CName = "Return"
            EditConfig_7.CName = "Delay"
        End If

    End Sub
End Class
