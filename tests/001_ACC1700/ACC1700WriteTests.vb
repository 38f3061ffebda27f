Imports System.IO
Imports System.Threading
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

    Private WithEvents OkClicker As New System.Windows.Forms.Timer With {.Interval = 200}
    Private ReadOnly Seen As New HashSet(Of Form)
    Private ReadOnly Texts As New List(Of String)

    ''' <summary>Answers each message box with OK and counts them.</summary>
    Private Sub OkClicker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles OkClicker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") AndAlso f.Visible Then
                If Seen.Add(f) Then
                    Dim fi As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    Texts.Add(If(fi Is Nothing, f.Text, CStr(fi.GetValue(f))))
                End If
                f.Close()
            End If
        Next
    End Sub

    Private Shared Function RepoRoot() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        While d IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(d, "stubs"))
            d = Path.GetDirectoryName(d)
        End While
        Return d
    End Function

    ''' <summary>The plug-in as the main window makes it, connected to a fresh stand-in, polled until the label fonts are read.</summary>
    Private Function Start(ByVal name As String, ByRef procs As List(Of Process)) As Common
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then Common.Frm_MDI = New Form With {.IsMdiContainer = True}
        Common.Frm_MDI.Show()
        Common.frmMain = Common.Frm_MDI
        Common.TopLable = New Label
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New Button
        Common.fr = New Form
        Dim p As Common = Main.Frm_MDI.CreatePlugin("ACC1700")
        procs = New List(Of Process)
        Dim near As String = "/tmp/ttyACC_" & name, far As String = "/tmp/ttyDEV_" & name
        File.Delete(near)
        File.Delete(far)
        procs.Add(Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & near & " pty,raw,echo=0,link=" & far) With {.UseShellExecute = False}))
        For i As Integer = 1 To 50
            If File.Exists(near) AndAlso File.Exists(far) Then Exit For
            Thread.Sleep(100)
        Next
        Dim psi As New ProcessStartInfo("mono", "bin/Debug/Controller.exe " & far & " ACC1700.txt") With {
            .WorkingDirectory = Path.Combine(RepoRoot(), "stubs", "Controller"), .UseShellExecute = False}
        psi.EnvironmentVariables("LD_PRELOAD") = Path.Combine(RepoRoot(), "stubs", "serial", "libptyserial.so")
        procs.Add(Process.Start(psi))
        Thread.Sleep(2500)
        If Common.COM.IsOpen Then Common.COM.Close()
        Common.COM.PortName = near
        Common.COM.BaudRate = 9600
        Common.COM.Open()
        Common.USB_Com = False
        Common.ComStyle = Common._ComType.COM
        Common.Com_Err = False
        Common.ComCmd.ReadMonitorData = True
        Define_ACC1700.SoftPassword = 1234
        Define_ACC1700.WorkNum = 0
        ' GetZiku reads the glyph file from Application.StartupPath, which under the test host is the
        ' host's own folder, not the one of Tests.dll where the build puts the font files.
        For Each font As String In {"hzk12f.dat", "hzk12f-AC00-D7AF.dat"}
            If Not File.Exists(Path.Combine(Application.StartupPath, font)) Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, font), Path.Combine(Application.StartupPath, font))
        Next
        OkClicker.Start()
        p.Main_Cycle()
        Cycle(p, Function() Not Common.ComCmd.ReadUcode AndAlso Common.MonitorName = "ACC1700")
        Return p
    End Function

    Private Shared Sub Cycle(ByVal p As Common, ByVal done As Func(Of Boolean))
        For i As Integer = 1 To 60
            p.Main_Cycle()
            If done() Then Exit Sub
        Next
    End Sub

    Private Sub [Stop](ByVal procs As List(Of Process))
        OkClicker.Stop()
        Define_ACC1700.SoftPassword = 0
        If Common.COM.IsOpen Then Common.COM.Close()
        For Each pr As Process In procs
            If Not pr.HasExited Then pr.Kill()
            pr.WaitForExit(2000)
        Next
    End Sub

    <Fact>
    Public Sub WriteConfiguration_WithChineseLabels_SendsTheirGlyphs_WithNoOtherMessageBox()
        Dim procs As List(Of Process) = Nothing
        Dim p As Common = Start("w1", procs)
        Try
            Assert.Equal("ACC1700", Common.MonitorName)
            Define_ACC1700.Config_string.维护9标签 = "中文"
            Texts.Clear()
            Common.ComCmd.WConfig = True
            Cycle(p, Function() Not Common.ComCmd.WConfig)
            Assert.False(Common.ComCmd.WConfig)
            Application.DoEvents()
            Assert.Equal({Common_ACC1700.Info(ParaSet_ACC1700.info_Text.模块配置写入完成)}, Texts.ToArray())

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

            Texts.Clear()
            Common.ComCmd.WConfig = True ' as Device > Write configuration does
            If Common.isLoadPicture Then Common.ComCmd.WritePicture = True
            Cycle(p, Function() Not Common.ComCmd.WConfig)
            Application.DoEvents()
            Assert.Equal({Common_ACC1700.Info(ParaSet_ACC1700.info_Text.模块配置写入完成)}, Texts.ToArray())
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
