Imports NorleNix.Common

''' <summary>
''' Event log and module info page: Read sets ComCmd.ReadEventLog and Clear sets ComCmd.ClrEventLog
''' (WorkMain cases 7 and 8); the grid is refilled from EventRecord when ReadOverEvent is raised.
''' </summary>
Public Class Frm_Event

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Common_ACC5100.ReadOverEvent, AddressOf ShowEvents
        AddHandler Common_ACC5100.Clear_Event, AddressOf ClearEvents
        Call Linguister()
        Call ShowEvents()
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_ACC5100.ReadOverEvent, AddressOf ShowEvents
        RemoveHandler Common_ACC5100.Clear_Event, AddressOf ClearEvents
    End Sub

    Private Sub ClearEvents()
        ReDim EventRecord(-1)
        Call ShowEvents()
    End Sub

    Private Sub BtnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRead.Click
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        If MsgBox(Info(ParaSet_ACC5100.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel, Info(ParaSet_ACC5100.info_Text.提示)) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True
        End If
    End Sub

    Private Sub ShowEvents()
        DataGridView1.Rows.Clear()
        If EventRecord IsNot Nothing Then
            For i As Integer = 0 To EventRecord.Length - 1
                DataGridView1.Rows.Add(i + 1, EventRecord(i).EventType, EventRecord(i).EventItem, EventRecord(i).EventDate, EventRecord(i).EventTime, EventRecord(i).EventValue)
            Next
        End If
        LblInfo.Text = MonitorName & "  V" & MonitorVersion
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            BtnRead.Text = "读取记录"
            BtnClear.Text = "清除记录"
            SetHeaders("序号", "类型", "事件", "日期", "时间", "数值")
        ElseIf NorleNix.Common.Language = 2 Then
            BtnRead.Text = "讀取記錄"
            BtnClear.Text = "清除記錄"
            SetHeaders("序號", "類型", "事件", "日期", "時間", "數值")
        Else
            BtnRead.Text = "Read Log"
            BtnClear.Text = "Clear Log"
            SetHeaders("No.", "Type", "Event", "Date", "Time", "Value")
        End If
    End Sub

    Private Sub SetHeaders(ParamArray names() As String)
        For i As Integer = 0 To names.Length - 1
            DataGridView1.Columns(i).HeaderText = names(i)
        Next
    End Sub
End Class
