Imports NorleNix.Common
''' <summary>
''' Black box: Read lists the stored events (ReadMoreEventLog_Big, shown by UI_ReadLog); choosing
''' an event reads its 60 samples (ReadMoreEventLog_Small from the event's address, shown by
''' ReadLog_Small); Curve shows the samples in Frm_ReadLog; Clear empties the log on the device
''' (ClrMoreEventLog, answered by ClearLog_Handler).
''' </summary>
Public Class Frm_DataAnalysis

    Private Sub Frm_DataAnalysis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
    End Sub

    Private Sub Linguister()
        Dim k As Integer = If(NorleNix.Common.Language = NorleNix.Common._Language.简体中文, 0, If(NorleNix.Common.Language = NorleNix.Common._Language.繁体中文, 1, 2))
        Button1.Text = {"读取", "讀取", "Read"}(k)
        Button2.Text = {"清除", "清除", "Clear"}(k)
        Button3.Text = {"曲线", "曲綫", "Curve"}(k)
        ListView1.Columns(0).Text = {"序号", "序號", "No."}(k)
        ListView1.Columns(1).Text = {"事件", "事件", "Event"}(k)
        ListView1.Columns(2).Text = {"日期", "日期", "Date"}(k)
        ListView1.Columns(3).Text = {"时间", "時間", "Time"}(k)
        ListView2.Columns(0).Text = {"序号", "序號", "No."}(k)
        For i As Integer = 0 To 7
            ListView2.Columns(i + 1).Text = GetDisplayStr(Display_Item_C, Display_Item_TW, Display_Item_E, i)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        ComCmd.ReadMoreEventLog_Big = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ComCmd.ClrMoreEventLog = True
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub
        selectID = ListView1.SelectedIndices(0)
        MoreEventRecord_SmallAddr = MoreEventRecord_Big(selectID).MoreEvent_SmallAddr
        ListView2.Items.Clear()
        ComCmd.ReadMoreEventLog_Small = True
    End Sub

    ''' <summary>Shows the events read into MoreEventRecord_Big.</summary>
    Public Sub UI_ReadLog()
        ListView1.Items.Clear()
        If MoreEventRecord_Big Is Nothing Then Exit Sub
        For i As Integer = 0 To MoreEventRecord_Big.Length - 1
            ListView1.Items.Add(New ListViewItem({(i + 1).ToString, MoreEventRecord_Big(i).EventType, MoreEventRecord_Big(i).EventDate, MoreEventRecord_Big(i).EventTime}))
        Next
    End Sub

    ''' <summary>Shows the 60 samples read into MoreEventRecord_Small.</summary>
    Public Sub ReadLog_Small()
        ListView2.Items.Clear()
        If MoreEventRecord_Small Is Nothing Then Exit Sub
        For i As Integer = 0 To MoreEventRecord_Small.Length - 1
            With MoreEventRecord_Small(i)
                ListView2.Items.Add(New ListViewItem({(i + 1).ToString, .转速, .水温, .排压, .排温, .油压, .燃油位, .电池, .加载}))
            End With
        Next
    End Sub

    ''' <summary>The device log is empty now.</summary>
    Public Sub ClearLog_Handler()
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        ReDim MoreEventRecord_Big(-1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ListView2.Items.Count = 0 Then Exit Sub
        Dim data(7, ListView2.Items.Count - 1) As Double
        For j As Integer = 0 To ListView2.Items.Count - 1
            For i As Integer = 0 To 7
                data(i, j) = Val(ListView2.Items(j).SubItems(i + 1).Text)
            Next
        Next
        Dim frm As New Frm_ReadLog
        frm.Tag = data
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
