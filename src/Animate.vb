Public Class Animate

    ''' <summary>
    ''' Win32 AnimateWindow; dwTime is the animation length in milliseconds, and the result is False
    ''' on failure.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    ''' <summary>
    ''' Bytes widen to Integer when OR-ed with the flags below into dwFlags.
    ''' </summary>
    Public Const AW_HOR_POSITIVE As Byte = &H1
    Public Const AW_HOR_NEGATIVE As Byte = &H2
    Public Const AW_VER_POSITIVE As Byte = &H4
    Public Const AW_VER_NEGATIVE As Byte = &H8
    Public Const AW_CENTER As Byte = &H10
    Public Const AW_HIDE As Integer = &H10000
    Public Const AW_ACTIVATE As Integer = &H20000
    Public Const AW_SLIDE As Integer = &H40000
    Public Const AW_BLEND As Integer = &H80000


End Class
