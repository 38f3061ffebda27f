''' <summary>
''' Expansion AIN8 module: AIN8(0) enable, AIN8(1) communication-failure action.
''' </summary>
Public Class Frm_AIN8Set
    Protected Overrides Sub DefineFields()
        AddList(Function() BigConfig_AIN8, 0, "扩展AIN8模块", "擴展AIN8模塊", "Expansion AIN8 Enable", ParaSet_ACC7200.Enable_C, ParaSet_ACC7200.Enable_TW, ParaSet_ACC7200.Enable_E)
        AddList(Function() BigConfig_AIN8, 1, "通讯失败动作", "通訊失敗動作", "Com Fail Action", ParaSet_ACC7200.SensorAction_C, ParaSet_ACC7200.SensorAction_TW, ParaSet_ACC7200.SensorAction_E)
    End Sub
End Class
