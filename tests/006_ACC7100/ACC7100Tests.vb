Imports System.IO
Imports System.Threading
Imports NorleNix
Imports ACC7100

''' <summary>
''' ACC7100 and ACC7100-4G (class ACC7100.ACC7100) as the main window joins them. Needs the
''' ProjectReference to 006_ACC7100/src/ACC7100.vbproj (and 010_NorleNix). The device tests start
''' socat and the device stand-in (stubs/Controller with the ACC7100 / ACC7100-4G preset) and need
''' LD_PRELOAD=stubs/serial/libptyserial.so in the test process, as the main window does.
''' </summary>
<Collection("ACC7100")>
Public Class ACC7100Tests

    ''' <summary>Texts of the message boxes the closer answered since NewPlugin.</summary>
    Private Shared ReadOnly Shown As New List(Of String)
    Private Shared WithEvents Closer As System.Windows.Forms.Timer

    ''' <summary>Answers message boxes with OK while the test thread waits in one, as a user would.</summary>
    Private Shared Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Shown.Add(f.Text)
                f.DialogResult = DialogResult.OK
                f.Close()
            End If
        Next
    End Sub

    Private Shared Function NewPlugin(ByVal model As String) As Common
        If Closer Is Nothing Then
            Closer = New System.Windows.Forms.Timer With {.Interval = 200}
            Closer.Start()
        End If
        Shown.Clear()
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then Common.Frm_MDI = New Form With {.IsMdiContainer = True}
        Common.Frm_MDI.Show()
        Common.frmMain = Common.Frm_MDI
        Common.TopLable = New Label
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New Button
        Common.fr = New Form
        Common.ModName = model
        Return New ACC7100.ACC7100(model)
    End Function

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As List(Of TreeNode)
        Dim l As New List(Of TreeNode)
        For Each n As TreeNode In nodes
            l.Add(n)
            l.AddRange(AllNodes(n.Nodes))
        Next
        Return l
    End Function

    <Fact>
    Public Sub EveryNodeOpensItsPage_InAllThreeLanguages_BothModels()
        Dim keep As Common._Language = Common.Language
        Try
            For Each model As String In {"ACC7100", "ACC7100-4G"}
                Dim p As Common = NewPlugin(model)
                For Each lan As Common._Language In {Common._Language.简体中文, Common._Language.繁体中文, Common._Language.英文}
                    Common.Language = lan
                    Dim tv As New TreeView
                    p.LoadTree(tv)
                    Dim names As List(Of String) = AllNodes(tv.Nodes).Select(Function(n) n.Name).ToList()
                    Assert.Equal(model = "ACC7100-4G", names.Contains("Cloud") And names.Contains("SGE02-4G"))
                    Assert.Contains("DataAdjust", names)
                    For Each n As TreeNode In AllNodes(tv.Nodes)
                        p.TreeViewEvents(New TreeViewEventArgs(n))
                        Application.DoEvents() ' lets the page paint; without a message loop Mono's queue fills up
                        Assert.True(Common.fr.Visible, n.Name)
                        Assert.Equal(n.Text, Common.TopLable.Text)
                    Next
                    Common.fr.Close()
                Next
            Next
        Finally
            Common.Language = keep
        End Try
    End Sub

    <Fact>
    Public Sub AnEditSurvivesLeavingThePageAndComingBack()
        Dim p As Common = NewPlugin("ACC7100")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Dim flex As TreeNode = tv.Nodes.Find("Flexible Sensor 2", True)(0)
        p.TreeViewEvents(New TreeViewEventArgs(flex))
        Dim page As Form = Common.fr
        CType(page.Controls.Find("EditConfig_5", True)(0), EditConfig_).CValue = 77
        page.Controls.Find("TextBox1", True)(0).Text = "Tank Temp"
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Timer", True)(0)))
        Assert.Equal(77US, Define_ACC7100.BigConfig_Sensor.ConfigList(228 + 44 + 7).IndataValue)
        p.TreeViewEvents(New TreeViewEventArgs(flex))
        Assert.Equal(77L, CType(Common.fr.Controls.Find("EditConfig_5", True)(0), EditConfig_).CValue)
        Assert.Equal("Tank Temp", Common.fr.Controls.Find("TextBox1", True)(0).Text)
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub SaveAs_ThenOpen_GivesTheSameValues_AndAnotherModelsFileIsRefused()
        Dim p As Common = NewPlugin("ACC7100-4G")
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".hgm")
        Define_ACC7100.BigConfig_Timer.ConfigList(4).IndataValue = 17
        Define_ACC7100.BigConfig_Cloud.ConfigList(58).IndataValue = 3
        Assert.True(p.SaveFile(f))
        Assert.Equal("ACC7100-4G", Common.LoadConfigsName(f))
        Define_ACC7100.BigConfig_Timer.ConfigList(4).IndataValue = 8
        Define_ACC7100.BigConfig_Cloud.ConfigList(58).IndataValue = 0
        Common.ModName = "ACC7100"
        Assert.True(p.LoadFile(f))
        Assert.Equal("ACC7100-4G", Common.ModName)
        Assert.Equal(17US, Define_ACC7100.BigConfig_Timer.ConfigList(4).IndataValue)
        Assert.Equal(3US, Define_ACC7100.BigConfig_Cloud.ConfigList(58).IndataValue)
        File.WriteAllText(f, File.ReadAllText(f).Replace("<ConName>ACC7100-4G</ConName>", "<ConName>ACC5100</ConName>"))
        Assert.False(p.LoadFile(f))
        File.Delete(f)
    End Sub

    <Fact>
    Public Sub TheVersionGate_TakesAVersionWithABuildHash_AndRefusesANewerController()
        NewPlugin("ACC7100")
        Define_ACC7100.RealTimeData(66) = 51
        Assert.False(WorkMain_ACC7100.PD_ZK_NewMethod())
        Assert.True(WorkMain_ACC7100.PD_ACC_Ver())
        Define_ACC7100.RealTimeData(66) = 70
        Define_ACC7100.RealTimeData(25) = 0
        Define_ACC7100.RealTimeData(26) = 0
        Assert.True(WorkMain_ACC7100.PD_ACC_Ver())
        Define_ACC7100.RealTimeData(25) = &HFF00
        Assert.False(WorkMain_ACC7100.PD_ACC_Ver())
        Assert.Single(Shown)
        Define_ACC7100.RealTimeData(25) = 0
    End Sub

    ' ---- with the device stand-in ----

    Private Shared Function RepoRoot() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        While d IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(d, "stubs"))
            d = Path.GetDirectoryName(d)
        End While
        Return d
    End Function

    ''' <summary>Starts a pty pair (and the stand-in with the preset on its far end when given), opens COM on the near end.</summary>
    Private Shared Function Connect(ByVal name As String, ByVal preset As String) As List(Of Process)
        Dim procs As New List(Of Process)
        Dim near As String = "/tmp/ttyACC_" & name, far As String = "/tmp/ttyDEV_" & name
        File.Delete(near)
        File.Delete(far)
        procs.Add(Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & near & " pty,raw,echo=0,link=" & far) With {.UseShellExecute = False}))
        For i As Integer = 1 To 50
            If File.Exists(near) AndAlso File.Exists(far) Then Exit For
            Thread.Sleep(100)
        Next
        If preset IsNot Nothing Then
            Dim psi As New ProcessStartInfo("mono", "bin/Debug/Controller.exe " & far & " " & preset & ".txt") With {
                .WorkingDirectory = Path.Combine(RepoRoot(), "stubs", "Controller"), .UseShellExecute = False}
            psi.EnvironmentVariables("LD_PRELOAD") = Path.Combine(RepoRoot(), "stubs", "serial", "libptyserial.so")
            procs.Add(Process.Start(psi))
            Thread.Sleep(2500)
        End If
        If Common.COM.IsOpen Then Common.COM.Close()
        Common.COM.PortName = near
        Common.COM.BaudRate = 9600
        Common.COM.Open()
        Common.USB_Com = False
        Common.ComStyle = Common._ComType.COM
        Common.ModAddr = 1
        Common.Com_Err = False
        Return procs
    End Function

    Private Shared Sub Disconnect(ByVal procs As List(Of Process))
        If Common.COM.IsOpen Then Common.COM.Close()
        For Each pr As Process In procs
            If Not pr.HasExited Then pr.Kill()
        Next
    End Sub

    ''' <summary>Runs the state machine as the main window's timer does, until done() or 60 steps.</summary>
    Private Shared Sub Cycle(ByVal p As Common, ByVal done As Func(Of Boolean))
        For i As Integer = 1 To 60
            p.Main_Cycle()
            If done() Then Exit Sub
        Next
    End Sub

    <Fact>
    Public Sub WithTheStandIn_4G_PollReadWriteRemoteEventLogClockAndBlackBox()
        Dim p As Common = NewPlugin("ACC7100-4G")
        Dim procs As List(Of Process) = Connect("t6", "ACC7100-4G")
        Try
            ' Connect polls: identity of the chosen model, status bits, monitor values.
            Define_ACC7100.WorkNum = 0
            Cycle(p, Function() Common.MonitorName = "ACC7100-4G" AndAlso Define_ACC7100.RealTimeData(2) = 1500)
            Assert.Equal(70, CInt(Common.MonitorVersion))
            Assert.Equal(1500US, Define_ACC7100.RealTimeData(2))
            Assert.Equal(&H8612US, Define_ACC7100.RealTimeData(117))
            Assert.Equal(Common._AlarmType.警告报警, Common.AlarmType)

            ' Read configuration fills the groups from the device (Timer 4 = 9 in the preset).
            Common.ComCmd.RConfig = True
            Cycle(p, Function() Not Common.ComCmd.RConfig)
            Assert.Equal(9US, Define_ACC7100.BigConfig_Timer.ConfigList(4).IndataValue)
            Assert.Equal(1234US, Define_ACC7100.BigConfig_Module.ConfigList(10).IndataValue)

            ' Write configuration writes the changed word (318 is the master password, no dialog).
            Define_ACC7100.SoftPassword = 318
            Define_ACC7100.BigConfig_Timer.ConfigList(4).IndataValue = 42
            Common.ComCmd.WConfig = True
            Cycle(p, Function() Not Common.ComCmd.WConfig)
            Assert.True(Common_ACC7100.ReadWriteData(1, 3, Mod_Enum_ACC7100.Addr_Config_Timer + 4, 1))
            Assert.Equal(42US, Define_ACC7100.InData(0))

            ' Remote control: start (code 1) sets coil 0 through FC5.
            Define_ACC7100.RemoteContorlFlag = 1
            Common.ComCmd.RemoteControl = 1
            Cycle(p, Function() Common.ComCmd.RemoteControl = 0)
            Assert.True(CoilIsOn(0))

            ' Event log: the two preset records, then cleared.
            Assert.True(Common_ACC7100.ReadEventlog())
            Assert.Equal(2, Define_ACC7100.EventRecord.Length)
            Assert.Equal("1850", Define_ACC7100.EventRecord(0).Event报警值)
            Assert.True(Common_ACC7100.ClearEvent())
            Assert.True(Common_ACC7100.ReadEventlog())
            Assert.Empty(Define_ACC7100.EventRecord)

            ' Date/time page: the clock words go to JianKongAddr+73.. through case 9.
            Define_ACC7100.JZDataBuf = New Long() {25, 6, 30, 1, 8, 9, 10}
            Common.ComCmd.WriteJZData = Mod_Enum_ACC7100.JianKongAddr + 73
            Cycle(p, Function() Common.ComCmd.WriteJZData = 0)
            Assert.True(Common_ACC7100.ReadWriteData(1, 3, Mod_Enum_ACC7100.JianKongAddr + 73, 7))
            Assert.Equal(New UShort() {25, 6, 30, 1, 8, 9, 10}, Define_ACC7100.InData.Take(7).ToArray())

            ' Black box: 7 records (the progress bar stays within 100), 60 samples of one, cleared.
            Assert.True(Mod_MoreEvent.ReadMoreEventlog_Big())
            Assert.Equal(7, Mod_MoreEvent.MoreEventRecord_Big.Length)
            Assert.True(Mod_MoreEvent.ReadMoreEventlog_Small(30002))
            Assert.Equal("1500", Mod_MoreEvent.MoreEventRecord_Small(0).转速)
            Assert.True(Mod_MoreEvent.ClearMoreEvent())
            Assert.True(Mod_MoreEvent.ReadMoreEventlog_Big())
            Assert.Empty(Mod_MoreEvent.MoreEventRecord_Big)

            ' Passwords: 318 passes without the bus, the module's own (1234) after reading it.
            Assert.Equal(Common_ACC7100.ReadPWResult.密码正确, Common_ACC7100.ReadModulePassword())
            Define_ACC7100.SoftPassword = 1234
            Assert.Equal(Common_ACC7100.ReadPWResult.密码正确, Common_ACC7100.ReadModulePassword())
            Assert.Equal(1234US, Define_ACC7100.ContrPassword)
        Finally
            Define_ACC7100.SoftPassword = 0
            Disconnect(procs)
        End Try
    End Sub

    Private Shared Function CoilIsOn(ByVal coil As Integer) As Boolean
        Dim req() As Byte = {1, 1, 0, CByte(coil), 0, 1, 0, 0}
        Common.CRCH = &HFF : Common.CRCL = &HFF
        For i As Integer = 0 To 5
            Common.Calc_CRC(req(i))
        Next
        req(6) = Common.CRCL : req(7) = Common.CRCH
        Common.COM.DiscardInBuffer()
        Common.COM.Write(req, 0, 8)
        Dim rsp(5) As Byte
        Dim t As DateTime = Now
        While Common.COM.BytesToRead < 6 And (Now - t).TotalSeconds < 2
            Thread.Sleep(20)
        End While
        Common.COM.Read(rsp, 0, 6)
        Return (rsp(3) And 1) = 1
    End Function

    <Fact>
    Public Sub AnotherModelIsNotPolled_AndAFailedReadSetsComDataErr()
        Dim p As Common = NewPlugin("ACC7100")
        Dim procs As List(Of Process) = Connect("t6w", "ACC7100-4G")
        Try
            Define_ACC7100.WorkNum = 0
            Define_ACC7100.RealTimeData(2) = 0
            Cycle(p, Function() Common.MonitorName = "ACC7100-4G")
            For i As Integer = 1 To 5
                p.Main_Cycle()
            Next
            Assert.Equal("ACC7100-4G", Common.MonitorName)
            Assert.Equal(0US, Define_ACC7100.RealTimeData(2))
        Finally
            Disconnect(procs)
        End Try
        procs = Connect("t6x", Nothing)
        Try
            Assert.False(Common_ACC7100.ReadWriteData(1, 3, Mod_Enum_ACC7100.JianKongAddr + 65, 2))
            Assert.True(Common.ComData_Err)
            Assert.Equal(Common_ACC7100.ReadPWResult.通讯失败, Common_ACC7100.ReadModulePassword())
        Finally
            Disconnect(procs)
        End Try
    End Sub
End Class
