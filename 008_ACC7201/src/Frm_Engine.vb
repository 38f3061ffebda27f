''' <summary>
''' Engine options: Engine(0..3, 5..13, 44..55, 64); Engine(4) is on the Alt page, 43/56 on the compressor page, 57..63 on the DEF page.
''' </summary>
Public Class Frm_Engine
    ''' <summary>
    ''' Registers the editable entries of BigConfig_Engine for this page, one Add call per array
    ''' index, each labelled in simplified Chinese, traditional Chinese and English in that order.
    ''' The array is reached through a lambda rather than passed directly, so each field reads
    ''' BigConfig_Engine whenever the lambda runs and follows the array even if it is reassigned.
    ''' </summary>
    Protected Overrides Sub DefineFields()
        ' Index 0 is the only entry offered as a list; its three option sets follow the same
        ' simplified, traditional, English order as the labels.
        AddList(Function() BigConfig_Engine, 0, "发动机类型", "發動機類型", "Engine Type", ParaSet_ACC7200.EngineType_C, ParaSet_ACC7200.EngineType_TW, ParaSet_ACC7200.EngineType_E)
        ' The entries from here through index 64 are plain numbers whose labels repeat their
        ' index, so a changed index needs its three labels changed too.
        AddNum(Function() BigConfig_Engine, 1, "发动机设置1", "發動機設置1", "Engine Setting 1")
        AddNum(Function() BigConfig_Engine, 2, "发动机设置2", "發動機設置2", "Engine Setting 2")
        AddNum(Function() BigConfig_Engine, 3, "发动机设置3", "發動機設置3", "Engine Setting 3")
        AddNum(Function() BigConfig_Engine, 5, "发动机设置5", "發動機設置5", "Engine Setting 5")
        AddNum(Function() BigConfig_Engine, 6, "发动机设置6", "發動機設置6", "Engine Setting 6")
        AddNum(Function() BigConfig_Engine, 7, "发动机设置7", "發動機設置7", "Engine Setting 7")
        AddNum(Function() BigConfig_Engine, 8, "发动机设置8", "發動機設置8", "Engine Setting 8")
        AddNum(Function() BigConfig_Engine, 9, "发动机设置9", "發動機設置9", "Engine Setting 9")
        AddNum(Function() BigConfig_Engine, 10, "发动机设置10", "發動機設置10", "Engine Setting 10")
        AddNum(Function() BigConfig_Engine, 11, "发动机设置11", "發動機設置11", "Engine Setting 11")
        AddNum(Function() BigConfig_Engine, 12, "发动机设置12", "發動機設置12", "Engine Setting 12")
        AddNum(Function() BigConfig_Engine, 13, "发动机设置13", "發動機設置13", "Engine Setting 13")
        AddNum(Function() BigConfig_Engine, 44, "发动机设置44", "發動機設置44", "Engine Setting 44")
        AddNum(Function() BigConfig_Engine, 45, "发动机设置45", "發動機設置45", "Engine Setting 45")
        AddNum(Function() BigConfig_Engine, 46, "发动机设置46", "發動機設置46", "Engine Setting 46")
        AddNum(Function() BigConfig_Engine, 48, "发动机设置48", "發動機設置48", "Engine Setting 48")
        AddNum(Function() BigConfig_Engine, 49, "发动机设置49", "發動機設置49", "Engine Setting 49")
        AddNum(Function() BigConfig_Engine, 50, "发动机设置50", "發動機設置50", "Engine Setting 50")
        AddNum(Function() BigConfig_Engine, 51, "发动机设置51", "發動機設置51", "Engine Setting 51")
        AddNum(Function() BigConfig_Engine, 52, "发动机设置52", "發動機設置52", "Engine Setting 52")
        AddNum(Function() BigConfig_Engine, 53, "发动机设置53", "發動機設置53", "Engine Setting 53")
        AddNum(Function() BigConfig_Engine, 54, "发动机设置54", "發動機設置54", "Engine Setting 54")
        AddNum(Function() BigConfig_Engine, 55, "发动机设置55", "發動機設置55", "Engine Setting 55")
        AddNum(Function() BigConfig_Engine, 64, "发动机设置64", "發動機設置64", "Engine Setting 64")
        ' Index 47 lies between 46 and 48 in the array but is registered last, after 64, and is
        ' the only numeric entry with a descriptive label.
        AddNum(Function() BigConfig_Engine, 47, "SCR后处理器车型", "SCR後處理器車型", "SCR Vehicle Type")
    End Sub
End Class
