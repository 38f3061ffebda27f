''' <summary>
''' Engine oil pressure correlation: Sensor(472) correlated sensor, Sensor(446..449).
''' </summary>
Public Class Frm_12EngineOPCorrelate
    Protected Overrides Sub DefineFields()
        AddList(Function() BigConfig_Sensor, 472, "关联传感器", "關聯傳感器", "Correlated Sensor", ParaSet_ACC7200.CorrelateSensorSet_C, ParaSet_ACC7200.CorrelateSensorSet_TW, ParaSet_ACC7200.CorrelateSensorSet_E)
        AddNum(Function() BigConfig_Sensor, 446, "关联参数1", "關聯參數1", "Correlation Parameter 1")
        AddNum(Function() BigConfig_Sensor, 447, "关联参数2", "關聯參數2", "Correlation Parameter 2")
        AddNum(Function() BigConfig_Sensor, 448, "关联参数3", "關聯參數3", "Correlation Parameter 3")
        AddNum(Function() BigConfig_Sensor, 449, "关联参数4", "關聯參數4", "Correlation Parameter 4")
    End Sub
End Class
