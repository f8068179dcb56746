''' <summary>
''' Sending BCM_SETSHIELD with nonzero lparam shows the shield; buttons need FlatStyle.System.
''' </summary>
Public Class Win32
    ' Declare constant for SendMessage
    Friend Const BCM_SETSHIELD As Integer = &H160C

    ' Declare Function for SendMessage
    Friend Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As System.IntPtr, ByVal msg As UInt32, ByVal sparam As UInt32, ByVal lparam As UInt32) As UInt32
End Class
