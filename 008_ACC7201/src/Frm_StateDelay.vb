''' <summary>
''' Shows the engine start and stop timer settings held in BigConfig_Timer.ConfigList and copies
''' them between that list and the EditConfig controls. On load, Linguister sets the captions before
''' ReadValue fills the controls, and on close WriteValue copies the control values back into the
''' list. When the form becomes enabled again, the shared ReadValueFlag picks the direction: True
''' reloads the controls from the list, and False stores the controls into it. ReadValue and
''' WriteValue use the same fixed pairing of list index to control, so a change to one must be made
''' in the other too.
''' </summary>
Public Class Frm_StateDelay
    Private Sub Frm_StateDelay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled does anything; disabling the form leaves both the list and
        ' the controls as they are.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_StateDelay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing stores whatever the controls hold, so edits still reach the list even if the
        ' form was never re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_StateDelay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before the values are loaded, so the controls show their translated
        ' names when the values appear.
        Linguister()
        ReadValue()
    End Sub

    '读值
    Private Sub ReadValue()
        ' An exception raised while reading an item stops the copy at that item and leaves the
        ' later controls unchanged. It is reported in a critical message box that names this form
        ' and method.
        Try
            With BigConfig_Timer.ConfigList
                ' List positions do not follow the control numbers. Index 1 feeds EditConfig_8 and
                ' index 3 feeds EditConfig_14, and index 14 is skipped, so index 15 goes to
                ' EditConfig_17.
                EditConfig_1.CValue = .Item(0).IndataValue
                EditConfig_8.CValue = .Item(1).IndataValue
                EditConfig_2.CValue = .Item(2).IndataValue
                EditConfig_14.CValue = .Item(3).IndataValue
                EditConfig_3.CValue = .Item(4).IndataValue
                EditConfig_4.CValue = .Item(5).IndataValue
                EditConfig_5.CValue = .Item(6).IndataValue
                EditConfig_6.CValue = .Item(7).IndataValue
                EditConfig_7.CValue = .Item(8).IndataValue
                EditConfig_9.CValue = .Item(9).IndataValue
                EditConfig_10.CValue = .Item(10).IndataValue
                EditConfig_11.CValue = .Item(11).IndataValue
                EditConfig_12.CValue = .Item(12).IndataValue
                EditConfig_13.CValue = .Item(13).IndataValue
                EditConfig_17.CValue = .Item(15).IndataValue
            End With
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", _
                   MsgBoxStyle.Critical)
        End Try
    End Sub

    '写值
    Private Sub WriteValue()
        ' This has no handler, unlike ReadValue, so an exception here reaches the calling event
        ' handler after the earlier items have already been overwritten.
        With BigConfig_Timer.ConfigList
            .Item(0).IndataValue = EditConfig_1.CValue
            .Item(1).IndataValue = EditConfig_8.CValue
            .Item(2).IndataValue = EditConfig_2.CValue
            .Item(3).IndataValue = EditConfig_14.CValue
            .Item(4).IndataValue = EditConfig_3.CValue
            .Item(5).IndataValue = EditConfig_4.CValue
            .Item(6).IndataValue = EditConfig_5.CValue
            .Item(7).IndataValue = EditConfig_6.CValue
            .Item(8).IndataValue = EditConfig_7.CValue
            .Item(9).IndataValue = EditConfig_9.CValue
            .Item(10).IndataValue = EditConfig_10.CValue
            .Item(11).IndataValue = EditConfig_11.CValue
            .Item(12).IndataValue = EditConfig_12.CValue
            .Item(13).IndataValue = EditConfig_13.CValue

            ' Index 14 is left untouched here, which keeps the same pairing as ReadValue.
            .Item(15).IndataValue = EditConfig_17.CValue
        End With
    End Sub

    Private Sub Linguister()
        ' Only Simplified and Traditional Chinese have their own captions; any other language
        ' setting falls through to the English texts.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox1.Text = "开机定时器"
            EditConfig_1.CName = "开机延时"
            EditConfig_8.CName = "停机延时"
            EditConfig_2.CName = "预热时间"
            EditConfig_14.CName = "起动前燃油时间"
            EditConfig_3.CName = "起动时间"
            EditConfig_4.CName = "起动间隔时间"
            EditConfig_5.CName = "安全运行时间"
            EditConfig_6.CName = "开机怠速时间"
            EditConfig_7.CName = "高速暖机时间"
            GroupBox2.Text = "停机定时器"
            EditConfig_9.CName = "高速散热时间"
            EditConfig_10.CName = "停机怠速时间"
            EditConfig_11.CName = "得电停机时间"
            EditConfig_12.CName = "等待停稳时间"
            EditConfig_13.CName = "停稳后时间"
            GroupBox3.Text = "预供油"
            EditConfig_15.CName = "间隔时间"
            EditConfig_16.CName = "预供油时间"
            EditConfig_17.CName = "停机加卸载阀维持"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            GroupBox1.Text = "開機定時器"
            EditConfig_1.CName = "開機延時"
            EditConfig_8.CName = "停機延時"
            EditConfig_2.CName = "預熱時間"
            EditConfig_14.CName = "起動前燃油時間"
            EditConfig_3.CName = "起動時間"
            EditConfig_4.CName = "起動間隔時間"
            EditConfig_5.CName = "安全運行時間"
            EditConfig_6.CName = "開機怠速時間"
            EditConfig_7.CName = "高速暖機時間"
            GroupBox2.Text = "停機定時器"
            EditConfig_9.CName = "高速散熱時間"
            EditConfig_10.CName = "停機怠速時間"
            EditConfig_11.CName = "得電停機時間"
            EditConfig_12.CName = "等待停穩時間"
            EditConfig_13.CName = "停穩後時間"
            GroupBox3.Text = "預供油"
            EditConfig_15.CName = "間隔時間"
            EditConfig_16.CName = "預供油時間"
            EditConfig_17.CName = "停機加卸載閥維持"
        Else
            ' The English branch sets the same controls as the Chinese branches, so each caption
            ' is always replaced, whichever language is chosen.
            GroupBox1.Text = "Start Timers"
            EditConfig_1.CName = "Start Delay"
            EditConfig_8.CName = "Stop Delay"
            EditConfig_2.CName = "Preheat Delay"
            EditConfig_14.CName = "Prestart Fuel Time"
            EditConfig_3.CName = "Cranking Time"
            EditConfig_4.CName = "Crank Rest Time"
            EditConfig_5.CName = "Safety On Delay"
            EditConfig_6.CName = "Start Idle Time"
            EditConfig_7.CName = "Warming Up Time"
            GroupBox2.Text = "Stop Timers"
            EditConfig_9.CName = "Cooling Time"
            EditConfig_10.CName = "Stop Idle Time"
            EditConfig_11.CName = "ETS Solenoid Hold"
            EditConfig_12.CName = "Wait Stop Time"
            EditConfig_13.CName = "After Stop Time"
            GroupBox3.Text = "Fuel Pre-supply"
            EditConfig_15.CName = "Rest Time"
            EditConfig_16.CName = "Fuel Pre-supply Time"
            EditConfig_17.CName = "Maint.time Load Unload"
        End If
    End Sub
End Class
