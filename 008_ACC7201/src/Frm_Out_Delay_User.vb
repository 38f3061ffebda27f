''' <summary>
''' Custom period output 1..6 (Tag 0..5): Output(23 + 6 * Tag ..+5).
''' </summary>
Public Class Frm_Out_Delay_User
    Protected Overrides Sub DefineFields()
        Dim b As Integer = 23 + 6 * CInt(Me.Tag)
        AddList(Function() BigConfig_Output, b + 0, "周期", "周期", "Cycle", ParaSet_ACC7200.CycleMode_C, ParaSet_ACC7200.CycleMode_TW, ParaSet_ACC7200.CycleMode_E)
        AddList(Function() BigConfig_Output, b + 1, "星期", "星期", "Day of Week", ParaSet_ACC7200.WeekList_C, ParaSet_ACC7200.WeekList_TW, ParaSet_ACC7200.WeekList_E)
        AddNum(Function() BigConfig_Output, b + 2, "日", "日", "Day", 31)
        AddNum(Function() BigConfig_Output, b + 3, "开始时", "開始時", "Start Hour", 23)
        AddNum(Function() BigConfig_Output, b + 4, "开始分", "開始分", "Start Minute", 59)
        AddNum(Function() BigConfig_Output, b + 5, "持续时间", "持續時間", "Duration", 1440, 1, 0, "min")
    End Sub
End Class
