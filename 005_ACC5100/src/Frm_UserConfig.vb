Public Class Frm_UserConfig
    Private sucessIndex As Byte
    ''' <summary>
    ''' Acts only when the form becomes enabled again; disabling does nothing. The shared
    ''' ReadValueFlag decides the direction: either reload the editors from BigConfig_Compressor or
    ''' push the editor values back into it.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Closing the form commits the editor values to ConfigList, so edits persist without a
    ''' separate save step.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Linguister runs before ReadValue, so captions are in place before the values arrive. Both
    ''' methods test bit 15 of BitData(0), so they always agree on single-group or two-group mode.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()

        ReadValue()
        ' When bit 15 is set, only one set of parameters applies, and the second group of editors
        ' (EditConfig_4/5/6/8/10) is hidden.
        If BitDataN(BitData(0), 15) Then
            GroupBox2.Visible = False
        Else
            GroupBox2.Visible = True
        End If
        Me.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies ConfigList entries 45 to 52 into editors 1 to 8. The mapping is not sequential:
    ''' EditConfig_7 takes entry 48, and EditConfig_4 to 6 take entries 49 to 51. Keep it identical
    ''' to WriteValue.
    ''' </summary>
    Private Sub ReadValue()
        EditConfig_1.CValue = CLng(BigConfig_Compressor.ConfigList(45).IndataValue)
        EditConfig_2.CValue = CLng(BigConfig_Compressor.ConfigList(46).IndataValue)
        EditConfig_3.CValue = CLng(BigConfig_Compressor.ConfigList(47).IndataValue)
        EditConfig_4.CValue = CLng(BigConfig_Compressor.ConfigList(49).IndataValue)
        EditConfig_5.CValue = CLng(BigConfig_Compressor.ConfigList(50).IndataValue)
        EditConfig_6.CValue = CLng(BigConfig_Compressor.ConfigList(51).IndataValue)
        EditConfig_7.CValue = CLng(BigConfig_Compressor.ConfigList(48).IndataValue)
        EditConfig_8.CValue = CLng(BigConfig_Compressor.ConfigList(52).IndataValue)

    End Sub
    ''' <summary>
    ''' Mirror of ReadValue with the same index mapping. CUShort rounds the Long and throws
    ''' OverflowException for any value outside 0 to 65535. Editors 9 and 10 are not transferred by
    ''' either method.
    ''' </summary>
    Private Sub WriteValue()


        BigConfig_Compressor.ConfigList(45).IndataValue = CUShort(EditConfig_1.CValue)
        BigConfig_Compressor.ConfigList(46).IndataValue = CUShort(EditConfig_2.CValue)
        BigConfig_Compressor.ConfigList(47).IndataValue = CUShort(EditConfig_3.CValue)
        BigConfig_Compressor.ConfigList(49).IndataValue = CUShort(EditConfig_4.CValue)
        BigConfig_Compressor.ConfigList(50).IndataValue = CUShort(EditConfig_5.CValue)
        BigConfig_Compressor.ConfigList(51).IndataValue = CUShort(EditConfig_6.CValue)
        BigConfig_Compressor.ConfigList(48).IndataValue = CUShort(EditConfig_7.CValue)
        BigConfig_Compressor.ConfigList(52).IndataValue = CUShort(EditConfig_8.CValue)
    End Sub
    ''' <summary>
    ''' Sets captions from NorleNix.Common.Language. Simplified and traditional Chinese get their
    ''' own strings, and any other language value falls through to English.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox4.Text = "用户参数设置"
            ' In single-group mode the low/high caption is cleared and only Label1 is relabelled.
            ' Label2 keeps whatever text it already had.
            If BitDataN(BitData(0), 15) Then
                Me.GroupBox1.Text = ""
                Me.Label1.Text = "容调曲线"
            Else
                Me.GroupBox1.Text = "低压"
                Me.Label1.Text = "低压容调曲线"
                Me.Label2.Text = "高压容调曲线"
            End If

            Me.EditConfig_1.CName = "目标压力"
            Me.EditConfig_2.CName = "卸荷动作压力"
            Me.EditConfig_3.CName = "额定转速"
            Me.EditConfig_7.CName = "卸荷转速"
            Me.EditConfig_9.CName = "带载转速"
            Me.GroupBox2.Text = "高压"
            Me.EditConfig_4.CName = "目标压力"
            Me.EditConfig_5.CName = "卸荷动作压力"
            Me.EditConfig_6.CName = "额定转速"
            Me.EditConfig_8.CName = "卸荷转速"
            Me.EditConfig_10.CName = "带载转速"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox4.Text = "用戶參數設置"
            If BitDataN(BitData(0), 15) Then
                Me.GroupBox1.Text = ""
                Me.Label1.Text = "容調曲線"
            Else
                Me.GroupBox1.Text = "低壓"
                Me.Label1.Text = "低壓容調曲線"
                Me.Label2.Text = "高壓容調曲線"
            End If
            Me.EditConfig_1.CName = "目標壓力"
            Me.EditConfig_2.CName = "卸荷動作壓力"
            Me.EditConfig_3.CName = "額定轉速"
            Me.EditConfig_7.CName = "卸荷轉速"
            Me.EditConfig_9.CName = "帶載轉速"
            Me.GroupBox2.Text = "高壓"
            Me.EditConfig_4.CName = "目標壓力"
            Me.EditConfig_5.CName = "卸荷動作壓力"
            Me.EditConfig_6.CName = "額定轉速"
            Me.EditConfig_8.CName = "卸荷轉速"
            Me.EditConfig_10.CName = "帶載轉速"
        Else
            Me.GroupBox4.Text = "User parameters"
            If BitDataN(BitData(0), 15) Then
                Me.GroupBox1.Text = ""
                Me.Label1.Text = "CapacityAdj.Curve Set"
            Else
                Me.GroupBox1.Text = "LowPressure"
                Me.Label1.Text = "CapacityAdj.Curve Set.LowPress"
                Me.Label2.Text = "CapacityAdj.Curve Set.HighPress"
            End If
            Me.EditConfig_1.CName = "AirCom.Rated."
            Me.EditConfig_2.CName = "AirCom.Unload."
            Me.EditConfig_3.CName = "Rated Speed."
            Me.EditConfig_7.CName = "AirCom.Unload. Speed."
            Me.EditConfig_9.CName = "On-load Speed LP"
            Me.GroupBox2.Text = "HighPressure"
            Me.EditConfig_4.CName = "AirCom.Rated."
            Me.EditConfig_5.CName = "AirCom.Unload."
            Me.EditConfig_6.CName = "Rated Speed."
            Me.EditConfig_8.CName = "AirCom.Unload. Speed."
            Me.EditConfig_10.CName = "On-load Speed UP"
        End If
    End Sub

    ''' <summary>
    ''' CValue is held in tenths of a percent, and the speed is the rated speed from EditConfig_3
    ''' scaled by that percentage. Example: EditConfig_3 = 3000 and CValue = 500 gives
    ''' 3000*500/100/10 = 1500, shown as "50.0%(1500.0r/min)".
    ''' </summary>
    Private Sub EditConfig_7_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & Format((EditConfig_3.CValue * EditConfig_7.CValue) / 100 / 10, "0.0") & "r/min)"
    End Sub

    Private Sub EditConfig_8_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_8.CValueChange
        EditConfig_8.CView = Format(EditConfig_8.CValue / 10, "0.0") & "%(" & Format((EditConfig_6.CValue * EditConfig_8.CValue) / 100 / 10, "0.0") & "r/min)"
    End Sub

    ''' <summary>
    ''' EditConfig_8's speed text depends on the high-side rated speed, so changing EditConfig_6
    ''' must rebuild it. Without this, the shown r/min would be stale.
    ''' </summary>
    Private Sub EditConfig_6_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        EditConfig_8.CView = Format(EditConfig_8.CValue / 10, "0.0") & "%(" & Format((EditConfig_6.CValue * EditConfig_8.CValue) / 100 / 10, "0.0") & "r/min)"
    End Sub

    ''' <summary>
    ''' Same dependency as above, for the low side: EditConfig_7's speed text is recomputed when
    ''' rated speed EditConfig_3 changes.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & Format((EditConfig_3.CValue * EditConfig_7.CValue) / 100 / 10, "0.0") & "r/min)"
    End Sub
    Private Sub EditConfig_9_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        ' CLng rounds the intermediate product/100 to a whole number before the final /10, so the
        ' speed shows whole tenths. Example: 2999*333/100 = 9986.67, which rounds to 9987 and
        ' displays as "998.7r/min".
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") & "%(" & Format(CLng(EditConfig_3.CValue * EditConfig_9.CValue / 100) / 10, "0.0") & "r/min)"
    End Sub

    Private Sub EditConfig_10_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        ' High-side counterpart of EditConfig_9. It uses rated speed EditConfig_6 and the same
        ' rounding before dividing by 10.
        EditConfig_10.CView = Format(EditConfig_10.CValue / 10, "0.0") & "%(" & Format(CLng(EditConfig_6.CValue * EditConfig_10.CValue / 100) / 10, "0.0") & "r/min)"
    End Sub



    ''' <summary>
    ''' RDIndex is shared state, so it is set before the modal curve dialog opens; 0 selects the
    ''' first curve. After ShowDialog returns, the form is closed and disposed explicitly, because a
    ''' dialog shown modally is only hidden, not disposed, when closed.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frm As New Frm_RDCurve
        RDIndex = 0
        frm.Tag = 0
        frm.ShowDialog()
        frm.Close()
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' Same as Button2 but sets RDIndex to 1, selecting the second curve before the modal dialog
    ''' opens.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As New Frm_RDCurve
        RDIndex = 1
        frm.Tag = 0
        frm.ShowDialog()
        frm.Close()
        frm.Dispose()
    End Sub
End Class
