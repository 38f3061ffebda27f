''' <summary>
''' Edits one maintenance entry of BigConfig_Maintain, chosen by the form's Tag, through checkboxes,
''' combo boxes, two value editors and a date picker. The Tag is a 1-based entry number, and each
''' entry owns a block of 23 ConfigList slots starting at (index - 1) * 23. Load fills the combos
''' and sets the captions, then ReadValue copies the block into the controls. Closing the form, or
''' re-enabling it while ReadValueFlag is False, copies the controls back through WriteValue;
''' re-enabling it with the flag True reloads them instead. The text-box handlers keep a placeholder
''' prompt and an 18-byte limit on custom label text.
''' </summary>
Public Class Frm_Maintain
    ''' <summary>
    ''' 1-based entry number read from Tag in Load; every slot is addressed as field offset + (index
    ''' - 1) * 23.
    ''' </summary>
    Dim index As UShort = 0
    ''' <summary>
    ''' Stays False until Load finishes, so the text-box handlers ignore events raised while the
    ''' form is being filled.
    ''' </summary>
    Dim frmLoad As Boolean = False
    ''' <summary>
    ''' Fires on every change of Enabled but acts only when the form becomes enabled; the shared
    ''' ReadValueFlag decides whether the controls are refreshed from the configuration or the
    ''' configuration from the controls.
    ''' </summary>
    Private Sub Frm_Alt_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always commits the current control values into the configuration block, so edits are
    ''' kept without a separate save step.
    ''' </summary>
    Private Sub Frm_Alt_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Alt_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Tag must hold the entry number before Load runs; it is converted to UShort here.
        index = Me.Tag
        ' ComboBox1 and ComboBox2 share the action list, so their SelectedIndex values line up
        ' with the same stored action codes.
        AddComboItem(ComboBox1, MaintainActionType_C, MaintainActionType_TW, MaintainActionType_E)
        AddComboItem(ComboBox2, MaintainActionType_C, MaintainActionType_TW, MaintainActionType_E)
        AddComboItem(ComboBox3, ClockType_C, ClockType_TW, ClockType_E)

        Linguister()

        ' Runs after the combo items are added, because ReadValue sets SelectedIndex and that
        ' needs the items present.
        ReadValue()

        Panel2.Visible = False
        ' Set last so the placeholder and length handlers stay silent during the reads above.
        frmLoad = True
    End Sub
    Private Sub ReadValue()
        ' The year is stored as an offset from 2000 in slot 9, with month and day in slots 10 and
        ' 11; for entry 2 the date comes from slots 32, 33 and 34.
        Dim datetim As DateTime = New DateTime(2000 + BigConfig_Maintain.ConfigList(9 + (index - 1) * 23).IndataValue, BigConfig_Maintain.ConfigList(10 + (index - 1) * 23).IndataValue, BigConfig_Maintain.ConfigList(11 + (index - 1) * 23).IndataValue)
        ' The panel is set directly as well as through CheckBox1's CheckedChanged, because that
        ' event does not fire when Checked keeps its current value.
        FlowLayoutPanel1.Enabled = IIf(BigConfig_Maintain.ConfigList(0 + (index - 1) * 23).IndataValue = 1, True, False)  'FlowLayoutPanel1,"ConfigList"(0 + m)
        CheckBox1.Checked = IIf(BigConfig_Maintain.ConfigList(0 + (index - 1) * 23).IndataValue = 1, True, False)  'CheckBox1,"ConfigList"(0 + m)
        CheckBox2.Checked = IIf(BigConfig_Maintain.ConfigList(8 + (index - 1) * 23).IndataValue = 1, True, False)  'CheckBox2,"ConfigList"(8 + m)

        ' Combo positions are stored as they are, so the slot value must be a valid item position
        ' in the list.
        ComboBox1.SelectedIndex = BigConfig_Maintain.ConfigList(2 + (index - 1) * 23).IndataValue  'ComboBox1,"ConfigList"(2 + m)
        EditConfig_1.CValue = BigConfig_Maintain.ConfigList(1 + (index - 1) * 23).IndataValue  'EditConfig_1,"ConfigList"(1 + m)
        ComboBox2.SelectedIndex = BigConfig_Maintain.ConfigList(4 + (index - 1) * 23).IndataValue  'ComboBox2,"ConfigList"(4 + m)
        EditConfig_2.CValue = BigConfig_Maintain.ConfigList(3 + (index - 1) * 23).IndataValue  'EditConfig_2,"ConfigList"(3 + m)
        ComboBox3.SelectedIndex = BigConfig_Maintain.ConfigList(7 + (index - 1) * 23).IndataValue  'ComboBox3,"ConfigList"(7 + m)
        DateTimePicker1.Value = datetim

    End Sub
    Private Sub WriteValue()
        Dim datetim As DateTime = DateTimePicker1.Value
        ' Inverse of ReadValue: only the year minus 2000 is kept, e.g. 2031 becomes 31.
        BigConfig_Maintain.ConfigList(9 + (index - 1) * 23).IndataValue = datetim.Year - 2000  'DateTimePicker1,"ConfigList"(9 + m)
        BigConfig_Maintain.ConfigList(10 + (index - 1) * 23).IndataValue = datetim.Month  'DateTimePicker1,"ConfigList"(10 + m)
        BigConfig_Maintain.ConfigList(11 + (index - 1) * 23).IndataValue = datetim.Day  'DateTimePicker1,"ConfigList"(11 + m)
        ' Booleans are stored as 1/0, matching the = 1 tests in ReadValue.
        BigConfig_Maintain.ConfigList(0 + (index - 1) * 23).IndataValue = IIf(CheckBox1.Checked, 1, 0)  'CheckBox1,"ConfigList"(0 + m)
        BigConfig_Maintain.ConfigList(8 + (index - 1) * 23).IndataValue = IIf(CheckBox2.Checked, 1, 0)  'CheckBox2,"ConfigList"(8 + m)

        BigConfig_Maintain.ConfigList(2 + (index - 1) * 23).IndataValue = ComboBox1.SelectedIndex  'ComboBox1,"ConfigList"(2 + m)
        BigConfig_Maintain.ConfigList(7 + (index - 1) * 23).IndataValue = ComboBox3.SelectedIndex  'ComboBox3,"ConfigList"(7 + m)


        BigConfig_Maintain.ConfigList(1 + (index - 1) * 23).IndataValue = EditConfig_1.CValue  'EditConfig_1,"ConfigList"(1 + m)
        BigConfig_Maintain.ConfigList(4 + (index - 1) * 23).IndataValue = ComboBox2.SelectedIndex  'ComboBox2,"ConfigList"(4 + m)
        BigConfig_Maintain.ConfigList(3 + (index - 1) * 23).IndataValue = EditConfig_2.CValue  'EditConfig_2,"ConfigList"(3 + m)
    End Sub
    Private Sub selectCheck()


    End Sub
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        If Not frmLoad Then Return

        Dim UserText As TextBox = DirectCast(sender, TextBox)
        ' Blank text, or text already equal to the prompt, is reset to the prompt in grey (0x7C
        ' per channel) so the field shows a hint instead of being empty.
        If Trim(UserText.Text) = "" Or UserText.Text = Info(info_Text.输入维护标签) Then
            UserText.Text = Info(info_Text.输入维护标签)
            UserText.ForeColor = Color.FromArgb(&H7C, &H7C, &H7C)
        End If
    End Sub
    Private Sub TextBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseClick
        If Not frmLoad Then Return

        Dim UserText As TextBox = DirectCast(sender, TextBox)
        ' Clicking into a field that still shows the prompt clears it and switches to black for
        ' real input.
        If UserText.Text = Info(info_Text.输入维护标签) Then
            UserText.Text = ""
            UserText.ForeColor = Color.Black
        End If
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If Not frmLoad Then Return

        Dim UserText As TextBox = DirectCast(sender, TextBox)
        ' The prompt itself is exempt from the 18-byte limit; any other text goes through
        ' ChkTxtMaxByte.
        If UserText.Text <> Info(info_Text.输入维护标签) Then
            ChkTxtMaxByte(UserText, 18)
        End If
    End Sub
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If Not frmLoad Then Return

        Dim UserText As TextBox = DirectCast(sender, TextBox)
        ' Same 18-byte rule as TextBox1, and it also skips the TextBox1 prompt text.
        If UserText.Text <> Info(info_Text.输入维护标签) Then
            ChkTxtMaxByte(UserText, 18)
        End If
    End Sub
    ''' <summary>
    ''' Commits a custom label to Config_string and to BigConfig_Maintain for entries 8 to 10 only;
    ''' each label fills 10 slots at offset 13 of that entry's 23-slot block, e.g. entry 9: (9 - 1)
    ''' * 23 + 13 = 197.
    ''' </summary>
    Private Sub WriteStrValue(ByRef UserText As TextBox, inputindex As Integer)

        Dim str As String
        ' The prompt in any of the three languages (item 73 of the text tables) counts as no
        ' label, so a hint shown in any language is stored as an empty string.
        If UserText.Text = info_Text_C(73) Or UserText.Text = info_Text_TW(73) Or UserText.Text = info_Text_E(73) Then
            str = ""
        Else
            ' Only leading spaces are removed, and the trimmed text is written back so the box
            ' shows exactly what was saved.
            str = LTrim(UserText.Text)
            UserText.Text = str
        End If

        Select Case inputindex
            Case 8
                Config_string.维护8标签 = str
                string2Config(Config_string.维护8标签, BigConfig_Maintain, 174, 10)
            Case 9
                Config_string.维护9标签 = str
                string2Config(Config_string.维护9标签, BigConfig_Maintain, 197, 10)
            Case 10
                Config_string.维护10标签 = str
                string2Config(Config_string.维护10标签, BigConfig_Maintain, 220, 10)
        End Select
    End Sub
    ''' <summary>
    ''' Same as WriteStrValue but targets the _Str fields and BigConfig_Str, where labels 8, 9 and
    ''' 10 sit in consecutive 10-slot blocks starting at 180.
    ''' </summary>
    Private Sub WriteStrValue1(ByRef UserText As TextBox, inputindex As Integer)


        Dim str As String
        If UserText.Text = info_Text_C(73) Or UserText.Text = info_Text_TW(73) Or UserText.Text = info_Text_E(73) Then
            str = ""
        Else
            str = LTrim(UserText.Text)
            UserText.Text = str
        End If

        Select Case inputindex
            Case 8
                Config_string.维护8标签_Str = str
                string2Config(Config_string.维护8标签_Str, BigConfig_Str, 180, 10)
            Case 9
                Config_string.维护9标签_Str = str
                string2Config(Config_string.维护9标签_Str, BigConfig_Str, 190, 10)
            Case 10
                Config_string.维护10标签_Str = str
                string2Config(Config_string.维护10标签_Str, BigConfig_Str, 200, 10)
        End Select
    End Sub
    ''' <summary>
    ''' Loads the stored label for entries 8 to 10 into TextBox1; any other number leaves the box
    ''' unchanged.
    ''' </summary>
    Private Sub ReadStrValue(inputindex As Integer)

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
                TextBox2.Text = Config_string.维护8标签_Str
            Case 9
                TextBox2.Text = Config_string.维护9标签_Str
            Case 10
                TextBox2.Text = Config_string.维护10标签_Str
        End Select
        ' A non-empty stored string reveals TextBox2 the same way Button1_Click does.
        If TextBox2.Text.Length > 0 Then
            Button1.Visible = False
            TextBox2.Visible = True
        End If
    End Sub
    Private Sub Linguister()
        ' The window title is looked up from the per-language name tables by entry number.
        Me.Text = GetDisplayStr(Maintain_name_C, Maintain_name_TW, Maintain_name_E, index)
        CheckBox1.Text = GetDisplayStr(Maintain_name_C, Maintain_name_TW, Maintain_name_E, index)
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox2.Text = "维护设置"
            GroupBox3.Text = "维护预警设置"
            CheckBox2.Text = "重置维护时间"

            Label1.Text = "动作"
            Label2.Text = "动作"
            Label3.Text = "计时方式"
            Label4.Text = "自定义字串"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "设置值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            GroupBox2.Text = "维护设置"
            GroupBox3.Text = "维护预警设置"
            CheckBox2.Text = "重置維護時間"

            Label1.Text = "動作"
            Label2.Text = "動作"
            Label3.Text = "計時方式"
            Label4.Text = "自定義字串"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "設置值"
        Else
            GroupBox2.Text = "Maintenance"
            GroupBox3.Text = "Alarm"
            CheckBox2.Text = "Reset Maintenance"

            Label1.Text = "Action"
            Label2.Text = "Action"
            Label3.Text = "Timer Mode"
            Label4.Text = "Custom Name"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Set Value"

            ' The English branch assigns some captions twice; these later values are the ones
            ' shown.
            CheckBox2.Text = "Reset Maintenance"
            Label1.Text = "Time Over Action"
            Label3.Text = "Timer Mode"
            EditConfig_1.CName = "Time"
            Label4.Text = "Custom Name "
        End If
        ' Re-applies the window title to CheckBox1 after the language branch.
        CheckBox1.Text = Me.Text
    End Sub
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking disables every child control of FlowLayoutPanel1, so the entry's settings
        ' cannot be edited while it is off.
        FlowLayoutPanel1.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Button1 acts as a reveal for TextBox2; nothing here shows the button again afterwards.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Button1.Visible = False
        TextBox2.Visible = True
    End Sub
End Class
