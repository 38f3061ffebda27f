Imports NorleNix
Imports NorleNix.Common

''' <summary>
''' The main window: creates the plug-in of the chosen model or file, hands it the tree, the
''' shared fields of Common and the device, and runs its state machine from a timer.
''' </summary>
Public Class Frm_MDI
    ''' <summary>Model name to plug-in class ("namespace.class, assembly").</summary>
    Public Shared ReadOnly Models As New Dictionary(Of String, String) From {
        {"ACC1700", "ACC1700.ACC1700, ACC1700"},
        {"ACC4100", "ACC4100.ACC4100, ACC4100"},
        {"ACC4100A", "ACC4100A.ACC4100A, ACC4100A"},
        {"ACC4100B", "ACC4100B.ACC4100B, ACC4100B"},
        {"ACC5100", "ACC5100.ACC5100, ACC5100"},
        {"ACC7100", "ACC7100.ACC7100, ACC7100"},
        {"ACC7100-4G", "ACC7100.ACC7100, ACC7100"},
        {"ACC7201", "ACC7201.ACC7200, ACC7201"},
        {"ACC7201-ZB-ZJ", "ACC7201_MITARO.ACC7201_MITARO, ACC7201MITARO"}}

    Private Plugin As Common
    Private Connected As Boolean
    Private Busy As Boolean

    ''' <summary>The plug-in class of a model, Nothing while its part is not built. Files of ACC4000 open as ACC4100A.</summary>
    Public Shared Function PluginType(ByVal Model As String) As Type
        If Model = ContrType.ACC4000 Then Model = ContrType.ACC4100A
        If Model Is Nothing OrElse Not Models.ContainsKey(Model) Then Return Nothing
        Return Type.GetType(Models(Model), False)
    End Function

    ''' <summary>Sets ModName, fresh command flags and no start picture (LoadFile loads one), and constructs the plug-in of the model, as File > New and Open do.</summary>
    Public Shared Function CreatePlugin(ByVal Model As String) As Common
        Dim t As Type = PluginType(Model)
        If t Is Nothing Then Return Nothing
        If Model = ContrType.ACC4000 Then Model = ContrType.ACC4100A
        ModName = Model
        ComCmd = FreshCommands
        isLoadPicture = False : isLoadPicture7200 = False
        Return CType(Activator.CreateInstance(t, Model), Common)
    End Function

    ''' <summary>The command flags as each part's WorkMain case 1 leaves them.</summary>
    Private Shared ReadOnly FreshCommands As New Cmd With {.RLCDDisPlay = True, .RModeConfig = True, .ReadUcode = True}

    Private Sub Frm_MDI_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Common.Frm_MDI = Me
        Common.frmMain = Me
        Common.TopLable = LblTop
        Common.ProgressBar = Bar
        Common.BtnCancel = BtnCancel
        Mod_QRcode.ReadPrintConfig()
        For Each m As String In Models.Keys
            Dim item As New ToolStripMenuItem(m)
            item.Enabled = PluginType(m) IsNot Nothing
            AddHandler item.Click, AddressOf MnuModel_Click
            MnuNew.DropDownItems.Add(item)
        Next
        For Each p As String In IO.Ports.SerialPort.GetPortNames()
            CmbPort.Items.Add(p)
        Next
        If CmbPort.Items.Count > 0 Then CmbPort.SelectedIndex = 0
        CmbBaud.SelectedItem = "9600"
        Linguister()
    End Sub

    Private Sub Linguister()
        Dim C() As String = {"文件", "新建", "打开...", "另存为...", "导出...", "设备", "USB", "连接", "断开", "读取配置", "写入配置", "语言", "取消"}
        Dim TW() As String = {"文件", "新建", "打開...", "另存為...", "導出...", "設備", "USB", "連接", "斷開", "讀取配置", "寫入配置", "語言", "取消"}
        Dim E() As String = {"File", "New", "Open...", "Save As...", "Export...", "Device", "USB", "Connect", "Disconnect", "Read configuration", "Write configuration", "Language", "Cancel"}
        Dim items() As Object = {MnuFile, MnuNew, MnuOpen, MnuSaveAs, MnuExport, MnuDevice, MnuUSB, MnuConnect, MnuDisconnect, MnuRead, MnuWrite, MnuLanguage, BtnCancel}
        For i As Integer = 0 To items.Length - 1
            items(i).Text = GetLanString(i, C, TW, E)
        Next
        Me.Text = IIf(ModName = "", "", ModName & "  V" & Application.ProductVersion)
    End Sub

    ''' <summary>Shows the tree of the new plug-in. The callers close the old page before they build it, so the page writes into the old blocks.</summary>
    Private Sub UsePlugin(ByVal NewPlugin As Common)
        Plugin = NewPlugin
        TreeView1.Nodes.Clear()
        Plugin.LoadTree(TreeView1)
        Linguister()
        MnuExport.Enabled = Plugin.GetType().GetMethod("ExportFile").DeclaringType IsNot GetType(Common)
    End Sub

    Private Sub MnuModel_Click(ByVal sender As Object, ByVal e As EventArgs)
        fr.Close()
        UsePlugin(CreatePlugin(CType(sender, ToolStripMenuItem).Text))
    End Sub

    Private Sub MnuOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuOpen.Click
        Using dlg As New OpenFileDialog
            dlg.Filter = "*.hgm|*.hgm"
            If dlg.ShowDialog() <> DialogResult.OK Then Return
            Dim name As String = LoadConfigsName(dlg.FileName)
            If name Is Nothing Then Return
            fr.Close()
            Dim p As Common = CreatePlugin(name)
            If p Is Nothing Then
                MsgBox(name, MsgBoxStyle.Exclamation)
                Return
            End If
            If p.LoadFile(dlg.FileName) Then UsePlugin(p) Else MsgBox(Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(info_Text.提示))
        End Using
    End Sub

    Private Sub MnuSaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuSaveAs.Click
        If Plugin Is Nothing Then Return
        Using dlg As New SaveFileDialog
            dlg.Filter = "*.hgm|*.hgm"
            If dlg.ShowDialog() = DialogResult.OK Then Plugin.SaveFile(dlg.FileName)
        End Using
    End Sub

    Private Sub MnuExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuExport.Click
        If Plugin Is Nothing Then Return
        Using dlg As New SaveFileDialog
            dlg.Filter = "*.csv|*.csv"
            If dlg.ShowDialog() = DialogResult.OK Then Plugin.ExportFile(dlg.FileName)
        End Using
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        If Plugin IsNot Nothing Then Plugin.TreeViewEvents(e)
    End Sub

    Private Sub MnuLanguage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuChinese.Click, MnuEnglish.Click, MnuTraditional.Click
        If sender Is MnuChinese Then
            Language = _Language.简体中文
        ElseIf sender Is MnuTraditional Then
            Language = _Language.繁体中文
        Else
            Language = _Language.英文
        End If
        Linguister()
        If Plugin Is Nothing Then Return
        fr.Close()
        TreeView1.Nodes.Clear()
        Plugin.LoadTree(TreeView1)
    End Sub

    Private Sub MnuConnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuConnect.Click
        ComCmd = FreshCommands ' the font table is read again
        Dim addr As Integer
        If Not Integer.TryParse(TxtAddr.Text, addr) OrElse addr < 0 OrElse addr > 255 Then addr = 1
        ModAddr = CByte(addr)
        USB_Com = MnuUSB.Checked
        ComStyle = IIf(USB_Com, _ComType.USB, _ComType.COM)
        If USB_Com Then
            Com_Err = Not USB_HID.Open()
            If Com_Err Then MsgBox(Info(info_Text.通讯失败), MsgBoxStyle.Exclamation, Info(info_Text.提示))
        Else
            Try
                If COM.IsOpen Then COM.Close()
                PortName = CmbPort.Text
                COM.PortName = PortName
                COM.BaudRate = CInt(CmbBaud.Text)
                COM.Open()
                Com_Err = False
            Catch ex As Exception
                Com_Err = True
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
        Connected = Not Com_Err
        MnuConnect.Enabled = Not Connected
        MnuDisconnect.Enabled = Connected
        Timer1.Enabled = Connected
    End Sub

    Private Sub MnuDisconnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuDisconnect.Click
        Timer1.Enabled = False
        Connected = False
        If COM.IsOpen Then COM.Close()
        USB_HID.Close()
        Com_Err = True
        MnuConnect.Enabled = True
        MnuDisconnect.Enabled = False
    End Sub

    Private Sub MnuRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuRead.Click
        ComCmd.RConfig = True
    End Sub

    Private Sub MnuWrite_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuWrite.Click
        ComCmd.WConfig = True
        ' a start picture loaded from a file goes with the configuration; the ACC4100 family's ReadWritePic sends over USB only
        If isLoadPicture AndAlso (USB_Com OrElse Not ModName.StartsWith(ContrType.ACC4100)) Then ComCmd.WritePicture = True
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        CancelFlag = True
    End Sub

    ''' <summary>One step of the plug-in's state machine; the comm code spins on DoEvents, so a step never re-enters.</summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If Busy OrElse Com_Hold OrElse Plugin Is Nothing OrElse Not Connected Then Return
        Busy = True
        Try
            Plugin.Main_Cycle()
        Finally
            Busy = False
        End Try
        LblStatus.Text = MonitorName & "  " & MonitorVersion & "  " & IIf(ComData_Err, "- - -", GetLanString(AlarmType, {"停机报警", "警告报警", "散热停机报警", "故障怠速报警", "指示", "无报警"}, {"停機報警", "警告報警", "散熱停機報警", "故障怠速報警", "指示", "無報警"}, {"Shutdown", "Warning", "Trip and Stop", "Fault Idle", "Indication", "No Alarm"}))
    End Sub

    Private Sub Frm_MDI_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False
        fr.Close()
        If COM.IsOpen Then COM.Close()
        USB_HID.Close()
    End Sub
End Class
