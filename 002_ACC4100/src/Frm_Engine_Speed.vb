Imports NorleNix.Common

Public Class Frm_Engine_Speed

    Private Sub Frm_Engine_Speed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Engine_Speed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Engine_Speed_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Engine.ConfigList(14).IndataValue
            EditConfig_2.CValue = BigConfig_Engine.ConfigList(15).IndataValue
            EditConfig_3.CValue = BigConfig_Engine.ConfigList(16).IndataValue
            EditConfig_4.CValue = BigConfig_Engine.ConfigList(17).IndataValue
            EditConfig_5.CValue = BigConfig_Engine.ConfigList(18).IndataValue
            EditConfig_6.CValue = BigConfig_Engine.ConfigList(19).IndataValue
            EditConfig_7.CValue = BigConfig_Engine.ConfigList(20).IndataValue
            EditConfig_8.CValue = BigConfig_Engine.ConfigList(21).IndataValue
            EditConfig_9.CValue = BigConfig_Engine.ConfigList(22).IndataValue
            EditConfig_10.CValue = BigConfig_Engine.ConfigList(23).IndataValue
            EditConfig_11.CValue = BigConfig_Engine.ConfigList(24).IndataValue
            EditConfig_12.CValue = BigConfig_Engine.ConfigList(25).IndataValue
            EditConfig_13.CValue = BigConfig_Engine.ConfigList(26).IndataValue
            EditConfig_14.CValue = BigConfig_Engine.ConfigList(27).IndataValue
            EditConfig_15.CValue = BigConfig_Engine.ConfigList(28).IndataValue
            EditConfig_16.CValue = BigConfig_Engine.ConfigList(29).IndataValue
            EditConfig_17.CValue = BigConfig_Engine.ConfigList(30).IndataValue
            EditConfig_18.CValue = BigConfig_Engine.ConfigList(31).IndataValue
            EditConfig_19.CValue = BigConfig_Engine.ConfigList(32).IndataValue
            EditConfig_20.CValue = BigConfig_Engine.ConfigList(33).IndataValue
            EditConfig_21.CValue = BigConfig_Engine.ConfigList(39).IndataValue
            EditConfig_22.CValue = BigConfig_Engine.ConfigList(40).IndataValue
            EditConfig_23.CValue = BigConfig_Engine.ConfigList(44).IndataValue
            EditConfig_24.CValue = BigConfig_Engine.ConfigList(45).IndataValue
            EditConfig_25.CValue = BigConfig_Engine.ConfigList(51).IndataValue
            EditConfig_26.CValue = BigConfig_Engine.ConfigList(52).IndataValue
            EditConfig_27.CValue = BigConfig_Engine.ConfigList(53).IndataValue
            EditConfig_28.CValue = BigConfig_Engine.ConfigList(54).IndataValue
            EditConfig_29.CValue = BigConfig_Engine.ConfigList(55).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Engine.ConfigList(14).IndataValue = EditConfig_1.CValue
            BigConfig_Engine.ConfigList(15).IndataValue = EditConfig_2.CValue
            BigConfig_Engine.ConfigList(16).IndataValue = EditConfig_3.CValue
            BigConfig_Engine.ConfigList(17).IndataValue = EditConfig_4.CValue
            BigConfig_Engine.ConfigList(18).IndataValue = EditConfig_5.CValue
            BigConfig_Engine.ConfigList(19).IndataValue = EditConfig_6.CValue
            BigConfig_Engine.ConfigList(20).IndataValue = EditConfig_7.CValue
            BigConfig_Engine.ConfigList(21).IndataValue = EditConfig_8.CValue
            BigConfig_Engine.ConfigList(22).IndataValue = EditConfig_9.CValue
            BigConfig_Engine.ConfigList(23).IndataValue = EditConfig_10.CValue
            BigConfig_Engine.ConfigList(24).IndataValue = EditConfig_11.CValue
            BigConfig_Engine.ConfigList(25).IndataValue = EditConfig_12.CValue
            BigConfig_Engine.ConfigList(26).IndataValue = EditConfig_13.CValue
            BigConfig_Engine.ConfigList(27).IndataValue = EditConfig_14.CValue
            BigConfig_Engine.ConfigList(28).IndataValue = EditConfig_15.CValue
            BigConfig_Engine.ConfigList(29).IndataValue = EditConfig_16.CValue
            BigConfig_Engine.ConfigList(30).IndataValue = EditConfig_17.CValue
            BigConfig_Engine.ConfigList(31).IndataValue = EditConfig_18.CValue
            BigConfig_Engine.ConfigList(32).IndataValue = EditConfig_19.CValue
            BigConfig_Engine.ConfigList(33).IndataValue = EditConfig_20.CValue
            BigConfig_Engine.ConfigList(39).IndataValue = EditConfig_21.CValue
            BigConfig_Engine.ConfigList(40).IndataValue = EditConfig_22.CValue
            BigConfig_Engine.ConfigList(44).IndataValue = EditConfig_23.CValue
            BigConfig_Engine.ConfigList(45).IndataValue = EditConfig_24.CValue
            BigConfig_Engine.ConfigList(51).IndataValue = EditConfig_25.CValue
            BigConfig_Engine.ConfigList(52).IndataValue = EditConfig_26.CValue
            BigConfig_Engine.ConfigList(53).IndataValue = EditConfig_27.CValue
            BigConfig_Engine.ConfigList(54).IndataValue = EditConfig_28.CValue
            BigConfig_Engine.ConfigList(55).IndataValue = EditConfig_29.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "发动机转速"
            EditConfig_1.CName = "发动机参数14"
            EditConfig_2.CName = "发动机参数15"
            EditConfig_3.CName = "发动机参数16"
            EditConfig_4.CName = "发动机参数17"
            EditConfig_5.CName = "发动机参数18"
            EditConfig_6.CName = "发动机参数19"
            EditConfig_7.CName = "发动机参数20"
            EditConfig_8.CName = "发动机参数21"
            EditConfig_9.CName = "发动机参数22"
            EditConfig_10.CName = "发动机参数23"
            EditConfig_11.CName = "发动机参数24"
            EditConfig_12.CName = "发动机参数25"
            EditConfig_13.CName = "发动机参数26"
            EditConfig_14.CName = "发动机参数27"
            EditConfig_15.CName = "发动机参数28"
            EditConfig_16.CName = "发动机参数29"
            EditConfig_17.CName = "发动机参数30"
            EditConfig_18.CName = "发动机参数31"
            EditConfig_19.CName = "发动机参数32"
            EditConfig_20.CName = "发动机参数33"
            EditConfig_21.CName = "发动机参数39"
            EditConfig_22.CName = "发动机参数40"
            EditConfig_23.CName = "发动机参数44"
            EditConfig_24.CName = "发动机参数45"
            EditConfig_25.CName = "发动机参数51"
            EditConfig_26.CName = "发动机参数52"
            EditConfig_27.CName = "发动机参数53"
            EditConfig_28.CName = "发动机参数54"
            EditConfig_29.CName = "发动机参数55"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "發動機轉速"
            EditConfig_1.CName = "發動機參數14"
            EditConfig_2.CName = "發動機參數15"
            EditConfig_3.CName = "發動機參數16"
            EditConfig_4.CName = "發動機參數17"
            EditConfig_5.CName = "發動機參數18"
            EditConfig_6.CName = "發動機參數19"
            EditConfig_7.CName = "發動機參數20"
            EditConfig_8.CName = "發動機參數21"
            EditConfig_9.CName = "發動機參數22"
            EditConfig_10.CName = "發動機參數23"
            EditConfig_11.CName = "發動機參數24"
            EditConfig_12.CName = "發動機參數25"
            EditConfig_13.CName = "發動機參數26"
            EditConfig_14.CName = "發動機參數27"
            EditConfig_15.CName = "發動機參數28"
            EditConfig_16.CName = "發動機參數29"
            EditConfig_17.CName = "發動機參數30"
            EditConfig_18.CName = "發動機參數31"
            EditConfig_19.CName = "發動機參數32"
            EditConfig_20.CName = "發動機參數33"
            EditConfig_21.CName = "發動機參數39"
            EditConfig_22.CName = "發動機參數40"
            EditConfig_23.CName = "發動機參數44"
            EditConfig_24.CName = "發動機參數45"
            EditConfig_25.CName = "發動機參數51"
            EditConfig_26.CName = "發動機參數52"
            EditConfig_27.CName = "發動機參數53"
            EditConfig_28.CName = "發動機參數54"
            EditConfig_29.CName = "發動機參數55"
        Else
            GroupBox1.Text = "Engine Speed"
            EditConfig_1.CName = "Engine Parameter 14"
            EditConfig_2.CName = "Engine Parameter 15"
            EditConfig_3.CName = "Engine Parameter 16"
            EditConfig_4.CName = "Engine Parameter 17"
            EditConfig_5.CName = "Engine Parameter 18"
            EditConfig_6.CName = "Engine Parameter 19"
            EditConfig_7.CName = "Engine Parameter 20"
            EditConfig_8.CName = "Engine Parameter 21"
            EditConfig_9.CName = "Engine Parameter 22"
            EditConfig_10.CName = "Engine Parameter 23"
            EditConfig_11.CName = "Engine Parameter 24"
            EditConfig_12.CName = "Engine Parameter 25"
            EditConfig_13.CName = "Engine Parameter 26"
            EditConfig_14.CName = "Engine Parameter 27"
            EditConfig_15.CName = "Engine Parameter 28"
            EditConfig_16.CName = "Engine Parameter 29"
            EditConfig_17.CName = "Engine Parameter 30"
            EditConfig_18.CName = "Engine Parameter 31"
            EditConfig_19.CName = "Engine Parameter 32"
            EditConfig_20.CName = "Engine Parameter 33"
            EditConfig_21.CName = "Engine Parameter 39"
            EditConfig_22.CName = "Engine Parameter 40"
            EditConfig_23.CName = "Engine Parameter 44"
            EditConfig_24.CName = "Engine Parameter 45"
            EditConfig_25.CName = "Engine Parameter 51"
            EditConfig_26.CName = "Engine Parameter 52"
            EditConfig_27.CName = "Engine Parameter 53"
            EditConfig_28.CName = "Engine Parameter 54"
            EditConfig_29.CName = "Engine Parameter 55"
        End If
    End Sub
End Class
