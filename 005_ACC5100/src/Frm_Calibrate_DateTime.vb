' Shows a module's date, time, accumulated run time and start count, read from the shared
' RealTimeData array, and lets the user write new values back. While the form is open, a timer
' refreshes the labels and disables every write button whenever ComData_Err or Com_Err is set.
' Each write button fills the shared JZDataBuf and then sets ComCmd.WriteJZData to a register
' address offset from JianKongAddr. A nonzero WriteJZData marks a pending write, and clicks are
' ignored while it stays nonzero. Captions are localized once on load.
Option Explicit On 

Imports NorleNix.Common

Public Class Frm_Calibrate_DateTime


    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Stops the refresh so no further tick updates labels once the form has closed.
        Timer1.Enabled = False

    End Sub

    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both pickers start at the PC clock; DateTimePicker1 supplies only the date part and
        ' DateTimePicker2 only the time part when Set is pressed.
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now

        Linguister()

        ' The timer starts only after the captions are localized.
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim temp As String
        ' On either communication error, placeholders replace the values and all four write
        ' buttons are disabled, so no write can be queued against stale readings.
        If ComData_Err Or Com_Err Then

            LblV_11.Text = "XX-XX-XX"
            LblV_12.Text = "XX:XX:XX"
            LblV_21.Text = "XX:XX:XX"
            LblV_22.Text = "---"

            TimeSet_Command.Enabled = False
            PCTime_Command.Enabled = False
            RuntimeSet_Command.Enabled = False
            RunNumSet_Command.Enabled = False

        Else

            ' Elements 73 to 75 are shown as yy-mm-dd, each reduced Mod 100 to two digits and
            ' prefixed with "20", so 24, 5, 7 shows as 2024-05-07.
            temp = Format(RealTimeData(73) Mod 100, "00")
            temp = temp & "-" & Format(RealTimeData(74) Mod 100, "00")
            temp = temp & "-" & Format(RealTimeData(75) Mod 100, "00")
            LblV_11.Text = "20" & temp

            ' Element 76 is skipped; the write at offset 73 places the day of week in that slot,
            ' and elements 77 to 79 are shown as hh:mm:ss.
            temp = Format(RealTimeData(77) Mod 100, "00")
            temp = temp & ":" & Format(RealTimeData(78) Mod 100, "00")
            temp = temp & ":" & Format(RealTimeData(79) Mod 100, "00")
            LblV_12.Text = temp


            ' The "#0" format lets hours grow past two digits, for example 1234:05:09, while
            ' minutes and seconds are padded to two.
            temp = Format(RealTimeData(53), "#0")
            temp = temp & ":" & Format(RealTimeData(54), "00")
            temp = temp & ":" & Format(RealTimeData(55), "00")
            LblV_21.Text = temp

            LblV_22.Text = CStr(RealTimeData(56))

            TimeSet_Command.Enabled = True
            PCTime_Command.Enabled = True
            RuntimeSet_Command.Enabled = True
            RunNumSet_Command.Enabled = True
        End If


    End Sub

    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click


        ' A nonzero WriteJZData means an earlier write is still pending, so the click is dropped
        ' rather than overwriting JZDataBuf under it.
        If Not (ComCmd.WriteJZData = 0) Then
            Exit Sub
        End If

        ' Seven values go in this order: year, month, day, day of week, hour, minute, second. This
        ' matches the slots 73 to 79 that the timer reads.
        ReDim JZDataBuf(6)
        ' Dropping the first two characters keeps the last two year digits: 2024 becomes "24",
        ' then 24. DayOfWeek is stored as its enum integer, with Sunday as 0.
        JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        JZDataBuf(3) = DateTimePicker1.Value.DayOfWeek

        JZDataBuf(4) = DateTimePicker2.Value.Hour
        JZDataBuf(5) = DateTimePicker2.Value.Minute
        JZDataBuf(6) = DateTimePicker2.Value.Second

        ' The address is set last, so the write is queued only after the buffer is complete.
        ComCmd.WriteJZData = JianKongAddr + 73


    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click

        If Not (ComCmd.WriteJZData = 0) Then
            Exit Sub
        End If

        ReDim JZDataBuf(6)
        ' Now is captured once so all seven fields come from the same instant; separate calls
        ' could straddle a second or midnight rollover.
        Dim pcNow As Date = Now
        JZDataBuf(0) = Val(pcNow.Year.ToString.Substring(2))
        JZDataBuf(1) = pcNow.Month
        JZDataBuf(2) = pcNow.Day
        JZDataBuf(3) = pcNow.DayOfWeek

        JZDataBuf(4) = pcNow.Hour
        JZDataBuf(5) = pcNow.Minute
        JZDataBuf(6) = pcNow.Second

        ComCmd.WriteJZData = JianKongAddr + 73

    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click

        If Not (ComCmd.WriteJZData = 0) Then
            Exit Sub
        End If

        ' Three values go to offset 53: hours, minutes, and seconds forced to 0. Mod 65536 keeps
        ' hours to 16 bits (70000 becomes 4464), and Mod 60 turns 75 minutes into 15.
        ReDim JZDataBuf(2)
        JZDataBuf(0) = NumericUpDown5.Value Mod 65536
        JZDataBuf(1) = NumericUpDown6.Value Mod 60
        JZDataBuf(2) = 0
        ' JZFFFFEnable is set only for the run-time and start-count writes, never for the
        ' date/time writes.
        JZFFFFEnable = True

        ComCmd.WriteJZData = JianKongAddr + 53

    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click

        If Not (ComCmd.WriteJZData = 0) Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)
        ' Mod 65536 keeps the start count within 16 bits, so 65536 is written as 0.
        JZDataBuf(0) = NumericUpDown1.Value Mod 65536

        JZFFFFEnable = True

        ComCmd.WriteJZData = JianKongAddr + 56

    End Sub

    ''' <summary>
    ''' Sets every caption from the global Language; any value other than the two Chinese settings
    ''' falls back to English.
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
