''' <summary>
''' Custom combined output 1-2 / 3-4 / 5-6 (Tag 0..2): Output(59 + 9 * Tag ..+8).
''' </summary>
Public Class Frm_Out_Relay_Com
    Protected Overrides Sub DefineFields()
        Dim b As Integer = 59 + 9 * CInt(Me.Tag)
        AddList(Function() BigConfig_Output, b + 0, "输出A", "輸出A", "Output A", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, b + 1, "输出A方式", "輸出A方式", "Output A Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, b + 2, "输出B", "輸出B", "Output B", ParaSet_ACC7200.Output_C, ParaSet_ACC7200.Output_TW, ParaSet_ACC7200.Output_E)
        AddList(Function() BigConfig_Output, b + 3, "输出B方式", "輸出B方式", "Output B Mode", ParaSet_ACC7200.OutputAV_C, ParaSet_ACC7200.OutputAV_TW, ParaSet_ACC7200.OutputAV_E)
        AddList(Function() BigConfig_Output, b + 4, "组合方式", "組合方式", "Combination", ParaSet_ACC7200.OutputAndAV_C, ParaSet_ACC7200.OutputAndAV_TW, ParaSet_ACC7200.OutputAndAV_E)
        AddNum(Function() BigConfig_Output, b + 5, "组合参数1", "組合參數1", "Combination Parameter 1")
        AddNum(Function() BigConfig_Output, b + 6, "组合参数2", "組合參數2", "Combination Parameter 2")
        AddNum(Function() BigConfig_Output, b + 7, "组合参数3", "組合參數3", "Combination Parameter 3")
        AddNum(Function() BigConfig_Output, b + 8, "组合参数4", "組合參數4", "Combination Parameter 4")
    End Sub
End Class
