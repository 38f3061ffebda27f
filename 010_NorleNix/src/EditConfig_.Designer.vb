<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditConfig_
    Inherits System.Windows.Forms.UserControl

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
        Me.LblName = New System.Windows.Forms.Label()
        Me.myTrackBar1 = New System.Windows.Forms.TrackBar()
        Me.myNumeric1 = New System.Windows.Forms.NumericUpDown()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.LblView = New System.Windows.Forms.Label()
        CType(Me.myTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myNumeric1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblName
        '
        Me.LblName.Location = New System.Drawing.Point(0, 7)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(170, 18)
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'myTrackBar1
        '
        Me.myTrackBar1.AutoSize = False
        Me.myTrackBar1.Location = New System.Drawing.Point(172, 2)
        Me.myTrackBar1.Name = "myTrackBar1"
        Me.myTrackBar1.Size = New System.Drawing.Size(220, 25)
        Me.myTrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'myNumeric1
        '
        Me.myNumeric1.Location = New System.Drawing.Point(396, 3)
        Me.myNumeric1.Name = "myNumeric1"
        Me.myNumeric1.Size = New System.Drawing.Size(80, 21)
        '
        'LblUnit
        '
        Me.LblUnit.AutoSize = True
        Me.LblUnit.Location = New System.Drawing.Point(478, 7)
        Me.LblUnit.Name = "LblUnit"
        '
        'LblRange
        '
        Me.LblRange.AutoSize = True
        Me.LblRange.Location = New System.Drawing.Point(518, 7)
        Me.LblRange.Name = "LblRange"
        '
        'LblView
        '
        Me.LblView.AutoSize = True
        Me.LblView.Location = New System.Drawing.Point(640, 7)
        Me.LblView.Name = "LblView"
        '
        'EditConfig_
        '
        Me.Controls.Add(Me.LblName)
        Me.Controls.Add(Me.myTrackBar1)
        Me.Controls.Add(Me.myNumeric1)
        Me.Controls.Add(Me.LblUnit)
        Me.Controls.Add(Me.LblRange)
        Me.Controls.Add(Me.LblView)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "EditConfig_"
        Me.Size = New System.Drawing.Size(760, 29)
        CType(Me.myTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myNumeric1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents myTrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents myNumeric1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblUnit As System.Windows.Forms.Label
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents LblView As System.Windows.Forms.Label
End Class
