<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DataAnalysis
    Inherits System.Windows.Forms.Form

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
        Me.BtnRead = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.BtnRead.Location = New System.Drawing.Point(12, 12)
        Me.BtnRead.Name = "BtnRead"
        Me.BtnRead.Size = New System.Drawing.Size(120, 28)
        Me.BtnClear.Location = New System.Drawing.Point(145, 12)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(120, 28)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Location = New System.Drawing.Point(12, 50)
        Me.DataGridView1.Size = New System.Drawing.Size(420, 480)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Columns.Add("No", "No")
        Me.DataGridView1.Columns.Add("Event", "Event")
        Me.DataGridView1.Columns.Add("Date", "Date")
        Me.DataGridView1.Columns.Add("Time", "Time")
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Location = New System.Drawing.Point(445, 50)
        Me.DataGridView2.Size = New System.Drawing.Size(720, 480)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Columns.Add("No", "No")
        Me.DataGridView2.Columns.Add("C1", "C1")
        Me.DataGridView2.Columns.Add("C2", "C2")
        Me.DataGridView2.Columns.Add("C3", "C3")
        Me.DataGridView2.Columns.Add("C4", "C4")
        Me.DataGridView2.Columns.Add("C5", "C5")
        Me.DataGridView2.Columns.Add("C6", "C6")
        Me.DataGridView2.Columns.Add("C7", "C7")
        Me.DataGridView2.Columns.Add("C8", "C8")
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 545)
        Me.Controls.Add(Me.BtnRead)
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DataGridView2)
        Me.Name = "Frm_DataAnalysis"
        Me.Text = "Frm_DataAnalysis"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents BtnRead As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
End Class
