Imports NorleNix.Common
''' <summary>
''' Event log and module information: Read sets ComCmd.ReadEventLog and Clear sets
''' ComCmd.ClrEventLog; the state machine reads or clears the log, and ReadOverEvent / Clear_Event
''' refresh the list.
''' </summary>
Public Class Frm_Event

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Common_ACC1700.ReadOverEvent, AddressOf ShowEvents
        AddHandler Common_ACC1700.Clear_Event, AddressOf ClearShown
        Call Linguister()
        ShowModuleInfo()
        ShowEvents()
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_ACC1700.ReadOverEvent, AddressOf ShowEvents
        RemoveHandler Common_ACC1700.Clear_Event, AddressOf ClearShown
    End Sub

    Private Sub Btn_Read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Read.Click
        ProgressBar.Visible = True
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Clear.Click
        If MsgBox(Info(ParaSet_ACC1700.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, ModName) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True
        End If
    End Sub

    Private Sub ShowModuleInfo()
        LblV_Model.Text = ModName
        LblV_Version.Text = RealTimeData(66)
    End Sub

    Private Sub ShowEvents()
        ShowModuleInfo()
        DataGridView1.Rows.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            With EventRecord(i)
                If .EventType Is Nothing Then Continue For
                DataGridView1.Rows.Add(i + 1, .EventType, .EventItem, .EventDate, .EventTime, .EventValue)
            End With
        Next
    End Sub

    Private Sub ClearShown()
        ReDim EventRecord(-1)
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "事件日志" : Me.GroupBox2.Text = "模块信息"
            Me.Btn_Read.Text = "读取日志" : Me.Btn_Clear.Text = "清除日志"
            Me.LblC_Model.Text = "型号" : Me.LblC_Version.Text = "版本"
            Column1.HeaderText = "序号" : Column2.HeaderText = "类型" : Column3.HeaderText = "事件"
            Column4.HeaderText = "日期" : Column5.HeaderText = "时间" : Column6.HeaderText = "数值"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "事件日誌" : Me.GroupBox2.Text = "模塊信息"
            Me.Btn_Read.Text = "讀取日誌" : Me.Btn_Clear.Text = "清除日誌"
            Me.LblC_Model.Text = "型號" : Me.LblC_Version.Text = "版本"
            Column1.HeaderText = "序號" : Column2.HeaderText = "類型" : Column3.HeaderText = "事件"
            Column4.HeaderText = "日期" : Column5.HeaderText = "時間" : Column6.HeaderText = "數值"
        Else
            Me.GroupBox1.Text = "Event Log" : Me.GroupBox2.Text = "Module Info"
            Me.Btn_Read.Text = "Read Log" : Me.Btn_Clear.Text = "Clear Log"
            Me.LblC_Model.Text = "Model" : Me.LblC_Version.Text = "Version"
            Column1.HeaderText = "No." : Column2.HeaderText = "Type" : Column3.HeaderText = "Event"
            Column4.HeaderText = "Date" : Column5.HeaderText = "Time" : Column6.HeaderText = "Value"
        End If
    End Sub
End Class
