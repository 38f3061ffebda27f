''' <summary>
''' Oil separator differential pressure: Exp(92..97).
''' </summary>
Public Class Frm_OilDiff
    Protected Overrides Sub DefineFields()
        AddList(Function() BigConfig_Exp, 92, "油分压差检测", "油分壓差檢測", "Oil Separator dP Check", ParaSet_ACC7200.Enable_C, ParaSet_ACC7200.Enable_TW, ParaSet_ACC7200.Enable_E)
        AddNum(Function() BigConfig_Exp, 93, "油分压差设置1", "油分壓差設置1", "Oil Separator dP Setting 1")
        AddNum(Function() BigConfig_Exp, 94, "油分压差设置2", "油分壓差設置2", "Oil Separator dP Setting 2")
        AddNum(Function() BigConfig_Exp, 95, "油分压差设置3", "油分壓差設置3", "Oil Separator dP Setting 3")
        AddNum(Function() BigConfig_Exp, 96, "油分压差设置4", "油分壓差設置4", "Oil Separator dP Setting 4")
        AddNum(Function() BigConfig_Exp, 97, "油分压差设置5", "油分壓差設置5", "Oil Separator dP Setting 5")
    End Sub
End Class
