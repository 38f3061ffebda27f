' Shows the module's date and time, accumulated run time, start count and lock state from the
' shared RealTimeData and BitData arrays, and sends new values back to the module. Timer1
' refreshes the display on each tick. While ComData_Err or Com_Err is set, it shows placeholders
' and disables every set button. Each set handler returns at once while ComCmd.WriteJZData is
' nonzero. Otherwise it sizes and fills JZDataBuf, and only then assigns the target address to
' WriteJZData.
Option Strict Off
Option Explicit On
Imports NorleNix.Common

Public Class Frm_Calibrate_DateTime
    ''' <summary>
    ''' Characters that TextBox2_KeyPress lets through into the password box.
    ''' </summary>
    Const charSet As String = "0123456789"
    Private isOpen2 As Boolean = False  '默认false时为关状态，显示为密文
    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the refresh so ticks no longer run after the form has closed.
        Timer1.Enabled = False
    End Sub

    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Common_ACC7100.AddComboItem(Me.ComboBox2, ParaSet_ACC7100.LockOption_C, ParaSet_ACC7100.LockOption_TW, ParaSet_ACC7100.LockOption_E)
        ComboBox2.SelectedIndex = 0
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now
        Linguister()
        ' The timer starts last, so the first tick runs after the combo, pickers and captions are
        ' set.
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Str As String

        ' Both flags are tested with Or, so either error alone blanks the display and locks out
        ' writes until a later tick finds both clear.
        If ComData_Err = True Or [Com_Err] = True Then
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
            Button2.Enabled = False
            Exit Sub
        End If

        ' The date comes from RealTimeData 73 to 75, each reduced Mod 100 and padded to two
        ' digits; for example 24, 5 and 9 display as "2024-05-09" after the "20" prefix. Index 76
        ' is not displayed.
        str = Format(RealTimeData(73) Mod 100, "00")
        str = str & "-" & Format(RealTimeData(74) Mod 100, "00")
        Str = Str & "-" & Format(RealTimeData(75) Mod 100, "00")
        LblV_11.Text = "20" & Str

        str = Format(RealTimeData(77) Mod 100, "00")
        str = Str & ":" & Format(RealTimeData(78) Mod 100, "00")
        Str = Str & ":" & Format(RealTimeData(79) Mod 100, "00")
        LblV_12.Text = Str

        ' Run hours use "#0" with no Mod, so they are not capped or padded; for example 125, 3 and
        ' 7 display as "125:03:07".
        str = Format(RealTimeData(53), "#0")
        str = Str & ":" & Format(RealTimeData(54), "00")
        str = Str & ":" & Format(RealTimeData(55), "00")
        LblV_21.Text = Str
        LblV_22.Text = CStr(RealTimeData(56))

        TimeSet_Command.Enabled = True
        PCTime_Command.Enabled = True
        RuntimeSet_Command.Enabled = True
        RunNumSet_Command.Enabled = True
        [Button1].Enabled = True
        Button2.Enabled = True

        ' Bit 15 of BitData(0) is turned into 1 or 0 and used as the index into the lock option
        ' texts.
        Sjzt.Text = GetDisplayStr(ParaSet_ACC7100.LockOption_C, ParaSet_ACC7100.LockOption_TW, ParaSet_ACC7100.LockOption_E, IIf(BitDataN(BitData(0), 15), 1, 0))

    End Sub

    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ' A nonzero WriteJZData means a previous write is still queued, so this click is dropped.
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ReDim JZDataBuf(6)
        ' Keeps the last two digits of a four-digit year; for example "2024".Substring(2) is "24",
        ' which Val turns into 24.
        JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        ' DayOfWeek runs from 0 for Sunday to 6 for Saturday.
        JZDataBuf(3) = CInt(DateTimePicker1.Value.DayOfWeek)
        ' The date part comes from DateTimePicker1 and the time part from DateTimePicker2, so both
        ' pickers feed one seven-value write.
        JZDataBuf(4) = DateTimePicker2.Value.Hour
        JZDataBuf(5) = DateTimePicker2.Value.Minute
        JZDataBuf(6) = DateTimePicker2.Value.Second
        ComCmd.WriteJZData = JianKongAddr + 73
    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ReDim JZDataBuf(6)
        ' Now is read once, so all seven fields describe the same instant. Separate reads could
        ' cross a second or midnight boundary between fields.
        Dim pcNow As Date = Now
        JZDataBuf(0) = Val(pcNow.Year.ToString.Substring(2))
        JZDataBuf(1) = pcNow.Month
        JZDataBuf(2) = pcNow.Day
        JZDataBuf(3) = CInt(pcNow.DayOfWeek)
        JZDataBuf(4) = pcNow.Hour
        JZDataBuf(5) = pcNow.Minute
        JZDataBuf(6) = pcNow.Second
        ComCmd.WriteJZData = JianKongAddr + 73
    End Sub
    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ReDim JZDataBuf(2)
        ' Hours are reduced Mod 65536 and minutes Mod 60; for example 70000 hours is sent as 4464.
        JZDataBuf(0) = NumericUpDown5.Value Mod 65536
        JZDataBuf(1) = NumericUpDown6.Value Mod 60
        JZDataBuf(2) = 0    '00是里边对3个一起属性处理的最后一个序号
        ' JZFFFFEnable is set by the run-time, count, password and lock writes, but not by the two
        ' date/time writes.
        JZFFFFEnable = True
        ComCmd.WriteJZData = JianKongAddr + 53
    End Sub
    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' The start count is reduced Mod 65536, like the run hours.
        JZDataBuf(0) = NumericUpDown1.Value Mod 65536
        JZFFFFEnable = True
        ComCmd.WriteJZData = JianKongAddr + 56
    End Sub

    Private Sub Linguister()
        If Language = 0 Then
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
        ElseIf Language = 2 Then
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
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' And binds tighter than Or, so any key that is not a digit or backspace is swallowed.
        If (charSet.IndexOf(e.KeyChar) = -1) And (e.KeyChar <> vbBack) Or e.KeyChar = "%" Or e.KeyChar = "'" Then
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyUp
        ' Caps the value after each key release, so the password sent by Button1 stays between 0
        ' and 9999; an empty box reads as 0.
        If Val(TextBox2.Text) > 9999 Then
            TextBox2.Text = 9999
        End If
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        ' Switches between masked and plain display, with isOpen2 tracking the current state.
        If isOpen2 Then
            isOpen2 = False
            PictureBox2.Image = My.Resources.闭眼
            TextBox2.PasswordChar = "*"
        Else
            isOpen2 = True
            PictureBox2.Image = My.Resources.睁眼
            ' A null PasswordChar turns masking off.
            TextBox2.PasswordChar = vbNullChar
        End If
    End Sub
    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.MouseLeave
        ' Returns the icon's background to the text box colour when the pointer leaves.
        PictureBox2.BackColor = TextBox2.BackColor
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' Sends the numeric value of the password text to Addr_Config_Module + 10.
        JZDataBuf(0) = Val(TextBox2.Text)
        JZFFFFEnable = True
        ComCmd.WriteJZData = Addr_Config_Module + 10
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' The combo index itself is the value written to Addr_Config_Module + 11, so 0 selects the
        ' first lock option.
        JZDataBuf(0) = ComboBox2.SelectedIndex
        JZFFFFEnable = True
        ComCmd.WriteJZData = Addr_Config_Module + 11
    End Sub

End Class
