Imports System.IO
Imports NorleNix
Imports ACC7201

''' <summary>ACC7201 (class ACC7201.ACC7200) and ACC7201-ZB-ZJ (class ACC7201_MITARO.ACC7201_MITARO) as the main window joins them.</summary>
<Collection("ACC7201")>
Public Class ACC7201Tests

    <Theory>
    <InlineData("ACC7201")>
    <InlineData("ACC7201-ZB-ZJ")>
    Public Sub EveryNodeOpensItsPage_InAllThreeLanguages(ByVal model As String)
        OpenEveryPage(NewPlugin(model), open:=Function(n, i, k) n.Name <> "Lock" AndAlso n.Name <> "Deadline") ' password dialog first
    End Sub

    <Fact>
    Public Sub AnEditSurvivesLeavingThePageAndComingBack()
        Dim p As Common = NewPlugin("ACC7201")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Dim volt As TreeNode = tv.Nodes.Find("EngineBat", True)(0)
        p.TreeViewEvents(New TreeViewEventArgs(volt))
        Dim ed As EditConfig_ = Common.fr.Controls(0).Controls.OfType(Of EditConfig_)().First()
        ed.CValue = 1234
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Timer", True)(0)))
        Assert.Equal(CUShort(1234), Define_ACC7200.BigConfig_Engine.ConfigList(14).IndataValue)
        p.TreeViewEvents(New TreeViewEventArgs(volt))
        Assert.Equal(1234L, Common.fr.Controls(0).Controls.OfType(Of EditConfig_)().First().CValue)
        Common.fr.Close()
    End Sub

    <Theory>
    <InlineData("ACC7201", "ACC7201-ZB-ZJ")>
    <InlineData("ACC7201-ZB-ZJ", "ACC7201")>
    Public Sub SaveAs_ThenOpen_GivesTheSameValues_AndTheOtherModelRefusesTheFile(ByVal model As String, ByVal other As String)
        Dim p As Common = NewPlugin(model)
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".hgm")
        Define_ACC7200.BigConfig_Timer.ConfigList(3).IndataValue = 77
        Define_ACC7200.BigConfig_Sensor.ConfigList(471).IndataValue = 2
        Assert.True(p.SaveFile(f))
        Assert.Equal(model, Common.LoadConfigsName(f))
        Define_ACC7200.BigConfig_Timer.ConfigList(3).IndataValue = 1
        Define_ACC7200.BigConfig_Sensor.ConfigList(471).IndataValue = 0
        Assert.True(p.LoadFile(f))
        Assert.Equal(CUShort(77), Define_ACC7200.BigConfig_Timer.ConfigList(3).IndataValue)
        Assert.Equal(CUShort(2), Define_ACC7200.BigConfig_Sensor.ConfigList(471).IndataValue)
        Assert.False(NewPlugin(other).LoadFile(f))
        File.Delete(f)
    End Sub

    ''' <summary>Runs act on the modal dialog of type T once it is open.</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                If f Is Nothing Then Exit Sub
                                tm.Stop()
                                act(f)
                            End Sub
        tm.Start()
    End Sub

    Private Shared Sub SetBox(ByVal f As Form, ByVal name As String, ByVal v As Decimal)
        CType(f.Controls.Find(name, True)(0), NumericUpDown).Value = v
        CType(f.Controls.Find("Button1", True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub PressRiseCurve_OfAlt1_EditsItsNinthPoint()
        Dim p As Common = NewPlugin("ACC7201")
        Dim tv As New TreeView
        p.LoadTree(tv)
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Alt1", True)(0)))
        OnDialog(Of Frm_PressCurve)(Sub(f) SetBox(f, "NumericUpDown17", 1234))
        CType(Common.fr.Controls.Find("Button1", True)(0), Button).PerformClick()
        Common.fr.Close()
        Assert.Equal(CUShort(1234), Define_ACC7200.BigConfig_Exp.ConfigList(25 + 8).IndataValue)
    End Sub

    <Fact>
    Public Sub CurveDialogEdit_IsKeptByTheSensorPage()
        Dim p As Common = NewPlugin("ACC7201")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Define_ACC7200.BigConfig_Sensor.ConfigList(2).IndataValue = 1
        Define_ACC7200.BigConfig_Sensor.ConfigList(33).IndataValue = 80
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("TemperatureSensor", True)(0)))
        OnDialog(Of Frm_curve)(Sub(f) SetBox(f, "NumericUpDown16", 95))
        Common.fr.Controls(0).Controls.OfType(Of Button)().Last().PerformClick()
        Common.fr.Close()
        Assert.Equal(CUShort(95), Define_ACC7200.BigConfig_Sensor.ConfigList(33).IndataValue)
    End Sub
End Class
