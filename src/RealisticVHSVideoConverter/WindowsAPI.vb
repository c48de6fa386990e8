Imports System.Runtime.InteropServices

''' <summary>
''' The Windows calls the program makes through user32.
''' </summary>
Public Class WindowsAPI

    <StructLayout(LayoutKind.Sequential)>
    Private Structure FLASHWINFO
        Public cbSize As UInteger
        Public hwnd As IntPtr
        Public dwFlags As UInteger
        Public uCount As UInteger
        Public dwTimeout As UInteger
    End Structure

    Private Const FLASHW_CAPTION As UInteger = 1
    Private Const FLASHW_TRAY As UInteger = 2

    <DllImport("user32.dll")>
    Private Shared Function FlashWindowEx(ByRef pwfi As FLASHWINFO) As <MarshalAs(UnmanagedType.Bool)> Boolean
    End Function

    ''' <summary>
    ''' Flashes the window's caption, its taskbar button or both, Count times.
    ''' </summary>
    Public Shared Function FlashWindow(ByVal Handle As IntPtr, ByVal Caption As Boolean, ByVal Tray As Boolean, ByVal Count As Integer) As Boolean
        Dim Info As New FLASHWINFO With {.hwnd = Handle, .uCount = CUInt(Count)}
        Info.cbSize = CUInt(Marshal.SizeOf(Info))
        If Caption Then Info.dwFlags = Info.dwFlags Or FLASHW_CAPTION
        If Tray Then Info.dwFlags = Info.dwFlags Or FLASHW_TRAY
        Return FlashWindowEx(Info)
    End Function

End Class
