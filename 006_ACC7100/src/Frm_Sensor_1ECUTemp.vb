' Edits a temperature sensor's settings held in BigConfig_Sensor.ConfigList by copying entries
' into combo boxes, check boxes and EditConfig_ fields and back again. On load, entry 499 is read
' once into 关联选项; it picks which curve-type list fills ComboBox1 and later which curve choices
' enable Button1. Load then fills the lists, sets captions and reads values, in that order. Values
' are written back when the form closes, and when it is re-enabled with ReadValueFlag false; with
' the flag true, the controls are refreshed from the list instead. Each check box enables the
' panel holding its threshold fields.
Imports NorleNix.Common

Public Class Frm_Sensor_1ECUTemp
    ''' <summary>
    ''' Captured only in Load and never reread, so a later change to entry 499 does not rebuild
    ''' ComboBox1. Values 1 or 2 and 3 or 4 select two list families; every other value, 0 included,
    ''' takes the third branch here and in ComboBox1_SelectedIndexChanged.
    ''' </summary>
    Dim 关联选项 As UShort
#Region "初始化"
    ''' <summary>
    ''' Only the transition to enabled does anything; disabling the form neither reads nor writes.
    ''' The shared ReadValueFlag decides the direction: True pulls ConfigList into the controls,
    ''' False pushes the controls into ConfigList.
    ''' </summary>
    Private Sub Frm_Sensor_Temp_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing commits whatever the controls hold to ConfigList, so edits persist without a
    ''' separate save step.
    ''' </summary>
    Private Sub Frm_Sensor_Temp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' Items must be added before ReadValue, since assigning a SelectedIndex beyond a combo's item
    ''' count throws ArgumentOutOfRangeException and ReadValue's handler would show the error and
    ''' skip the rest.
    ''' </summary>
    Private Sub Frm_Sensor_Temp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '获取配置值
        关联选项 = BigConfig_Sensor.ConfigList(499).IndataValue

        ' Example: entry 499 = 3 fills ComboBox1 from the TemperatureCureTypeRIU lists; 0 or 5
        ' falls to the TemperatureCureTypeRes lists.
        If 关联选项 = 1 Or 关联选项 = 2 Then
            AddComboItem(ComboBox1, SensorCureTypeI_C, SensorCureTypeI_TW, SensorCureTypeI_E)
        ElseIf 关联选项 = 3 Or 关联选项 = 4 Then
            AddComboItem(ComboBox1, TemperatureCureTypeRIU_C, TemperatureCureTypeRIU_TW, TemperatureCureTypeRIU_E)
        Else
            AddComboItem(ComboBox1, TemperatureCureTypeRes_C, TemperatureCureTypeRes_TW, TemperatureCureTypeRes_E)
        End If
        AddComboItem(ComboBox2, SensorAction_C, SensorAction_TW, SensorAction_E)
        AddComboItem(ComboBox3, TempUnit_C, TempUnit_TW, TempUnit_E)
        Linguister()
        ReadValue()
    End Sub
    ''' <summary>
    ''' The fields that show temperatures pass through Cint16 here and Cuint16 in WriteValue, while
    ''' the delay and maximum-time fields are copied unconverted. One Try covers every line, so an
    ''' exception stops the copy there and later controls keep their previous values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Assigning SelectedIndex raises ComboBox1_SelectedIndexChanged, which sets Button1's
            ' enabled state for the loaded curve.
            ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(1).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(2).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Sensor.ConfigList(3).IndataValue
            ' Only a stored 1 checks the box; 0, 2 or any other value unchecks it. A change of
            ' Checked raises CheckedChanged, which enables or disables the matching panel.
            CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(4).IndataValue = 1, True, False)
            EditConfig_1.CValue = Cint16(BigConfig_Sensor.ConfigList(5).IndataValue)
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(6).IndataValue

            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(10).IndataValue = 1, True, False)
            EditConfig_3.CValue = Cint16(BigConfig_Sensor.ConfigList(11).IndataValue)
            EditConfig_4.CValue = Cint16(BigConfig_Sensor.ConfigList(12).IndataValue)
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(13).IndataValue

            CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(14).IndataValue = 1, True, False)
            EditConfig_6.CValue = Cint16(BigConfig_Sensor.ConfigList(15).IndataValue)
            EditConfig_7.CValue = Cint16(BigConfig_Sensor.ConfigList(16).IndataValue)
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(17).IndataValue
            '过低禁止加载
            CheckBox6.Checked = (BigConfig_Sensor.ConfigList(502).IndataValue <> 0)
            ' Entry 502 is tested with <> 0 rather than = 1, so any nonzero value checks
            ' CheckBox6; WriteValue stores it back as 1 or 0.
            EditConfig_16.CValue = Cint16(BigConfig_Sensor.ConfigList(503).IndataValue)

            CheckBox4.Checked = IIf(BigConfig_Sensor.ConfigList(44).IndataValue = 1, True, False)
            EditConfig_9.CValue = Cint16(BigConfig_Sensor.ConfigList(45).IndataValue)
            EditConfig_10.CValue = Cint16(BigConfig_Sensor.ConfigList(46).IndataValue)
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(47).IndataValue

            CheckBox5.Checked = IIf(BigConfig_Sensor.ConfigList(48).IndataValue = 1, True, False)
            EditConfig_12.CValue = Cint16(BigConfig_Sensor.ConfigList(49).IndataValue)
            EditConfig_13.CValue = Cint16(BigConfig_Sensor.ConfigList(50).IndataValue)
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(51).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Mirrors ReadValue entry for entry, using the same indices, so adding a setting means editing
    ''' both methods. Check boxes are stored as 1 or 0. A combo with no selection has SelectedIndex
    ''' -1, and that is the value assigned.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Sensor.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Sensor.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Sensor.ConfigList(3).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Sensor.ConfigList(4).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_Sensor.ConfigList(5).IndataValue = Cuint16(EditConfig_1.CValue)
            BigConfig_Sensor.ConfigList(6).IndataValue = EditConfig_2.CValue

            BigConfig_Sensor.ConfigList(10).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_Sensor.ConfigList(11).IndataValue = Cuint16(EditConfig_3.CValue)
            BigConfig_Sensor.ConfigList(12).IndataValue = Cuint16(EditConfig_4.CValue)
            BigConfig_Sensor.ConfigList(13).IndataValue = EditConfig_5.CValue

            BigConfig_Sensor.ConfigList(14).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_Sensor.ConfigList(15).IndataValue = Cuint16(EditConfig_6.CValue)
            BigConfig_Sensor.ConfigList(16).IndataValue = Cuint16(EditConfig_7.CValue)
            BigConfig_Sensor.ConfigList(17).IndataValue = EditConfig_8.CValue
            '过低禁止加载
            BigConfig_Sensor.ConfigList(502).IndataValue = IIf(CheckBox6.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(503).IndataValue = Cuint16(EditConfig_16.CValue)

            BigConfig_Sensor.ConfigList(44).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_Sensor.ConfigList(45).IndataValue = Cuint16(EditConfig_9.CValue)
            BigConfig_Sensor.ConfigList(46).IndataValue = Cuint16(EditConfig_10.CValue)
            BigConfig_Sensor.ConfigList(47).IndataValue = EditConfig_11.CValue

            BigConfig_Sensor.ConfigList(48).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            BigConfig_Sensor.ConfigList(49).IndataValue = Cuint16(EditConfig_12.CValue)
            BigConfig_Sensor.ConfigList(50).IndataValue = Cuint16(EditConfig_13.CValue)
            BigConfig_Sensor.ConfigList(51).IndataValue = EditConfig_14.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Each check box gates one panel: CheckBox1 to Panel2, CheckBox2 to Panel3, CheckBox3 to
    ''' Panel4, CheckBox4 to Panel6, CheckBox5 to Panel8 and CheckBox6 to Panel5.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel6.Enabled = CheckBox4.Checked
    End Sub
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel8.Enabled = CheckBox5.Checked
    End Sub
    ''' <summary>
    ''' CheckBox6 pairs with Panel5, out of numeric order with the other pairs, so Panel5 follows
    ''' the entry-502 setting.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel5.Enabled = CheckBox6.Checked
    End Sub


    ''' <summary>
    ''' Frm_curve receives its input through shared variables, not constructor arguments, so
    ''' Curve_Caption, Curve_Type and Curve_CommBox must be set before ShowDialog. Passing ComboBox1
    ''' itself lets the dialog see the current curve selection.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim myfrm As New Frm_curve
        Curve_Caption = Me.Text
        Curve_Type = 0
        Curve_CommBox = ComboBox1
        myfrm.Tag = 0
        myfrm.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is released
        ' here explicitly.
        myfrm.Close()
        myfrm.Dispose()
    End Sub

    ''' <summary>
    ''' One handler serves the ten temperature fields listed, so adding another one means adding it
    ''' to this Handles clause. The Fahrenheit figure is 32 + C × 1.8, with "###" giving no decimal
    ''' places.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_3.CValueChange, EditConfig_4.CValueChange, EditConfig_9.CValueChange, EditConfig_12.CValueChange, EditConfig_13.CValueChange, EditConfig_10.CValueChange, EditConfig_7.CValueChange, EditConfig_6.CValueChange, EditConfig_16.CValueChange
        With DirectCast(sender, NorleNix.EditConfig_)
            ' Example: CValue 100 gives 32 + 180 = 212, shown as "100°C(212°F)"; CValue -40 gives
            ' "-40°C(-40°F)".
            .CView = .CValue & "°C(" & Format(32.0# + .CValue * 1.8, "###") & "°F)"
        End With
    End Sub
    ''' <summary>
    ''' Button1, which opens the curve dialog, is enabled only for certain ComboBox1 indices, and
    ''' which ones depends on the list family chosen by 关联选项.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If 关联选项 = 1 Or 关联选项 = 2 Then
            ' With 关联选项 at 1 or 2, only index 2 enables Button1.
            If ComboBox1.SelectedIndex = 2 Then
                Button1.Enabled = True
            Else
                Button1.Enabled = False
            End If
        ElseIf 关联选项 = 3 Or 关联选项 = 4 Then
            ' Example: with 关联选项 = 3, index 5 enables Button1, while indices 0, 14 and 15 disable
            ' it.
            If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = 14 Or ComboBox1.SelectedIndex = 15 Then
                Button1.Enabled = False
            Else
                Button1.Enabled = True
            End If
        Else
            ' For every other 关联选项 value, indices 0, 2, 3, 14 and 15 disable Button1 and all
            ' others enable it.
            If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = 2 Or ComboBox1.SelectedIndex = 3 Or ComboBox1.SelectedIndex = 14 Or ComboBox1.SelectedIndex = 15 Then
                Button1.Enabled = False
            Else
                Button1.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets captions only, not values. Any Language other than the two Chinese options falls to the
    ''' English branch. Within a group the set-value and return fields share their captions with
    ''' other groups, so the group's check box text is what tells the groups apart.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "温度传感器设置"
            Label1.Text = "曲线类型"
            Label2.Text = "开路动作"
            Label3.Text = "显示单位"
            CheckBox1.Text = "过高停机设置"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "延时值"

            CheckBox2.Text = "过高警告设置"
            EditConfig_3.CName = "设置值"
            EditConfig_4.CName = "返回值"
            EditConfig_5.CName = "延时值"

            CheckBox3.Text = "过低警告设置"
            EditConfig_6.CName = "设置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延时值"

            '过低禁止加载
            CheckBox6.Text = "过低禁止加载"
            EditConfig_16.CName = "设置值"

            CheckBox4.Text = "加热器控制设置"
            EditConfig_9.CName = "打开"
            EditConfig_10.CName = "关闭"
            EditConfig_11.CName = "最长打开时间"

            CheckBox5.Text = "冷却器控制设置"
            EditConfig_12.CName = "打开"
            EditConfig_13.CName = "关闭"
            EditConfig_14.CName = "最长打开时间"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "溫度傳感器設置"
            Label1.Text = "曲綫類型"
            Label2.Text = "開路動作"
            Label3.Text = "顯示單位"
            CheckBox1.Text = "過高停機設置"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "延時值"

            CheckBox2.Text = "過高警告設置"
            EditConfig_3.CName = "設置值"
            EditConfig_4.CName = "返回值"
            EditConfig_5.CName = "延時值"

            CheckBox3.Text = "過低警告設置"
            EditConfig_6.CName = "設置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延時值"

            '过低禁止加载
            CheckBox6.Text = "過低禁止加載"
            EditConfig_16.CName = "設置值"

            CheckBox4.Text = "加熱器控制設置"
            EditConfig_9.CName = "打開"
            EditConfig_10.CName = "關閉"
            EditConfig_11.CName = "最長打開時間"

            CheckBox5.Text = "冷却器控制設置"
            EditConfig_12.CName = "打開"
            EditConfig_13.CName = "關閉"
            EditConfig_14.CName = "最長打開時間"
        Else
            ' English captions use the same control-to-group mapping as the Chinese branches, so a
            ' new control needs a caption in all three branches.
            GroupBox1.Text = "Temperature Sensor"
            Label1.Text = "Curve Type"
            Label2.Text = "Open Action"
            Label3.Text = "Display Unit"
            CheckBox1.Text = "Over Shutdown"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Delay"

            CheckBox2.Text = "Over Warn"
            EditConfig_3.CName = "Set Value"
            EditConfig_4.CName = "Return"
            EditConfig_5.CName = "Delay"

            CheckBox3.Text = "Under Warn"
            EditConfig_6.CName = "Set Value"
            EditConfig_7.CName = "Return"
            EditConfig_8.CName = "Delay"

            '过低禁止加载
            CheckBox6.Text = "Under Inhibit Load"
            EditConfig_16.CName = "Set Value"

            CheckBox4.Text = "Heater Control"
            EditConfig_9.CName = "On"
            EditConfig_10.CName = "Off"
            EditConfig_11.CName = "Max On Time"

            CheckBox5.Text = "Cooler Control"
            EditConfig_12.CName = "On"
            EditConfig_13.CName = "Off"
            EditConfig_14.CName = "Max On Time"
        End If
    End Sub

End Class
