' Keeps a settings form in sync with two shared configuration lists: engine entries 57 to 63 and
' timer entry 14. On load, ReadValue fills the check boxes and edit controls from those entries.
' WriteValue copies the control values back. When the form is re-enabled, the shared ReadValueFlag
' decides whether to reload or to store. Closing always stores, and each check box enables its
' matching panel.
Imports NorleNix

Public Class Frm_DEF_Level
    Dim RateSpeed As UInt16

    ''' <summary>
    ''' Only the transition to enabled acts here. A true ReadValueFlag refreshes the controls from
    ''' the lists, and a false one pushes the current control values into them. Disabling the form
    ''' does nothing.
    ''' </summary>
    Private Sub Frm_DEF_Level_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Storing on close keeps edits in the shared lists even if no later enable event occurs.
    ''' </summary>
    Private Sub Frm_DEF_Level_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_DEF_Level_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Labels are localized before the values are loaded into the controls.
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box. Any other value, such as 2, leaves it unchecked, and
            ' a later WriteValue would then store 0.
            CheckBox1.Checked = IIf(BigConfig_Engine.ConfigList(57).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_Engine.ConfigList(58).IndataValue
            EditConfig_2.CValue = BigConfig_Engine.ConfigList(59).IndataValue

            CheckBox3.Checked = IIf(BigConfig_Engine.ConfigList(60).IndataValue = 1, True, False)
            EditConfig_5.CValue = BigConfig_Engine.ConfigList(61).IndataValue
            EditConfig_6.CValue = BigConfig_Engine.ConfigList(62).IndataValue
            EditConfig_7.CValue = BigConfig_Engine.ConfigList(63).IndataValue

            ' The detection delay is read from the timer list rather than the engine list, and
            ' WriteValue returns it to the same index.
            EditConfig_3.CValue = BigConfig_Timer.ConfigList(14).IndataValue
        Catch ex As Exception
            ' An exception skips every assignment after the failing one, so those controls keep
            ' their previous values.
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' The check state is stored as 1 or 0, matching the test in ReadValue.
            BigConfig_Engine.ConfigList(57).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Engine.ConfigList(58).IndataValue = EditConfig_1.CValue
            BigConfig_Engine.ConfigList(59).IndataValue = EditConfig_2.CValue

            BigConfig_Engine.ConfigList(60).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_Engine.ConfigList(61).IndataValue = EditConfig_5.CValue
            BigConfig_Engine.ConfigList(62).IndataValue = EditConfig_6.CValue
            BigConfig_Engine.ConfigList(63).IndataValue = EditConfig_7.CValue

            BigConfig_Timer.ConfigList(14).IndataValue = EditConfig_3.CValue
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' CheckedChanged fires only when Checked actually changes, so a panel's state follows the
        ' loaded value only when ReadValue flips the box.
        Panel6.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel8.Enabled = CheckBox3.Checked
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese options gets the English labels.
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "尿素液位设置"
            CheckBox1.Text = "过低停机设置"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "延时值"

            CheckBox3.Text = "过低警告设置"
            EditConfig_5.CName = "设置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延时值"

            EditConfig_3.CName = "检测延时"

        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "尿素液位設置"
            CheckBox1.Text = "過低停機設置"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "延時值"

            CheckBox3.Text = "過低警告設置"
            EditConfig_5.CName = "設置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延時值"

            EditConfig_3.CName = "檢測延時"
        Else
            GroupBox1.Text = "DEF Level Set"
            CheckBox1.Text = "Low Shut"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Delay"

            CheckBox3.Text = "Low Warn"
            EditConfig_5.CName = "Set Value"
            EditConfig_6.CName = "Return"
            EditConfig_7.CName = "Delay"

            EditConfig_3.CName = "Detection Delay"
        End If
    End Sub
End Class
