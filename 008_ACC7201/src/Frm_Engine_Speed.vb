''' <summary>
''' Speed settings: Engine(22..42).
''' </summary>
Public Class Frm_Engine_Speed
    Protected Overrides Sub DefineFields()
        AddNum(Function() BigConfig_Engine, 22, "转速设置1", "轉速設置1", "Speed Setting 1")
        AddNum(Function() BigConfig_Engine, 23, "转速设置2", "轉速設置2", "Speed Setting 2")
        AddNum(Function() BigConfig_Engine, 24, "转速设置3", "轉速設置3", "Speed Setting 3")
        AddNum(Function() BigConfig_Engine, 25, "转速设置4", "轉速設置4", "Speed Setting 4")
        AddNum(Function() BigConfig_Engine, 26, "转速设置5", "轉速設置5", "Speed Setting 5")
        AddNum(Function() BigConfig_Engine, 27, "转速设置6", "轉速設置6", "Speed Setting 6")
        AddNum(Function() BigConfig_Engine, 28, "转速设置7", "轉速設置7", "Speed Setting 7")
        AddNum(Function() BigConfig_Engine, 29, "转速设置8", "轉速設置8", "Speed Setting 8")
        AddNum(Function() BigConfig_Engine, 30, "转速设置9", "轉速設置9", "Speed Setting 9")
        AddNum(Function() BigConfig_Engine, 31, "转速设置10", "轉速設置10", "Speed Setting 10")
        AddNum(Function() BigConfig_Engine, 32, "转速设置11", "轉速設置11", "Speed Setting 11")
        AddNum(Function() BigConfig_Engine, 33, "转速设置12", "轉速設置12", "Speed Setting 12")
        AddNum(Function() BigConfig_Engine, 34, "转速设置13", "轉速設置13", "Speed Setting 13")
        AddNum(Function() BigConfig_Engine, 35, "转速设置14", "轉速設置14", "Speed Setting 14")
        AddNum(Function() BigConfig_Engine, 36, "转速设置15", "轉速設置15", "Speed Setting 15")
        AddNum(Function() BigConfig_Engine, 37, "转速设置16", "轉速設置16", "Speed Setting 16")
        AddNum(Function() BigConfig_Engine, 38, "转速设置17", "轉速設置17", "Speed Setting 17")
        AddNum(Function() BigConfig_Engine, 39, "转速设置18", "轉速設置18", "Speed Setting 18")
        AddNum(Function() BigConfig_Engine, 40, "转速设置19", "轉速設置19", "Speed Setting 19")
        AddNum(Function() BigConfig_Engine, 41, "转速设置20", "轉速設置20", "Speed Setting 20")
        AddNum(Function() BigConfig_Engine, 42, "转速设置21", "轉速設置21", "Speed Setting 21")
    End Sub
End Class
