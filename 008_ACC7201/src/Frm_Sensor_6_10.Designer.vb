<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Sensor_6_10
    Inherits ConfigPage

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 560)
        Me.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Name = "Frm_Sensor_6_10"
        Me.Text = "Frm_Sensor_6_10"
        Me.ResumeLayout(False)
    End Sub
End Class
