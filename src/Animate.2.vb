Public Class Animate
    Public Const AW_HOR_POSITIVE As Byte = 1
    Public Const AW_HOR_NEGATIVE As Byte = 2
    Public Const AW_VER_POSITIVE As Byte = 4
    Public Const AW_VER_NEGATIVE As Byte = 8
    Public Const AW_CENTER As Byte = 16
    Public Const AW_HIDE As Integer = 65536
    Public Const AW_ACTIVATE As Integer = 131072
    Public Const AW_SLIDE As Integer = 262144
    Public Const AW_BLEND As Integer = 524288

    ''' <summary>
    ''' dwFlags takes the AW_ constants combined with Or, and dwTime is the animation length in
    ''' milliseconds.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

End Class
