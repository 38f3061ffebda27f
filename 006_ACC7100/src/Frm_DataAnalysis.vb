Imports NorleNix

''' <summary>
''' Black box: reads the record headers (ReadMoreEventLog_Big), the 60 samples of the chosen record
''' (ReadMoreEventLog_Small) and clears the black box (ClrMoreEventLog).
''' </summary>
Public Class Frm_DataAnalysis

    Private Sub Frm_DataAnalysis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
    End Sub

    Private Sub BtnRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRead.Click
        If Common.ComData_Err Or Common.Com_Err Then Exit Sub
        Common.ProgressBar.Visible = True
        Common.ProgressBar.Value = 0
        Define_ACC7100.WorkNum = 13
        Common.ComCmd.ReadMoreEventLog_Big = True
    End Sub

    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        If Common.ComData_Err Or Common.Com_Err Then Exit Sub
        If MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Common_ACC7100.Info(ParaSet_ACC7100.info_Text.警告)) = MsgBoxResult.Ok Then
            Define_ACC7100.WorkNum = 14
            Common.ComCmd.ClrMoreEventLog = True
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex < 0 Or Mod_MoreEvent.MoreEventRecord_Big Is Nothing Then Exit Sub
        If e.RowIndex > Mod_MoreEvent.MoreEventRecord_Big.Length - 1 Then Exit Sub
        Mod_MoreEvent.MoreEventRecord_SmallAddr = Mod_MoreEvent.MoreEventRecord_Big(e.RowIndex).MoreEvent_SmallAddr
        Common.ProgressBar.Visible = True
        Define_ACC7100.WorkNum = 13
        Common.ComCmd.ReadMoreEventLog_Small = True
    End Sub

    ''' <summary>Shows the record headers read by ReadMoreEventlog_Big.</summary>
    Public Sub UI_ReadLog()
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        If Mod_MoreEvent.MoreEventRecord_Big Is Nothing Then Exit Sub
        For i As Integer = 0 To Mod_MoreEvent.MoreEventRecord_Big.Length - 1
            With Mod_MoreEvent.MoreEventRecord_Big(i)
                DataGridView1.Rows.Add(i + 1, .EventType, .EventDate, .EventTime)
            End With
        Next
    End Sub

    ''' <summary>Shows the 60 samples read by ReadMoreEventlog_Small.</summary>
    Public Sub ReadLog_Small()
        DataGridView2.Rows.Clear()
        If Mod_MoreEvent.MoreEventRecord_Small Is Nothing Then Exit Sub
        For i As Integer = 0 To Mod_MoreEvent.MoreEventRecord_Small.Length - 1
            With Mod_MoreEvent.MoreEventRecord_Small(i)
                DataGridView2.Rows.Add(i + 1, .转速, .水温, .排压, .排温, .油压, .燃油位, .电池, .加载)
            End With
        Next
    End Sub

    ''' <summary>Empties both grids after the black box was cleared.</summary>
    Public Sub ClearLog_Handler()
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
    End Sub

    Private Sub Linguister()
        Dim items() As String
        If Common.Language = Common._Language.简体中文 Then
            BtnRead.Text = "读取记录" : BtnClear.Text = "清除记录"
            DataGridView1.Columns(1).HeaderText = "事件" : DataGridView1.Columns(2).HeaderText = "日期" : DataGridView1.Columns(3).HeaderText = "时间"
            items = Mod_MoreEvent.Display_Item_C
        ElseIf Common.Language = Common._Language.繁体中文 Then
            BtnRead.Text = "讀取記錄" : BtnClear.Text = "清除記錄"
            DataGridView1.Columns(1).HeaderText = "事件" : DataGridView1.Columns(2).HeaderText = "日期" : DataGridView1.Columns(3).HeaderText = "時間"
            items = Mod_MoreEvent.Display_Item_TW
        Else
            BtnRead.Text = "Read" : BtnClear.Text = "Clear"
            DataGridView1.Columns(1).HeaderText = "Event" : DataGridView1.Columns(2).HeaderText = "Date" : DataGridView1.Columns(3).HeaderText = "Time"
            items = Mod_MoreEvent.Display_Item_E
        End If
        For i As Integer = 0 To items.Length - 1
            DataGridView2.Columns(i + 1).HeaderText = items(i)
        Next
    End Sub
End Class
