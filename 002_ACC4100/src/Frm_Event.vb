Imports NorleNix.Common

Public Class Frm_Event

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        AddHandler Common_ACC4100.ReadOverEvent, AddressOf ReadLog
        AddHandler Common_ACC4100.Clear_Event, AddressOf ClearDatagridView
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        RemoveHandler Common_ACC4100.ReadOverEvent, AddressOf ReadLog
        RemoveHandler Common_ACC4100.Clear_Event, AddressOf ClearDatagridView
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Module info comes from the poll; the buttons wait until no log job is pending.
        LblV_1.Text = MonitorName
        LblV_2.Text = "V" & MonitorVersion
        Button1.Enabled = Not (ComCmd.ReadEventLog Or ComCmd.ClrEventLog)
        Button2.Enabled = Button1.Enabled
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView1.RowCount >= 1 Then
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If
        Button1.Enabled = False
        WorkNum = 6
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox(Common_ACC4100.Info(ParaSet_ACC4100.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Common_ACC4100.Info(ParaSet_ACC4100.info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True
        End If
    End Sub

    Sub ReadLog()
        ' Raised through ReadOverEvent after every read, good or bad.
        If EventRecord Is Nothing Then Exit Sub
        Dim Count As Integer = EventRecord.GetLength(0)
        If Count <= 0 Then Exit Sub
        DataGridView1.RowCount = Count
        For l As Integer = 0 To Count - 1
            DataGridView1(0, l).Value = l + 1
            DataGridView1(1, l).Value = EventRecord(l).EventType
            DataGridView1(2, l).Value = EventRecord(l).EventItem
            DataGridView1(3, l).Value = EventRecord(l).EventDate
            DataGridView1(4, l).Value = EventRecord(l).EventTime
            DataGridView1(5, l).Value = EventRecord(l).EventValue
        Next
    End Sub

    Sub ClearDatagridView()
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "模块信息"
            LblC_1.Text = "模块型号"
            LblC_2.Text = "软件版本"
            GroupBox2.Text = "历史记录"
            Button1.Text = "读取历史记录"
            Button2.Text = "清除历史记录"
            SetHeaders("序号", "类型", "事件", "日期", "时间", "数值")
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "模塊信息"
            LblC_1.Text = "模塊型號"
            LblC_2.Text = "軟件版本"
            GroupBox2.Text = "歷史記錄"
            Button1.Text = "讀取歷史記錄"
            Button2.Text = "清除歷史記錄"
            SetHeaders("序號", "類型", "事件", "日期", "時間", "數值")
        Else
            GroupBox1.Text = "Module Info"
            LblC_1.Text = "Model"
            LblC_2.Text = "Version"
            GroupBox2.Text = "Event Log"
            Button1.Text = "Read Event Log"
            Button2.Text = "Clear Event Log"
            SetHeaders("No.", "Type", "Event", "Date", "Time", "Value")
        End If
    End Sub

    Private Sub SetHeaders(ByVal ParamArray h() As String)
        For i As Integer = 0 To h.Length - 1
            DataGridView1.Columns(i).HeaderText = h(i)
        Next
    End Sub
End Class
