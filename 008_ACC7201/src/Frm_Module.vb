' Keeps this settings page and the shared configuration in Define_ACC7200 in sync. ReadValue
' copies entries from BigConfig_Module and BigConfig_Maintain into the controls, and WriteValue
' copies them back. Load fills the combo boxes before the first ReadValue. Re-enabling the form
' reads or writes depending on Define_ACC7200.ReadValueFlag, and closing always writes. The two
' password boxes accept only digits, are capped at 65535 and have eye icons that toggle masking,
' while their check boxes set the shared IFWriteContr flags.
Imports System.Drawing.Imaging
Public Class Frm_Module
    ''' <summary>
    ''' Whitelist for the password KeyPress filters: only these ten digit characters, plus
    ''' backspace, get through.
    ''' </summary>
    Const charSet As String = "0123456789"
    ''' <summary>
    ''' True while TextBox1 shows its text unmasked; starts False, so the first click on PictureBox1
    ''' reveals the text.
    ''' </summary>
    Dim isOpen1 As Boolean = False
    Dim isOpen2 As Boolean = False
    ''' <summary>
    ''' Disabling the form does nothing here; only the switch back to enabled triggers a refresh in
    ''' either direction.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(sender As Object, e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = False Then
            Exit Sub
        End If
        If Define_ACC7200.ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Closing commits whatever is currently in the controls, so edits made since the last write
    ''' are not lost.
    ''' </summary>
    Private Sub Frm_Module_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo items must exist before ReadValue sets SelectedIndex. An index past the item count
    ''' throws, lands in ReadValue's Catch and skips every assignment after it.
    ''' </summary>
    Private Sub Frm_Module_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Common_ACC7200.AddComboItem(ComboBox2, ParaSet_ACC7200.Language_C, ParaSet_ACC7200.Language_TW, ParaSet_ACC7200.Language_E)
        Common_ACC7200.AddComboItem(ComboBox3, ParaSet_ACC7200.StopBit_C, ParaSet_ACC7200.StopBit_TW, ParaSet_ACC7200.StopBit_E)

        TextBox1.ImeMode = Windows.Forms.ImeMode.Disable
        TextBox2.ImeMode = Windows.Forms.ImeMode.Disable

        Call Linguister()

        ReadValue()
    End Sub

    ''' <summary>
    ''' Config entries are looked up by fixed index, so the order of these lines decides which
    ''' control shows which setting. A failure on any line stops the rest.
    ''' </summary>
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = Define_ACC7200.IFWriteContrPassword
            CheckBox5.Checked = Define_ACC7200.IFWriteContrWHPassword

            EditConfig_1.CValue = Define_ACC7200.BigConfig_Module.ConfigList(1).IndataValue
            ComboBox2.SelectedIndex = Define_ACC7200.BigConfig_Module.ConfigList(2).IndataValue
            ' Pads to four digits, e.g. a stored 12 shows as "0012"; a value above 9999 shows in
            ' full.
            TextBox1.Text = Format(Define_ACC7200.BigConfig_Module.ConfigList(3).IndataValue, "0000")
            TextBox2.Text = Format(Define_ACC7200.BigConfig_Maintain.ConfigList(276).IndataValue, "0000")
            ComboBox3.SelectedIndex = Define_ACC7200.BigConfig_Module.ConfigList(4).IndataValue

            EditConfig_3.CValue = Define_ACC7200.BigConfig_Module.ConfigList(6).IndataValue
            ' Only a stored 1 ticks the box; 0 or any other number leaves it clear.
            CheckBox2.Checked = IIf(Define_ACC7200.BigConfig_Module.ConfigList(12).IndataValue = 1, True, False)

            EditConfig_5.CValue = Define_ACC7200.BigConfig_Module.ConfigList(14).IndataValue

            ' CheckedChanged fires only when Checked actually changes, so this block repeats
            ' CheckBox5's handler to set the controls and flag even when the value was already the
            ' same.
            TextBox2.Enabled = CheckBox5.Checked
            Label9.Enabled = CheckBox5.Checked
            PictureBox2.Enabled = CheckBox5.Checked
            If CheckBox5.Checked Then
                PictureBox2.BackColor = TextBox2.BackColor
                Define_ACC7200.IFWriteContrWHPassword = True
            Else
                PictureBox2.BackColor = Me.BackColor
                Define_ACC7200.IFWriteContrWHPassword = False
            End If
        Catch ex As Exception
            ' Shows the error together with the form and method name instead of letting it escape
            ' the event handler.
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7200.BigConfig_Module.ConfigList(1).IndataValue = EditConfig_1.CValue
            Define_ACC7200.BigConfig_Module.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
            ' Val reads the leading digits, so "0012" stores 12 and an empty box stores 0.
            Define_ACC7200.BigConfig_Module.ConfigList(3).IndataValue = Val(TextBox1.Text)
            Define_ACC7200.BigConfig_Maintain.ConfigList(276).IndataValue = Val(TextBox2.Text)
            ' If nothing is selected, SelectedIndex is -1 and that is what gets stored.
            Define_ACC7200.BigConfig_Module.ConfigList(4).IndataValue = ComboBox3.SelectedIndex

            Define_ACC7200.BigConfig_Module.ConfigList(6).IndataValue = EditConfig_3.CValue
            ' Writes the reverse of ReadValue's mapping: ticked becomes 1, clear becomes 0.
            Define_ACC7200.BigConfig_Module.ConfigList(12).IndataValue = IIf(CheckBox2.Checked, 1, 0)

            Define_ACC7200.BigConfig_Module.ConfigList(14).IndataValue = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Setting Handled drops the key. For example "7" and backspace pass, while "a" is rejected
        ' because it is not in charSet.
        If ((charSet.IndexOf(e.KeyChar) = -1) And (e.KeyChar <> vbBack)) Or (e.KeyChar = "%"c) Or (e.KeyChar = "'"c) Then
            e.Handled = True  ' 过滤其他按键
        End If
    End Sub

    Private Sub TextBox1_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        ' Runs after the key has taken effect, so typing "70000" is replaced by "65535" once the
        ' key is released.
        If Val(TextBox1.Text) > 65535 Then
            TextBox1.Text = 65535
        End If
    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If ((charSet.IndexOf(e.KeyChar) = -1) And (e.KeyChar <> vbBack)) Or (e.KeyChar = "%"c) Or (e.KeyChar = "'"c) Then
            e.Handled = True  ' 过滤其他按键
        End If
    End Sub

    Private Sub TextBox2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyUp
        If Val(TextBox2.Text) > 65535 Then
            TextBox2.Text = 65535
        End If
    End Sub

    ''' <summary>
    ''' Enables the password box, its label and the eye icon together, and mirrors the choice into
    ''' Define_ACC7200.IFWriteContrPassword.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        TextBox1.Enabled = CheckBox1.Checked
        Label19.Enabled = CheckBox1.Checked
        PictureBox1.Enabled = CheckBox1.Checked
        If CheckBox1.Checked Then
            ' Matching the text box colour makes the icon look like part of the enabled box; when
            ' disabled it blends into the form instead.
            PictureBox1.BackColor = TextBox1.BackColor
            Define_ACC7200.IFWriteContrPassword = True
        Else
            PictureBox1.BackColor = Me.BackColor
            Define_ACC7200.IFWriteContrPassword = False
        End If
    End Sub


    ''' <summary>
    ''' Each click flips isOpen1 and swaps both the icon and TextBox1's masking, so the two always
    ''' agree.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        If isOpen1 Then
            isOpen1 = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"
        Else
            isOpen1 = True
            PictureBox1.Image = My.Resources.睁眼
            ' Assigning an empty string leaves PasswordChar as a null character, which turns
            ' masking off and shows the digits.
            TextBox1.PasswordChar = ""
        End If
    End Sub


    Private Sub PictureBox1_MouseEnter(sender As Object, e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' An alpha of 10 gives only a faint warm tint while the pointer is over the icon.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox1.MouseLeave
        ' Restores the text box colour rather than the colour from before hovering, even when the
        ' box is disabled.
        PictureBox1.BackColor = TextBox1.BackColor
    End Sub

    ''' <summary>
    ''' Same toggle as PictureBox1_Click, but it drives TextBox2 through isOpen2.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        If isOpen2 Then
            isOpen2 = False
            PictureBox2.Image = My.Resources.闭眼
            TextBox2.PasswordChar = "*"
        Else
            isOpen2 = True
            PictureBox2.Image = My.Resources.睁眼
            TextBox2.PasswordChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as CheckBox1, applied to the maintenance password controls and
    ''' IFWriteContrWHPassword.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox5.CheckedChanged
        TextBox2.Enabled = CheckBox5.Checked
        Label9.Enabled = CheckBox5.Checked
        PictureBox2.Enabled = CheckBox5.Checked
        If CheckBox5.Checked Then
            PictureBox2.BackColor = TextBox2.BackColor
            Define_ACC7200.IFWriteContrWHPassword = True
        Else
            PictureBox2.BackColor = Me.BackColor
            Define_ACC7200.IFWriteContrWHPassword = False
        End If
    End Sub

    Private Sub PictureBox2_MouseEnter(sender As Object, e As System.EventArgs) Handles PictureBox2.MouseEnter
        PictureBox2.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.BackColor = TextBox2.BackColor
    End Sub

    ''' <summary>
    ''' Sets the captions from NorleNix.Common.Language. Simplified and traditional Chinese get
    ''' their own texts, and every other language value falls through to English.
    ''' </summary>
    Private Sub Linguister()
        '--1 Chinese
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Button1.Text = "开机界面"
            GroupBox1.Text = "模块选项"
            EditConfig_1.CName = "通信地址"
            Label2.Text = "语言选择"
            CheckBox1.Text = "密码设置"
            CheckBox5.Text = "维护密码"
            GroupBox2.Text = "通讯设置"
            Label4.Text = "波特率"
            Label5.Text = "数据位"
            Label6.Text = "奇偶校验位"
            Label7.Text = "无"
            Label8.Text = "停止位"
            GroupBox3.Text = "液晶背光设置"
            EditConfig_2.CName = "对比度"
            EditConfig_3.CName = "亮度"
            EditConfig_4.CName = "背光延时"
            Label1.Text = "主界面主题设置"
            CheckBox2.Text = "开机界面设置"
            CheckBox3.Text = "主界面尿素显示使能"
            EditConfig_5.CName = "开机界面时间"
            '--2 TW
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Button1.Text = "開機界面"
            GroupBox1.Text = "模塊選項"
            EditConfig_1.CName = "通信地址"
            Label2.Text = "語言選擇"
            CheckBox1.Text = "密碼設置"
            CheckBox5.Text = "維護密碼"
            GroupBox2.Text = "通訊設置"
            Label4.Text = "波特率"
            Label5.Text = "數據位"
            Label6.Text = "奇偶校驗位"
            Label7.Text = "無"
            Label8.Text = "停止位"
            GroupBox3.Text = "液晶背光設置"
            EditConfig_2.CName = "對比度"
            EditConfig_3.CName = "亮度"
            EditConfig_4.CName = "背光延時"
            Label1.Text = "主界面主題設置"
            CheckBox2.Text = "開機界面設置"
            CheckBox3.Text = "主界面尿素顯示使能"
            EditConfig_5.CName = "開機界面時間"
        Else
            '--3 English
            Button1.Text = "Set Start Interface Picture"
            GroupBox1.Text = "Module Options"
            EditConfig_1.CName = "Module Address"
            Label2.Text = "Language"
            CheckBox1.Text = "Password"
            CheckBox5.Text = "Maintain Password"
            GroupBox2.Text = "Communications Set"
            Label4.Text = "Baud Rate"
            Label5.Text = "Data Bit"
            Label6.Text = "Parity Bit"
            Label7.Text = "None"
            Label8.Text = "Stop Bit"
            GroupBox3.Text = "LCD Backlight"
            EditConfig_2.CName = "Contrast"
            EditConfig_3.CName = "Brightness"
            EditConfig_4.CName = "Delay"
            Label1.Text = "Main Interface Theme"
            CheckBox2.Text = "Start Interface Set"
            CheckBox3.Text = "Main Page NoX Show Set"
            EditConfig_5.CName = "Start Interface Time"
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the dialog closes, so warnFrmShow7200 is True for exactly as long as
    ''' the dialog is open.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        NorleNix.PicDefine.warnFrmShow7200 = True
        NorleNix.PicDefine.warnFrm7200.ShowDialog()
        NorleNix.PicDefine.warnFrmShow7200 = False
    End Sub


End Class
