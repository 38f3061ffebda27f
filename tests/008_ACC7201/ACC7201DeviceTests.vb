Imports NorleNix
Imports ACC7201

''' <summary>The stand-in with the ACC7201 preset, COM open on the program's end; the tests talk to it through the plug-in as the main window does.</summary>
Public Class ACC7201Device
    Implements IDisposable
    Private ReadOnly Procs As List(Of Process) = Connect("t7201", "ACC7201")

    Public Sub Dispose() Implements IDisposable.Dispose
        Disconnect(Procs)
    End Sub
End Class

<CollectionDefinition("ACC7201")>
Public Class ACC7201Collection
    Implements ICollectionFixture(Of ACC7201Device)
End Class

<Collection("ACC7201")>
Public Class ACC7201DeviceTests
    Private ReadOnly P As Common

    Public Sub New(ByVal dev As ACC7201Device)
        P = NewPlugin("ACC7201")
        Define_ACC7200.SoftPassword = 2460
        Define_ACC7200.WorkNum = 0
        Common.ComCmd = New Common.Cmd
        ' Identify the device: cycle until the poll has read the model.
        Cycle(P, 400, Function() Common.MonitorName = "ACC7201" AndAlso Define_ACC7200.WorkNum >= 3)
    End Sub

    Private Function ReadReg(ByVal addr As UShort) As UShort
        Assert.True(Common_ACC7200.ReadWriteData(1, 3, addr, 1))
        Return Define_ACC7200.InData(0)
    End Function

    <Fact>
    Public Sub Connect_PollsTheModelVersionAndLiveValues()
        Assert.Equal("ACC7201", Common.MonitorName)
        Assert.Equal(CUShort(31), Common.MonitorVersion)
        Assert.Equal(CUShort(1500), Define_ACC7200.RealTimeData(Mod_Enum_ACC7200.RealTimeData.转速))
        Assert.Equal(CUShort(2052), Define_ACC7200.BitData(0))
    End Sub

    <Fact>
    Public Sub ReadConfiguration_ThenWriteConfiguration()
        Common.ComCmd.RConfig = True
        Cycle(P, 400, Function() Not Common.ComCmd.RConfig)
        Assert.Equal(CUShort(3), Define_ACC7200.BigConfig_Module.ConfigList(6).IndataValue)
        Define_ACC7200.BigConfig_Timer.ConfigList(4).IndataValue = 33
        Common.ComCmd.WConfig = True
        Cycle(P, 400, Function() Not Common.ComCmd.WConfig)
        Assert.Equal(CUShort(33), ReadReg(Mod_Enum_ACC7200.Addr_Config_Timer + 4))
    End Sub

    <Fact>
    Public Sub EventLog_ReadsAndClears_FaultLogClearLeavesItAlone()
        Define_ACC7200.WorkNum = 6
        Common.ComCmd.ReadEventLog = True
        Cycle(P, 400, Function() Not Common.ComCmd.ReadEventLog)
        Assert.Equal(2, Define_ACC7200.EventRecord.Length)
        Define_ACC7200.ErrorRead = True
        Common.ComCmd.ClrEventLog = True
        Cycle(P, 400, Function() Not Common.ComCmd.ClrEventLog)
        Assert.Equal(CUShort(0), ReadReg(40000))
        Assert.Equal(CUShort(2), ReadReg(10000))
        Common.ComCmd.ClrEventLog = True
        Cycle(P, 400, Function() Not Common.ComCmd.ClrEventLog)
        Assert.Equal(CUShort(0), ReadReg(10000))
    End Sub

    <Fact>
    Public Sub BlackBox_ReadsTheEventAndItsSamples_ThenClears()
        Common.ComCmd.ReadMoreEventLog_Big = True
        Cycle(P, 400, Function() Not Common.ComCmd.ReadMoreEventLog_Big)
        Assert.Equal(1, Mod_MoreEvent.MoreEventRecord_Big.Length)
        Mod_MoreEvent.MoreEventRecord_SmallAddr = Mod_MoreEvent.MoreEventRecord_Big(0).MoreEvent_SmallAddr
        Common.ComCmd.ReadMoreEventLog_Small = True
        Cycle(P, 400, Function() Not Common.ComCmd.ReadMoreEventLog_Small)
        Assert.Equal("1500", Mod_MoreEvent.MoreEventRecord_Small(0).转速)
        Common.ComCmd.ClrMoreEventLog = True
        Cycle(P, 400, Function() Not Common.ComCmd.ClrMoreEventLog)
        Assert.Equal(CUShort(0), ReadReg(30000))
    End Sub

    <Fact>
    Public Sub RemoteControl_SetsTheCoil_AndTheClockIsWritten()
        Define_ACC7200.RemoteContorlFlag = 1
        Common.ComCmd.RemoteControl = 22
        Cycle(P, 400, Function() Common.ComCmd.RemoteControl = 0)
        Assert.Equal(CUShort(&HFF00), Define_ACC7200.InData(0)) ' the device's echo: coil 21 on
        Define_ACC7200.JZDataBuf = New Long() {27}
        Common.ComCmd.WriteJZData = Mod_Enum_ACC7200.JianKongAddr + 73
        Cycle(P, 400, Function() Common.ComCmd.WriteJZData = 0)
        Assert.Equal(CUShort(27), ReadReg(Mod_Enum_ACC7200.JianKongAddr + 73))
    End Sub

    <Fact>
    Public Sub LanguagePack_IsWrittenToTheDevice()
        Mod_WriteFont.ZiKu_StrList.Clear()
        Mod_WriteFont.ZiKu_StrList.AddRange({"Manual Start", "Manual Stop"})
        Common.ComCmd.WriteLangString = True
        Cycle(P, 400, Function() Not Common.ComCmd.WriteLangString)
        ' Flash at &H8160000 holds the two pointers (past the table: +8, +21), then the strings, each ending in 0.
        Dim r() As Byte = Ask(42, 1, 11, 8, &H16, 0, 0, 33)
        Assert.Equal(New Byte() {8, 0, &H16, 8, 21, 0, &H16, 8}, r.Skip(7).Take(8).ToArray())
        Assert.Equal("Manual Start" & vbNullChar & "Manual Stop" & vbNullChar, Text.Encoding.ASCII.GetString(r, 15, 25))
    End Sub

    <Fact>
    Public Sub ReadingTheUnicodeTablesTwice_GivesTheSameCodeStrings()
        ' Counts 2, 1, 1 at 20000; the normal table at 25000, the new one at 20004, the ZiKu one at 22000.
        Dim regs() As UShort = {20000, 2, 20001, 1, 20002, 1, 25000, &H4E2D, 25001, &H6587, 20004, &H6EE4, 22000, &H82AF}
        For i As Integer = 0 To regs.Length - 1 Step 2
            Assert.True(Common_ACC7200.ReadWriteData(1, 6, regs(i), regs(i + 1)))
        Next
        Try
            Assert.True(Mod_WriteFont.ReadAllUnicode())
            Assert.True(Mod_WriteFont.ReadAllUnicode())
            Assert.Equal("4E2D6587", Define_ACC7200.StrWordUcode)
            Assert.Equal("6EE482AF", Define_ACC7200.OtherStrWordUcode)
        Finally
            For a As UShort = 20000 To 20002
                Common_ACC7200.ReadWriteData(1, 6, a, 0)
            Next
        End Try
    End Sub

    <Theory>
    <InlineData("ACC7201", 17201)>
    <InlineData("ACC7201-ZB-ZJ", 17202)>
    Public Sub TheLabelClearCommand_IsDoneOnce(ByVal model As String, ByVal code As UShort)
        Assert.True(Common_ACC7200.ReadWriteData(1, 6, Mod_Enum_ACC7200.JianKongAddr + 65, code))
        Try
            Dim p As Common = NewPlugin(model)
            Define_ACC7200.WorkNum = 0
            Cycle(p, 400, Function() Common.MonitorName = model AndAlso Define_ACC7200.WorkNum >= 3)
            Common.ComCmd.ClearLabelStrWord = True
            Cycle(p, 40, Function() Not Common.ComCmd.ClearLabelStrWord)
            Assert.False(Common.ComCmd.ClearLabelStrWord)
        Finally
            Common_ACC7200.ReadWriteData(1, 6, Mod_Enum_ACC7200.JianKongAddr + 65, 17201)
        End Try
    End Sub

    <Fact>
    Public Sub AnotherModelOnTheLine_IsNotPolled()
        Assert.True(Common_ACC7200.ReadWriteData(1, 6, Mod_Enum_ACC7200.JianKongAddr + 65, 17202))
        Try
            Common.MonitorName = ""
            Define_ACC7200.WorkNum = 0
            Cycle(P, 400, Function() Define_ACC7200.WorkNum > 2)
            Assert.Equal("ACC7201-ZB-ZJ", Common.MonitorName)
            Assert.True(Define_ACC7200.WorkNum <= 2)
        Finally
            Common_ACC7200.ReadWriteData(1, 6, Mod_Enum_ACC7200.JianKongAddr + 65, 17201)
        End Try
    End Sub

    <Fact>
    Public Sub FaultLog_ShowsEveryRecordInItsGrid()
        Assert.True(Common_ACC7200.ReadWriteData(1, 6, 40000, 1))
        Common.Frm_MDI.Show()
        Dim tv As New TreeView
        P.LoadTree(tv)
        P.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Error Log", True)(0)))
        Define_ACC7200.ErrorRead = True
        Define_ACC7200.WorkNum = 6
        Common.ComCmd.ReadEventLog = True
        Cycle(P, 400, Function() Not Common.ComCmd.ReadEventLog)
        Dim g As DataGridView = Common.fr.Controls.Find("DataGridView1", True)(0)
        Assert.Equal(1, g.Rows.Count)
        Assert.Equal("1450r/min", g(5, 0).Value)
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub BlackBox_WithMoreThanSixEvents_ReadsEveryRecord()
        Assert.True(Common_ACC7200.ReadWriteData(1, 6, 30000, 7))
        Try
            Common.ComCmd.ReadMoreEventLog_Big = True
            Cycle(P, 400, Function() Not Common.ComCmd.ReadMoreEventLog_Big)
            Assert.Equal(7, Mod_MoreEvent.MoreEventRecord_Big.Length)
            Assert.All(Mod_MoreEvent.MoreEventRecord_Big, Sub(r) Assert.NotNull(r.EventDate))
        Finally
            Common_ACC7200.ReadWriteData(1, 6, 30000, 1)
        End Try
    End Sub
End Class

''' <summary>Pages and dialogs of ACC7201 and ACC7201-ZB-ZJ that need no device.</summary>
<Collection("ACC7201")>
Public Class ACC7201PageTests

    <Fact>
    Public Sub CurveDialog_WithFewerPoints_EditingTheLastYKeepsItAndPadsTheRest()
        Dim p As Common = NewPlugin("ACC7201")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Define_ACC7200.BigConfig_Sensor.ConfigList(2).IndataValue = 1
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("TemperatureSensor", True)(0)))
        Dim err As Exception = Nothing
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                Dim f As Frm_curve = Application.OpenForms.OfType(Of Frm_curve)().FirstOrDefault()
                                If f Is Nothing Then Exit Sub
                                tm.Stop()
                                Try
                                    Dim cb As ComboBox = f.Controls.Find("ComboBox1", True)(0)
                                    cb.Text = "2"
                                    cb.Text = "3"
                                    CType(f.Controls.Find("NumericUpDown11", True)(0), NumericUpDown).Value = 77
                                Catch ex As Exception
                                    err = ex
                                End Try
                                CType(f.Controls.Find("Button1", True)(0), Button).PerformClick()
                            End Sub
        tm.Start()
        Common.fr.Controls(0).Controls.OfType(Of Button)().Last().PerformClick()
        Common.fr.Close()
        Assert.Null(err)
        Assert.Equal(CUShort(77), Define_ACC7200.BigConfig_Sensor.ConfigList(33).IndataValue)
    End Sub

    <Theory>
    <InlineData("ACC7201")>
    <InlineData("ACC7201-ZB-ZJ")>
    Public Sub EngineStatus_InvalidFuelLevel_ShowsTheInvalidMarker(ByVal model As String)
        Dim p As Common = NewPlugin(model)
        Dim tv As New TreeView
        p.LoadTree(tv)
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Engine Status", True)(0)))
        Common.Com_Err = False
        Common.ComData_Err = False
        Define_ACC7200.RealTimeData(Mod_Enum_ACC7200.RealTimeData.油位) = &H7FFE
        Common.fr.GetType().GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Common.fr, {Nothing, EventArgs.Empty})
        Dim lbl As Label = Common.fr.Controls.Find("LblV_61", True)(0)
        Common.fr.Close()
        Assert.StartsWith("####%", lbl.Text)
    End Sub
End Class
