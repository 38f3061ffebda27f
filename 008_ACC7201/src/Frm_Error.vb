''' <summary>
''' A window that lists fault records from the controller, sends read and clear requests for them,
''' and exports the grid to a column-aligned text file. The buttons do no communication themselves;
''' they only set request flags in Define_ACC7200 and NorleNix.Common.ComCmd. The grid changes only
''' when the shared events Common_ACC7200.ReadOverEvent and Clear_Event fire; Load subscribes to
''' them and FormClosed unsubscribes. Timer1 polls the error and request flags to decide which
''' buttons are usable while a request is pending. Linguister sets the captions and headers for the
''' current language once, at load time.
''' </summary>
Public Class Frm_Error
    Dim DicF As Dictionary(Of String, String)
    ''' <summary>
    '''  窗体关闭
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The events are shared, so without these removals they would keep a reference to this
        ' closed form and still call ReadLog or ClearDatagridView on its disposed grid.
        RemoveHandler Common_ACC7200.ReadOverEvent, AddressOf ReadLog
        RemoveHandler Common_ACC7200.Clear_Event, AddressOf ClearDatagridView
    End Sub

    ''' <summary>
    ''' 窗体Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The columns come from the designer. ReadLog writes columns 0 to 14 by index, so the grid
        ' must keep at least 15 columns in that order.
        DataGridView1.AutoGenerateColumns = False
        ' Read and clear stay disabled until the first Timer1 tick sets them from the
        ' communication and request flags.
        Button1.Enabled = False
        Button3.Enabled = False
        Timer1.Enabled = True
        AddHandler Common_ACC7200.ReadOverEvent, AddressOf ReadLog
        AddHandler Common_ACC7200.Clear_Event, AddressOf ClearDatagridView
        Call Linguister()
    End Sub

    ''' <summary>
    ''' Shared hover highlight for the three buttons; MouseLeave restores the form's own background
    ''' colour.
    ''' </summary>
    Private Sub Multi_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, Button2.MouseEnter, Button3.MouseEnter
        Dim t As System.Windows.Forms.Button
        t = CType(sender, System.Windows.Forms.Button)
        t.BackColor = Drawing.Color.DarkGoldenrod

    End Sub

    Private Sub Multi_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave, Button2.MouseLeave, Button3.MouseLeave
        Dim t As System.Windows.Forms.Button
        t = CType(sender, System.Windows.Forms.Button)
        t.BackColor = Me.BackColor

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim filename As String
        Dim FileNumber As Integer
        Dim i, j As Integer
        Dim rowdata, coldata As String
        Dim nLen As Integer '字节数

        Try
            i = 0
            ' Nothing is exported when the grid has no rows or its first cell is blank, and no
            ' file dialog is shown.
            If Me.DataGridView1.Rows.Count = 0 OrElse Trim(Me.DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Common_ACC7200.Info(ParaSet_ACC7200.info_Text.没有要保存的内容), MsgBoxStyle.Information, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.提示))
                Exit Sub
            End If
            Dim saveFileDialog As New SaveFileDialog()
            If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
                saveFileDialog.Filter = "文本文件(.txt)|*.txt"
            ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
                saveFileDialog.Filter = "文本文件(.txt)|*.txt"
            Else
                saveFileDialog.Filter = "File(.txt)|*.txt"
            End If

            If saveFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            filename = saveFileDialog.FileName

            ' FreeFile gives an unused file number. OpenMode.Output creates the file or overwrites
            ' an existing one.
            FileNumber = FreeFile()
            FileOpen(FileNumber, filename, OpenMode.Output)

            For i = 0 To Me.DataGridView1.Columns.Count - 1

                rowdata = Me.DataGridView1.Columns(i).HeaderText
                ' PadRight counts characters, but the columns are meant to line up in bytes of the
                ' system default encoding. Padding to width - nLen + Len(text) does this: under a
                ' two-byte code page, "事件项目" has nLen 8 and Len 4, so column 2 pads to 30-8+4 = 26
                ' characters, which is 4 characters plus 22 spaces, or 30 bytes.
                nLen = System.Text.Encoding.Default.GetBytes(rowdata).Length ' 实际字节数

                ' Column widths in bytes are 8 for column 0, 30 for column 2 and 20 for every
                ' other column. When the text is already wider, PadRight returns it unchanged. A
                ' negative result throws, and the Catch below handles it.
                If i = 0 Then
                    Print(FileNumber, Me.DataGridView1.Columns(i).HeaderText.PadRight(8 - nLen + Len(rowdata)))
                ElseIf i = 2 Then
                    Print(FileNumber, Me.DataGridView1.Columns(i).HeaderText.PadRight(30 - nLen + Len(rowdata)))
                Else
                    Print(FileNumber, Me.DataGridView1.Columns(i).HeaderText.PadRight(20 - nLen + Len(rowdata)))
                End If

            Next

            ' Print adds no line end of its own, so each row is closed explicitly.
            Print(FileNumber, vbNewLine)
            For j = 0 To Me.DataGridView1.Rows.Count - 1
                For i = 0 To Me.DataGridView1.Columns.Count - 1
                    ' An empty cell makes ToString fail. The export then ends in the Catch, which
                    ' closes the partly written file.
                    coldata = Me.DataGridView1(i, j).Value.ToString()
                    nLen = System.Text.Encoding.Default.GetBytes(coldata).Length ' 实际字节数
                    If i = 0 Then
                        ' nLen is measured before the two-space prefix, so 2 is subtracted again
                        ' to keep the 8-byte width. For example, with "12": nLen 2, and "  12" has
                        ' Len 4, so PadRight(8-2+4-2) gives 8 characters.
                        coldata = "  " & coldata
                        Print(FileNumber, coldata.PadRight(8 - nLen + Len(coldata) - 2))
                    ElseIf i = 2 Then
                        Print(FileNumber, coldata.PadRight(30 - nLen + Len(coldata)))
                    Else
                        Print(FileNumber, coldata.PadRight(20 - nLen + Len(coldata)))
                    End If

                Next
                Print(FileNumber, vbNewLine)

            Next


            FileClose(FileNumber)

            MsgBox(Common_ACC7200.Info(ParaSet_ACC7200.info_Text.保存历史记录成功), MsgBoxStyle.Information, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.提示))


        Catch ex As Exception
            ' FileNumber stays 0 until FreeFile runs, so the close only happens for a file that
            ' may actually be open.
            If FileNumber <> 0 Then FileClose(FileNumber)
            MsgBox(ex.ToString(), MsgBoxStyle.Information, NorleNix.Common.ModName)
        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' A communication error disables both buttons. A pending read leaves only Clear usable, a
        ' pending clear leaves only Read usable, and with nothing pending both are enabled. Export
        ' is never affected.
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            Me.Button1.Enabled = False
            Me.Button3.Enabled = False
        Else
            If NorleNix.Common.ComCmd.ReadEventLog Then
                Me.Button1.Enabled = False
                Me.Button3.Enabled = True
            ElseIf NorleNix.Common.ComCmd.ClrEventLog Then
                Me.Button1.Enabled = True
                Me.Button3.Enabled = False
            Else
                Me.Button1.Enabled = True
                Me.Button3.Enabled = True
            End If
        End If

        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then Exit Sub


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The clear request is raised only after the user confirms with OK in the warning box.
        If MsgBox(Common_ACC7200.Info(ParaSet_ACC7200.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.警告)) = MsgBoxResult.Ok Then
            ' This only raises the request flag. The grid is emptied later, through Clear_Event.
            ' ErrorRead makes ClearEvent clear the fault log (40000) instead of the operation log.
            Define_ACC7200.ErrorRead = True
            NorleNix.Common.ComCmd.ClrEventLog = True
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' A value below 31 at index 66 of RealTimeData refuses the read and shows the
        ' version-too-low message instead.
        If Not (Define_ACC7200.RealTimeData(66) < 31) Then
            ' Old records are removed at once so they do not stay visible while the new read is
            ' pending.
            If DataGridView1.RowCount >= 1 Then
                DataGridView1.Rows.Clear()
                DataGridView1.Refresh()
            End If
            ' The button is disabled immediately; Timer1 then keeps it disabled for as long as
            ' ReadEventLog stays True.
            Button1.Enabled = False
            ' ErrorRead and WorkNum are set before ReadEventLog, so they are already in place when
            ' the request flag is raised.
            Define_ACC7200.ErrorRead = True
            Define_ACC7200.WorkNum = 6
            NorleNix.Common.ComCmd.ReadEventLog = True
        Else
            MsgBox(Common_ACC7200.Info(ParaSet_ACC7200.info_Text.版本号过低), MsgBoxStyle.Information, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Runs when ReadOverEvent fires. It copies every element of Define_ACC7200.EventRecord into
    ''' one grid row each. An empty array returns early and leaves the current rows as they are.
    ''' </summary>
    Sub ReadLog()
        Dim i As Integer
        Dim lens As Integer = Define_ACC7200.EventRecord.GetLength(0)
        If lens <= 0 Then
            Exit Sub
        End If
        ' Setting RowCount resizes the grid to exactly the record count, dropping or adding rows
        ' as needed.
        DataGridView1.RowCount = lens

        For i = 0 To lens - 1
            ' Column 0 is a 1-based running number, not a value from the record.
            DataGridView1.Item(0, i).Value = i + 1                                 '序号
            DataGridView1.Item(1, i).Value = Define_ACC7200.EventRecord(i).EventType  '事件类型
            DataGridView1.Item(2, i).Value = Define_ACC7200.EventRecord(i).EventItem  '事件项目
            DataGridView1.Item(3, i).Value = Define_ACC7200.EventRecord(i).EventDate
            DataGridView1.Item(4, i).Value = Define_ACC7200.EventRecord(i).EventTime
            DataGridView1.Item(5, i).Value = Define_ACC7200.EventRecord(i).Event转速   '发动机转速
            DataGridView1.Item(6, i).Value = Define_ACC7200.EventRecord(i).Event水温   '发动机水温
            DataGridView1.Item(7, i).Value = Define_ACC7200.EventRecord(i).Event排压
            DataGridView1.Item(8, i).Value = Define_ACC7200.EventRecord(i).Event排温
            DataGridView1.Item(9, i).Value = Define_ACC7200.EventRecord(i).Event油压
            DataGridView1.Item(10, i).Value = Define_ACC7200.EventRecord(i).Event燃油位
            DataGridView1.Item(11, i).Value = Define_ACC7200.EventRecord(i).Event电池
            DataGridView1.Item(12, i).Value = Define_ACC7200.EventRecord(i).Event加载
            DataGridView1.Item(13, i).Value = Define_ACC7200.EventRecord(i).EventSPN
            DataGridView1.Item(14, i).Value = Define_ACC7200.EventRecord(i).EventFMI
        Next

    End Sub

    ''' <summary>
    ''' Runs on Clear_Event, which is how the confirmed clear from Button3 finally empties the grid.
    ''' </summary>
    Sub ClearDatagridView()
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub

    ''' <summary>
    ''' 语言切换
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Linguister()
        ' Each of the three branches sets headers only for columns 0 to 12, so columns 13 and 14
        ' (SPN, FMI) keep their designer text. Any language other than the two Chinese values
        ' falls through to English.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox2.Text = "故障记录"
            Me.Button1.Text = "读记录"
            Me.Button3.Text = "清除记录"
            Me.Button2.Text = "导出到文本"
            With DataGridView1


                .Columns(0).HeaderText = "序号"
                .Columns(1).HeaderText = "事件类型"
                .Columns(2).HeaderText = "事件项目"
                .Columns(3).HeaderText = "日期"
                .Columns(4).HeaderText = "时间"
                .Columns(5).HeaderText = "转速"
                .Columns(6).HeaderText = "水温"
                .Columns(7).HeaderText = "排气压力"
                .Columns(8).HeaderText = "排气温度"
                .Columns(9).HeaderText = "油压"
                .Columns(10).HeaderText = "燃油位"
                .Columns(11).HeaderText = "电池电压"
                .Columns(12).HeaderText = "加载"
            End With
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox2.Text = "故障記錄"
            Me.Button1.Text = "讀記錄"
            Me.Button3.Text = "清除記錄"
            Me.Button2.Text = "導出到文本"
            With DataGridView1


                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "事件類型"
                .Columns(2).HeaderText = "事件項目"
                .Columns(3).HeaderText = "日期"
                .Columns(4).HeaderText = "時間"
                .Columns(5).HeaderText = "轉速"
                .Columns(6).HeaderText = "水溫"
                .Columns(7).HeaderText = "排氣壓力"
                .Columns(8).HeaderText = "排氣溫度"
                .Columns(9).HeaderText = "油壓"
                .Columns(10).HeaderText = "燃油位"
                .Columns(11).HeaderText = "電池電壓"
                .Columns(12).HeaderText = "加載"
            End With
        Else
            Me.GroupBox2.Text = "Fault Record"
            Me.Button1.Text = "Read Log"
            Me.Button3.Text = "Clear"
            Me.Button2.Text = "Export to Txt"

            With DataGridView1


                .Columns(0).HeaderText = "No."
                .Columns(1).HeaderText = "Event Type"
                .Columns(2).HeaderText = "Event Item"
                .Columns(3).HeaderText = "Date"
                .Columns(4).HeaderText = "Time"
                .Columns(5).HeaderText = "Speed"
                .Columns(6).HeaderText = "Temp."
                .Columns(7).HeaderText = "Discharge Pressure"
                .Columns(8).HeaderText = "Discharge Temp"
                .Columns(9).HeaderText = "Oil Press"
                .Columns(10).HeaderText = "Fuel Level"
                .Columns(11).HeaderText = "Battery"
                .Columns(12).HeaderText = "Load"
            End With

        End If
    End Sub
End Class
