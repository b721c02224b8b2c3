' Declares user32 window functions and ShowWindow command constants for bringing another process's
' top-level window to the front. The switcher form checks IsIconic, restores a minimized window
' with ShowWindowAsync, then calls SetForegroundWindow. FindWindow binds to the ANSI entry point.
Imports System.Runtime.InteropServices

Module APICalls
    <DllImport("user32.dll", EntryPoint:="SetForegroundWindow")> _
    Public Function SetForegroundWindow( _
    ByVal hWnd As IntPtr) As Boolean
    End Function

    Public Const SW_HIDE As Integer = 0
    Public Const SW_SHOWNORMAL As Integer = 1
    Public Const SW_SHOWMINIMIZED As Integer = 2
    Public Const SW_SHOWMAXIMIZED As Integer = 3
    Public Const SW_SHOWNOACTIVATE As Integer = 4
    ''' <summary>
    ''' SW_RESTORE is the only constant the switcher uses; it returns a minimized window to its
    ''' previous size and position.
    ''' </summary>
    Public Const SW_RESTORE As Integer = 9
    Public Const SW_SHOWDEFAULT As Integer = 10

    <DllImport("user32.dll", EntryPoint:="ShowWindowAsync")> _
    Public Function ShowWindowAsync( _
    ByVal hWnd As IntPtr, _
    ByVal nCmdShow As Integer) As Boolean
    End Function

    <DllImport("user32.dll", EntryPoint:="FindWindowA")> _
    Public Function FindWindow( _
    ByVal lpClassName As String, _
    ByVal lpWindowName As String) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="IsIconic")> _
    Public Function IsIconic( _
    ByVal hWnd As IntPtr) As Boolean
    End Function

End Module
