''' <summary>
''' Digital inputs 1..10, 15 registers each in BigConfig_Input from 15(N-1): +0 function (Input_C),
''' +1 active level, +2 action, +3 active range, +4 delay in 0.1 s, +5..14 the user label (UTF-8).
''' The second label of each input (the "+" button shows it) is BigConfig_Str 80 + 10(N-1).
''' </summary>
Partial Public Class Frm_Input

    Private Sub Frm_Input_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        combsInput = {ComboBox1, ComboBox5, ComboBox9, ComboBox13, ComboBox17, ComboBox21, ComboBox25, ComboBox29, ComboBox33, ComboBox37}
        combsAV = {ComboBox2, ComboBox6, ComboBox10, ComboBox14, ComboBox18, ComboBox22, ComboBox26, ComboBox30, ComboBox34, ComboBox38}
        combsAction = {ComboBox3, ComboBox7, ComboBox11, ComboBox15, ComboBox19, ComboBox23, ComboBox27, ComboBox31, ComboBox35, ComboBox39}
        combsRanage = {ComboBox4, ComboBox8, ComboBox12, ComboBox16, ComboBox20, ComboBox24, ComboBox28, ComboBox32, ComboBox36, ComboBox40}
        txts = {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11, TextBox12, TextBox13, TextBox14, TextBox15, TextBox16, TextBox17, TextBox18, TextBox19, TextBox20}
        tracks = {TrackBar1, TrackBar2, TrackBar3, TrackBar4, TrackBar5, TrackBar6, TrackBar7, TrackBar8, TrackBar9, TrackBar10}
        labs = {Lbl_1, Lbl_2, Lbl_3, Lbl_4, Lbl_5, Lbl_6, Lbl_7, Lbl_8, Lbl_9, Lbl_10}
        For i As Integer = 0 To 9
            AddComboItem(combsInput(i), ParaSet_ACC7200.Input_C, ParaSet_ACC7200.Input_TW, ParaSet_ACC7200.Input_E)
            AddComboItem(combsAV(i), ParaSet_ACC7200.InputAV_C, ParaSet_ACC7200.InputAV_TW, ParaSet_ACC7200.InputAV_E)
            AddComboItem(combsAction(i), ParaSet_ACC7200.InputAT_C, ParaSet_ACC7200.InputAT_TW, ParaSet_ACC7200.InputAT_E)
            AddComboItem(combsRanage(i), ParaSet_ACC7200.InputRanage_C, ParaSet_ACC7200.InputRanage_TW, ParaSet_ACC7200.InputRanage_E)
        Next
        Linguister()
        ReadValue()
        frmLoad = True
    End Sub

    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Not frmLoad OrElse Not Me.Enabled Then Exit Sub
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Linguister()
        Dim k As Integer = If(NorleNix.Common.Language = NorleNix.Common._Language.简体中文, 0, If(NorleNix.Common.Language = NorleNix.Common._Language.繁体中文, 1, 2))
        GroupBoxInput.Text = {"开关量输入口设置", "開關量輸入口設置", "Digital Input Set"}(k)
        For Each l As Label In {LblDelay1, LblDelay2, LblDelay3, LblDelay4, LblDelay5, LblDelay6, Label1, Label6, Label10, Label15}
            l.Text = {"延时", "延時", "Delay"}(k)
        Next
    End Sub

    Private Shared Function SelIndex(ByVal v As Integer, ByVal c As ComboBox) As Integer
        Return If(v < c.Items.Count, v, -1)
    End Function

    Private Sub ReadValue()
        AfterfrmLoad = False
        Get_Config_string()
        With BigConfig_Input.ConfigList
            For i As Integer = 0 To 9
                combsInput(i).SelectedIndex = SelIndex(.Item(15 * i).IndataValue, combsInput(i))
                combsAV(i).SelectedIndex = SelIndex(.Item(15 * i + 1).IndataValue, combsAV(i))
                combsAction(i).SelectedIndex = SelIndex(.Item(15 * i + 2).IndataValue, combsAction(i))
                combsRanage(i).SelectedIndex = SelIndex(.Item(15 * i + 3).IndataValue, combsRanage(i))
                tracks(i).Value = Math.Min(CInt(.Item(15 * i + 4).IndataValue), tracks(i).Maximum)
                txts(i).Text = InputLabel(i + 1, False)
                txts(i + 10).Text = InputLabel(i + 1, True)
                txts(i).Enabled = (combsInput(i).SelectedIndex = 0)
            Next
        End With
        AfterfrmLoad = True
    End Sub

    Private Sub WriteValue()
        With BigConfig_Input.ConfigList
            For i As Integer = 0 To 9
                If combsInput(i).SelectedIndex >= 0 Then .Item(15 * i).IndataValue = combsInput(i).SelectedIndex
                If combsAV(i).SelectedIndex >= 0 Then .Item(15 * i + 1).IndataValue = combsAV(i).SelectedIndex
                If combsAction(i).SelectedIndex >= 0 Then .Item(15 * i + 2).IndataValue = combsAction(i).SelectedIndex
                If combsRanage(i).SelectedIndex >= 0 Then .Item(15 * i + 3).IndataValue = combsRanage(i).SelectedIndex
                .Item(15 * i + 4).IndataValue = tracks(i).Value
                StoreLabel(i)
                StoreLabel(i + 10)
            Next
        End With
    End Sub

    ''' <summary>Config_string.开关量输入口N显示字符串 (or its _Str copy).</summary>
    Private Shared Function InputLabel(ByVal n As Integer, ByVal str As Boolean) As String
        Return CStr(GetType(_Config_string).GetField("开关量输入口" & n & "显示字符串" & If(str, "_Str", "")).GetValue(Config_string))
    End Function

    ''' <summary>Text box i (0..9 the label, 10..19 the second label) into Config_string and its registers.</summary>
    Private Sub StoreLabel(ByVal i As Integer)
        Dim n As Integer = i Mod 10 + 1
        Dim s As String = txts(i).Text
        If s = info_Text_C(73) Or s = info_Text_TW(73) Or s = info_Text_E(73) Then s = ""
        Dim o As Object = Config_string
        GetType(_Config_string).GetField("开关量输入口" & n & "显示字符串" & If(i >= 10, "_Str", "")).SetValue(o, s)
        Config_string = CType(o, _Config_string)
        If i < 10 Then
            string2Config(s, BigConfig_Input, 15 * (n - 1) + 5, 10)
        Else
            string2Config(s, BigConfig_Str, 80 + 10 * (n - 1), 10)
        End If
    End Sub

    ''' <summary>A function other than 0 (user defined) has its own fixed text, so the label is only editable for 0.</summary>
    Private Sub ComboBoxInput_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox5.SelectedIndexChanged, ComboBox9.SelectedIndexChanged, ComboBox13.SelectedIndexChanged, ComboBox17.SelectedIndexChanged, ComboBox21.SelectedIndexChanged, ComboBox25.SelectedIndexChanged, ComboBox29.SelectedIndexChanged, ComboBox33.SelectedIndexChanged, ComboBox37.SelectedIndexChanged
        If combsInput Is Nothing Then Exit Sub
        Dim i As Integer = Array.IndexOf(combsInput, sender)
        txts(i).Enabled = (combsInput(i).SelectedIndex = 0)
    End Sub

    Private Sub TextBoxLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged, TextBox5.TextChanged, TextBox6.TextChanged, TextBox7.TextChanged, TextBox8.TextChanged, TextBox9.TextChanged, TextBox10.TextChanged, TextBox11.TextChanged, TextBox12.TextChanged, TextBox13.TextChanged, TextBox14.TextChanged, TextBox15.TextChanged, TextBox16.TextChanged, TextBox17.TextChanged, TextBox18.TextChanged, TextBox19.TextChanged, TextBox20.TextChanged
        If Not AfterfrmLoad Then Exit Sub
        ChkTxtMaxByte(sender, 20)
    End Sub

    Private Sub TextBoxLabel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus, TextBox2.LostFocus, TextBox3.LostFocus, TextBox4.LostFocus, TextBox5.LostFocus, TextBox6.LostFocus, TextBox7.LostFocus, TextBox8.LostFocus, TextBox9.LostFocus, TextBox10.LostFocus
        If txts Is Nothing Then Exit Sub
        StoreLabel(Array.IndexOf(txts, sender))
    End Sub

    ''' <summary>A click on the placeholder text clears it for typing.</summary>
    Private Sub TextBoxLabel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick, TextBox2.MouseClick, TextBox3.MouseClick, TextBox4.MouseClick, TextBox5.MouseClick, TextBox6.MouseClick, TextBox7.MouseClick, TextBox8.MouseClick, TextBox9.MouseClick, TextBox10.MouseClick
        Dim t As TextBox = sender
        If t.Text = info_Text_C(73) Or t.Text = info_Text_TW(73) Or t.Text = info_Text_E(73) Then t.Text = ""
    End Sub

    Private Sub TrackBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar2.ValueChanged, TrackBar3.ValueChanged, TrackBar4.ValueChanged, TrackBar5.ValueChanged, TrackBar6.ValueChanged, TrackBar7.ValueChanged, TrackBar8.ValueChanged, TrackBar9.ValueChanged, TrackBar10.ValueChanged
        If tracks Is Nothing Then Exit Sub
        Dim i As Integer = Array.IndexOf(tracks, sender)
        labs(i).Text = Format(tracks(i).Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>"+" shows or hides the input's second label (the hidden text box in the same group).</summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click
        For Each t As TextBox In CType(sender, Control).Parent.Controls.OfType(Of TextBox)()
            If Array.IndexOf(txts, t) >= 10 Then t.Visible = Not t.Visible
        Next
    End Sub
End Class
