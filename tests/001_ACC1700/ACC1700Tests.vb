Imports System.IO
Imports NorleNix
Imports ACC1700

''' <summary>ACC1700 (class ACC1700.ACC1700) as the main window joins it; the device tests use the stand-in's ACC1700 preset.</summary>
<Collection("ACC1700")>
Public Class ACC1700Tests

    Private Shared Function FirstEdit(ByVal c As Control) As EditConfig_
        For Each ch As Control In c.Controls
            If TypeOf ch Is EditConfig_ Then Return CType(ch, EditConfig_)
            Dim e As EditConfig_ = FirstEdit(ch)
            If e IsNot Nothing Then Return e
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub EveryNodeOpensItsPage_InAllThreeLanguages()
        OpenEveryPage(NewPlugin("ACC1700"), Sub(tv) Assert.Single(tv.Nodes.Find("DataAdjust", True)))
    End Sub

    <Fact>
    Public Sub AnEditSurvivesLeavingThePageAndComingBack()
        Dim p As Common = NewPlugin("ACC1700")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Dim timer As TreeNode = tv.Nodes.Find("Timer", True)(0)
        p.TreeViewEvents(New TreeViewEventArgs(timer))
        FirstEdit(Common.fr).CValue = 33
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Module", True)(0)))
        Assert.Equal(CUShort(33), Define_ACC1700.BigConfig_Timer.ConfigList(0).IndataValue)
        p.TreeViewEvents(New TreeViewEventArgs(timer))
        Assert.Equal(33L, FirstEdit(Common.fr).CValue)
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub ASignalSourceOutOfTheList_LeavesTheOtherDischargePressureSettingsAsStored()
        Dim p As Common = NewPlugin("ACC1700")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Dim s As BigConfig = Define_ACC1700.BigConfig_Sensor
        s.ConfigList(335).IndataValue = 9     ' the list has six sources
        s.ConfigList(341).IndataValue = 77
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("OutletPressSensor", True)(0)))
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Timer", True)(0)))
        Common.fr.Close()
        Assert.Equal(CUShort(77), s.ConfigList(341).IndataValue)
        Assert.Equal(CUShort(9), s.ConfigList(335).IndataValue)
        s.ConfigList(335).IndataValue = 0
    End Sub

    <Fact>
    Public Sub SaveAs_ThenOpen_GivesTheSameValues_AndAnotherModelsFileIsRefused()
        Dim p As Common = NewPlugin("ACC1700")
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".hgm")
        Define_ACC1700.BigConfig_Timer.ConfigList(3).IndataValue = 7
        Define_ACC1700.BigConfig_Sensor.ConfigList(334).IndataValue = 250
        Define_ACC1700.Config_string.维护9标签 = "Belt"
        Assert.True(p.SaveFile(f))
        Assert.False(p.SaveFile(Path.ChangeExtension(f, ".txt")))
        Assert.Equal("ACC1700", Common.LoadConfigsName(f))
        Define_ACC1700.BigConfig_Timer.ConfigList(3).IndataValue = 1
        Define_ACC1700.BigConfig_Sensor.ConfigList(334).IndataValue = 1000
        Define_ACC1700.Config_string.维护9标签 = ""
        Assert.True(p.LoadFile(f))
        Assert.Equal(CUShort(7), Define_ACC1700.BigConfig_Timer.ConfigList(3).IndataValue)
        Assert.Equal(CUShort(250), Define_ACC1700.BigConfig_Sensor.ConfigList(334).IndataValue)
        Assert.Equal("Belt", Define_ACC1700.Config_string.维护9标签)

        File.WriteAllText(f, File.ReadAllText(f).Replace("<ConName>ACC1700</ConName>", "<ConName>ACC5100</ConName>"))
        Assert.False(p.LoadFile(f))
        File.Delete(f)
    End Sub

    <Fact>
    Public Sub ALabelWithALetterFromF0ToF9_ReadsBackAsWritten()
        NewPlugin("ACC1700")
        Dim keepFont As String = NewReadWriteFont.AddFontStr, keepUcode As String = NewReadWriteFont.AddFontUcode
        Try
            RWWords_ACC1700.WriteZiKu("Señal", True)
            RWWords_ACC1700.string_Conversion_A("Señal", Define_ACC1700.BigConfig_Maintain, 170)
            Assert.Equal("Señal", RWWords_ACC1700.string_Conversion_B(Define_ACC1700.BigConfig_Maintain, 170, True))
        Finally
            NewReadWriteFont.AddFontStr = keepFont : NewReadWriteFont.AddFontUcode = keepUcode
        End Try
    End Sub

    <Fact>
    Public Sub MonitorPage_ShowsTheFaultCodeWithoutUnit_ThirtyTwoShutdowns_AndTheMaintenance8Label()
        Dim p As Common = NewPlugin("ACC1700")
        Dim tv As New TreeView
        p.LoadTree(tv)
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Monitor", True)(0)))
        Dim m As BigConfig = Define_ACC1700.BigConfig_Maintain
        Try
            Common.ComData_Err = False : Common.Com_Err = False
            Define_ACC1700.BigConfig_Engine.ConfigList(0).ModValue = 1
            Define_ACC1700.RealTimeData(45) = 123
            Define_ACC1700.BitData(1) = &HFFFF : Define_ACC1700.BitData(2) = &HFFFF
            RWWords_ACC1700.string_Conversion_A("Belt", m, 150)
            For i As Integer = 150 To 159
                m.ConfigList(i).ModValue = m.ConfigList(i).IndataValue
            Next
            m.ConfigList(140).ModValue = 1
            Common.fr.GetType().GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Common.fr, {Nothing, EventArgs.Empty})
            Assert.Equal("123", Common.fr.Controls.Find("LblV_314", True)(0).Text)
            Assert.Equal(32, CType(Common.fr.Controls.Find("ListBox1", True)(0), ListBox).Items.Count)
            Assert.Equal("Belt", Common.fr.Controls.Find("LblC_1208", True)(0).Text)
        Finally
            Define_ACC1700.BitData(1) = 0 : Define_ACC1700.BitData(2) = 0
            Define_ACC1700.BigConfig_Engine.ConfigList(0).ModValue = 0
            m.ConfigList(140).ModValue = 0
            Common.fr.Close()
        End Try
    End Sub

    ' ---- with the device stand-in ----

    <Fact>
    Public Sub WithTheStandIn_PollReadWriteRemoteControlEventLogClockPasswordsAndWrongModel()
        Dim p As Common = NewPlugin("ACC1700")
        Dim procs As List(Of Process) = Connect("t1", "ACC1700")
        Try
            ' Connect polls: identity, version, status words and monitor values of the preset.
            Define_ACC1700.WorkNum = 0
            Define_ACC1700.RealTimeData(2) = 0
            Cycle(p, 40, Function() Common.MonitorName = "ACC1700" AndAlso Define_ACC1700.RealTimeData(2) = 1500)
            Assert.Equal("ACC1700", Common.MonitorName)
            Assert.Equal(30, CInt(Common.MonitorVersion))
            Assert.Equal(514US, Define_ACC1700.BitData(0))
            Assert.Equal(Common._AlarmType.停机报警, Common.AlarmType)

            ' Read configuration of a group, change a value, write it, read it back from the device.
            Assert.True(Define_ACC1700.BigConfig_Timer.ReadConfig())
            Assert.Equal(3US, Define_ACC1700.BigConfig_Timer.ConfigList(3).IndataValue)
            Define_ACC1700.BigConfig_Timer.ConfigList(1).IndataValue = 9
            Assert.True(Define_ACC1700.BigConfig_Timer.ReadModValue())
            Assert.True(Define_ACC1700.BigConfig_Timer.WriteConfig(0, 10))
            Assert.True(Common_ACC1700.ReadWriteData(0, 3, Mod_Enum_ACC1700.Addr_Config_Timer + 1, 1))
            Assert.Equal(9US, Define_ACC1700.InData(0))

            ' Passwords are written only on request: a changed module password stays in the device.
            Assert.True(Define_ACC1700.BigConfig_Module.ReadConfig())
            Define_ACC1700.BigConfig_Module.ConfigList(3).IndataValue = 4321
            Assert.True(Define_ACC1700.BigConfig_Module.WriteConfig(0, 10))
            Assert.True(Common_ACC1700.ReadWriteData(0, 3, Mod_Enum_ACC1700.Addr_Config_Module + 3, 1))
            Assert.Equal(1234US, Define_ACC1700.InData(0))

            ' Remote control: output 1 on (code 21) sets coil 20.
            Define_ACC1700.RemoteContorlFlag = 1
            Common.ComCmd.RemoteControl = 21
            Cycle(p, 40, Function() Common.ComCmd.RemoteControl = 0)
            Assert.Equal(0, CInt(Common.ComCmd.RemoteControl))
            Assert.True(Common_ACC1700.ReadWriteData(0, 1, 16, 8)) ' coil bytes land in RealTimeData
            Assert.Equal(16, CInt(Define_ACC1700.RealTimeData(0)) And 16)

            ' Event log: three 5-word records in the preset, cleared, then none.
            Assert.True(Common_ACC1700.ReadEventlog())
            Assert.Equal(3, Define_ACC1700.EventRecord.Length)
            Assert.Equal("300", Define_ACC1700.EventRecord(1).EventValue)
            Assert.True(Common_ACC1700.ClearEvent())
            Assert.True(Common_ACC1700.ReadEventlog())
            Assert.Empty(Define_ACC1700.EventRecord)

            ' The module password (1234 in the preset) passes without the dialog once it is known.
            Define_ACC1700.SoftPassword = 1234
            Assert.Equal(Common_ACC1700.ReadPWResult.密码正确, Common_ACC1700.ReadModulePassword())

            ' Date/time write (Case 9): seven words from JianKongAddr + 73.
            ReDim Define_ACC1700.JZDataBuf(6)
            Dim t() As Long = {27, 3, 4, 5, 6, 7, 8}
            Array.Copy(t, Define_ACC1700.JZDataBuf, 7)
            Common.ComCmd.WriteJZData = Mod_Enum_ACC1700.JianKongAddr + 73
            Cycle(p, 40, Function() Common.ComCmd.WriteJZData = 0)
            Assert.True(Common_ACC1700.ReadWriteData(0, 3, Mod_Enum_ACC1700.JianKongAddr + 73, 7))
            Assert.Equal(New UShort() {27, 3, 4, 5, 6, 7, 8}, Define_ACC1700.InData.Take(7).ToArray())

            ' A controller of another model is not taken for an ACC1700.
            Assert.True(Common_ACC1700.ReadWriteData(0, 6, Mod_Enum_ACC1700.JianKongAddr + 65, 15100))
            Cycle(p, 40, Function() Common.MonitorName = "ACC5100")
            Assert.Equal("ACC5100", Common.MonitorName)
            Assert.Equal(1, CInt(Define_ACC1700.WorkNum))
            Assert.True(Common_ACC1700.ReadWriteData(0, 6, Mod_Enum_ACC1700.JianKongAddr + 65, 11700))
        Finally
            Define_ACC1700.SoftPassword = 0
            Disconnect(procs)
        End Try
    End Sub

    <Fact>
    Public Sub AFailedRead_SetsComData_Err_AndThePasswordCheckReportsTheFailure()
        NewPlugin("ACC1700")
        Dim procs As List(Of Process) = Connect("t1x", Nothing)
        Try
            Assert.False(Common_ACC1700.ReadWriteData(0, 3, Mod_Enum_ACC1700.JianKongAddr + 65, 2))
            Assert.True(Common.ComData_Err)
            Assert.Equal(Common_ACC1700.ReadPWResult.通讯失败, Common_ACC1700.ReadModulePassword())
        Finally
            Disconnect(procs)
        End Try
    End Sub
End Class
