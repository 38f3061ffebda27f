' Shows and edits two engine settings held in BigConfig_Engine.ConfigList: entry 59 as the on/off
' state of CheckBox0, and entry 61 as a 16-bit mask where bit i drives the i-th box of checkBoxs1.
' Load builds that array first, then sets the labels and calls ReadValue. Each time the form
' becomes enabled again, ReadValueFlag decides whether to reload the boxes from the config or save
' them to it. Closing always saves.
Imports System.Windows.Forms.Form
Imports NorleNix
Imports NorleNix.Common

Public Class ECUinfoDisplay
    Dim sucessIndex As Byte
    Dim checkBoxs1() As CheckBox
    Private Sub ECUinfoDisplay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If

        End If

    End Sub
    Private Sub ECUinfoDisplay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub ECUinfoDisplay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Array order is the bit mapping: CheckBox2 is bit 0 and CheckBox15 is bit 13. ReadValue
        ' and WriteValue index this array, so it must be built before either runs.
        checkBoxs1 = New CheckBox() {CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10, CheckBox11, CheckBox12, CheckBox13, CheckBox14, CheckBox15}
        Linguister()
        ReadValue()

    End Sub

    Private Sub ReadValue()   '默认配置默认为空，亦是默认值0xffff,所有的bit
        CheckBox0.Checked = IIf(BigConfig_Engine.ConfigList(59).IndataValue = 1, True, False)
        Dim checkBoxvalue As UShort = BigConfig_Engine.ConfigList(61).IndataValue
        For i As UShort = 0 To checkBoxs1.Length - 1
            ' The shifted bit becomes True or False. For example, 0xFFFD has bit 1 clear, so
            ' CheckBox3 is unchecked and the rest are checked. The And &HF keeps the shift count
            ' within 0–15.
            checkBoxs1(i).Checked = (checkBoxvalue >> (i And &HF)) And &H1
            debugPrint(i & " " & checkBoxvalue & " " & ((checkBoxvalue >> (i And &HF)) And &H1), False)
        Next

    End Sub
    Private Sub WriteValue()
        BigConfig_Engine.ConfigList(59).IndataValue = IIf(Me.CheckBox0.Checked, 1, 0)
        ' Start from all ones and clear one bit per unchecked box. Bits 14 and 15 have no box, so
        ' they stay set. With only CheckBox3 unchecked, 65535 − 2 = 65533. Math.Pow gives a
        ' Double, which is converted back to UShort.
        Dim checkBoxValue As UShort = UShort.MaxValue
        Dim valueCorrect As Boolean = False
        For i As UShort = 0 To checkBoxs1.Length - 1
            If checkBoxs1(i).Checked = False Then checkBoxValue = checkBoxValue - Math.Pow(2, i)
            debugPrint(i & " " & checkBoxValue, False)
        Next
        debugPrint(" " & valueCorrect, False)
        BigConfig_Engine.ConfigList(61).IndataValue = checkBoxValue
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Returns at once, so ticks have no effect.
        Exit Sub
    End Sub

    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        ' Click fires after the box has toggled. If CheckBox3 is unchecked, CheckBox2 is forced
        ' back to checked.
        If CheckBox3.Checked = False Then CheckBox2.Checked = True
    End Sub
    Private Sub Linguister()
        ' Any Language value other than the two Chinese ones falls through to the English labels.
        If Language = _Language.简体中文 Then

            Me.CheckBox0.Text = "ECU信息智能显示"
            Me.CheckBox2.Text = "机油温度"
            Me.CheckBox3.Text = "燃油温度"
            Me.CheckBox4.Text = "燃油压力"
            Me.CheckBox5.Text = "进气口温度"
            Me.CheckBox6.Text = "排气口温度"
            Me.CheckBox7.Text = "涡轮压力"
            Me.CheckBox8.Text = "冷却液压力"
            Me.CheckBox9.Text = "冷却液位"
            Me.CheckBox10.Text = "燃油消耗"
            Me.CheckBox11.Text = "累计燃油消耗"
            Me.CheckBox12.Text = "发动机负载率"
            Me.CheckBox13.Text = "扭矩百分比"
            Me.CheckBox14.Text = "燃油中有水"
            Me.CheckBox15.Text = "灰分百分比"

        ElseIf Language = _Language.繁体中文 Then
            Me.CheckBox0.Text = "ECU資訊智能顯示"
            Me.CheckBox2.Text = "機油溫度"
            Me.CheckBox3.Text = "燃油溫度"
            Me.CheckBox4.Text = "燃油壓力"
            Me.CheckBox5.Text = "進氣口溫度"
            Me.CheckBox6.Text = "排氣口溫度"
            Me.CheckBox7.Text = "渦輪壓力"
            Me.CheckBox8.Text = "冷卻液壓力"
            Me.CheckBox9.Text = "冷卻液位"
            Me.CheckBox10.Text = "燃油消耗"
            Me.CheckBox11.Text = "累計燃油消耗"
            Me.CheckBox12.Text = "發動機負載率"
            Me.CheckBox13.Text = "扭矩百分比"
            Me.CheckBox14.Text = "燃油中有水"
            Me.CheckBox15.Text = "灰分百分比"

        Else
            Me.CheckBox0.Text = "ECU Info Smart Show"
            Me.CheckBox2.Text = "Oil Temp"
            Me.CheckBox3.Text = "Fuel Temp"
            Me.CheckBox4.Text = "Fuel Press"
            Me.CheckBox5.Text = "Inlet Temp"
            Me.CheckBox6.Text = "Exhaust Temp"
            Me.CheckBox7.Text = "Turbo Press"
            Me.CheckBox8.Text = "Coolant Press"
            Me.CheckBox9.Text = "CoolantLevel"
            Me.CheckBox10.Text = "Fuel Used"
            Me.CheckBox11.Text = "Sum Fuel Used"
            Me.CheckBox12.Text = "Load Ratio"
            Me.CheckBox13.Text = "Torque Percent"
            Me.CheckBox14.Text = "Water In Fuel"
            Me.CheckBox15.Text = "AshLoad"
        End If


    End Sub

    Private Sub CheckBox0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox0.CheckedChanged
        ' Panel1 follows CheckBox0, including when ReadValue sets CheckBox0 from entry 59.
        Panel1.Enabled = CheckBox0.Checked
    End Sub
End Class
