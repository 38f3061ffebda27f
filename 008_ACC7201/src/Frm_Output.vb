''' <summary>
''' Relay outputs 1..10: Output(3 + 2(N-1)) function, +1 N/O or N/C; Output(0..2).
''' </summary>
Public Class Frm_Output
    Protected Overrides Sub DefineFields()
        AddNum(Function() BigConfig_Output, 0, "输出设置0", "輸出設置0", "Output Setting 0")
        AddNum(Function() BigConfig_Output, 1, "输出设置1", "輸出設置1", "Output Setting 1")
        AddNum(Function() BigConfig_Output, 2, "输出设置2", "輸出設置2", "Output Setting 2")
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口1设置, "继电器输出1", "繼電器輸出1", "Relay Output 1", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口1设置 + 1, "继电器输出1方式", "繼電器輸出1方式", "Relay Output 1 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口2设置, "继电器输出2", "繼電器輸出2", "Relay Output 2", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口2设置 + 1, "继电器输出2方式", "繼電器輸出2方式", "Relay Output 2 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口3设置, "继电器输出3", "繼電器輸出3", "Relay Output 3", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口3设置 + 1, "继电器输出3方式", "繼電器輸出3方式", "Relay Output 3 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口4设置, "继电器输出4", "繼電器輸出4", "Relay Output 4", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口4设置 + 1, "继电器输出4方式", "繼電器輸出4方式", "Relay Output 4 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口5设置, "继电器输出5", "繼電器輸出5", "Relay Output 5", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口5设置 + 1, "继电器输出5方式", "繼電器輸出5方式", "Relay Output 5 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口6设置, "继电器输出6", "繼電器輸出6", "Relay Output 6", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口6设置 + 1, "继电器输出6方式", "繼電器輸出6方式", "Relay Output 6 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口7设置, "继电器输出7", "繼電器輸出7", "Relay Output 7", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口7设置 + 1, "继电器输出7方式", "繼電器輸出7方式", "Relay Output 7 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口8设置, "继电器输出8", "繼電器輸出8", "Relay Output 8", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口8设置 + 1, "继电器输出8方式", "繼電器輸出8方式", "Relay Output 8 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口9设置, "继电器输出9", "繼電器輸出9", "Relay Output 9", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口9设置 + 1, "继电器输出9方式", "繼電器輸出9方式", "Relay Output 9 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口10设置, "继电器输出10", "繼電器輸出10", "Relay Output 10", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, Config_Output.开关量输出口10设置 + 1, "继电器输出10方式", "繼電器輸出10方式", "Relay Output 10 Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
    End Sub
End Class
