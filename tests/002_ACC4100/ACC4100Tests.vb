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

    <Fact>
    Public Sub ASignalTypeOutOfTheList_LeavesTheOtherDischargePressureSettingsAsStored()
        Dim p As Common = NewPlugin("ACC4100")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Dim s As BigConfig = Define_ACC4100.BigConfig_Sensor
        s.ConfigList(141).IndataValue = 99    ' the list has sixteen types
        s.ConfigList(140).IndataValue = 77
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("OutletPressSensor", True)(0)))
        Assert.Equal(77L, CType(Common.fr.Controls.Find("EditConfig_1", True)(0), EditConfig_).CValue)
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Timer", True)(0)))
        Common.fr.Close()
        Assert.Equal(CUShort(77), s.ConfigList(140).IndataValue)
        Assert.Equal(CUShort(99), s.ConfigList(141).IndataValue)
        s.ConfigList(141).IndataValue = 0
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

''' <summary>The sensor curve dialog (Frm_curve) as a sensor page's Curve button opens it, and the label text's register words.</summary>
<Collection("ACC4100")>
Public Class ACC4100CurveTests

    ''' <summary>Opens the page of node, clicks its Curve button, runs act in the dialog, then closes it; returns what act threw.</summary>
    Private Shared Function InCurveDialog(ByVal node As String, ByVal page As Action(Of Form), ByVal act As Action(Of Form)) As Exception
        Dim p As Common = NewPlugin("ACC4100")
        Dim tv As New TreeView
        p.LoadTree(tv)
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find(node, True)(0)))
        If page IsNot Nothing Then page(Common.fr)
        Dim err As Exception = Nothing
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                Dim f As Form = Application.OpenForms.OfType(Of Frm_curve)().FirstOrDefault()
                                If f Is Nothing Then Exit Sub
                                tm.Stop()
                                Try
                                    act(f)
                                Catch ex As Exception
                                    err = ex
                                End Try
                                f.Close()
                            End Sub
        tm.Start()
        CType(Common.fr.Controls.Find("Button1", True)(0), Button).PerformClick()
        Common.fr.Close()
        Return err
    End Function

    Private Shared Function Box(ByVal f As Form, ByVal name As String) As NumericUpDown
        Return CType(f.Controls.Find(name, True)(0), NumericUpDown)
    End Function

    <Fact>
    Public Sub PressureCurve_FewerPoints_ThenKPaToBar()
        Dim y(2) As Decimal
        Dim err As Exception = InCurveDialog("OutletPressSensor", Nothing,
            Sub(f)
                CType(f.Controls.Find("ComboBox1", True)(0), ComboBox).SelectedItem = "3"
                Box(f, "NumericUpDown11").Value = 700       ' the last visible point's Y
                For i As Integer = 0 To 2
                    y(i) = Box(f, "NumericUpDown" & (9 + i)).Value
                Next
                CType(f.Controls.Find("Button3", True)(0), Button).PerformClick()    ' kPa -> bar
                For i As Integer = 0 To 2
                    Assert.Equal(Math.Round(y(i) / 100, 2), Box(f, "NumericUpDown" & (9 + i)).Value)
                Next
            End Sub)
        Assert.Null(err)
        Assert.Empty(Shown)
        Assert.Equal(7D, y(2) / 100)
    End Sub

    <Fact>
    Public Sub TemperatureCurve_AtMinus50C_ShowsMinus58F()
        Dim err As Exception = InCurveDialog("Flexible Sensor 1",
            Sub(pg) CType(pg.Controls.Find("ComboBox1", True)(0), ComboBox).SelectedIndex = 1,    ' 1 Temperature
            Sub(f)
                Box(f, "NumericUpDown9").Value = -50
                CType(f.Controls.Find("Button3", True)(0), Button).PerformClick()    ' °C -> °F
                Assert.Equal(-58D, Box(f, "NumericUpDown9").Value)
                CType(f.Controls.Find("Button3", True)(0), Button).PerformClick()    ' °F -> °C
                Assert.Equal(-50D, Box(f, "NumericUpDown9").Value)
            End Sub)
        Assert.Null(err)
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Public Sub LabelText_OneChineseCharacterAndOneLetter_FillsAllTenWords()
        NewPlugin("ACC4100")
        Dim keep() As String = {Define_ACC4100.ZK.StrWord, Define_ACC4100.ZK.OtherStrWord, Define_ACC4100.ZK.LabelStrWord}
        Try
            Define_ACC4100.ZK.StrWord = "中文"
            Define_ACC4100.ZK.OtherStrWord = ""
            Define_ACC4100.ZK.LabelStrWord = ""
            For i As Integer = 0 To 9
                Define_ACC4100.BigConfig_Sensor.ConfigList(218 + i).IndataValue = &H4242US
            Next
            RWWords_ACC4100.string_Conversion_A("中A", Define_ACC4100.BigConfig_Sensor, 218)
            Dim words() As UShort = Define_ACC4100.BigConfig_Sensor.ConfigList.Skip(218).Take(10).Select(Function(c) c.IndataValue).ToArray()
            Assert.Equal(New UShort() {&HFA, &H2041, &H2020, &H2020, &H2020, &H2020, &H2020, &H2020, &H2020, &H2020}, words)
        Finally
            Define_ACC4100.ZK.StrWord = keep(0)
            Define_ACC4100.ZK.OtherStrWord = keep(1)
            Define_ACC4100.ZK.LabelStrWord = keep(2)
        End Try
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
    Public Sub EventLog_ReadsFiveWordsARecord_NotPastTheLog()
        Connected("ACC4100")
        Assert.True(Common_ACC4100.ReadWriteData(0, 6, 10000, 3, 0))   ' the preset's three records, also after a clear
        Assert.True(Common_ACC4100.ReadEventlog())
        Assert.Equal(3 * 5, Common.InData.Length)
        Assert.Equal("2026-12-14", Define_ACC4100.EventRecord(0).EventDate)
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
    Public Sub AFontFlashCommandWithNoReply_Fails()
        Connected("ACC4100")
        Assert.True(RWWords_ACC4100.ReadWriteZiKu(0, 9, &H803E000UL, 0, "0"))
        Assert.True(RWWords_ACC4100.ReadWriteZiKu(0, 10, &H8038000UL, 60, New String("4"c, 60)))   ' two serial frames
        Dim keep As String = Common.COM.PortName
        Dim quiet As List(Of Process) = Connect("t4100quiet", Nothing)   ' a line with no controller on it
        Try
            Assert.False(RWWords_ACC4100.ReadWriteZiKu(0, 9, &H803E000UL, 0, "0"))
        Finally
            Disconnect(quiet)
            Common.COM.PortName = keep
            Common.COM.Open()
        End Try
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
