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

    <Fact>
    Public Sub AWriteCancelledOnce_DoesNotStopTheNextWrite()
        NewPlugin("ACC7201")
        Common.Com_Err = False
        Dim c As ACC7201.Config = Define_ACC7200.BigConfig_Timer.ConfigList(0)
        c.IndataValue = CUShort(c.ModValue + 1)
        Common.CancelFlag = True
        Assert.False(Define_ACC7200.BigConfig_Timer.WriteConfig(58, 1))
        Assert.True(Define_ACC7200.BigConfig_Timer.WriteConfig(58, 1))
        Assert.True(Common_ACC7200.ReadWriteData(1, 3, c.Address, 1))
        Assert.Equal(c.IndataValue, Define_ACC7200.InData(0))
    End Sub

    <Fact>
    Public Sub OptionalConfigPage_OfADisabledSet_ShowsItsFieldsDisabled()
        Dim p As Common = NewPlugin("ACC7201")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Define_ACC7200.BigConfig_Optional.ConfigList(8).IndataValue = 0 ' set 2 off
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Alt2", True)(0)))
        Assert.False(Common.fr.Controls.Find("Panel2", True)(0).Enabled)
        Common.fr.Close()
    End Sub

    ''' <summary>The AIN8-2 curve dialog of sensor 2, a pressure sensor: its second point dragged below the chart stops at 0, and decimal bar values stay inside the left axis.</summary>
    <Fact>
    Public Sub AIN8_2CurveDialog_DragBelowZero_AndDecimalBarValues()
        Dim p As Common = NewPlugin("ACC7201")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Define_ACC7200.BigConfig_AIN8_2.ConfigList(2 + 44 + 1).IndataValue = 2 ' pressure sensor
        Define_ACC7200.BigConfig_AIN8_2.ConfigList(2 + 44 + 2).IndataValue = 0
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("AIN8_2_2", True)(0)))
        Dim err As Exception = Nothing, dragged As Decimal = -1, top As Double = 0
        OnDialog(Of Frm_AIN8_2curve)(
            Sub(f)
                Try
                    Dim ch As Control = f.Controls.Find("AxTChart1", True)(0)
                    Dim chart As Object = ch
                    Dim mouse = Sub(name As String, x As Integer, y As Integer) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ch, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
                    Dim px As Integer = -1, py As Integer = -1
                    For x As Integer = 0 To ch.Width - 1
                        For y As Integer = 0 To ch.Height - 1
                            If chart.Series(0).Clicked(x, y) = 1 Then px = x : py = y : Exit For
                        Next
                        If px >= 0 Then Exit For
                    Next
                    mouse("OnMouseDown", px, py)
                    mouse("OnMouseMove", px, ch.Height - 1)
                    mouse("OnMouseUp", px, ch.Height - 1)
                    dragged = CType(f.Controls.Find("NumericUpDown10", True)(0), NumericUpDown).Value
                    CType(f.Controls.Find("Button3", True)(0), Button).PerformClick() ' kPa -> bar
                    For i As Integer = 9 To 16
                        CType(f.Controls.Find("NumericUpDown" & i, True)(0), NumericUpDown).Value = 1.2D
                    Next
                    top = chart.Axis.Left.Maximum
                Catch ex As Exception
                    err = ex
                End Try
                f.Close()
            End Sub)
        Common.fr.Controls(0).Controls.OfType(Of Button)().Last().PerformClick()
        Common.fr.Close()
        Assert.Null(err)
        Assert.Equal(0D, dragged)
        Assert.True(top >= 1.2, "left axis maximum " & top)
    End Sub

    ''' <summary>-0.5 degrees (just west of the meridian / south of the equator) keeps its sign when the minutes are edited on the Cloud and SGE02-4G pages.</summary>
    <Fact>
    Public Sub CoordinateBetweenMinusOneAndZero_KeepsItsSign_AfterAMinutesEdit()
        NewPlugin("ACC7201")
        Dim cl = Define_ACC7200.BigConfig_Cloud.ConfigList, gs = Define_ACC7200.BigConfig_GSM.ConfigList
        cl(60).IndataValue = &HFFF8US : cl(59).IndataValue = &H5EE0US ' -500000 millionths
        gs(132).IndataValue = &HFFF8US : gs(131).IndataValue = &H5EE0US
        For Each f As Form In {New Frm_Cloud, New Frm_GSM}
            f.Show()
            CType(f.Controls.Find(If(TypeOf f Is Frm_Cloud, "NumericUpDown2", "NumericUpDown5"), True)(0), NumericUpDown).Value = 15
            f.Close()
        Next
        Assert.Equal("-250000", SharedFun.CU16toInt32(cl(60).IndataValue, cl(59).IndataValue))
        Assert.Equal("-250000", SharedFun.CU16toInt32(gs(132).IndataValue, gs(131).IndataValue))
    End Sub

    <Theory>
    <InlineData("ACC7201")>
    <InlineData("ACC7201-ZB-ZJ")>
    Public Sub MonitorPage_EngineGroupShowsAgain_AfterACommunicationError(ByVal model As String)
        Dim p As Common = NewPlugin(model)
        Dim tv As New TreeView
        p.LoadTree(tv)
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Engine Status", True)(0)))
        Dim keep As UShort = Define_ACC7200.BigConfig_Engine.ConfigList(0).ModValue
        Define_ACC7200.BigConfig_Engine.ConfigList(0).ModValue = 1
        Common.ComData_Err = False
        For Each err As Boolean In {True, False}
            Common.Com_Err = err
            Common.fr.GetType().GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Common.fr, {Nothing, EventArgs.Empty})
        Next
        Dim shown As Boolean = Common.fr.Controls.Find("GroupBox3", True)(0).Visible
        Define_ACC7200.BigConfig_Engine.ConfigList(0).ModValue = keep
        Common.fr.Close()
        Assert.True(shown)
    End Sub

    ''' <summary>The language page, with the default texts next to the program as the build puts them next to Main.exe.</summary>
    Private Shared Function LanguagePage() As Frm_WriteLanguage
        NewPlugin("ACC7201")
        Dim dir As String = Path.Combine(Application.StartupPath, "ACC7200")
        Directory.CreateDirectory(dir)
        For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ACC7200"))
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)), True)
        Next
        Dim page As New Frm_WriteLanguage
        page.Show()
        Return page
    End Function

    ''' <summary>Writes the lines to a new .lang file and opens it with the page's Language files button, through the open dialog.</summary>
    Private Shared Function OpenLanguageFile(ByVal page As Frm_WriteLanguage, ByVal ParamArray lines() As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".lang")
        IO.File.WriteAllLines(file, lines, Text.Encoding.Unicode)
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                Dim d As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "DialogForm")
                                If d Is Nothing Then Exit Sub
                                tm.Stop()
                                d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                            End Sub
        tm.Start()
        page.ToolStripButton1.PerformClick()
        Return file
    End Function

    <Fact>
    Public Sub LanguagePage_SavingAFileShorterThanTheDefaults_WritesEveryRow()
        Dim page As Frm_WriteLanguage = LanguagePage()
        Dim f As String = OpenLanguageFile(page, "Go")
        page.ToolStripButton2.PerformClick()
        page.Close()
        Dim lines() As String = File.ReadAllLines(f, Text.Encoding.Unicode)
        File.Delete(f)
        Assert.Empty(Shown)
        Assert.Equal(555, lines.Length) ' the default texts' rows
        Assert.Equal("Go", lines(0))
    End Sub

    <Fact>
    Public Sub LanguagePage_ASecondShorterFile_KeepsNoTextOfTheFirst()
        Dim page As Frm_WriteLanguage = LanguagePage()
        File.Delete(OpenLanguageFile(page, "Start", "Stop"))
        File.Delete(OpenLanguageFile(page, "Go"))
        Dim second As Object = page.DataGridView1(2, 1).Value
        page.Close()
        Assert.Null(second)
    End Sub

    ''' <summary>Frm_ReadLog's curve slots (ACC7201 My.Settings Series0..2).</summary>
    Private Shared Function CurveSlots() As Configuration.ApplicationSettingsBase
        Return GetType(Frm_ReadLog).Assembly.GetType("ACC7201.My.MySettings").GetProperty("Default").GetValue(Nothing)
    End Function

    ''' <summary>Black Box page: 60 samples with Temp. at temp; curve slots set to slots; Curve clicked; act runs on the curve dialog and its chart.</summary>
    Private Shared Sub OnCurveDialog(ByVal slots() As Integer, ByVal temp As String, ByVal act As Action(Of Form, Object))
        For i As Integer = 0 To 2
            CurveSlots()("Series" & i) = slots(i)
        Next
        Dim p As Common = NewPlugin("ACC7201")
        Dim tv As New TreeView
        p.LoadTree(tv)
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Black Box", True)(0)))
        ReDim Mod_MoreEvent.MoreEventRecord_Small(59)
        For i As Integer = 0 To 59
            Mod_MoreEvent.MoreEventRecord_Small(i).水温 = temp
        Next
        CType(Common.fr, Frm_DataAnalysis).ReadLog_Small()
        OnDialog(Of Frm_ReadLog)(Sub(f)
                                     act(f, f.Controls.Find("AxTChart1", True)(0))
                                     f.Close()
                                 End Sub)
        CType(Common.fr.Controls.Find("Button3", True)(0), Button).PerformClick()
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub CurveDialog_WithOnlyTheFirstSlotSaved_DrawsThatCurveOnce()
        Dim second As Boolean = True
        OnCurveDialog({0, -1, -1}, "80", Sub(f, chart) second = chart.Series(1).Active)
        Assert.False(second)
        Assert.Equal(-1, CurveSlots()("Series1"))
    End Sub

    <Fact>
    Public Sub CurveDialog_NegativeTemp_StaysInsideTheLeftAxis()
        Dim bottom As Double = 0
        OnCurveDialog({1, 2, 3}, "-100", Sub(f, chart) bottom = chart.Axis.Left.Minimum)
        Assert.True(bottom <= -100, "left axis minimum " & bottom)
    End Sub

    <Fact>
    Public Sub CurveDialog_SavedSlotBeyondTheList_ChecksWhatTheSlotsHold()
        Dim checkedItems As String = "", slots As String = ""
        OnCurveDialog({0, 20, -1}, "80",
                      Sub(f, chart)
                          checkedItems = String.Join(",", CType(f.Controls.Find("ListView1", True)(0), ListView).CheckedIndices.Cast(Of Integer)())
                          slots = String.Join(",", {0, 1, 2}.Select(Function(i) CurveSlots()("Series" & i)).Where(Function(x) x <> -1))
                      End Sub)
        Assert.Equal(slots, checkedItems)
    End Sub

    <Fact>
    Public Sub ACorrelatedSensorOutOfTheList_StillLoadsAndKeepsTheEditsOfItsPage()
        Dim p As Common = NewPlugin("ACC7201")
        Dim tv As New TreeView
        p.LoadTree(tv)
        Dim s As BigConfig = Define_ACC7200.BigConfig_Sensor
        s.ConfigList(474).IndataValue = 99
        s.ConfigList(461).IndataValue = 770
        p.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("Press", True)(0)))
        Dim box As EditConfig_ = CType(Common.fr.Controls.Find("EditConfig_11", True)(0), EditConfig_)
        Dim shownValue As Long = box.CValue
        box.CValue = 880
        Common.fr.Close()
        Dim kept() As UShort = {s.ConfigList(461).IndataValue, s.ConfigList(474).IndataValue}
        s.ConfigList(474).IndataValue = 0
        Assert.Equal(770L, shownValue)
        Assert.Equal(New UShort() {880, 99}, kept)
        Assert.Empty(Shown)
    End Sub
End Class
