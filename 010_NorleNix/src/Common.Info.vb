Partial Public Class Common
    Friend Enum info_Text
        打开文件时出错
        提示
        通讯失败
    End Enum
    Private Shared ReadOnly Info_C() As String = {"打开文件时出错!", "提示", "通讯失败!"}
    Private Shared ReadOnly Info_TW() As String = {"打開文件時出錯!", "提示", "通訊失敗!"}
    Private Shared ReadOnly Info_E() As String = {"Open error!", "Info", "Communication fail!"}
    Friend Shared Function Info(ByVal Index As info_Text) As String
        Return GetLanString(Index, Info_C, Info_TW, Info_E)
    End Function
End Class
