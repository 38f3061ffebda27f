' Exhaust temperature correlate page: Sensor 556 (0 none, 1-6 flexible sensor).
Public Class Frm_11ExhaustTempCorrelate

    Private Sub Frm_11ExhaustTempCorrelate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.CorrelateSensorSet_C, ParaSet_ACC5100.CorrelateSensorSet_TW, ParaSet_ACC5100.CorrelateSensorSet_E)
        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_11ExhaustTempCorrelate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_11ExhaustTempCorrelate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = IIf(Define_ACC5100.BigConfig_Sensor.ConfigList(556).IndataValue < ComboBox1.Items.Count, Define_ACC5100.BigConfig_Sensor.ConfigList(556).IndataValue, -1)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Sensor.ConfigList(556).IndataValue = ComboBox1.SelectedIndex
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "排气温度显示关联设置"
            Label1.Text = "关联传感器设置"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "排氣溫度顯示關聯設置"
            Label1.Text = "關聯傳感器設置"
        Else
            LblTitle.Text = "Exhaust Temp Correlate"
            Label1.Text = "Sensor Correlate Set"
        End If
    End Sub
End Class
