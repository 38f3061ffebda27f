Imports System.IO
Imports System.Threading
Imports NorleNix

''' <summary>
''' What the tests of every part share: the plug-in as the main window makes it, the device stand-in
''' (stubs/Controller) on a socat pty pair, the main window's cycle loop and a message-box closer.
''' The device tests need LD_PRELOAD=stubs/serial/libptyserial.so in the test process, as the main window does.
''' </summary>
Friend Module TestHelpers

    ''' <summary>Texts of the message boxes the closer answered with OK since NewPlugin.</summary>
    Friend ReadOnly Shown As New List(Of String)
    Private WithEvents Closer As New System.Windows.Forms.Timer With {.Interval = 200}

    ''' <summary>Answers message boxes with OK while the test thread waits in one, as a user would.</summary>
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") AndAlso f.Visible Then
                Dim fi As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Shown.Add(If(fi Is Nothing, f.Text, CStr(fi.GetValue(f))))
                f.DialogResult = DialogResult.OK
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Gives Common what the main window gives it, then makes the model's plug-in as File > New does.</summary>
    Function NewPlugin(ByVal model As String) As Common
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then Common.Frm_MDI = New Form With {.IsMdiContainer = True, .Size = New Size(1280, 900)}
        Common.Frm_MDI.Show()
        Common.frmMain = Common.Frm_MDI
        Common.TopLable = New Label
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New Button
        Common.fr = New Form
        Shown.Clear()
        Closer.Stop()
        Closer.Start()
        Return Main.Frm_MDI.CreatePlugin(model)
    End Function

    Function AllNodes(ByVal nodes As TreeNodeCollection) As List(Of TreeNode)
        Dim l As New List(Of TreeNode)
        For Each n As TreeNode In nodes
            l.Add(n)
            l.AddRange(AllNodes(n.Nodes))
        Next
        Return l
    End Function

    ''' <summary>
    ''' In each of the three languages: loads the tree, hands it to check, then clicks every node that
    ''' open(node, index, language number) lets through and asserts its page shows under its title.
    ''' </summary>
    Sub OpenEveryPage(ByVal p As Common, Optional ByVal check As Action(Of TreeView) = Nothing, Optional ByVal open As Func(Of TreeNode, Integer, Integer, Boolean) = Nothing)
        Dim keep As Common._Language = Common.Language
        Try
            For k As Integer = 0 To 2
                Common.Language = {Common._Language.简体中文, Common._Language.繁体中文, Common._Language.英文}(k)
                Dim tv As New TreeView
                p.LoadTree(tv)
                If check IsNot Nothing Then check(tv)
                Dim nodes As List(Of TreeNode) = AllNodes(tv.Nodes)
                For i As Integer = 0 To nodes.Count - 1
                    If open IsNot Nothing AndAlso Not open(nodes(i), i, k) Then Continue For
                    p.TreeViewEvents(New TreeViewEventArgs(nodes(i)))
                    Application.DoEvents() ' lets the page paint; without a message loop Mono's queue fills up
                    Assert.True(Common.fr.Visible, nodes(i).Name)
                    Assert.Equal(nodes(i).Text, Common.TopLable.Text)
                Next
                Common.fr.Close()
            Next
        Finally
            Common.Language = keep
        End Try
    End Sub

    ''' <summary>The checkout's root: the first folder above Tests.dll that holds stubs/.</summary>
    Function RepoRoot() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        While d IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(d, "stubs"))
            d = Path.GetDirectoryName(d)
        End While
        Return d
    End Function

    ''' <summary>Starts a pty pair, and the stand-in with stubs/Controller/preset.txt on its far end unless preset is Nothing; opens COM on the near end.</summary>
    Function Connect(ByVal name As String, ByVal preset As String) As List(Of Process)
        Dim procs As New List(Of Process)
        Dim near As String = "/tmp/ttyACC_" & name & "_" & Process.GetCurrentProcess().Id, far As String = near.Replace("ttyACC", "ttyDEV")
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

    Sub Disconnect(ByVal procs As List(Of Process))
        If Common.COM.IsOpen Then Common.COM.Close()
        For Each pr As Process In procs
            If Not pr.HasExited Then pr.Kill()
            pr.WaitForExit(2000)
        Next
    End Sub

    ''' <summary>Runs the state machine as the main window's timer does, steps times or until done().</summary>
    Sub Cycle(ByVal p As Common, ByVal steps As Integer, Optional ByVal done As Func(Of Boolean) = Nothing)
        For i As Integer = 1 To steps
            p.Main_Cycle()
            Application.DoEvents()
            If done IsNot Nothing AndAlso done() Then Exit Sub
        Next
    End Sub

    ''' <summary>Sends req with its CRC to the stand-in past the plug-in and returns the first n bytes of the reply (waits 2 s at most).</summary>
    Function Ask(ByVal n As Integer, ByVal ParamArray req() As Byte) As Byte()
        Common.CRCH = &HFF : Common.CRCL = &HFF
        For Each b As Byte In req
            Common.Calc_CRC(b)
        Next
        Dim f() As Byte = req.Concat({Common.CRCL, Common.CRCH}).ToArray()
        Common.COM.DiscardInBuffer()
        Common.COM.Write(f, 0, f.Length)
        Dim t As DateTime = Now
        While Common.COM.BytesToRead < n And (Now - t).TotalSeconds < 2
            Thread.Sleep(20)
        End While
        Dim rsp(n - 1) As Byte
        Common.COM.Read(rsp, 0, n)
        Return rsp
    End Function
End Module
