' Keeps program-wide shared state for picture handling: the fixed picture size, byte buffers,
' loaded bitmaps, fonts and warning-form references.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic

Public Class PicDefine
    Public Const picWidth As Integer = 132
    Public Const picHeight As Integer = 64
    ''' <summary>
    ''' Visual Basic bounds are inclusive, so this holds 8 rows of 132 bytes; 132 matches picWidth.
    ''' </summary>
    Public Shared PicData(7, 131) As Byte
    Public Shared ListPicDataStr As List(Of UInt32) = New List(Of UInt32)
    ''' <summary>
    ''' Sized 8 by 128, four columns narrower than PicData.
    ''' </summary>
    Public Shared PicData1700(7, 127) As Byte
    Public Shared isLoadPicture As Boolean
    Public Shared selectPic As Bitmap
    Public Shared userPagePic As Bitmap

    Public Shared Font1 As Font
    Public Shared Font2 As Font
    Public Shared Font3 As Font
    Public Shared Font4 As Font
    Public Shared Font5 As Font

    Public Shared warnFrmShow As Boolean
    Public Shared warnFrm As Form
    Public Shared warnFrmShow7200 As Boolean
    Public Shared warnFrmShow1700 As Boolean
    Public Shared warnFrm7200 As Form
    Public Shared warnFrm1700 As Form
    Public Shared warnFrm5100 As Form


End Class
