''' <summary>
''' Engine temperature correlation: Sensor(471) correlated sensor, Sensor(442..445).
''' </summary>
Public Class Frm_Sensor_11TempCorrelate
    Protected Overrides Sub DefineFields()
        AddList(Function() BigConfig_Sensor, 471, "关联传感器", "關聯傳感器", "Correlated Sensor", ParaSet_ACC7200.CorrelateSensorSet_C, ParaSet_ACC7200.CorrelateSensorSet_TW, ParaSet_ACC7200.CorrelateSensorSet_E)
        AddNum(Function() BigConfig_Sensor, 442, "关联参数1", "關聯參數1", "Correlation Parameter 1")
        AddNum(Function() BigConfig_Sensor, 443, "关联参数2", "關聯參數2", "Correlation Parameter 2")
        AddNum(Function() BigConfig_Sensor, 444, "关联参数3", "關聯參數3", "Correlation Parameter 3")
        AddNum(Function() BigConfig_Sensor, 445, "关联参数4", "關聯參數4", "Correlation Parameter 4")
    End Sub
End Class
