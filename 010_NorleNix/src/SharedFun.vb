''' <summary>
''' Number and text helpers shared by Common and the pages; Common inherits them, so
''' Common.Cint16 and SharedFun.Cint16 are one member.
''' </summary>
Public Class SharedFun
    ''' <summary>
    ''' Reads the word as two's complement, so 0x8000..0xFFFF maps to -32768..-1. For example,
    ''' 0xFFFF gives -1.
    ''' </summary>
    Public Shared Function Cint16(ByVal Data As UInt16) As Int16
        If Data < &H8000 Then
            Return CInt(Data)
        Else
            Return Data - &H10000
        End If
    End Function
    ''' <summary>
    ''' H16 is the high half. For example, H16=1 and L16=2 gives 65538. 0x7FFFFFFF and 0x7FFFFFFE
    ''' are the same "++++" and "####" markers as in the 16-bit case. Signed reads the 32 bits as
    ''' Int32, otherwise as UInt32.
    ''' </summary>
    Public Shared Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16, Optional ByVal Signed As Boolean = True) As String
        If (CInt(H16) << 16) + L16 = Int32.MaxValue Then
            Return "++++"
        ElseIf (CInt(H16) << 16) + L16 = 2147483646 Then
            Return "####"
        Else
            Return CStr(IIf(Signed, (CInt(H16) << 16) + L16, (CLng(H16) << 16) + L16))
        End If
    End Function
    ''' <summary>
    ''' The inverse of Common.Cint32: -1 gives &HFFFFFFFF.
    ''' </summary>
    Public Shared Function CUint32(ByVal Data As Int64) As UInt32
        Return CUInt(Data And &HFFFFFFFFL)
    End Function
    ''' <summary>
    ''' When Index is 1 and a user text is given, that text wins over every language. A missing
    ''' array or an out-of-range Index falls into the Catch and gives "******".
    ''' </summary>
    Public Shared Function GetLanString(ByVal Index As UInt16, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, Optional ByVal UserString As String = "") As String
        Try
            If Index = 1 And UserString <> "" Then '用户段
                Return UserString
            ElseIf Common.Language = Common._Language.简体中文 Then '中文
                Return Str_C(Index)
            ElseIf Common.Language = Common._Language.繁体中文 Then '台湾
                Return Str_TW(Index)
            Else '英文
                Return Str_E(Index)
            End If
        Catch ex As Exception
            Return "******"
        End Try
    End Function
End Class
