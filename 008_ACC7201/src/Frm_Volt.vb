''' <summary>
''' Battery voltage settings: Engine(14..21).
''' </summary>
Public Class Frm_Volt
    Protected Overrides Sub DefineFields()
        AddNum(Function() BigConfig_Engine, 14, "电池电压设置1", "電池電壓設置1", "Battery Voltage Setting 1")
        AddNum(Function() BigConfig_Engine, 15, "电池电压设置2", "電池電壓設置2", "Battery Voltage Setting 2")
        AddNum(Function() BigConfig_Engine, 16, "电池电压设置3", "電池電壓設置3", "Battery Voltage Setting 3")
        AddNum(Function() BigConfig_Engine, 17, "电池电压设置4", "電池電壓設置4", "Battery Voltage Setting 4")
        AddNum(Function() BigConfig_Engine, 18, "电池电压设置5", "電池電壓設置5", "Battery Voltage Setting 5")
        AddNum(Function() BigConfig_Engine, 19, "电池电压设置6", "電池電壓設置6", "Battery Voltage Setting 6")
        AddNum(Function() BigConfig_Engine, 20, "电池电压设置7", "電池電壓設置7", "Battery Voltage Setting 7")
        AddNum(Function() BigConfig_Engine, 21, "电池电压设置8", "電池電壓設置8", "Battery Voltage Setting 8")
    End Sub
End Class
