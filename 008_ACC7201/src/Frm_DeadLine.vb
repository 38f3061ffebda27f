''' <summary>
''' Deadline: Exp(100) action, Exp(101..103) date (year, month, day).
''' </summary>
Public Class Frm_DeadLine
    Protected Overrides Sub DefineFields()
        AddList(Function() BigConfig_Exp, 100, "期限动作", "期限動作", "Deadline Action", ParaSet_ACC7200.DeadlineAction_C, ParaSet_ACC7200.DeadlineAction_TW, ParaSet_ACC7200.DeadlineAction_E)
        AddNum(Function() BigConfig_Exp, 101, "年", "年", "Year", 99)
        AddNum(Function() BigConfig_Exp, 102, "月", "月", "Month", 12)
        AddNum(Function() BigConfig_Exp, 103, "日", "日", "Day", 31)
    End Sub
End Class
