Partial Public Class Common
    Private Enum info_Text
        打开文件时出错
        提示
    End Enum
    Private Shared ReadOnly Info_C() As String = {"打开文件时出错!", "提示"}
    Private Shared ReadOnly Info_TW() As String = {"打開文件時出錯!", "提示"}
    Private Shared ReadOnly Info_E() As String = {"Open error!", "Info"}
    Private Shared Function Info(ByVal Index As info_Text) As String
        Return GetLanString(Index, Info_C, Info_TW, Info_E)
    End Function
End Class
