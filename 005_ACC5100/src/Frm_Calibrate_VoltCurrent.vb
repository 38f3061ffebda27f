Imports NorleNix.Common

''' <summary>
''' Calibration data page: Read sets ComCmd.ReadJZData, so the poll (WorkMain case 2) fills
''' JZSJData(0..30) from CompanyJZAddr; the list shows those 31 values.
''' </summary>
Public Class Frm_Calibrate_VoltCurrent

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ShowData()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadJZData = False
    End Sub

    Private Sub BtnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRead.Click
        ComCmd.ReadJZData = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Call ShowData()
    End Sub

    Private Sub ShowData()
        ListBox1.BeginUpdate()
        ListBox1.Items.Clear()
        For i As Integer = 0 To 30
            ListBox1.Items.Add(i & ": " & JZSJData(i))
        Next
        ListBox1.EndUpdate()
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            BtnRead.Text = "读取校准数据"
        ElseIf NorleNix.Common.Language = 2 Then
            BtnRead.Text = "讀取校準數據"
        Else
            BtnRead.Text = "Read Calibration"
        End If
    End Sub
End Class
