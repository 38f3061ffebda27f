Imports System.IO
Imports NorleNix
Imports ACC4100

''' <summary>
''' ACC4100 (class ACC4100.ACC4100), ACC4100A (ACC4100A.ACC4100A, also for ACC4000 files) and ACC4100B
''' (ACC4100B.ACC4100B) as the main window joins them; the device tests use the stand-in's ACC4100 preset.
''' </summary>
<Collection("ACC4100")>
Public Class ACC4100Tests

    ''' <summary>
    ''' The pages are shared by the three models, so ACC4100 opens every page in all three languages and
    ''' the variants open every node of their own tree in each language's tree once.
    ''' </summary>
    <Theory>
    <InlineData("ACC4100", "ACC4100.ACC4100")>
    <InlineData("ACC4100A", "ACC4100A.ACC4100A")>
    <InlineData("ACC4100B", "ACC4100B.ACC4100B")>
    Public Sub EveryNodeOpensItsPage_InAllThreeLanguages(ByVal model As String, ByVal cls As String)
        Dim p As Common = NewPlugin(model)
        Assert.Equal(cls, p.GetType().FullName)
        OpenEveryPage(p, Sub(tv) Assert.NotEmpty(tv.Nodes.Find("DataAdjust", True)), Function(n, i, k) model = "ACC4100" OrElse i Mod 3 = k)
    End Sub

    <Fact>
    Public Sub AnEditSurvivesLeavingThePageAndComingBack()
        Dim p As Common = NewPlugin("ACC4100")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Dim timer As TreeNode = tv.Nodes.Find("Timer", True)(0)
        p.TreeViewEvents(New TreeViewEventArgs(timer))
        Dim ed As EditConfig_ = Common.fr.Controls(0).Controls(0).Controls.OfType(Of EditConfig_)().First()
        ed.CValue = 42
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Module", True)(0)))
        Assert.Equal(CUShort(42), Define_ACC4100.BigConfig_Timer.ConfigList(0).IndataValue)
        p.TreeViewEvents(New TreeViewEventArgs(timer))
        Assert.Equal(42L, Common.fr.Controls(0).Controls(0).Controls.OfType(Of EditConfig_)().First().CValue)
        Common.fr.Close()
    End Sub

    <Theory>
    <InlineData("ACC4100", "ACC4100B")>
    <InlineData("ACC4100A", "ACC4100")>
    <InlineData("ACC4100B", "ACC4100A")>
    Public Sub SaveAs_ThenOpen_GivesTheSameValues_AndTheOtherModelRefusesTheFile(ByVal model As String, ByVal other As String)
        Dim p As Common = NewPlugin(model)
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".hgm")
        Define_ACC4100.BigConfig_Timer.ConfigList(3).IndataValue = 77
        Define_ACC4100.BigConfig_EngineKZ.ConfigList(5).IndataValue = 55
        Define_ACC4100.Config_string.传感器5字符串 = "T5"
        Assert.True(p.SaveFile(f))
        Assert.Equal(model, Common.LoadConfigsName(f))
        Define_ACC4100.BigConfig_Timer.ConfigList(3).IndataValue = 1
        Define_ACC4100.BigConfig_EngineKZ.ConfigList(5).IndataValue = 0
        Define_ACC4100.Config_string.传感器5字符串 = ""
        Assert.True(p.LoadFile(f))
        Assert.Equal(CUShort(77), Define_ACC4100.BigConfig_Timer.ConfigList(3).IndataValue)
        Assert.Equal("T5", Define_ACC4100.Config_string.传感器5字符串)
        ' ACC4100A's file has no RDPressCurve or EngineKZ group.
        Assert.Equal(If(model = "ACC4100A", CUShort(0), CUShort(55)), Define_ACC4100.BigConfig_EngineKZ.ConfigList(5).IndataValue)
        Assert.False(NewPlugin(other).LoadFile(f))
        File.Delete(f)
    End Sub

    <Fact>
    Public Sub AnACC4000FileOpensAsACC4100A()
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".hgm")
        Assert.True(NewPlugin("ACC4100A").SaveFile(f))
        File.WriteAllText(f, File.ReadAllText(f).Replace("<ConName>ACC4100A<", "<ConName>ACC4000<"))
        Dim p As Common = NewPlugin(Common.LoadConfigsName(f))
        Assert.IsType(Of ACC4100A.ACC4100A)(p)
        Assert.True(p.LoadFile(f))
        Assert.Equal("ACC4100A", Common.ModName)
        File.Delete(f)
    End Sub
End Class

''' <summary>The stand-in with the ACC4100 preset, COM open on the program's end.</summary>
Public Class ACC4100Device
    Implements IDisposable
    Private ReadOnly Procs As List(Of Process) = Connect("t4100", "ACC4100")

    Public Sub Dispose() Implements IDisposable.Dispose
        Disconnect(Procs)
    End Sub
End Class

<Collection("ACC4100")>
Public Class ACC4100DeviceTests
    Implements IClassFixture(Of ACC4100Device)

    Private Shared Function Connected(ByVal model As String) As Common
        Dim p As Common = NewPlugin(model)
        Define_ACC4100.WorkNum = 0
        Define_ACC4100.SoftPassword = 1234
        Cycle(p, 6)
        Return p
    End Function

    <Fact>
    Public Sub Connect_PollsTheModelAndTheMonitorValues()
        Dim p As Common = Connected("ACC4100")
        Assert.Equal("ACC4100", Common.MonitorName)
        Assert.Equal(80, CInt(Common.MonitorVersion))
        Assert.Equal(CUShort(1500), Define_ACC4100.RealTimeData(2))
        Assert.Equal(CUShort(1), Define_ACC4100.BitData(1))
        Assert.Equal(Common._AlarmType.警告报警, Common.AlarmType)
        Assert.Equal("中文", Define_ACC4100.ZK.StrWord)
    End Sub

    <Fact>
    Public Sub AnotherModelOnTheLine_IsNotPolledFurther()
        Dim p As Common = Connected("ACC4100B")
        Define_ACC4100.BitData(1) = 0
        Cycle(p, 3)
        Assert.Equal("ACC4100", Common.MonitorName)
        Assert.Equal(CUShort(0), Define_ACC4100.BitData(1))
    End Sub

    <Fact>
    Public Sub ReadConfiguration_ThenWriteConfiguration()
        Connected("ACC4100")
        Assert.True(Define_ACC4100.BigConfig_Timer.ReadConfig())
        Assert.Equal(CUShort(3), Define_ACC4100.BigConfig_Timer.ConfigList(1).IndataValue)
        Assert.True(Define_ACC4100.BigConfig_EngineKZ.ReadConfig())
        Define_ACC4100.BigConfig_Timer.ConfigList(1).IndataValue = 9
        Assert.True(Define_ACC4100.BigConfig_Timer.WriteConfig(0, 10))
        Define_ACC4100.BigConfig_Timer.ConfigList(1).IndataValue = 0
        Assert.True(Define_ACC4100.BigConfig_Timer.ReadConfig())
        Assert.Equal(CUShort(9), Define_ACC4100.BigConfig_Timer.ConfigList(1).IndataValue)
    End Sub

    <Fact>
    Public Sub OldFirmware_ReadsTheShortCompressorGroup()
        Connected("ACC4100")
        Define_ACC4100.BigConfig_Compressor.ConfigList(7).ModValue = 4321
        Define_ACC4100.RealTimeData(66) = 60
        Assert.True(Define_ACC4100.BigConfig_Compressor.ReadModValue())
        Assert.Equal(CUShort(4321), Define_ACC4100.BigConfig_Compressor.ConfigList(7).ModValue)
    End Sub

    <Fact>
    Public Sub RemoteControl_SetsItsCoil()
        Dim p As Common = Connected("ACC4100")
        Common.ComCmd.RemoteControl = 4
        Cycle(p, 16)
        Assert.Equal(0, CInt(Common.ComCmd.RemoteControl))
        Assert.True(Common_ACC4100.ReadWriteData(1, 1, 3, 1, 0))
        Assert.Equal(1, Define_ACC4100.RealTimeData(0) And 1)
    End Sub

    <Fact>
    Public Sub EventLog_ReadsThenClears()
        Connected("ACC4100")
        Assert.True(Common_ACC4100.ReadEventlog())
        Assert.Equal(3, Define_ACC4100.EventRecord.Length)
        Assert.Contains("2026-12-13", Define_ACC4100.EventRecord.Select(Function(r) r.EventDate))
        Assert.Contains("350", Define_ACC4100.EventRecord.Select(Function(r) r.EventValue))
        Assert.Equal(Common_ACC4100.ReadPWResult.密码正确, Common_ACC4100.ReadModulePassword())
        Assert.True(Common_ACC4100.ClearEvent())
        Assert.True(Common_ACC4100.ReadEventlog())
        Assert.Empty(Define_ACC4100.EventRecord)
    End Sub

    <Fact>
    Public Sub DateTimePage_WritesTheClock()
        Dim p As Common = Connected("ACC4100")
        Define_ACC4100.JZDataBuf = New Long() {27, 1, 2, 5, 3, 4, 5}
        Common.ComCmd.WriteJZData = Mod_Enum_ACC4100.JianKongAddr + 73
        Cycle(p, 2)
        Assert.Equal(0UI, Common.ComCmd.WriteJZData)
        Assert.True(Common_ACC4100.ReadWriteData(1, 3, Mod_Enum_ACC4100.JianKongAddr + 73, 7, 0))
        Assert.Equal(New UShort() {27, 1, 2, 5, 3, 4, 5}, Common.InData.Take(7).ToArray())
    End Sub

    <Fact>
    Public Sub AFailedRead_RestartsTheCycle()
        Dim p As Common = Connected("ACC4100")
        Common.COM.Close()
        Try
            Assert.False(Define_ACC4100.BigConfig_Timer.ReadConfig())
            Define_ACC4100.WorkNum = 1
            p.Main_Cycle()
            Assert.Equal(0, CInt(Define_ACC4100.WorkNum))
        Finally
            Common.COM.Open()
        End Try
    End Sub
End Class
