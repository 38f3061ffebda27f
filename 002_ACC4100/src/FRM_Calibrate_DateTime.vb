' Shows a module's date, time, accumulated run time and run count, and queues writes that change
' them. Load seeds both pickers with the PC clock, sets captions via Linguister and starts Timer1.
' Each tick redraws the readings from the shared RealTimeData array, or shows placeholders while
' ComData_Err or Com_Err is set. The four Set handlers follow one order: they return while
' ComCmd.WriteJZData is nonzero, fill the shared JZDataBuf, and only then assign a nonzero target
' to WriteJZData. Closing the form stops the timer.
Imports NorleNix.Common
Imports ACC4100.Mod_Enum_ACC4100
Imports ACC4100.Define_ACC4100
Public Class Frm_Calibrate_DateTime
    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer here keeps Tick from updating controls after the form has closed.
        Timer1.Enabled = False
    End Sub
    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both pickers start at the PC's current moment. When TimeSet is pressed, DateTimePicker1
        ' supplies only the date parts and DateTimePicker2 only the time parts.
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now
        Call Linguister()
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim TmpStr As String
        ' Disabling all four Set buttons during a communication error keeps new writes from being
        ' queued while the readings are invalid.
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
            ' Each part is reduced Mod 100, padded to two digits and prefixed with "20", so stored
            ' values 24, 3 and 7 show as 2024-03-07.
            TmpStr = Format(RealTimeData(73) Mod 100, "00")
            TmpStr = TmpStr & "-" & Format(RealTimeData(74) Mod 100, "00")
            TmpStr = TmpStr & "-" & Format(RealTimeData(75) Mod 100, "00")
            LblV_11.Text = "20" & TmpStr

            TmpStr = Format(RealTimeData(77) Mod 100, "00")
            TmpStr = TmpStr & ":" & Format(RealTimeData(78) Mod 100, "00")
            TmpStr = TmpStr & ":" & Format(RealTimeData(79) Mod 100, "00")
            LblV_12.Text = TmpStr

            ' Hours use "#0" with no Mod, so they can exceed two digits: 123, 5 and 9 show as
            ' 123:05:09.
            TmpStr = Format(RealTimeData(53), "#0")
            TmpStr = TmpStr & ":" & Format(RealTimeData(54), "00")
            TmpStr = TmpStr & ":" & Format(RealTimeData(55), "00")
            LblV_21.Text = TmpStr
            LblV_22.Text = RealTimeData(56)

            TimeSet_Command.Enabled = True
            PCTime_Command.Enabled = True
            RuntimeSet_Command.Enabled = True
            RunNumSet_Command.Enabled = True
        End If
    End Sub
    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ' A nonzero WriteJZData means an earlier write is still pending, so returning here leaves
        ' JZDataBuf untouched for it.
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(6)
        ' Only the last two digits of the year are sent: 2024 becomes "24" and then 24.
        JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        ' DayOfWeek converts to 0 for Sunday through 6 for Saturday.
        JZDataBuf(3) = DateTimePicker1.Value.DayOfWeek
        JZDataBuf(4) = DateTimePicker2.Value.Hour
        JZDataBuf(5) = DateTimePicker2.Value.Minute
        JZDataBuf(6) = DateTimePicker2.Value.Second
        ' Assigning the target last is what queues the write. Offset 73 is the same index the tick
        ' reads the module date from, and the seven buffer values follow in that order.
        ComCmd.WriteJZData = 0 + JianKongAddr + 73
    End Sub
    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub                    '有未完成的RS232命令,退出
        End If
        ReDim JZDataBuf(6)          '缓冲区
        ' Reading Now once takes all seven fields from the same instant, so a rollover between
        ' separate reads can't mix values.
        Dim pcNow As DateTime = Now
        JZDataBuf(0) = Val(pcNow.Year.ToString.Substring(2))
        JZDataBuf(1) = pcNow.Month
        JZDataBuf(2) = pcNow.Day
        JZDataBuf(3) = pcNow.DayOfWeek
        JZDataBuf(4) = pcNow.Hour
        JZDataBuf(5) = pcNow.Minute
        JZDataBuf(6) = pcNow.Second
        ComCmd.WriteJZData = 0 + JianKongAddr + 73
    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub                    '有未完成的RS232命令,退出
        End If
        ReDim JZDataBuf(2)                      '缓冲区
        ' Hours wrap at 65536 and minutes at 60, so 70000 hours sends 4464 and 75 minutes sends
        ' 15. The third slot, which the tick shows at index 55, is always written as 0.
        JZDataBuf(0) = CLng(NumericUpDown5.Value Mod 65536)  '小时
        JZDataBuf(1) = CLng(NumericUpDown6.Value Mod 60)      '分
        JZDataBuf(2) = 0
        ' JZFFFFEnable is set only by the run-time and run-count writes, not by the date/time
        ' writes.
        JZFFFFEnable = True
        ComCmd.WriteJZData = 53 + JianKongAddr
    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub                    '有未完成的RS232命令,退出
        End If
        ReDim JZDataBuf(0)                      '缓冲区
        ' The count wraps at 65536 and is sent to offset 56, the index the tick shows in LblV_22.
        JZDataBuf(0) = CLng(NumericUpDown1.Value Mod 65536)
        JZFFFFEnable = True
        ComCmd.WriteJZData = 56 + JianKongAddr
    End Sub
    Private Sub Linguister()
        ' Any Language value other than the two Chinese ones falls through to the English
        ' captions.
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
