' Shared fields hold program-wide picture state (a byte buffer, a list, bitmaps, fonts,
' warning-form flags) plus constants for a 132 by 64 picture.
Imports System.IO.Ports


Public Class PicDefine
    ''' <summary>
    ''' Bounds 7 and 131 give 8 by 132 bytes: 132 equals picWidth, and 8 equals picHeight 64 divided
    ''' by 8.
    ''' </summary>
    Public Shared PicData(7, 131) As Byte
    Public Shared ListPicDataStr As New System.Collections.Generic.List(Of UInt32)
    Public Shared isLoadPicture As Boolean
    Public Shared selectPic As Bitmap
    Public Shared Font1, Font2, Font3, Font4, Font5 As Font
    Public Shared warnFrmShow As Boolean
    Public Shared warnFrm As Form
    Public Const picWidth As Integer = 132
    Public Const picHeight As Integer = 64
    Public Shared userPagePic As Bitmap


End Class
