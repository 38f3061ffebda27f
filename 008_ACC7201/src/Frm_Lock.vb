' A settings form that edits two values held in shared configuration lists: a lock option (entry
' 11 of the module list) and a checkbox flag (entry 127 of the expansion list). On load it fills
' the combo, sets captions for the current language, then copies the stored values into the
' controls. Whenever the form becomes enabled, a global flag decides whether controls are
' refreshed from the lists or pushed into them, and closing always pushes them. A digit-only
' password box is capped at 65535, and its masking can be toggled.
Imports NorleNix
Public Class Frm_Lock
    Private Const charSet As String = "0123456789"
    Dim isOpen2 As Boolean = False
    Private Sub Frm_Lock_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Items must exist before ReadValue runs, or setting SelectedIndex from the stored value
        ' would fail.
        Common_ACC7200.AddComboItem(ComboBox2, ParaSet_ACC7200.LockOption_C, ParaSet_ACC7200.LockOption_TW, ParaSet_ACC7200.LockOption_E)
        Linguister()
        ReadValue()
    End Sub
    Private Sub Frm_Lock_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' True means reload the controls from the shared lists; false means save the controls
            ' into them.
            If Define_ACC7200.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Lock_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        WriteValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' The stored number is used directly as the combo index, so a value outside the item
            ' range throws and lands in the message box below.
            ComboBox2.SelectedIndex = CInt(Define_ACC7200.BigConfig_Module.ConfigList(11).IndataValue)
            ' Only a stored 1 checks the box; any other value leaves it unchecked.
            CheckBox4.Checked = IIf(Define_ACC7200.BigConfig_Exp.ConfigList(127).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            Define_ACC7200.BigConfig_Module.ConfigList(11).IndataValue = ComboBox2.SelectedIndex
            ' Converts the checkbox back to the same 1/0 encoding ReadValue expects.
            Define_ACC7200.BigConfig_Exp.ConfigList(127).IndataValue = IIf(CheckBox4.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        ' And binds tighter than Or here, so any key that is neither a digit nor backspace is
        ' swallowed.
        If (charSet.IndexOf(CType(e.KeyChar, Char)) = -1) And (e.KeyChar <> vbBack) Or e.KeyChar = "%"c Or e.KeyChar = "'"c Then
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox2_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyUp
        ' Val reads the leading number, so typing "70000" becomes "65535".
        If Val(TextBox2.Text) > 65535 Then
            TextBox2.Text = 65535
        End If
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        ' isOpen2 tracks whether the password is currently shown unmasked.
        If isOpen2 Then
            isOpen2 = False
            PictureBox2.Image = My.Resources.闭眼
            TextBox2.PasswordChar = "*"
        Else
            isOpen2 = True
            PictureBox2.Image = My.Resources.睁眼
            TextBox2.PasswordChar = Nothing
        End If
    End Sub
    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        ' Alpha 10 of 255 gives only a faint tint while hovering.
        PictureBox2.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub
    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        ' Restores the textbox colour so the icon blends back in.
        PictureBox2.BackColor = TextBox2.BackColor
    End Sub
    Private Sub Linguister()
        ' Any language other than the two Chinese variants falls back to English captions.
        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox1.Text = "锁机"
            Me.CheckBox2.Text = "限速设置"
            Me.Label3.Text = "锁机密码"
            Me.Label2.Text = "锁机设置"
            Me.EditConfig_3.CName = "默认配置最大转速"
            Me.EditConfig_1.CName = "选择性配置1最大转速"
            Me.EditConfig_2.CName = "选择性配置2最大转速"
            Me.EditConfig_4.CName = "选择性配置3最大转速"
            Me.CheckBox4.Text = "云猫心跳监测"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "鎖機"
            Me.CheckBox2.Text = "限速設置"
            Me.Label2.Text = "鎖機設置"
            Me.Label3.Text = "鎖機密碼"
            Me.EditConfig_3.CName = "默認配置最大轉速"
            Me.EditConfig_1.CName = "選擇性配置1最大轉速"
            Me.EditConfig_2.CName = "選擇性配置2最大轉速"
            Me.EditConfig_4.CName = "選擇性配置3最大轉速"
            Me.CheckBox4.Text = "雲貓心跳監測"
        Else
            Me.GroupBox1.Text = "Lock"
            Me.CheckBox2.Text = "Limit SpeedSet"
            Me.Label2.Text = "Lock Set"
            Me.Label3.Text = "Lock Password"
            Me.EditConfig_3.CName = "Default Seting Speed"
            Me.EditConfig_1.CName = "Alt. Config 1 Speed"
            Me.EditConfig_2.CName = "Alt. Config 2 Speed"
            Me.EditConfig_4.CName = "Alt. Config 3 Speed"
            Me.CheckBox4.Text = "Cloud Cat Heartbeat Monit"
        End If
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        ' The panel's controls are usable only while this box is checked.
        Panel3.Enabled = CheckBox2.Checked
    End Sub
End Class
