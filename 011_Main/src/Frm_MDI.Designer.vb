<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MDI
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDevice = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmbPort = New System.Windows.Forms.ToolStripComboBox()
        Me.CmbBaud = New System.Windows.Forms.ToolStripComboBox()
        Me.TxtAddr = New System.Windows.Forms.ToolStripTextBox()
        Me.MnuUSB = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuConnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDisconnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRead = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuWrite = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuChinese = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEnglish = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTraditional = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Bar = New System.Windows.Forms.ToolStripProgressBar()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.LblTop = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuDevice, Me.MnuLanguage})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'MnuFile
        '
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuNew, Me.MnuOpen, Me.MnuSaveAs, Me.MnuExport})
        Me.MnuFile.Name = "MnuFile"
        Me.MnuNew.Name = "MnuNew"
        Me.MnuOpen.Name = "MnuOpen"
        Me.MnuSaveAs.Name = "MnuSaveAs"
        Me.MnuExport.Name = "MnuExport"
        '
        'MnuDevice
        '
        Me.MnuDevice.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmbPort, Me.CmbBaud, Me.TxtAddr, Me.MnuUSB, Me.MnuConnect, Me.MnuDisconnect, Me.MnuRead, Me.MnuWrite})
        Me.MnuDevice.Name = "MnuDevice"
        Me.CmbPort.Name = "CmbPort"
        Me.CmbPort.Size = New System.Drawing.Size(160, 23)
        Me.CmbBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBaud.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        Me.CmbBaud.Name = "CmbBaud"
        Me.TxtAddr.Name = "TxtAddr"
        Me.TxtAddr.Text = "1"
        Me.MnuUSB.CheckOnClick = True
        Me.MnuUSB.Name = "MnuUSB"
        Me.MnuConnect.Name = "MnuConnect"
        Me.MnuDisconnect.Enabled = False
        Me.MnuDisconnect.Name = "MnuDisconnect"
        Me.MnuRead.Name = "MnuRead"
        Me.MnuWrite.Name = "MnuWrite"
        '
        'MnuLanguage
        '
        Me.MnuLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuChinese, Me.MnuEnglish, Me.MnuTraditional})
        Me.MnuLanguage.Name = "MnuLanguage"
        Me.MnuChinese.Name = "MnuChinese"
        Me.MnuChinese.Text = "简体中文"
        Me.MnuEnglish.Name = "MnuEnglish"
        Me.MnuEnglish.Text = "English"
        Me.MnuTraditional.Name = "MnuTraditional"
        Me.MnuTraditional.Text = "繁體中文"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblStatus, Me.Bar})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Spring = True
        Me.LblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bar.Maximum = 100
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(200, 16)
        Me.Bar.Visible = False
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.LblTop)
        Me.PnlTop.Controls.Add(Me.BtnCancel)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1000, 28)
        Me.LblTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTop.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblTop.Name = "LblTop"
        Me.LblTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(90, 28)
        Me.BtnCancel.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(220, 600)
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Frm_MDI
        '
        Me.ClientSize = New System.Drawing.Size(1200, 800)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Frm_MDI"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuDevice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbPort As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CmbBaud As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TxtAddr As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents MnuUSB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuConnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuRead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuWrite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuChinese As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuEnglish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTraditional As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Bar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents LblTop As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
