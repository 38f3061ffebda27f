' Custom period page: the node text ends with the period number N; Output 12+6(N-1) ... +5.
Public Class Frm_Out_Delay_User

    Private Base As Integer

    Private Sub Frm_Out_Delay_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Base = 12 + 6 * (CInt(Val(Me.Text.Substring(Me.Text.Length - 1))) - 1)

        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Out_Delay_User_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Out_Delay_User_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_ACC5100.BigConfig_Output.ConfigList(Base + 0).IndataValue
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Output.ConfigList(Base + 1).IndataValue
            EditConfig_3.CValue = Define_ACC5100.BigConfig_Output.ConfigList(Base + 2).IndataValue
            EditConfig_4.CValue = Define_ACC5100.BigConfig_Output.ConfigList(Base + 3).IndataValue
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Output.ConfigList(Base + 4).IndataValue
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Output.ConfigList(Base + 5).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC5100.BigConfig_Output.ConfigList(Base + 0).IndataValue = EditConfig_1.CValue
            Define_ACC5100.BigConfig_Output.ConfigList(Base + 1).IndataValue = EditConfig_2.CValue
            Define_ACC5100.BigConfig_Output.ConfigList(Base + 2).IndataValue = EditConfig_3.CValue
            Define_ACC5100.BigConfig_Output.ConfigList(Base + 3).IndataValue = EditConfig_4.CValue
            Define_ACC5100.BigConfig_Output.ConfigList(Base + 4).IndataValue = EditConfig_5.CValue
            Define_ACC5100.BigConfig_Output.ConfigList(Base + 5).IndataValue = EditConfig_6.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "自定义时间段输出"
            EditConfig_1.CName = "开始时间(时)"
            EditConfig_2.CName = "开始时间(分)"
            EditConfig_3.CName = "持续时间(时)"
            EditConfig_4.CName = "持续时间(分)"
            EditConfig_5.CName = "周期"
            EditConfig_6.CName = "使能"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "自定義時間段輸出"
            EditConfig_1.CName = "開始時间(時)"
            EditConfig_2.CName = "開始時间(分)"
            EditConfig_3.CName = "持续時间(時)"
            EditConfig_4.CName = "持续時间(分)"
            EditConfig_5.CName = "周期"
            EditConfig_6.CName = "使能"
        Else
            LblTitle.Text = "Custom Period Output"
            EditConfig_1.CName = "Start Hour"
            EditConfig_2.CName = "Start Minute"
            EditConfig_3.CName = "Duration Hour"
            EditConfig_4.CName = "Duration Minute"
            EditConfig_5.CName = "Cycle"
            EditConfig_6.CName = "Enable"
        End If
    End Sub
End Class
