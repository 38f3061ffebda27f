<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RDCurve
    Inherits Frm_RisePressCurve

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EditConfig_49 = New NorleNix.EditConfig_()
        Me.EditConfig_50 = New NorleNix.EditConfig_()
        Me.EditConfig_51 = New NorleNix.EditConfig_()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_49)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_50)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_51)
        Me.EditConfig_49.CNTScale = CType(1, Long)
        Me.EditConfig_49.CNumIncrement = 1
        Me.EditConfig_49.CNumMax = 65535
        Me.EditConfig_49.CNumMin = 0
        Me.EditConfig_49.CNumPoint = 0
        Me.EditConfig_49.CRange = "(0-65535)"
        Me.EditConfig_49.CTrackMax = 65535
        Me.EditConfig_49.CTrackMin = 0
        Me.EditConfig_49.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_49.Name = "EditConfig_49"
        Me.EditConfig_49.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_50.CNTScale = CType(1, Long)
        Me.EditConfig_50.CNumIncrement = 1
        Me.EditConfig_50.CNumMax = 65535
        Me.EditConfig_50.CNumMin = 0
        Me.EditConfig_50.CNumPoint = 0
        Me.EditConfig_50.CRange = "(0-65535)"
        Me.EditConfig_50.CTrackMax = 65535
        Me.EditConfig_50.CTrackMin = 0
        Me.EditConfig_50.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_50.Name = "EditConfig_50"
        Me.EditConfig_50.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_51.CNTScale = CType(1, Long)
        Me.EditConfig_51.CNumIncrement = 1
        Me.EditConfig_51.CNumMax = 65535
        Me.EditConfig_51.CNumMin = 0
        Me.EditConfig_51.CNumPoint = 0
        Me.EditConfig_51.CRange = "(0-65535)"
        Me.EditConfig_51.CTrackMax = 65535
        Me.EditConfig_51.CTrackMin = 0
        Me.EditConfig_51.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_51.Name = "EditConfig_51"
        Me.EditConfig_51.Size = New System.Drawing.Size(660, 29)

        Me.Name = "Frm_RDCurve"
        Me.Text = "Frm_RDCurve"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents EditConfig_49 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_50 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_51 As NorleNix.EditConfig_
End Class
