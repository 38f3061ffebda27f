Imports NorleNix.Common
''' <summary>
''' Edits the custom curve table of one flexible sensor: the 15 words at offsets 20..34 of its
''' Sensor block (Tag = sensor 0..4). Values are written back only when OK is pressed.
''' </summary>
Public Class Frm_curve
    Dim Base As Integer

    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Base = 50 * Val(Me.Tag) + 20
        Me.Text = Curve_Caption
        Call Linguister()
        DataGridView1.Rows.Clear()
        For i As Integer = 0 To 14
            DataGridView1.Rows.Add(i + 1, BigConfig_Sensor.ConfigList(Base + i).IndataValue)
        Next
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        Try
            For i As Integer = 0 To 14
                BigConfig_Sensor.ConfigList(Base + i).IndataValue = CUShort(Val(DataGridView1.Rows(i).Cells(1).Value))
            Next
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Column1.HeaderText = "点" : Column2.HeaderText = "数值"
            Btn_OK.Text = "确定" : Btn_Cancel.Text = "取消"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Column1.HeaderText = "點" : Column2.HeaderText = "數值"
            Btn_OK.Text = "確定" : Btn_Cancel.Text = "取消"
        Else
            Column1.HeaderText = "Point" : Column2.HeaderText = "Value"
            Btn_OK.Text = "OK" : Btn_Cancel.Text = "Cancel"
        End If
    End Sub
End Class
