Imports System.IO
Imports System.Xml
Imports NorleNix
Imports ACC1700

''' <summary>
''' Device > Write configuration of ACC1700 as the main window runs it (WConfig, plus WritePicture
''' when a file brought a picture), against the device stand-in (stubs/Controller, ACC1700 preset).
''' The glyphs come from hzk12f.dat next to Tests.dll.
''' </summary>
<Collection("ACC1700")>
Public Class ACC1700WriteTests

    ''' <summary>The plug-in as the main window makes it, connected to a fresh stand-in, polled until the label fonts are read.</summary>
    Private Shared Function Start(ByVal name As String, ByRef procs As List(Of Process)) As Common
        Dim p As Common = NewPlugin("ACC1700")
        procs = Connect(name, "ACC1700")
        Common.ComCmd.ReadMonitorData = True
        Define_ACC1700.SoftPassword = 1234
        Define_ACC1700.WorkNum = 0
        ' GetZiku reads the glyph file from Application.StartupPath, which under the test host is the
        ' host's own folder, not the one of Tests.dll where the build puts the font files.
        For Each font As String In {"hzk12f.dat", "hzk12f-AC00-D7AF.dat"}
            If Not File.Exists(Path.Combine(Application.StartupPath, font)) Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, font), Path.Combine(Application.StartupPath, font))
        Next
        p.Main_Cycle()
        Cycle(p, 60, Function() Not Common.ComCmd.ReadUcode AndAlso Common.MonitorName = "ACC1700")
        Return p
    End Function

    Private Shared Sub [Stop](ByVal procs As List(Of Process))
        Define_ACC1700.SoftPassword = 0
        Disconnect(procs)
    End Sub

    <Fact>
    Public Sub WriteConfiguration_WithChineseLabels_SendsTheirGlyphs_WithNoOtherMessageBox()
        Dim procs As List(Of Process) = Nothing
        Dim p As Common = Start("w1", procs)
        Try
            Assert.Equal("ACC1700", Common.MonitorName)
            Define_ACC1700.Config_string.维护9标签 = "中文"
            Shown.Clear()
            Common.ComCmd.WConfig = True
            Cycle(p, 60, Function() Not Common.ComCmd.WConfig)
            Assert.False(Common.ComCmd.WConfig)
            Application.DoEvents()
            Assert.Equal({Common_ACC1700.Info(ParaSet_ACC1700.info_Text.模块配置写入完成)}, Shown.ToArray())

            ' The device now lists the two characters last (after those of the sensor labels) and
            ' holds their glyphs: CheckZK reads back the last five glyphs and compares them.
            Assert.True(NewReadWriteFont.ReadUnicode())
            Assert.EndsWith("中文", NewReadWriteFont.AddFontStr)
            Assert.Equal(1, NewReadWriteFont.CheckZK())
            Assert.Contains(NewReadWriteFont.readzkList, Function(b) b <> 0)
        Finally
            Define_ACC1700.Config_string.维护9标签 = ""
            [Stop](procs)
        End Try
    End Sub

    <Fact>
    Public Sub TheLabelClearCommand_IsDoneOnce()
        Dim procs As List(Of Process) = Nothing
        Dim p As Common = Start("w3", procs)
        Try
            Common.ComCmd.ClearLabelStrWord = True
            Cycle(p, 40, Function() Not Common.ComCmd.ClearLabelStrWord)
            Assert.False(Common.ComCmd.ClearLabelStrWord)
        Finally
            [Stop](procs)
        End Try
    End Sub

    <Fact>
    Public Sub WriteConfiguration_AfterOpeningAFileWithAPicture_SendsThePicture()
        Dim procs As List(Of Process) = Nothing
        Dim p As Common = Start("w2", procs)
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".hgm")
        Try
            Assert.True(p.SaveFile(f))
            Dim doc As New XmlDocument
            doc.Load(f)
            Dim pic As New System.Text.StringBuilder
            For i As Integer = 0 To 1023
                pic.Append((i Mod 251).ToString("X6"))
            Next
            CType(doc.SelectSingleNode("//PicData").ChildNodes(0), XmlElement).SetAttribute("Value", pic.ToString())
            doc.Save(f)
            Assert.True(p.LoadFile(f))
            Assert.True(Common.isLoadPicture)

            Shown.Clear()
            Common.ComCmd.WConfig = True ' as Device > Write configuration does
            If Common.isLoadPicture Then Common.ComCmd.WritePicture = True
            Cycle(p, 60, Function() Not Common.ComCmd.WConfig)
            Application.DoEvents()
            Assert.Equal({Common_ACC1700.Info(ParaSet_ACC1700.info_Text.模块配置写入完成)}, Shown.ToArray())
            Assert.False(Common.ComCmd.WritePicture)

            ' The picture's 1024 bytes are in the device, page by page.
            NewReadWriteFont.readzkList.Clear()
            Assert.True(RWWords_ACC1700.ReadWriteZiKu(0, 11, &H803E800UL, 2048, "0"))
            Assert.Equal(Enumerable.Range(0, 1024).Select(Function(i) CByte(i Mod 251)).ToArray(), NewReadWriteFont.readzkList.ToArray())
        Finally
            File.Delete(f)
            Common.isLoadPicture = False
            [Stop](procs)
        End Try
    End Sub
End Class
