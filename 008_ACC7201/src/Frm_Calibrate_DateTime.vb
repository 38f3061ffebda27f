' Shows and sets a connected module's clock, accumulated run time, start count and lock settings.
' A timer, started on load and stopped on close, refreshes the labels from RealTimeData and
' BitData on every tick, or shows placeholders and disables every set button while ComData_Err or
' Com_Err is set. Each set handler fills the shared JZDataBuf first and only then assigns a target
' address to ComCmd.WriteJZData. While that value is nonzero, every handler returns at once, so a
' queued buffer is never overwritten. Some handlers also set JZFFFFEnable before queuing.
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading
Imports NorleNix.Common
Public Class Frm_Calibrate_DateTime

#Region ""

    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer keeps Tick from updating controls after the form has closed.
        Timer1.Enabled = False
    End Sub

#End Region

#Region "对话框初始化"
    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo's item order fixes the index that Button2 writes and the index that Tick
        ' displays for the lock state.
        AddComboItem(ComboBox2, LockOption_C, LockOption_TW, LockOption_E)
        ComboBox2.SelectedIndex = 0

        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now
        '界面语言切换
        Linguister()
        ' The timer is enabled last, after the captions are set, so the first tick runs on a fully
        ' built form.
        Timer1.Enabled = True
    End Sub
#End Region

#Region "定时显示"
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim str_year As String
        Dim str_time As String


        ' When either flag is set, no live value is shown and no write can be queued.
        If (ComData_Err Or Com_Err) Then

            LblV_11.Text = "XX-XX-XX"
            LblV_12.Text = "XX:XX:XX"
            LblV_21.Text = "XX:XX:XX"
            LblV_22.Text = "---"
            Sjzt.Text = "---"

            TimeSet_Command.Enabled = False
            PCTime_Command.Enabled = False
            RuntimeSet_Command.Enabled = False
            RunNumSet_Command.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = (False)

        Else

            ' Year, month and day come from RealTimeData 73 to 75, each reduced mod 100 to two
            ' digits, and the year gets a "20" prefix. For example, 24, 3 and 7 display as
            ' "2024-03-07".
            str_year = Format(RealTimeData(73) Mod 100, "00")
            str_year = str_year + "-" + Format(RealTimeData(74) Mod 100, "00")
            str_year = str_year + "-" + Format(RealTimeData(75) Mod 100, "00")
            LblV_11.Text = "20" + str_year

            ' Index 76 is skipped because it holds the day of week, which is written by the set
            ' handlers but not displayed.
            str_time = Format((RealTimeData(77)) Mod 100, "00")
            str_time = str_time + ":" + Format((RealTimeData(78)) Mod 100, "00")
            str_time = str_time + ":" + Format((RealTimeData(79)) Mod 100, "00")
            LblV_12.Text = str_time

            ' The hours use "#0", so they are not padded or capped: 123, 5 and 9 display as
            ' "123:05:09".
            str_time = Format((RealTimeData(53)), "#0")
            str_time = str_time + ":" + Format((RealTimeData(54)), "00")
            str_time = str_time + ":" + Format((RealTimeData(55)), "00")
            LblV_21.Text = str_time

            LblV_22.Text = RealTimeData(56)

            TimeSet_Command.Enabled = True
            PCTime_Command.Enabled = True
            RuntimeSet_Command.Enabled = True
            RunNumSet_Command.Enabled = True
            Button1.Enabled = True
            Button2.Enabled = (True)

            ' A true result from BitDataN on BitData(0) and 15 selects lock option text 1;
            ' otherwise option 0 is shown.
            Sjzt.Text = GetDisplayStr(LockOption_C, LockOption_TW, LockOption_E, IIf(BitDataN(BitData(0), 15), 1, 0))

        End If

    End Sub
#End Region

#Region "模块日期/时间设置"
    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ' A nonzero WriteJZData means the previous write is still queued, so the click is ignored.
        If ComCmd.WriteJZData Then Exit Sub

        ' The seven slots follow the read layout starting at index 73: two-digit year, month, day,
        ' day of week (.NET numbers Sunday as 0), hour, minute, second. For 2024, Substring(2)
        ' gives "24".
        JZDataBuf = New Long(6) {}
        JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        JZDataBuf(3) = DateTimePicker1.Value.DayOfWeek
        JZDataBuf(4) = DateTimePicker2.Value.Hour
        JZDataBuf(5) = DateTimePicker2.Value.Minute
        JZDataBuf(6) = DateTimePicker2.Value.Second

        ' The offset 73 matches the RealTimeData index where Tick reads the date.
        ComCmd.WriteJZData = JianKongAddr + 73

    End Sub
#End Region

#Region "与电脑时间同步"
    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If ComCmd.WriteJZData Then Exit Sub

        JZDataBuf = New Long(6) {}
        ' Now is captured once, so every field comes from the same instant and cannot straddle a
        ' second or day boundary.
        Dim pcNow As DateTime = Now
        JZDataBuf(0) = Val(pcNow.Year.ToString.Substring(2))
        JZDataBuf(1) = pcNow.Month
        JZDataBuf(2) = pcNow.Day
        JZDataBuf(3) = pcNow.DayOfWeek
        JZDataBuf(4) = pcNow.Hour
        JZDataBuf(5) = pcNow.Minute
        JZDataBuf(6) = pcNow.Second

        ComCmd.WriteJZData = JianKongAddr + 73

    End Sub
#End Region

#Region "累计运行时间设置"
    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If ComCmd.WriteJZData Then Exit Sub

        JZDataBuf = New Long(2) {}
        ' Hours are wrapped to 16 bits and minutes to 0 to 59; for example, 70000 hours becomes
        ' 4464. Seconds are always written as 0. The three slots target offset 53, the same block
        ' that Tick shows as hh:mm:ss.
        JZDataBuf(0) = NumericUpDown5.Value Mod 65536
        JZDataBuf(1) = NumericUpDown6.Value Mod 60
        JZDataBuf(2) = 0
        JZFFFFEnable = True
        ComCmd.WriteJZData = JianKongAddr + 53
    End Sub
#End Region

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If ComCmd.WriteJZData Then Exit Sub

        JZDataBuf = New Long(0) {}
        ' The start count is wrapped to 16 bits and written to offset 56, the value Tick shows in
        ' LblV_22.
        JZDataBuf(0) = NumericUpDown1.Value Mod 65536
        JZFFFFEnable = True
        ComCmd.WriteJZData = JianKongAddr + 56
    End Sub

#Region "语言切换"
    ''' <summary>
    ''' Sets every caption for the current language. Any language other than the two Chinese options
    ''' falls through to English.
    ''' </summary>
    Private Sub Linguister()

        If Language = _Language.简体中文 Then
            '----------------------------------------------
            Groupbox11.Text = "日期/时间"
            Groupbox12.Text = "设置模块日期/时间"
            Groupbox13.Text = "当前模块"

            LblC_11.Text = "日期"
            LblC_12.Text = "时间"

            LblC_13.Text = "模块日期(yyyy-mm-dd)"
            LblC_14.Text = "模块时间(hh:mm:ss)"

            TimeSet_Command.Text = "设置"
            PCTime_Command.Text = "与电脑时间同步"

            Groupbox21.Text = "累计开机"
            GroupBox22.Text = "时间"
            GroupBox23.Text = "当前模块"

            LblC_21.Text = "小时"
            LblC_22.Text = "分钟"
            LblC_23.Text = "累计开机次数"
            LblC_24.Text = "累计运行时间"
            LblC_25.Text = "累计开机次数"
            RuntimeSet_Command.Text = "设置"
            RunNumSet_Command.Text = "设置"
            Button1.Text = "设置"
            Button2.Text = "设置"

            GroupBox1.Text = "锁机"
            Label1.Text = "锁机密码"
            Label2.Text = "锁机设置"
        ElseIf Language = _Language.繁体中文 Then
            Groupbox11.Text = "日期/時間"
            Groupbox12.Text = "設置模塊日期/時間"
            Groupbox13.Text = "當前模塊"

            LblC_11.Text = "日期"
            LblC_12.Text = "時間"

            LblC_13.Text = "模塊日期(yyyy-mm-dd)"
            LblC_14.Text = "模塊時間(hh:mm:ss)"


            TimeSet_Command.Text = "設置"
            PCTime_Command.Text = "與電腦時間同步"

            Groupbox21.Text = "累計開機"
            GroupBox22.Text = "時間"
            GroupBox23.Text = "當前模塊"

            LblC_21.Text = "小時"
            LblC_22.Text = "分鐘"
            LblC_23.Text = "累計開機次數"
            LblC_24.Text = "累計運行時間"
            LblC_25.Text = "累計開機次數"
            RuntimeSet_Command.Text = "設置"
            RunNumSet_Command.Text = "設置"
            Button1.Text = "設置"
            Button2.Text = "設置"

            GroupBox1.Text = "鎖機"
            Label1.Text = "鎖機密碼"
            Label2.Text = "鎖機設置"
        Else
            Groupbox11.Text = "Date/Time"
            Groupbox12.Text = "Set Value"
            Groupbox13.Text = "Current Module"

            LblC_11.Text = "Date"
            LblC_12.Text = "Time"

            LblC_13.Text = "Module Date(yyyy-mm-dd)"
            LblC_14.Text = "Module Time(hh:mm:ss)"

            TimeSet_Command.Text = "Set"
            PCTime_Command.Text = "Use PC Time"

            Groupbox21.Text = "Accumulation Run"
            GroupBox22.Text = "Time"
            GroupBox23.Text = "Current Module"

            LblC_21.Text = "hours"
            LblC_22.Text = "mins"
            LblC_23.Text = "Total Starts"
            LblC_24.Text = "Total Run Time"
            LblC_25.Text = "Total Start Times"
            RuntimeSet_Command.Text = "Set"
            RunNumSet_Command.Text = "Set"
            Button1.Text = "Set"
            Button2.Text = "Set"

            GroupBox1.Text = "Lock"
            Label1.Text = "Lock Password"
            Label2.Text = "Lock Set"
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Tracks whether the lock password is currently shown unmasked; PictureBox2 toggles it.
    ''' </summary>
    Dim isOpen2 As Boolean = False
    Private Const charSet As String = "0123456789"

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' And binds tighter than Or, so any key that is neither a digit nor backspace is rejected.
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar & "" <> vbBack Or e.KeyChar = "%"c Or e.KeyChar = "'"c Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyUp
        ' The value is clamped after each key, so typing 12345 leaves 9999.
        If (Val(TextBox2.Text)) > (9999) Then TextBox2.Text = 9999
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If isOpen2 = True Then
            isOpen2 = False
            PictureBox2.Image = My.Resources.闭眼
            TextBox2.PasswordChar = CChar("*")
        Else
            isOpen2 = True
            PictureBox2.Image = My.Resources.睁眼
            ' Removes the mask so the digits are readable.
            TextBox2.PasswordChar = CChar("")
        End If
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        ' Restores the icon background to match the text box when the pointer leaves.
        PictureBox2.BackColor = TextBox2.BackColor
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComCmd.WriteJZData Then Exit Sub

        JZDataBuf = New Long(0) {}
        ' Val of an empty box gives 0, so a blank password is written as 0.
        JZDataBuf(0) = Val(TextBox2.Text)
        JZFFFFEnable = True
        ComCmd.WriteJZData = Addr_Config_Module + 10
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData Then Exit Sub

        JZDataBuf = New Long(0) {}
        ' The selected index, 0 or 1 in load order, goes to config offset 11.
        JZDataBuf(0) = ComboBox2.SelectedIndex
        JZFFFFEnable = True
        ComCmd.WriteJZData = Addr_Config_Module + 11
    End Sub

End Class
