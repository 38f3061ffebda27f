Imports NorleNix

''' <summary>The capacity adjust curve: the rise pressure curve page over BigConfig_RDPressCurve, with words 49 to 51 (word 48, the curve chosen, is on the compressor page).</summary>
Public Class Frm_RDCurve
    Inherits Frm_RisePressCurve

    Public Sub New()
        Me.Text = "Frm_RDCurve"
        EditConfig_49.Visible = True
        EditConfig_50.Visible = True
        EditConfig_51.Visible = True
    End Sub

    Protected Overrides Function Cfg() As BigConfig
        Return Define_ACC7100.BigConfig_RDPressCurve
    End Function

    Protected Overrides Sub ReadValue()
        MyBase.ReadValue()
        EditConfig_49.CValue = Cfg.ConfigList(49).IndataValue
        EditConfig_50.CValue = Cfg.ConfigList(50).IndataValue
        EditConfig_51.CValue = Cfg.ConfigList(51).IndataValue
    End Sub

    Protected Overrides Sub WriteValue()
        MyBase.WriteValue()
        Cfg.ConfigList(49).IndataValue = EditConfig_49.CValue
        Cfg.ConfigList(50).IndataValue = EditConfig_50.CValue
        Cfg.ConfigList(51).IndataValue = EditConfig_51.CValue
    End Sub

    Protected Overrides Sub Linguister()
        MyBase.Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "调容曲线"
            EditConfig_49.CName = "参数49"
            EditConfig_50.CName = "参数50"
            EditConfig_51.CName = "参数51"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "調容曲線"
            EditConfig_49.CName = "參數49"
            EditConfig_50.CName = "參數50"
            EditConfig_51.CName = "參數51"
        Else
            GroupBox1.Text = "Capacity Adjust Curve"
            EditConfig_49.CName = "Setting 49"
            EditConfig_50.CName = "Setting 50"
            EditConfig_51.CName = "Setting 51"
        End If
    End Sub

End Class
