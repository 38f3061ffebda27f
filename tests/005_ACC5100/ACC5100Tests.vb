Imports System.IO
Imports NorleNix
Imports ACC5100

''' <summary>ACC5100 (class ACC5100.ACC5100) as the main window joins it; the device tests use the stand-in's ACC5100 preset.</summary>
<Collection("ACC5100")>
Public Class ACC5100Tests

    <Fact>
    Public Sub EveryNodeOpensItsPage_InAllThreeLanguages()
        OpenEveryPage(NewPlugin("ACC5100"), open:=Function(n, i, k) n.Name <> "Yun") ' lock password dialog first
    End Sub

    <Fact>
    Public Sub AnEditSurvivesLeavingThePageAndComingBack()
        Dim p As Common = NewPlugin("ACC5100")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Dim timer As TreeNode = tv.Nodes.Find("Timer", True)(0)
        p.TreeViewEvents(New TreeViewEventArgs(timer))
        Common.fr.Controls(0).Controls.OfType(Of EditConfig_)().First().CValue = 33
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Module", True)(0)))
        Assert.Equal(CUShort(33), Define_ACC5100.BigConfig_Timer.ConfigList(0).IndataValue)
        p.TreeViewEvents(New TreeViewEventArgs(timer))
        Assert.Equal(33L, Common.fr.Controls(0).Controls.OfType(Of EditConfig_)().First().CValue)
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub SaveAs_ThenOpen_GivesTheSameValues_ExportWritesCsv_AndAnotherModelsFileIsRefused()
        Dim p As Common = NewPlugin("ACC5100")
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".hgm")
        Define_ACC5100.BigConfig_Timer.ConfigList(3).IndataValue = 77
        Define_ACC5100.BigConfig_Sensor.ConfigList(548).IndataValue = 2
        Define_ACC5100.Config_string.控制器描述 = "North 2"
        Assert.True(p.SaveFile(f))
        Assert.Equal("ACC5100", Common.LoadConfigsName(f))
        Define_ACC5100.BigConfig_Timer.ConfigList(3).IndataValue = 1
        Define_ACC5100.BigConfig_Sensor.ConfigList(548).IndataValue = 0
        Define_ACC5100.Config_string.控制器描述 = ""
        Assert.True(p.LoadFile(f))
        Assert.Equal(CUShort(77), Define_ACC5100.BigConfig_Timer.ConfigList(3).IndataValue)
        Assert.Equal(CUShort(2), Define_ACC5100.BigConfig_Sensor.ConfigList(548).IndataValue)
        Assert.Equal("North 2", Define_ACC5100.Config_string.控制器描述)

        Dim csv As String = Path.ChangeExtension(f, ".csv")
        Assert.True(p.ExportFile(csv))
        Assert.Contains("Timer0004,定时3,77", File.ReadAllText(csv))

        File.WriteAllText(f, File.ReadAllText(f).Replace("<ConName>ACC5100</ConName>", "<ConName>ACC7100</ConName>"))
        Assert.False(p.LoadFile(f))
        File.Delete(f)
        File.Delete(csv)
    End Sub

    <Fact>
    Public Sub ACancelledWrite_ClearsTheCancelFlag_AndSensorTexts9And10_AreEncodedForTheWrite()
        NewPlugin("ACC5100")
        ' Cancel seen at a changed entry: this write stops, the next one starts uncancelled.
        Dim c As Config = Define_ACC5100.BigConfig_Timer.ConfigList(0)
        c.IndataValue = CUShort(c.ModValue + 1)
        Common.CancelFlag = True
        Try
            Assert.False(Define_ACC5100.BigConfig_Timer.WriteConfig(0, 10))
            Assert.False(Common.CancelFlag)
        Finally
            Common.CancelFlag = False
            c.IndataValue = c.ModValue
        End Try

        ' The texts of programmable sensors 5 and 6 (Sensor 474 and 528) go into their registers.
        Define_ACC5100.Config_string.传感器9字符串 = "Pump5"
        Define_ACC5100.Config_string.传感器10字符串 = "Fan6"
        RWWords_ACC5100.Set_Config_string_Position()
        Define_ACC5100.Config_string.传感器9字符串 = ""
        Define_ACC5100.Config_string.传感器10字符串 = ""
        RWWords_ACC5100.Get_Config_string()
        Assert.Equal("Pump5", Define_ACC5100.Config_string.传感器9字符串)
        Assert.Equal("Fan6", Define_ACC5100.Config_string.传感器10字符串)
    End Sub

    ' ---- with the device stand-in ----

    <Fact>
    Public Sub WithTheStandIn_PollReadConfigWriteConfigRemoteControlEventLogAndPasswords()
        Dim p As Common = NewPlugin("ACC5100")
        Dim procs As List(Of Process) = Connect("t5", "ACC5100")
        Try
            ' Connect polls: identity, the version of this poll (24, not the previous one), status and monitor values.
            Common.MonitorVersion = 0
            Define_ACC5100.RealTimeData(66) = 0
            Cycle(p, 40, Function() Common.MonitorName = "ACC5100" AndAlso Define_ACC5100.RealTimeData(2) = 1500)
            Assert.Equal("ACC5100", Common.MonitorName)
            Assert.Equal(1500US, Define_ACC5100.RealTimeData(2))
            Assert.Equal(24, CInt(Common.MonitorVersion))
            Assert.Equal(528US, Define_ACC5100.BitData(0))
            Assert.Equal(Common._AlarmType.警告报警, Common.AlarmType)

            ' Read configuration of a block, change a value, write it, read it back from the device.
            Assert.True(Define_ACC5100.BigConfig_Timer.ReadConfig())
            Assert.Equal(5US, Define_ACC5100.BigConfig_Timer.ConfigList(0).IndataValue)
            Define_ACC5100.BigConfig_Timer.ConfigList(1).IndataValue = 9
            Assert.True(Define_ACC5100.BigConfig_Timer.ReadModValue())
            Assert.True(Define_ACC5100.BigConfig_Timer.WriteConfig(0, 10))
            Assert.True(Common_ACC5100.ReadWriteData(1, 3, Mod_Enum_ACC5100.Addr_Config_Timer + 1, 1))
            Assert.Equal(9US, Define_ACC5100.InData(0))

            ' Remote control: start (code 1) sets coil 0.
            Define_ACC5100.RemoteContorlFlag = 1
            Common.ComCmd.RemoteControl = 1
            Cycle(p, 40, Function() Common.ComCmd.RemoteControl = 0)
            Assert.Equal(0, CInt(Common.ComCmd.RemoteControl))
            Assert.True(Common_ACC5100.ReadWriteData(1, 1, 0, 8)) ' coil bytes land in RealTimeData
            Assert.Equal(1, CInt(Define_ACC5100.RealTimeData(0)) And 1)

            ' Event log: two records in the preset, cleared, then none.
            Assert.True(Common_ACC5100.ReadEventlog())
            Assert.Equal(2, Define_ACC5100.EventRecord.Length)
            Assert.True(Common_ACC5100.ClearEvent())
            Assert.True(Common_ACC5100.ReadEventlog())
            Assert.Empty(Define_ACC5100.EventRecord)

            ' Passwords: the module's own password (1234 in the preset) passes after reading it.
            Define_ACC5100.SoftPassword = 1234
            Assert.Equal(Common_ACC5100.ReadPWResult.密码正确, Common_ACC5100.ReadModulePassword())
            Assert.Equal(1234US, Define_ACC5100.ContrPassword)

            ' A controller of another model is not taken for an ACC5100.
            Assert.True(Common_ACC5100.ReadWriteData(0, 6, Mod_Enum_ACC5100.JianKongAddr + 65, 11700))
            Cycle(p, 40, Function() Common.MonitorName = "ACC1700")
            Assert.Equal("ACC1700", Common.MonitorName)
            Assert.True(Common_ACC5100.ReadWriteData(0, 6, Mod_Enum_ACC5100.JianKongAddr + 65, 15100))
        Finally
            Define_ACC5100.SoftPassword = 0
            Disconnect(procs)
        End Try
    End Sub

    <Fact>
    Public Sub ReadingTheUnicodeTablesTwice_GivesTheSameCodeStrings()
        NewPlugin("ACC5100")
        Dim procs As List(Of Process) = Connect("t5u", "ACC5100")
        Try
            ' Counts 1, 1, 1 at 30000; the normal table at 35000, the new one at 30004, the ZiKu one at 32000.
            Dim regs() As UShort = {30000, 1, 30001, 1, 30002, 1, 35000, &H4E2D, 30004, &H6EE4, 32000, &H82AF}
            For i As Integer = 0 To regs.Length - 1 Step 2
                Assert.True(Common_ACC5100.ReadWriteData(0, 6, regs(i), regs(i + 1)))
            Next
            Assert.True(Mod_WriteFont.ReadAllUnicode())
            Assert.True(Mod_WriteFont.ReadAllUnicode())
            Assert.Equal("4E2D", Define_ACC5100.StrWordUcode)
            Assert.Equal("6EE482AF", Define_ACC5100.OtherStrWordUcode)
        Finally
            Disconnect(procs)
        End Try
    End Sub

    <Fact>
    Public Sub ADtcShutdownEvent_ShowsTheSpnOfBothRegisters()
        Dim p As Common = NewPlugin("ACC5100")
        Dim procs As List(Of Process) = Connect("t5d", "ACC5100")
        Try
            ' One record: shutdown item 11 (DTC), SPN 520192 = &H7F000 (register 5 low word, 6 high word), FMI 31.
            Dim regs() As UShort = {1, 1, (1 << 8) Or 11, 6668, 3593, 7695, 0, &HF000US, 7, 31}
            For i As Integer = 0 To regs.Length - 1
                Assert.True(Common_ACC5100.ReadWriteData(0, 6, CUShort(10000 + i), regs(i)))
            Next
            Assert.True(Common_ACC5100.ReadEventlog())
            Assert.Equal(1, Define_ACC5100.EventRecord.Length)
            Assert.Equal("SPN:520192 FMI:31", Define_ACC5100.EventRecord(0).EventValue)
        Finally
            Disconnect(procs)
        End Try
    End Sub

    <Fact>
    Public Sub AFailedRead_SetsCom_Err_AndTheResetStateClearsIt()
        Dim p As Common = NewPlugin("ACC5100")
        Dim procs As List(Of Process) = Connect("t5x", Nothing)
        Try
            Assert.False(Common_ACC5100.ReadWriteData(1, 3, Mod_Enum_ACC5100.JianKongAddr + 65, 2))
            Assert.True(Common.Com_Err)
            Define_ACC5100.SoftPassword = 318 ' no value passes without reading the module
            Assert.Equal(Common_ACC5100.ReadPWResult.通讯失败, Common_ACC5100.ReadModulePassword())
            Define_ACC5100.WorkNum = 0
            p.Main_Cycle()
            Assert.False(Common.Com_Err)
        Finally
            Define_ACC5100.SoftPassword = 0
            Disconnect(procs)
        End Try
    End Sub

    <Fact>
    Public Sub ACorrelatedSensorOutOfTheList_KeepsTheEditsOfTheDischargePressurePage()
        Dim p As Common = NewPlugin("ACC5100")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Define_ACC5100.BigConfig_Sensor.ConfigList(558).IndataValue = 99
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("DischargePressure", True)(0)))
        CType(Common.fr.Controls.Find("EditConfig_11", True)(0), EditConfig_).CValue = 880
        Common.fr.Close()
        Dim kept() As UShort = {Define_ACC5100.BigConfig_Compressor.ConfigList(11).IndataValue, Define_ACC5100.BigConfig_Sensor.ConfigList(558).IndataValue}
        Define_ACC5100.BigConfig_Sensor.ConfigList(558).IndataValue = 0
        Assert.Equal(New UShort() {880, 99}, kept)
    End Sub
End Class
