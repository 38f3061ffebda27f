Imports System.IO
Imports NorleNix
Imports ACC7100

''' <summary>ACC7100 and ACC7100-4G (class ACC7100.ACC7100) as the main window joins them; the device tests use the stand-in's ACC7100-4G preset.</summary>
<Collection("ACC7100")>
Public Class ACC7100Tests

    <Fact>
    Public Sub EveryNodeOpensItsPage_InAllThreeLanguages_BothModels()
        For Each model As String In {"ACC7100", "ACC7100-4G"}
            OpenEveryPage(NewPlugin(model), Sub(tv)
                                                Dim names As List(Of String) = AllNodes(tv.Nodes).Select(Function(n) n.Name).ToList()
                                                Assert.Equal(model = "ACC7100-4G", names.Contains("Cloud") And names.Contains("SGE02-4G"))
                                                Assert.Contains("DataAdjust", names)
                                            End Sub)
        Next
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

    <Fact>
    Public Sub WithTheStandIn_4G_PollReadWriteRemoteEventLogClockAndBlackBox()
        Dim p As Common = NewPlugin("ACC7100-4G")
        Dim procs As List(Of Process) = Connect("t6", "ACC7100-4G")
        Try
            ' Connect polls: identity of the chosen model, status bits, monitor values.
            Define_ACC7100.WorkNum = 0
            Cycle(p, 60, Function() Common.MonitorName = "ACC7100-4G" AndAlso Define_ACC7100.RealTimeData(2) = 1500)
            Assert.Equal(70, CInt(Common.MonitorVersion))
            Assert.Equal(1500US, Define_ACC7100.RealTimeData(2))
            Assert.Equal(&H8612US, Define_ACC7100.RealTimeData(117))
            Assert.Equal(Common._AlarmType.警告报警, Common.AlarmType)

            ' Read configuration fills the groups from the device (Timer 4 = 9 in the preset).
            Common.ComCmd.RConfig = True
            Cycle(p, 60, Function() Not Common.ComCmd.RConfig)
            Assert.Equal(9US, Define_ACC7100.BigConfig_Timer.ConfigList(4).IndataValue)
            Assert.Equal(1234US, Define_ACC7100.BigConfig_Module.ConfigList(10).IndataValue)

            ' Write configuration writes the changed word (the module's own password, no dialog).
            Define_ACC7100.SoftPassword = 1234
            Define_ACC7100.BigConfig_Timer.ConfigList(4).IndataValue = 42
            Common.ComCmd.WConfig = True
            Cycle(p, 60, Function() Not Common.ComCmd.WConfig)
            Assert.True(Common_ACC7100.ReadWriteData(1, 3, Mod_Enum_ACC7100.Addr_Config_Timer + 4, 1))
            Assert.Equal(42US, Define_ACC7100.InData(0))

            ' Remote control: start (code 1) sets coil 0 through FC5.
            Define_ACC7100.RemoteContorlFlag = 1
            Common.ComCmd.RemoteControl = 1
            Cycle(p, 60, Function() Common.ComCmd.RemoteControl = 0)
            Assert.True((Ask(6, 1, 1, 0, 0, 0, 1)(3) And 1) = 1) ' coil 0 read past the plug-in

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
            Cycle(p, 60, Function() Common.ComCmd.WriteJZData = 0)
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

            ' Passwords: the module's own (1234) passes after reading it.
            Assert.Equal(Common_ACC7100.ReadPWResult.密码正确, Common_ACC7100.ReadModulePassword())
            Assert.Equal(1234US, Define_ACC7100.ContrPassword)
        Finally
            Define_ACC7100.SoftPassword = 0
            Disconnect(procs)
        End Try
    End Sub

    <Fact>
    Public Sub AnotherModelIsNotPolled_AndAFailedReadSetsComDataErr()
        Dim p As Common = NewPlugin("ACC7100")
        Dim procs As List(Of Process) = Connect("t6w", "ACC7100-4G")
        Try
            Define_ACC7100.WorkNum = 0
            Define_ACC7100.RealTimeData(2) = 0
            Cycle(p, 60, Function() Common.MonitorName = "ACC7100-4G")
            Cycle(p, 5)
            Assert.Equal("ACC7100-4G", Common.MonitorName)
            Assert.Equal(0US, Define_ACC7100.RealTimeData(2))
        Finally
            Disconnect(procs)
        End Try
        procs = Connect("t6x", Nothing)
        Try
            Assert.False(Common_ACC7100.ReadWriteData(1, 3, Mod_Enum_ACC7100.JianKongAddr + 65, 2))
            Assert.True(Common.ComData_Err)
            Define_ACC7100.SoftPassword = 318 ' no value passes without reading the module
            Assert.Equal(Common_ACC7100.ReadPWResult.通讯失败, Common_ACC7100.ReadModulePassword())
        Finally
            Define_ACC7100.SoftPassword = 0
            Disconnect(procs)
        End Try
    End Sub
    <Fact>
    Public Sub OpenAFileWithoutOneLabel_TheLaterLabelsComeFromThatFile()
        Dim p As Common = NewPlugin("ACC7100")
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".hgm")
        Define_ACC7100.Config_string.传感器6字符串 = "Tank"
        Define_ACC7100.Config_string.开关量输入口1显示字符串 = "Door"
        Define_ACC7100.Config_string.维护10标签 = "Belt"
        Assert.True(p.SaveFile(f))
        Dim x As New Xml.XmlDocument
        x.Load(f)
        Dim n As Xml.XmlNode = x.SelectSingleNode("//Sensor1Str")
        n.ParentNode.RemoveChild(n)
        x.Save(f)
        Define_ACC7100.Config_string.传感器6字符串 = "Old"
        Define_ACC7100.Config_string.开关量输入口1显示字符串 = "Old"
        Define_ACC7100.Config_string.维护10标签 = "Old"
        Assert.True(p.LoadFile(f))
        Assert.Equal("Door", Define_ACC7100.Config_string.开关量输入口1显示字符串)
        Assert.Equal("Belt", Define_ACC7100.Config_string.维护10标签)
        File.Delete(f)
    End Sub

    <Fact>
    Public Sub OldFontScheme_ALabelTableCharacterInAMenuString_GetsTheCodeTheDecoderReadsBack()
        NewPlugin("ACC7100")
        Define_ACC7100.RealTimeData(66) = 51
        Define_ACC7100.ZK.StrWord = "甲乙"
        Define_ACC7100.ZK.OtherStrWord = "丙"
        Define_ACC7100.ZK.OtherStrAsc = ""
        Define_ACC7100.ZK.LabelStrWord = "丁戊"
        Define_ACC7100.ZK.MenuString = ""
        RWWords_ACC7100.WriteZiKu("戊")
        Dim code As String = Define_ACC7100.ZK.MenuString.Substring(0, 4)
        Assert.Equal("FA04", code) ' StrWord (2) + OtherStrWord (1) + 2nd of LabelStrWord
        Dim w As Integer = Convert.ToInt32(code, 16)
        Define_ACC7100.BigConfig_Sensor.ConfigList(34).IndataValue = CUShort((w And &HFF) * 256 + (w >> 8))
        For i As Integer = 1 To 9
            Define_ACC7100.BigConfig_Sensor.ConfigList(34 + i).IndataValue = &H2020US
        Next
        Assert.Equal("戊", RWWords_ACC7100.string_Conversion_B(Define_ACC7100.BigConfig_Sensor, 34, True))
    End Sub

    <Fact>
    Public Sub EngineSpeedPage_AfterARead_ShowsRpmOfTheNewRatedSpeed()
        Dim p As Common = NewPlugin("ACC7100")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Define_ACC7100.BigConfig_Engine.ConfigList(4).IndataValue = 1500
        Define_ACC7100.BigConfig_Engine.ConfigList(8).IndataValue = 1100
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("EngineSpend", True)(0)))
        Dim page As Form = Common.fr
        Dim over As EditConfig_ = CType(page.Controls.Find("EditConfig_1", True)(0), EditConfig_)
        Assert.Equal("110.0%(1650r/min)", over.CView)
        ' Device > Read configuration brings rated speed 1800 and the same overspeed setting.
        Define_ACC7100.BigConfig_Engine.ConfigList(4).IndataValue = 1800
        page.Enabled = False
        Define_ACC7100.ReadValueFlag = True
        page.Enabled = True
        Define_ACC7100.ReadValueFlag = False
        Assert.Equal("110.0%(1980r/min)", over.CView)
        page.Close()
    End Sub
End Class
