Imports NorleNix

''' <summary>Flexible sensor Tag + 1 (Tag 0 to 4): the oil pressure page over words 228 + 44 * Tag on, with the sensor's name.</summary>
Public Class Frm_Sensor_6_10
    Inherits Frm_Sensor_2ECUOilPress

    Public Sub New()
        Panel4.Visible = True
    End Sub

    Protected Overrides Function B() As Integer
        Return 228 + 44 * CInt(Me.Tag)
    End Function

    Protected Overrides Sub ReadValue()
        MyBase.ReadValue()
        TextBox1.Text = GetLabel1()
    End Sub

    Protected Overrides Sub WriteValue()
        MyBase.WriteValue()
        SetLabel1(TextBox1.Text)
    End Sub

    Protected Overrides Sub Linguister()
        MyBase.Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "可编程传感器"
            Label4.Text = "传感器名称"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "可編程傳感器"
            Label4.Text = "傳感器名稱"
        Else
            GroupBox1.Text = "Flexible Sensor"
            Label4.Text = "Sensor Name"
        End If
    End Sub

    Protected Overridable Function GetLabel1() As String
        Select Case CInt(Me.Tag)
            Case 0 : Return Define_ACC7100.Config_string.传感器6字符串
            Case 1 : Return Define_ACC7100.Config_string.传感器7字符串
            Case 2 : Return Define_ACC7100.Config_string.传感器8字符串
            Case 3 : Return Define_ACC7100.Config_string.传感器9字符串
            Case 4 : Return Define_ACC7100.Config_string.传感器10字符串
        End Select
        Return ""
    End Function

    Protected Overridable Sub SetLabel1(ByVal Value As String)
        Select Case CInt(Me.Tag)
            Case 0 : Define_ACC7100.Config_string.传感器6字符串 = Value
            Case 1 : Define_ACC7100.Config_string.传感器7字符串 = Value
            Case 2 : Define_ACC7100.Config_string.传感器8字符串 = Value
            Case 3 : Define_ACC7100.Config_string.传感器9字符串 = Value
            Case 4 : Define_ACC7100.Config_string.传感器10字符串 = Value
        End Select
    End Sub
End Class
