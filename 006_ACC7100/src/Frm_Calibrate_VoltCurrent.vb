Imports NorleNix

''' <summary>
''' Calibration block (CompanyJZAddr, 50 words): shows the values read while ReadJZData is set and
''' writes the entered ones (blank = unchanged) through WriteJZData.
''' </summary>
Public Class Frm_Calibrate_VoltCurrent

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        For i As Integer = 0 To 49
            DataGridView1.Rows.Add(i, "", "")
        Next
        Common.ComCmd.ReadJZData = True
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        Common.ComCmd.ReadJZData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For i As Integer = 0 To 49
            DataGridView1.Rows(i).Cells(1).Value = IIf(Common.ComData_Err Or Common.Com_Err, "---", Define_ACC7100.JZSJData(i))
        Next
    End Sub

    Private Sub BtnWrite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnWrite.Click
        ReDim Define_ACC7100.JZDataBuf(49)
        For i As Integer = 0 To 49
            Dim v As Object = DataGridView1.Rows(i).Cells(2).Value
            Define_ACC7100.JZDataBuf(i) = IIf(v Is Nothing OrElse Trim(v.ToString) = "", 65535, Val(v))
        Next
        Define_ACC7100.JZFFFFEnable = False
        Common.ComCmd.WriteJZData = Mod_Enum_ACC7100.CompanyJZAddr
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            BtnWrite.Text = "写入" : DataGridView1.Columns(0).HeaderText = "序号" : DataGridView1.Columns(1).HeaderText = "当前值" : DataGridView1.Columns(2).HeaderText = "新值"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            BtnWrite.Text = "寫入" : DataGridView1.Columns(0).HeaderText = "序號" : DataGridView1.Columns(1).HeaderText = "當前值" : DataGridView1.Columns(2).HeaderText = "新值"
        Else
            BtnWrite.Text = "Write" : DataGridView1.Columns(0).HeaderText = "No." : DataGridView1.Columns(1).HeaderText = "Value" : DataGridView1.Columns(2).HeaderText = "New Value"
        End If
    End Sub
End Class
