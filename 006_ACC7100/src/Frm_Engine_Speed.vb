Imports NorleNix

Public Class Frm_Engine_Speed

    ''' <summary>
    ''' Rated speed taken from ConfigList(4). It is only ever read in this form, never written back,
    ''' and serves solely to turn the percentage fields into r/min on their labels.
    ''' </summary>
    Dim RateSpeed As UInt16
    ''' <summary>
    ''' Disabling does nothing. On re-enable, Define_ACC7100.ReadValueFlag picks the direction: True
    ''' reloads every control from the shared engine config, False pushes the current control values
    ''' into it.
    ''' </summary>
    Private Sub Frm_Engine_Speed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing the form writes the control values back, so edits reach the shared config even if
    ''' the form is never enabled again.
    ''' </summary>
    Private Sub Frm_Engine_Speed_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub


    Private Sub Frm_Engine_Speed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be filled before ReadValue runs, because ReadValue sets SelectedIndex
        ' straight from ConfigList(6). The order of the three items added here therefore fixes
        ' what each stored number means.
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.ActionType_C, ParaSet_ACC7100.ActionType_TW, ParaSet_ACC7100.ActionType_E)
        ' Rated speed is read here and again in ReadValue, so the r/min part of every label uses
        ' the rated speed as it stood when the fields were last loaded.
        RateSpeed = Define_ACC7100.BigConfig_Engine.ConfigList(4).IndataValue
        Call Linguister()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Copies config entries into the controls, then rebuilds the three percentage labels. Any
    ''' exception stops the copy at that point and leaves the remaining controls with their old
    ''' values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            RateSpeed = Define_ACC7100.BigConfig_Engine.ConfigList(4).IndataValue
            ' A stored 1 checks the box and any other value clears it. The box's CheckedChanged
            ' handler then enables or disables its panel to match.
            CheckBox1.Checked = IIf(Define_ACC7100.BigConfig_Engine.ConfigList(7).IndataValue = 1, True, False)
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(8).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(9).IndataValue
            CheckBox3.Checked = IIf(Define_ACC7100.BigConfig_Engine.ConfigList(13).IndataValue = 1, True, False)
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(14).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(15).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(16).IndataValue

            EditConfig_11.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(5).IndataValue
            ' A stored value outside the combo's item range makes this assignment throw. The catch
            ' below then skips fields 47 and 48.
            ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Engine.ConfigList(6).IndataValue

            EditConfig_3.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(47).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Engine.ConfigList(48).IndataValue

            ' Called directly so the three labels are rebuilt with the RateSpeed just loaded,
            ' whether or not setting CValue above raised CValueChange.
            EditConfig_1_myTrackBar1_ValueChange(EditConfig_1, EventArgs.Empty)
            EditConfig_1_myTrackBar1_ValueChange(EditConfig_5, EventArgs.Empty)
            EditConfig_1_myTrackBar1_ValueChange(EditConfig_6, EventArgs.Empty)

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue for every field except ConfigList(4). A checked box is stored as 1 and a
    ''' cleared one as 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Engine.ConfigList(7).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            Define_ACC7100.BigConfig_Engine.ConfigList(8).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(9).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(13).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            Define_ACC7100.BigConfig_Engine.ConfigList(14).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(15).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(16).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(5).IndataValue = EditConfig_11.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(6).IndataValue = ComboBox1.SelectedIndex
            Define_ACC7100.BigConfig_Engine.ConfigList(47).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Engine.ConfigList(48).IndataValue = EditConfig_4.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by EditConfig_1, 5 and 6, which hold tenths of a percent of rated speed. For example,
    ''' CValue 1100 with RateSpeed 1500 shows "110.0%(1650r/min)": 1100/10 gives 110.0, and
    ''' 1100*1500/1000 gives 1650.
    ''' </summary>
    Private Sub EditConfig_1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_6.CValueChange, EditConfig_5.CValueChange

        Dim xx As EditConfig_ = CType(sender, EditConfig_)
        xx.CView = Format(xx.CValue / 10, "0.0") & "%(" & CLng(xx.CValue * RateSpeed / 1000) & "r/min)"
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The controls in Panel6 can only be edited while over-speed shutdown is ticked, though
        ' their values are still written back either way.
        Panel6.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Same rule for the warning settings in Panel8.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel8.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Sets captions only, never values. Any language other than the two Chinese variants falls
    ''' through to English.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then  ' 简体中文
            CheckBox1.Text = "超速停机设置"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "延时值"

            CheckBox3.Text = "超速警告设置"
            EditConfig_5.CName = "设置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延时值"

            GroupBox1.Text = "速度信号丢失"
            EditConfig_11.CName = "延时值"
            Label1.Text = "动作"

            GroupBox2.Text = "设定转速值输出"
            EditConfig_3.CName = "输出值"
            EditConfig_4.CName = "断开延时"
        ElseIf Common.Language = Common._Language.繁体中文 Then  ' 繁体中文
            CheckBox1.Text = "超速停機設置"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "延時值"

            CheckBox3.Text = "超速警告設置"
            EditConfig_5.CName = "設置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延時值"

            GroupBox1.Text = "速度信號丟失"
            EditConfig_11.CName = "延時值"
            Label1.Text = "動作"

            GroupBox2.Text = "設定轉速值輸出"
            EditConfig_3.CName = "輸出值"
            EditConfig_4.CName = "斷開延時"
        Else                                     ' English
            CheckBox1.Text = "Over Speed Shutdown"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Delay"

            CheckBox3.Text = "Over Speed Warn"
            EditConfig_5.CName = "Set Value"
            EditConfig_6.CName = "Return"
            EditConfig_7.CName = "Delay"

            GroupBox1.Text = "Loss Of Speed Signal"
            EditConfig_11.CName = "Delay"
            Label1.Text = "Action"

            GroupBox2.Text = "Set Speed Output"
            EditConfig_3.CName = "Output Value"
            EditConfig_4.CName = "OffDelay"
        End If
    End Sub
End Class
