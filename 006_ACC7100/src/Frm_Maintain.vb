''' <summary>
''' Edits the settings of one maintenance item, chosen by the number the form's Tag carries. Each
''' item owns 23 consecutive entries in BigConfig_Maintain.ConfigList, and items 8 to 10 also own
''' two strings in Config_string. Load fills the combo boxes, sets the captions and then calls
''' ReadValue, so the controls show the stored values. WriteValue copies the controls back on close,
''' and also when the form is re-enabled while ReadValueFlag is False; when that flag is True,
''' re-enabling reloads the controls instead. The frmLoad flag stays False until Load ends, so the
''' text box handlers ignore events raised while the controls are first filled.
''' </summary>
Public Class Frm_Maintain
    ''' <summary>
    ''' Item number, starting at 1, used as the base offset (index - 1) * 23 into ConfigList; for
    ''' example, item 3 starts at entry 46, so its date sits in entries 55 to 57.
    ''' </summary>
    Dim index As UInt16 = 0
    ''' <summary>
    ''' Stays False until Load has finished, so the placeholder and length handlers skip the
    ''' TextChanged events that ReadValue raises.
    ''' </summary>
    Dim frmLoad As Boolean = False
    ''' <summary>
    ''' Runs only on the change to enabled; ReadValueFlag decides whether the stored values
    ''' overwrite the controls or the controls overwrite the stored values.
    ''' </summary>
    Private Sub Frm_Alt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled() = True) Then
            If (Define_ACC7100.ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Alt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always saves the control values back into the shared lists.
        WriteValue()

    End Sub
    Private Sub Frm_Alt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag is converted implicitly into UInt16, so it must hold a whole number in that type's
        ' range.
        index = Me.Tag
        ' The combo boxes are filled before ReadValue runs, because setting SelectedIndex needs
        ' the items to be there already.
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.MaintainActionType_C, ParaSet_ACC7100.MaintainActionType_TW, ParaSet_ACC7100.MaintainActionType_E)
        Common_ACC7100.AddComboItem(ComboBox2, ParaSet_ACC7100.MaintainActionType_C, ParaSet_ACC7100.MaintainActionType_TW, ParaSet_ACC7100.MaintainActionType_E)
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.ClockType_C, ParaSet_ACC7100.ClockType_TW, ParaSet_ACC7100.ClockType_E)

        Linguister()
        ReadValue()

        ' Panel2 is shown only for items 8 and up, which matches the string slots 8, 9 and 10 that
        ' ReadStrValue and WriteStrValue handle.
        If index < 8 Then
            Panel2.Visible = False
        Else
            Panel2.Visible = True
        End If

        frmLoad = True
    End Sub

    Private Sub ReadValue()
        ' Entries at offsets 9, 10 and 11 hold the year minus 2000, the month and the day; for
        ' example, 24, 5 and 17 become 17 May 2024. A month or day outside the valid range makes
        ' the Date constructor throw.
        Dim date1 = New Date(2000 + Define_ACC7100.BigConfig_Maintain.ConfigList(9 + (index - 1) * 23).IndataValue, _
                            Define_ACC7100.BigConfig_Maintain.ConfigList(10 + (index - 1) * 23).IndataValue, _
                            Define_ACC7100.BigConfig_Maintain.ConfigList(11 + (index - 1) * 23).IndataValue)

        ' Offset 0 is the enable flag, and only the value 1 counts as on. The panel is set
        ' directly here because the CheckedChanged handler does not run when the checkbox state is
        ' unchanged.
        FlowLayoutPanel1.Enabled = IIf(Define_ACC7100.BigConfig_Maintain.ConfigList(0 + (index - 1) * 23).IndataValue = 1, True, False)

        CheckBox1.Checked = IIf(Define_ACC7100.BigConfig_Maintain.ConfigList(0 + (index - 1) * 23).IndataValue = 1, True, False)
        CheckBox2.Checked = IIf(Define_ACC7100.BigConfig_Maintain.ConfigList(8 + (index - 1) * 23).IndataValue = 1, True, False)

        ' Offsets 2 and 1 form the first action/value pair, offsets 4 and 3 the second pair, and
        ' offset 7 the timer mode. The stored numbers are used as list positions, so they must fit
        ' the items added in Load.
        ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Maintain.ConfigList(2 + (index - 1) * 23).IndataValue
        EditConfig_1.CValue = Define_ACC7100.BigConfig_Maintain.ConfigList(1 + (index - 1) * 23).IndataValue


        ComboBox2.SelectedIndex = Define_ACC7100.BigConfig_Maintain.ConfigList(4 + (index - 1) * 23).IndataValue
        EditConfig_2.CValue = Define_ACC7100.BigConfig_Maintain.ConfigList(3 + (index - 1) * 23).IndataValue

        ComboBox3.SelectedIndex = Define_ACC7100.BigConfig_Maintain.ConfigList(7 + (index - 1) * 23).IndataValue

        DateTimePicker1.Value = date1

        ' The custom strings are read last, and they exist only for items 8 to 10.
        ReadStrValue(index)
        ReadStrValue1(index)
    End Sub
    Private Sub WriteValue()
        ' Uses exactly the offsets that ReadValue uses, so reading and then writing gives back the
        ' same entries.
        Dim date1 = DateTimePicker1.Value

        ' The year is stored as an offset from 2000; for example, 2031 is stored as 31.
        Define_ACC7100.BigConfig_Maintain.ConfigList(9 + (index - 1) * 23).IndataValue = date1.Year - 2000
        Define_ACC7100.BigConfig_Maintain.ConfigList(10 + (index - 1) * 23).IndataValue = date1.Month
        Define_ACC7100.BigConfig_Maintain.ConfigList(11 + (index - 1) * 23).IndataValue = date1.Day


        ' The Boolean checkbox states are stored as 1 or 0, which is the form ReadValue tests for.
        Define_ACC7100.BigConfig_Maintain.ConfigList(0 + (index - 1) * 23).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)

        Define_ACC7100.BigConfig_Maintain.ConfigList(8 + (index - 1) * 23).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
        Define_ACC7100.BigConfig_Maintain.ConfigList(2 + (index - 1) * 23).IndataValue = ComboBox1.SelectedIndex
        Define_ACC7100.BigConfig_Maintain.ConfigList(7 + (index - 1) * 23).IndataValue = ComboBox3.SelectedIndex

        Define_ACC7100.BigConfig_Maintain.ConfigList(1 + (index - 1) * 23).IndataValue = EditConfig_1.CValue


        Define_ACC7100.BigConfig_Maintain.ConfigList(4 + (index - 1) * 23).IndataValue = ComboBox2.SelectedIndex
        Define_ACC7100.BigConfig_Maintain.ConfigList(3 + (index - 1) * 23).IndataValue = EditConfig_2.CValue

        ' For items outside 8 to 10, these calls store nothing.
        WriteStrValue(TextBox1, index)
        WriteStrValue1(TextBox2, index)
    End Sub

    Private Sub selectCheck()
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ' An empty or blank TextBox1 is refilled with the placeholder text info_Text_C(73), drawn
        ' in grey.
        If (Not frmLoad) Then Exit Sub

        Dim box As TextBox = sender
        If Trim(box.Text) = "" Or box.Text = ParaSet_ACC7100.info_Text_C(73) Then
            box.Text = ParaSet_ACC7100.info_Text_C(73)
            box.ForeColor = Color.FromArgb(124, 124, 124)
        Else

        End If
    End Sub
    ''' <summary>
    ''' Clicking a box that shows the placeholder clears it and switches to black text for real
    ''' input.
    ''' </summary>
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        If (Not frmLoad) Then Exit Sub

        Dim box As TextBox = sender
        If box.Text = ParaSet_ACC7100.info_Text_C(73) Then
            box.Text = ""
            box.ForeColor = Color.Black
        Else

        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        If (Not frmLoad) Then Exit Sub

        Dim box As TextBox = sender
        ' The placeholder is excluded from the check, so only user text goes to ChkTxtMaxByte with
        ' a limit of 18.
        If box.Text <> ParaSet_ACC7100.info_Text_C(73) Then
            Call Common_ACC7100.ChkTxtMaxByte(box, 18)
        End If

    End Sub
    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        If (Not frmLoad) Then Exit Sub

        Dim box As TextBox = sender
        ' The test is against the C placeholder, but the text written is the E placeholder, which
        ' is what TextBox2's click and length handlers compare with.
        If Trim(box.Text) = "" Or box.Text = ParaSet_ACC7100.info_Text_C(73) Then
            box.Text = ParaSet_ACC7100.info_Text_E(73)
            box.ForeColor = Color.FromArgb(124, 124, 124)
        Else

        End If
    End Sub
    Private Sub TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseClick
        If (Not frmLoad) Then Exit Sub

        Dim box As TextBox = sender
        If box.Text = ParaSet_ACC7100.info_Text_E(73) Then
            box.Text = ""
            box.ForeColor = Color.Black
        Else

        End If
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

        If (Not frmLoad) Then Exit Sub

        Dim box As TextBox = sender
        If box.Text <> ParaSet_ACC7100.info_Text_E(73) Then
            Call Common_ACC7100.ChkTxtMaxByte(box, 18)
        End If

    End Sub

    ''' <summary>
    ''' The placeholder in any of the three languages counts as an empty value. Other text loses its
    ''' leading spaces, and the trimmed text is also put back into the box; for example, "  Oil" is
    ''' stored and shown as "Oil".
    ''' </summary>
    Private Sub WriteStrValue(ByRef UserText As TextBox, ByVal inputindex As Integer)
        Dim str As String

        If UserText.Text <> ParaSet_ACC7100.info_Text_C(73) And UserText.Text <> ParaSet_ACC7100.info_Text_TW(73) And UserText.Text <> ParaSet_ACC7100.info_Text_E(73) Then
            str = LTrim(UserText.Text)
            UserText.Text = str
        Else
            str = ""
        End If


        ' Only items 8, 9 and 10 have a string slot; any other number leaves Config_string
        ' unchanged.
        Select Case inputindex
            Case 8
                Define_ACC7100.Config_string.维护8标签 = str
            Case 9
                Define_ACC7100.Config_string.维护9标签 = str
            Case 10
                Define_ACC7100.Config_string.维护10标签 = str
        End Select

    End Sub

    ''' <summary>
    ''' Works the same way as WriteStrValue, but fills the ZDY slots from the second text box.
    ''' </summary>
    Private Sub WriteStrValue1(ByRef UserText As TextBox, ByVal inputindex As Integer)
        Dim str As String

        If UserText.Text <> ParaSet_ACC7100.info_Text_C(73) And UserText.Text <> ParaSet_ACC7100.info_Text_TW(73) And UserText.Text <> ParaSet_ACC7100.info_Text_E(73) Then
            str = LTrim(UserText.Text)
            UserText.Text = str
        Else
            str = ""
        End If


        Select Case inputindex
            Case 8
                Define_ACC7100.Config_string.维护8标签ZDY = str
            Case 9
                Define_ACC7100.Config_string.维护9标签ZDY = str
            Case 10
                Define_ACC7100.Config_string.维护10标签ZDY = str

        End Select

    End Sub

    ''' <summary>
    ''' For numbers other than 8 to 10, TextBox1 keeps the text it was given at design time.
    ''' </summary>
    Private Sub ReadStrValue(ByVal inputindex As Integer)
        Select Case inputindex
            Case 8
                TextBox1.Text = Define_ACC7100.Config_string.维护8标签
            Case 9
                TextBox1.Text = Define_ACC7100.Config_string.维护9标签
            Case 10
                TextBox1.Text = Define_ACC7100.Config_string.维护10标签
        End Select

    End Sub

    Private Sub ReadStrValue1(ByVal inputindex As Integer)
        Select Case inputindex
            Case 8
                TextBox2.Text = Define_ACC7100.Config_string.维护8标签ZDY
            Case 9
                TextBox2.Text = Define_ACC7100.Config_string.维护9标签ZDY
            Case 10
                TextBox2.Text = Define_ACC7100.Config_string.维护10标签ZDY

        End Select

        ' A stored custom string shows TextBox2 straight away; otherwise the box stays hidden
        ' until Button1 is clicked.
        If TextBox2.Text.Length > 0 Then
            Button1.Visible = False
            TextBox2.Visible = True

        End If

    End Sub

    Private Sub Linguister()
        Me.Text = Common_ACC7100.GetDisplayStr(ParaSet_ACC7100.Maintain_name_C, ParaSet_ACC7100.Maintain_name_TW, ParaSet_ACC7100.Maintain_name_E, index)
        Me.CheckBox1.Text = Common_ACC7100.GetDisplayStr(ParaSet_ACC7100.Maintain_name_C, ParaSet_ACC7100.Maintain_name_TW, ParaSet_ACC7100.Maintain_name_E, index)
        ' Choosing Simplified or Traditional Chinese gives those literal captions; any other
        ' language falls through to English.
        Select Case (NorleNix.Common.Language)
            Case NorleNix.Common._Language.简体中文
                Me.GroupBox2.Text = "维护设置"
                Me.GroupBox3.Text = "维护预警设置"
                Me.CheckBox2.Text = "重置维护时间"

                Me.Label1.Text = "动作"
                Me.Label2.Text = "动作"
                Me.Label3.Text = "计时方式"
                Me.Label4.Text = "自定义字串"

                Me.EditConfig_1.CName = "设置值"
                Me.EditConfig_2.CName = "设置值"
            Case NorleNix.Common._Language.繁体中文
                Me.GroupBox2.Text = "维护设置"
                Me.GroupBox3.Text = "维护预警设置"
                Me.CheckBox2.Text = "重置維護時間"

                Me.Label1.Text = "動作"
                Me.Label2.Text = "動作"
                Me.Label3.Text = "計時方式"
                Me.Label4.Text = "自定義字串"

                Me.EditConfig_1.CName = "設置值"
                Me.EditConfig_2.CName = "設置值"

            Case Else
                Me.GroupBox2.Text = "Maintenance"
                Me.GroupBox3.Text = "Alarm"
                Me.CheckBox2.Text = "Reset Maintenance"

                Me.Label1.Text = "Action"
                Me.Label2.Text = "Action"
                Me.Label3.Text = "Timer Mode"
                Me.Label4.Text = "Custom Name"

                Me.EditConfig_1.CName = "Set Value"
                Me.EditConfig_2.CName = "Set Value"

                ' These later assignments replace the earlier English captions, so Label1 ends as
                ' "Time Over Action", EditConfig_1 as "Time" and Label4 with a trailing space.
                Me.CheckBox2.Text = "Reset Maintenance"

                Me.Label1.Text = "Time Over Action"
                Me.Label3.Text = "Timer Mode"
                Me.EditConfig_1.CName = "Time"
                Me.Label4.Text = "Custom Name "
        End Select
        CheckBox1.Text = Me.Text

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Keeps the settings panel enabled only while the item itself is enabled.
        FlowLayoutPanel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Swaps the button for the hidden text box so that a custom string can be typed in.
        Button1.Visible = False
        TextBox2.Visible = True
    End Sub
End Class
