' Shows a device module's date, time, accumulated run time and start count, and lets the user
' write new values back. Timer1 reads all displayed values from the shared RealTimeData array on
' each tick. It clears them and disables every button while either communication error flag is
' set. Each button handler fills the shared JZDataBuf first and assigns a target address to
' ComCmd.WriteJZData last. Each handler returns early while WriteJZData is still nonzero, so a new
' request cannot replace one that has not been cleared.
Imports NorleNix
Imports NorleNix.Common
Public Class Frm_Calibrate_DateTime
    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer keeps Tick from updating the labels after the form has closed.
        Timer1.Enabled = False
    End Sub
    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both pickers start at the PC clock: the first supplies the date and the second supplies
        ' the time.
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now
        Call Linguister()
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim t_str As String

        ' On either error flag the labels show placeholders and the buttons are disabled, so no
        ' write can start from stale data.
        If (Common.ComData_Err) Or (Common.Com_Err) Then
            LblV_11.Text = "XX-XX-XX"
            LblV_12.Text = "XX:XX:XX"

            LblV_21.Text = "XX:XX:XX"
            LblV_22.Text = "---"

            TimeSet_Command.Enabled = False
            PCTime_Command.Enabled = False
            RuntimeSet_Command.Enabled = False
            RunNumSet_Command.Enabled = False
            Return
        End If

        'module Date 
        t_str = Format(RealTimeData(73) Mod 100, "00") & "-" & Format(RealTimeData(74) Mod 100, "00") & "-" & Format(RealTimeData(75) Mod 100, "00")
        ' Mod 100 keeps two digits and "20" is prefixed, so 2024 or 24 both show as "2024". Index
        ' 76 is skipped; the write handlers put the day of week in buffer slot 3, which matches
        ' it.
        LblV_11.Text = "20" & t_str

        'module Time
        t_str = Format(RealTimeData(77) Mod 100, "00") & ":" & Format(RealTimeData(78) Mod 100, "00") & ":" & Format(RealTimeData(79) Mod 100, "00")
        LblV_12.Text = t_str

        'Run time
        t_str = Format(RealTimeData(53), "#0") & ":" & Format(RealTimeData(54), "00") & ":" & Format(RealTimeData(55), "00")
        ' Hours use "#0", so they are not padded: 5, 7, 3 shows as "5:07:03".
        LblV_21.Text = t_str

        'Run counts
        t_str = CUInt(RealTimeData(56))
        ' CUInt rounds a fractional value and raises OverflowException on a negative one.
        LblV_22.Text = t_str

        TimeSet_Command.Enabled = True
        PCTime_Command.Enabled = True
        RuntimeSet_Command.Enabled = True
        RunNumSet_Command.Enabled = True
    End Sub
    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(6)

        ' Only the last two digits of the year are sent: "2024".Substring(2) gives "24", and Val
        ' gives 24.
        JZDataBuf(0) = Val(CInt(DateTimePicker1.Value.Year).ToString.Substring(2))
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        ' DayOfWeek converts to 0 for Sunday through 6 for Saturday.
        JZDataBuf(3) = DateTimePicker1.Value.DayOfWeek
        JZDataBuf(4) = DateTimePicker2.Value.Hour
        JZDataBuf(5) = DateTimePicker2.Value.Minute
        JZDataBuf(6) = DateTimePicker2.Value.Second

        ' The seven values go to the block that begins at offset 73, the same indices the tick
        ' handler reads back.
        ComCmd.WriteJZData = (0 + Mod_Enum_ACC1700.JianKongAddr + 73)
    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If ComCmd.WriteJZData Then Return
        ReDim JZDataBuf(6)

        ' Now is read once, so all fields come from one instant and cannot straddle a second or
        ' minute rollover.
        Dim pcNow As DateTime = Now
        JZDataBuf(0) = Val(CInt(pcNow.Year).ToString.Substring(2))
        JZDataBuf(1) = pcNow.Month
        JZDataBuf(2) = pcNow.Day
        JZDataBuf(3) = pcNow.DayOfWeek
        JZDataBuf(4) = pcNow.Hour
        JZDataBuf(5) = pcNow.Minute
        JZDataBuf(6) = pcNow.Second

        ComCmd.WriteJZData = (0 + Mod_Enum_ACC1700.JianKongAddr + 73)
    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(2)

        ' Hours wrap into 16 bits (70000 becomes 4464) and minutes wrap at 60 (75 becomes 15).
        ' Seconds are always written as 0.
        JZDataBuf(0) = CLng(NumericUpDown5.Value Mod 65536)
        JZDataBuf(1) = CLng(NumericUpDown6.Value Mod 60)
        JZDataBuf(2) = 0

        JZFFFFEnable = True
        ' Offset 53 matches the run-time indices 53 to 55 shown by the tick handler.
        ComCmd.WriteJZData = 53 + Mod_Enum_ACC1700.JianKongAddr
    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If ComCmd.WriteJZData Then Return

        ReDim JZDataBuf(0)

        ' The start count wraps into 16 bits and goes to offset 56, which the tick handler
        ' displays.
        JZDataBuf(0) = CLng(NumericUpDown1.Value Mod 65536)

        JZFFFFEnable = True
        ComCmd.WriteJZData = 56 + Mod_Enum_ACC1700.JianKongAddr
    End Sub
    ''' <summary>
    ''' Any language other than the two Chinese values falls through to English captions.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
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
        End If
    End Sub
End Class
