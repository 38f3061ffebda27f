' Edits the settings of one maintenance item, chosen by the number in the form's Tag, by mapping
' controls to that item's 33-entry block in BigConfig_Maintain. Items 8 to 10 also get two custom
' label strings. ReadValue fills the controls from the config when the form loads, and again
' whenever the form is re-enabled with ReadValueFlag set. WriteValue copies the controls back when
' the form is re-enabled without that flag, and when it closes. The label text boxes show a gray
' prompt while empty, and frmLoad keeps their handlers idle until loading finishes.
Imports NorleNix.Common
Public Class Frm_Maintain
    ''' <summary>
    ''' Item number read from Tag, expected to be 1 or more; every config address is offset + (index
    ''' - 1) * 33, so item 1 starts at entry 0 and item 2 at entry 33.
    ''' </summary>
    Dim index As UInt16 = 0
    ''' <summary>
    ''' Becomes True only as the last step of Load, so TextChanged events raised while ReadValue
    ''' fills the text boxes are ignored.
    ''' </summary>
    Dim frmLoad As Boolean = False

#Region "窗体载入"
    Private Sub Frm_Alt_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        ' Acts only when the form becomes enabled; ReadValueFlag, set elsewhere, decides between
        ' reloading controls from the config and saving control values into it.
        If Me.Enabled <> True Then Exit Sub
        If ReadValueFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    Private Sub Frm_Alt_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always saves, so edits are kept even if the form is never re-enabled.
        WriteValue()
    End Sub



    Private Sub Frm_Alt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Has to come first, because Linguister, ReadValue and the Panel2 check all depend on the
        ' item number.
        index = CType(Me.Tag, UInt16)
        ' The combo lists are filled before ReadValue so the stored SelectedIndex values have
        ' items to select.
        AddComboItem(ComboBox1, MaintainActionType_C, MaintainActionType_TW, MaintainActionType_E)
        AddComboItem(ComboBox2, MaintainActionType_C, MaintainActionType_TW, MaintainActionType_E)
        AddComboItem(ComboBox3, ClockType_C, ClockType_TW, ClockType_E)
        Linguister()
        ReadValue()
        ' The panel appears only for items 8 and above, and the label string routines handle only
        ' items 8, 9 and 10.
        If index < 8 Then
            Panel2.Visible = False
        Else
            Panel2.Visible = True
        End If
        frmLoad = True
    End Sub

#End Region

#Region "数据读写"
    Private Sub ReadValue()
        Dim DT1 As New Date
        ' Offsets 9, 10 and 11 hold year, month and day, with the year kept as its distance from
        ' 2000; for item 2 these are entries 42, 43 and 44.
        DT1 = New Date(2000 + BigConfig_Maintain.ConfigList(9 + (index - 1) * 33).IndataValue, BigConfig_Maintain.ConfigList(10 + (index - 1) * 33).IndataValue, BigConfig_Maintain.ConfigList(11 + (index - 1) * 33).IndataValue)
        ' Offset 0 is the enable flag: only the value 1 counts as on, and it sets both the
        ' checkbox and the panel, since setting Checked alone would not raise CheckedChanged when
        ' the value does not change.
        FlowLayoutPanel1.Enabled = CBool(IIf(BigConfig_Maintain.ConfigList(0 + (index - 1) * 33).IndataValue = 1, True, False))
        CheckBox1.Checked = CBool(IIf(BigConfig_Maintain.ConfigList(0 + (index - 1) * 33).IndataValue = 1, True, False))
        CheckBox2.Checked = CBool(IIf(BigConfig_Maintain.ConfigList(8 + (index - 1) * 33).IndataValue = 1, True, False))
        ComboBox1.SelectedIndex = BigConfig_Maintain.ConfigList(2 + (index - 1) * 33).IndataValue
        ComboBox3.SelectedIndex = BigConfig_Maintain.ConfigList(7 + (index - 1) * 33).IndataValue
        EditConfig_1.CValue = BigConfig_Maintain.ConfigList(1 + (index - 1) * 33).IndataValue
        EditConfig_2.CValue = BigConfig_Maintain.ConfigList(3 + (index - 1) * 33).IndataValue
        ComboBox2.SelectedIndex = BigConfig_Maintain.ConfigList(4 + (index - 1) * 33).IndataValue
        DateTimePicker1.Value = DT1
        ReadStrValue(index) '用户自己修改的字符串内容
        ReadStrValue1(index) '软件自带字符串内容
    End Sub

    Private Sub WriteValue()
        Dim DT1 As Date
        DT1 = DateTimePicker1.Value()
        ' Mirrors ReadValue's offsets exactly, so a value written here is read back from the same
        ' entry.
        BigConfig_Maintain.ConfigList(9 + (index - 1) * 33).IndataValue = CType(DT1.Year - 2000, UInt16)
        BigConfig_Maintain.ConfigList(10 + (index - 1) * 33).IndataValue = CType(DT1.Month, UInt16)
        BigConfig_Maintain.ConfigList(11 + (index - 1) * 33).IndataValue = CType(DT1.Day, UInt16)
        ' Checkbox states are stored as 1 or 0, the form that ReadValue tests for.
        BigConfig_Maintain.ConfigList(0 + (index - 1) * 33).IndataValue = CType(IIf(CheckBox1.Checked, 1, 0), UInt16)
        BigConfig_Maintain.ConfigList(8 + (index - 1) * 33).IndataValue = CType(IIf(CheckBox2.Checked, 1, 0), UInt16)
        BigConfig_Maintain.ConfigList(2 + (index - 1) * 33).IndataValue = CType(ComboBox1.SelectedIndex, UInt16)
        BigConfig_Maintain.ConfigList(7 + (index - 1) * 33).IndataValue = CType(ComboBox3.SelectedIndex, UInt16)
        BigConfig_Maintain.ConfigList(1 + (index - 1) * 33).IndataValue = CType(EditConfig_1.CValue, UInt16)
        BigConfig_Maintain.ConfigList(3 + (index - 1) * 33).IndataValue = CType(EditConfig_2.CValue, UInt16)
        BigConfig_Maintain.ConfigList(4 + (index - 1) * 33).IndataValue = CType(ComboBox2.SelectedIndex, UInt16)
        WriteStrValue(TextBox1, index) '用户自己修改的字符串内容
        WriteStrValue1(TextBox2, index) '软件自带字符串内容
    End Sub
#End Region

    Private Sub selectCheck()

    End Sub

#Region "自定义标签文字设置"
    '【离焦】
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.LostFocus
        If frmLoad = False Then Exit Sub
        Dim UserText As TextBox
        UserText = CType(sender, TextBox)
        ' A blank box, or one still holding the prompt, is reset to the prompt in the current
        ' language and drawn gray as a placeholder.
        If Trim(UserText.Text) = "" Or UserText.Text = Info(info_Text.输入维护标签) Then
            UserText.Text = Info(info_Text.输入维护标签)
            UserText.ForeColor = Color.FromArgb(124, 124, 124) '画灰色
        End If
    End Sub
    '鼠标单击事件
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        If frmLoad = False Then Exit Sub
        Dim UserText As TextBox
        UserText = CType(sender, TextBox)
        ' Clicking clears the box only if it still shows the prompt, so typed text is kept.
        If UserText.Text = Info(info_Text.输入维护标签) Then
            UserText.Text = ""
            UserText.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox1.TextChanged
        If frmLoad = False Then Exit Sub
        Dim UserText As TextBox
        UserText = CType(sender, TextBox)
        If UserText.Text <> Info(info_Text.输入维护标签) Then
            ' The limit of 24 is passed to ChkTxtMaxByte for real input only; the prompt itself is
            ' never checked.
            ChkTxtMaxByte(UserText, 24)
        End If

    End Sub

    Private Sub WriteStrValue(ByRef UserText As System.Windows.Forms.TextBox, inputindex As Integer) '用户自己修改的字符串内容
        Dim outStr As String
        '如果是3种语言里的固有字符，则不保存
        If UserText.Text = info_Text_C(info_Text.输入维护标签) Or UserText.Text = info_Text_TW(info_Text.输入维护标签) Or UserText.Text = info_Text_E(info_Text.输入维护标签) Then
            outStr = ""
        Else
            ' Only leading spaces are removed, and the trimmed text is put back in the box so it
            ' shows what was stored.
            outStr = LTrim(UserText.Text)
            UserText.Text = outStr
        End If
        ' The label sits at offset 13 of the item's block: item 8 gives 7 * 33 + 13 = 244, item 9
        ' gives 277, item 10 gives 310; any other item stores nothing.
        Select Case inputindex
            Case 8
                Config_string.维护8标签 = outStr
                string2Config(Config_string.维护8标签, BigConfig_Maintain, 244, 20)
            Case 9
                Config_string.维护9标签 = outStr
                string2Config(Config_string.维护9标签, BigConfig_Maintain, 277, 20)
            Case 10
                Config_string.维护10标签 = outStr
                string2Config(Config_string.维护10标签, BigConfig_Maintain, 310, 20)

        End Select

    End Sub

    Private Sub WriteStrValue1(ByRef UserText As System.Windows.Forms.TextBox, inputindex As Integer) '软件自带字符串内容
        Dim outStr As String
        '如果是3种语言里的固有字符，则不保存
        If UserText.Text = info_Text_C(info_Text.输入维护标签) Or UserText.Text = info_Text_TW(info_Text.输入维护标签) Or UserText.Text = info_Text_E(info_Text.输入维护标签) Then
            outStr = ""
        Else
            outStr = LTrim(UserText.Text)
            UserText.Text = outStr
        End If
        ' This text goes to a separate table, BigConfig_OtherString, with starts 20 entries apart
        ' beginning at 240 for item 8.
        Select Case inputindex
            Case 8
                Config_string.维护8标签_Other = outStr
                string2Config(Config_string.维护8标签_Other, BigConfig_OtherString, 240, 20)
            Case 9
                Config_string.维护9标签_Other = outStr
                string2Config(Config_string.维护9标签_Other, BigConfig_OtherString, 260, 20)
            Case 10
                Config_string.维护10标签_Other = outStr
                string2Config(Config_string.维护10标签_Other, BigConfig_OtherString, 280, 20)
        End Select
    End Sub

    Private Sub ReadStrValue(inputindex As Integer) '用户自己修改的字符串内容
        Select Case inputindex
            Case 8
                TextBox1.Text = Config_string.维护8标签
            Case 9
                TextBox1.Text = Config_string.维护9标签
            Case 10
                TextBox1.Text = Config_string.维护10标签
        End Select

    End Sub

    Private Sub ReadStrValue1(inputindex As Integer)
        Select Case inputindex
            Case 8
                TextBox2.Text = Config_string.维护8标签_Other
            Case 9
                TextBox2.Text = Config_string.维护9标签_Other
            Case 10
                TextBox2.Text = Config_string.维护10标签_Other
        End Select

        ' Stored text reveals TextBox2 and hides Button1 at once; with no stored text the box
        ' stays as the designer left it until Button1 is clicked.
        If TextBox2.Text.Length > 0 Then
            Button1.Visible = False
            TextBox2.Visible = True
        End If
    End Sub

#End Region

#Region "本窗口语言"
    Private Sub Linguister()
        ' The form title is the item's name in the current language, chosen by index.
        Me.Text = CStr(GetDisplayStr(Maintain_name_C, Maintain_name_TW, Maintain_name_E, index))
        CheckBox1.Text = CStr(GetDisplayStr(Maintain_name_C, Maintain_name_TW, Maintain_name_E, index))

        If Language = _Language.简体中文 Then
            CheckBox2.Text = "重置维护时间"
            Label1.Text = "维护时间到动作"
            Label3.Text = "计时方式"
            EditConfig_1.CName = "维护时间"
            Label4.Text = "自定义字串"
            GroupBox2.Text = "预维护设置"
            EditConfig_2.CName = "时间"
            Label2.Text = "动作"
        ElseIf Language = _Language.繁体中文 Then
            CheckBox2.Text = "重置維護時間"
            Label1.Text = "維護時間到動作"
            Label3.Text = "計時方式"
            EditConfig_1.CName = "維護時間"
            Label4.Text = "自定義字串"
            GroupBox2.Text = "預維護設置"
            EditConfig_2.CName = "時間"
            Label2.Text = "動作"
        Else
            '默认ENGLISH
            CheckBox2.Text = "Reset Maintenance"
            Label1.Text = "Time Over Action"
            Label3.Text = "Timer Mode"
            EditConfig_1.CName = "Time"
            Label4.Text = "Custom Name "
            GroupBox2.Text = "Pre-Maintenance"
            EditConfig_2.CName = "Time"
            Label2.Text = "Action"
        End If
        ' This leaves CheckBox1 with the same caption as the form title.
        CheckBox1.Text = Text
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Keeps the item's settings editable only while the item is enabled.
        FlowLayoutPanel1.Enabled = CheckBox1.Checked
    End Sub
#End Region

#Region "自定义标签文字设置"
    '【离焦】
    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.LostFocus
        If frmLoad = False Then Exit Sub
        Dim UserText As TextBox
        UserText = CType(sender, TextBox)
        ' TextBox2's placeholder is always the English prompt, whatever Language is set to.
        If Trim(UserText.Text) = "" Or UserText.Text = info_Text_C(info_Text.输入维护标签) Then
            UserText.Text = info_Text_E(info_Text.输入维护标签)
            UserText.ForeColor = Color.FromArgb(124, 124, 124) '画灰色
        End If
    End Sub
    '鼠标单击事件
    Private Sub TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseClick
        If frmLoad = False Then Exit Sub
        Dim UserText As TextBox
        UserText = CType(sender, TextBox)
        ' Clearing on click matches the English prompt that LostFocus puts in this box.
        If UserText.Text = info_Text_E(info_Text.输入维护标签) Then
            UserText.Text = ""
            UserText.ForeColor = Color.Black
        End If
    End Sub
    Private Sub TextBox2_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox2.TextChanged
        If frmLoad = False Then Exit Sub
        Dim UserText As TextBox
        UserText = CType(sender, TextBox)
        ' As with TextBox1, the prompt is exempt from the limit of 24 passed to ChkTxtMaxByte.
        If UserText.Text <> info_Text_E(info_Text.输入维护标签) Then
            ChkTxtMaxByte(UserText, 24)
        End If
    End Sub

#End Region

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Shows the second label box on demand when no stored text has already revealed it.
        Button1.Visible = False
        TextBox2.Visible = True
    End Sub

End Class
