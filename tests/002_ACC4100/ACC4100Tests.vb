Imports System.IO
Imports NorleNix
Imports ACC4100

''' <summary>
''' ACC4100 (class ACC4100.ACC4100), ACC4100A (ACC4100A.ACC4100A, also for ACC4000 files) and ACC4100B
''' (ACC4100B.ACC4100B) as the main window joins them. Needs ProjectReferences to
''' 002_ACC4100/src/ACC4100.vbproj, 003_ACC4100A/src/ACC4100A.vbproj, 004_ACC4100B/src/ACC4100B.vbproj
''' and 011_Main/src/Main.vbproj. The device tests start socat and the device stand-in
''' (stubs/Controller with the ACC4100 preset) and need LD_PRELOAD=stubs/serial/libptyserial.so in the
''' test process, as the main window does.
''' </summary>
<Collection("ACC4100")>
Public Class ACC4100Tests

    Friend Shared Function NewPlugin(ByVal model As String) As Common
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then Common.Frm_MDI = New Form With {.IsMdiContainer = True, .Size = New Size(1280, 900)}
        Common.Frm_MDI.Show()
        Common.frmMain = Common.Frm_MDI
        Common.TopLable = New Label
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New Button
        Common.fr = New Form
        Return Main.Frm_MDI.CreatePlugin(model)
    End Function

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As List(Of TreeNode)
        Dim l As New List(Of TreeNode)
        For Each n As TreeNode In nodes
            l.Add(n)
            l.AddRange(AllNodes(n.Nodes))
        Next
        Return l
    End Function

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
        Dim keep As Common._Language = Common.Language
        Try
            Dim k As Integer = 0
            For Each lan As Common._Language In {Common._Language.简体中文, Common._Language.繁体中文, Common._Language.英文}
                Common.Language = lan
                Dim tv As New TreeView
                p.LoadTree(tv)
                Assert.NotEmpty(tv.Nodes.Find("DataAdjust", True))
                Dim nodes As List(Of TreeNode) = AllNodes(tv.Nodes)
                For i As Integer = 0 To nodes.Count - 1
                    If model <> "ACC4100" AndAlso i Mod 3 <> k Then Continue For
                    p.TreeViewEvents(New TreeViewEventArgs(nodes(i)))
                    Assert.True(Common.fr.Visible, nodes(i).Name)
                    Assert.Equal(nodes(i).Text, Common.TopLable.Text)
                Next
                Common.fr.Close()
                k += 1
            Next
        Finally
            Common.Language = keep
        End Try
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

''' <summary>socat pair plus the device stand-in with the ACC4100 preset; COM opened on the program's end.</summary>
Public Class ACC4100Device
    Implements IDisposable
    Private ReadOnly Procs As New List(Of Process)

    Private Shared Function Root(<Runtime.CompilerServices.CallerFilePath> Optional ByVal here As String = "") As String
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(here), "..", ".."))
    End Function

    Public Sub New()
        Dim root As String = ACC4100Device.Root()
        Dim id As Integer = Process.GetCurrentProcess().Id
        Dim a As String = "/tmp/ttyACC_t4100_" & id, d As String = "/tmp/ttyDEV_t4100_" & id
        Procs.Add(Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & a & " pty,raw,echo=0,link=" & d) With {.UseShellExecute = False}))
        For i As Integer = 1 To 50
            If File.Exists(a) AndAlso File.Exists(d) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim psi As New ProcessStartInfo("mono", root & "/stubs/Controller/bin/Debug/Controller.exe " & d & " " & root & "/stubs/Controller/ACC4100.txt") With {.UseShellExecute = False}
        psi.EnvironmentVariables("LD_PRELOAD") = root & "/stubs/serial/libptyserial.so"
        Procs.Add(Process.Start(psi))
        Threading.Thread.Sleep(2000)
        If Common.COM.IsOpen Then Common.COM.Close()
        Common.COM.PortName = a
        Common.COM.BaudRate = 9600
        Common.COM.Open()
        Common.USB_Com = False
        Common.ComStyle = Common._ComType.COM
        Common.ModAddr = 1
        Common.Com_Err = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Common.COM.IsOpen Then Common.COM.Close()
        For Each p As Process In Procs
            If Not p.HasExited Then p.Kill()
        Next
    End Sub
End Class

<Collection("ACC4100")>
Public Class ACC4100DeviceTests
    Implements IClassFixture(Of ACC4100Device)

    Private Shared Sub RunCycles(ByVal p As Common, ByVal n As Integer)
        For i As Integer = 1 To n
            p.Main_Cycle()
        Next
    End Sub

    Private Shared Function Connected(ByVal model As String) As Common
        Dim p As Common = ACC4100Tests.NewPlugin(model)
        Define_ACC4100.WorkNum = 0
        Define_ACC4100.SoftPassword = 1234
        RunCycles(p, 6)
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
        RunCycles(p, 3)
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
        RunCycles(p, 16)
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
        RunCycles(p, 2)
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
