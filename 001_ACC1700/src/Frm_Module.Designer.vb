<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Module
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EditConfig_1 = New NorleNix.EditConfig_()
        Me.EditConfig_2 = New NorleNix.EditConfig_()
        Me.EditConfig_3 = New NorleNix.EditConfig_()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.EditConfig_4 = New NorleNix.EditConfig_()
        Me.EditConfig_5 = New NorleNix.EditConfig_()
        Me.EditConfig_6 = New NorleNix.EditConfig_()
        Me.EditConfig_7 = New NorleNix.EditConfig_()
        Me.EditConfig_8 = New NorleNix.EditConfig_()
        Me.EditConfig_9 = New NorleNix.EditConfig_()
        Me.EditConfig_10 = New NorleNix.EditConfig_()
        Me.EditConfig_11 = New NorleNix.EditConfig_()
        Me.EditConfig_12 = New NorleNix.EditConfig_()
        Me.EditConfig_13 = New NorleNix.EditConfig_()
        Me.EditConfig_14 = New NorleNix.EditConfig_()
        Me.EditConfig_15 = New NorleNix.EditConfig_()
        Me.EditConfig_16 = New NorleNix.EditConfig_()
        Me.EditConfig_17 = New NorleNix.EditConfig_()
        Me.EditConfig_18 = New NorleNix.EditConfig_()
        Me.EditConfig_19 = New NorleNix.EditConfig_()
        Me.EditConfig_20 = New NorleNix.EditConfig_()
        Me.EditConfig_21 = New NorleNix.EditConfig_()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(870, 787)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EditConfig_1)
        Me.GroupBox1.Controls.Add(Me.EditConfig_2)
        Me.GroupBox1.Controls.Add(Me.EditConfig_3)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.EditConfig_4)
        Me.GroupBox1.Controls.Add(Me.EditConfig_5)
        Me.GroupBox1.Controls.Add(Me.EditConfig_6)
        Me.GroupBox1.Controls.Add(Me.EditConfig_7)
        Me.GroupBox1.Controls.Add(Me.EditConfig_8)
        Me.GroupBox1.Controls.Add(Me.EditConfig_9)
        Me.GroupBox1.Controls.Add(Me.EditConfig_10)
        Me.GroupBox1.Controls.Add(Me.EditConfig_11)
        Me.GroupBox1.Controls.Add(Me.EditConfig_12)
        Me.GroupBox1.Controls.Add(Me.EditConfig_13)
        Me.GroupBox1.Controls.Add(Me.EditConfig_14)
        Me.GroupBox1.Controls.Add(Me.EditConfig_15)
        Me.GroupBox1.Controls.Add(Me.EditConfig_16)
        Me.GroupBox1.Controls.Add(Me.EditConfig_17)
        Me.GroupBox1.Controls.Add(Me.EditConfig_18)
        Me.GroupBox1.Controls.Add(Me.EditConfig_19)
        Me.GroupBox1.Controls.Add(Me.EditConfig_20)
        Me.GroupBox1.Controls.Add(Me.EditConfig_21)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(850, 767)
        Me.GroupBox1.Text = "模块设置"
        Me.EditConfig_1.CName = "配置主机"
        Me.EditConfig_1.CNTScale = 1
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 1
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CRange = "(0-1)"
        Me.EditConfig_1.CTrackMax = 1
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = ""
        Me.EditConfig_1.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_1.Location = New System.Drawing.Point(10, 25)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_2.CName = "模块参数1"
        Me.EditConfig_2.CNTScale = 1
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 9999
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CRange = "(0-9999)"
        Me.EditConfig_2.CTrackMax = 9999
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = ""
        Me.EditConfig_2.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_2.Location = New System.Drawing.Point(10, 57)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_3.CName = "主机型号"
        Me.EditConfig_3.CNTScale = 1
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 9999
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CRange = "(0-9999)"
        Me.EditConfig_3.CTrackMax = 9999
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.CUnit = ""
        Me.EditConfig_3.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_3.Location = New System.Drawing.Point(10, 89)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(820, 29)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(14, 125)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "修改模块密码"
        Me.EditConfig_4.CName = "模块密码"
        Me.EditConfig_4.CNTScale = 1
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 9999
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CRange = "(0-9999)"
        Me.EditConfig_4.CTrackMax = 9999
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.CUnit = ""
        Me.EditConfig_4.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_4.Location = New System.Drawing.Point(10, 151)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_5.CName = "模块参数4"
        Me.EditConfig_5.CNTScale = 1
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 65535
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CRange = "(0-65535)"
        Me.EditConfig_5.CTrackMax = 65535
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.CUnit = ""
        Me.EditConfig_5.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_5.Location = New System.Drawing.Point(10, 183)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_6.CName = "模块参数5"
        Me.EditConfig_6.CNTScale = 1
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 65535
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CRange = "(0-65535)"
        Me.EditConfig_6.CTrackMax = 65535
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.CUnit = ""
        Me.EditConfig_6.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_6.Location = New System.Drawing.Point(10, 215)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_7.CName = "模块参数6"
        Me.EditConfig_7.CNTScale = 1
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 65535
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CRange = "(0-65535)"
        Me.EditConfig_7.CTrackMax = 65535
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = ""
        Me.EditConfig_7.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_7.Location = New System.Drawing.Point(10, 247)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_8.CName = "模块参数7"
        Me.EditConfig_8.CNTScale = 1
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 65535
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CRange = "(0-65535)"
        Me.EditConfig_8.CTrackMax = 65535
        Me.EditConfig_8.CTrackMin = 0
        Me.EditConfig_8.CUnit = ""
        Me.EditConfig_8.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_8.Location = New System.Drawing.Point(10, 279)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_9.CName = "模块参数8"
        Me.EditConfig_9.CNTScale = 1
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 65535
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CRange = "(0-65535)"
        Me.EditConfig_9.CTrackMax = 65535
        Me.EditConfig_9.CTrackMin = 0
        Me.EditConfig_9.CUnit = ""
        Me.EditConfig_9.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_9.Location = New System.Drawing.Point(10, 311)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_10.CName = "模块参数10"
        Me.EditConfig_10.CNTScale = 1
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 65535
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CRange = "(0-65535)"
        Me.EditConfig_10.CTrackMax = 65535
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.CUnit = ""
        Me.EditConfig_10.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_10.Location = New System.Drawing.Point(10, 343)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_11.CName = "模块参数11"
        Me.EditConfig_11.CNTScale = 1
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = 65535
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CRange = "(0-65535)"
        Me.EditConfig_11.CTrackMax = 65535
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = ""
        Me.EditConfig_11.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_11.Location = New System.Drawing.Point(10, 375)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_12.CName = "模块参数12"
        Me.EditConfig_12.CNTScale = 1
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 65535
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CRange = "(0-65535)"
        Me.EditConfig_12.CTrackMax = 65535
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = ""
        Me.EditConfig_12.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_12.Location = New System.Drawing.Point(10, 407)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_13.CName = "模块参数13"
        Me.EditConfig_13.CNTScale = 1
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 65535
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CRange = "(0-65535)"
        Me.EditConfig_13.CTrackMax = 65535
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = ""
        Me.EditConfig_13.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_13.Location = New System.Drawing.Point(10, 439)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_14.CName = "模块参数14"
        Me.EditConfig_14.CNTScale = 1
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 65535
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CRange = "(0-65535)"
        Me.EditConfig_14.CTrackMax = 65535
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = ""
        Me.EditConfig_14.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_14.Location = New System.Drawing.Point(10, 471)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_15.CName = "模块参数15"
        Me.EditConfig_15.CNTScale = 1
        Me.EditConfig_15.CNumIncrement = 1
        Me.EditConfig_15.CNumMax = 65535
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0
        Me.EditConfig_15.CRange = "(0-65535)"
        Me.EditConfig_15.CTrackMax = 65535
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = ""
        Me.EditConfig_15.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_15.Location = New System.Drawing.Point(10, 503)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_16.CName = "模块参数16"
        Me.EditConfig_16.CNTScale = 1
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 65535
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CRange = "(0-65535)"
        Me.EditConfig_16.CTrackMax = 65535
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = ""
        Me.EditConfig_16.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_16.Location = New System.Drawing.Point(10, 535)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_17.CName = "模块参数17"
        Me.EditConfig_17.CNTScale = 1
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 65535
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CRange = "(0-65535)"
        Me.EditConfig_17.CTrackMax = 65535
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.CUnit = ""
        Me.EditConfig_17.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_17.Location = New System.Drawing.Point(10, 567)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_18.CName = "模块参数20"
        Me.EditConfig_18.CNTScale = 1
        Me.EditConfig_18.CNumIncrement = 1
        Me.EditConfig_18.CNumMax = 65535
        Me.EditConfig_18.CNumMin = 0
        Me.EditConfig_18.CNumPoint = 0
        Me.EditConfig_18.CRange = "(0-65535)"
        Me.EditConfig_18.CTrackMax = 65535
        Me.EditConfig_18.CTrackMin = 0
        Me.EditConfig_18.CUnit = ""
        Me.EditConfig_18.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_18.Location = New System.Drawing.Point(10, 599)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_19.CName = "模块参数21"
        Me.EditConfig_19.CNTScale = 1
        Me.EditConfig_19.CNumIncrement = 1
        Me.EditConfig_19.CNumMax = 65535
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumPoint = 0
        Me.EditConfig_19.CRange = "(0-65535)"
        Me.EditConfig_19.CTrackMax = 65535
        Me.EditConfig_19.CTrackMin = 0
        Me.EditConfig_19.CUnit = ""
        Me.EditConfig_19.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_19.Location = New System.Drawing.Point(10, 631)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_20.CName = "模块参数22"
        Me.EditConfig_20.CNTScale = 1
        Me.EditConfig_20.CNumIncrement = 1
        Me.EditConfig_20.CNumMax = 65535
        Me.EditConfig_20.CNumMin = 0
        Me.EditConfig_20.CNumPoint = 0
        Me.EditConfig_20.CRange = "(0-65535)"
        Me.EditConfig_20.CTrackMax = 65535
        Me.EditConfig_20.CTrackMin = 0
        Me.EditConfig_20.CUnit = ""
        Me.EditConfig_20.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_20.Location = New System.Drawing.Point(10, 663)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(820, 29)
        Me.EditConfig_21.CName = "模块参数23"
        Me.EditConfig_21.CNTScale = 1
        Me.EditConfig_21.CNumIncrement = 1
        Me.EditConfig_21.CNumMax = 65535
        Me.EditConfig_21.CNumMin = 0
        Me.EditConfig_21.CNumPoint = 0
        Me.EditConfig_21.CRange = "(0-65535)"
        Me.EditConfig_21.CTrackMax = 65535
        Me.EditConfig_21.CTrackMin = 0
        Me.EditConfig_21.CUnit = ""
        Me.EditConfig_21.CViewStyle = NorleNix.EditConfig_.CVType.CN
        Me.EditConfig_21.Location = New System.Drawing.Point(10, 695)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.Size = New System.Drawing.Size(820, 29)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 731)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "蓝牙名称"
        Me.TextBox1.Location = New System.Drawing.Point(300, 727)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 21)
        '
        'Frm_Module
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Module"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_1 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_2 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_3 As NorleNix.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_4 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_7 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_8 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_9 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_10 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_11 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_12 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_13 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_14 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_15 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_16 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_17 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_18 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_19 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_20 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_21 As NorleNix.EditConfig_
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
