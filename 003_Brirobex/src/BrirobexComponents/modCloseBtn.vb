' Enables or disables the close (X) command of a window through its system menu.
Imports System.Runtime.InteropServices

Module modCloseBtn

    Private Const SC_CLOSE As Integer = &HF060
    Private Const MF_BYCOMMAND As Integer = &H0
    Private Const MF_ENABLED As Integer = &H0
    Private Const MF_GRAYED As Integer = &H1

    <DllImport("user32.dll")>
    Private Function GetSystemMenu(ByVal hWnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
    End Function

    <DllImport("user32.dll")>
    Private Function EnableMenuItem(ByVal hMenu As IntPtr, ByVal uIDEnableItem As Integer, ByVal uEnable As Integer) As Integer
    End Function

    ''' <summary>
    ''' Greys out (or restores) Close in the window's system menu, which also governs the X button
    ''' and Alt+F4. Where the Windows API is not there (e.g. under Mono) nothing changes.
    ''' </summary>
    Public Sub EnableCloseButton(ByVal hWnd As Integer, ByVal enabled As Boolean)
        Try
            Dim menu As IntPtr = GetSystemMenu(New IntPtr(hWnd), False)
            If menu = IntPtr.Zero Then Return
            EnableMenuItem(menu, SC_CLOSE, MF_BYCOMMAND Or If(enabled, MF_ENABLED, MF_GRAYED))
        Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
        End Try
    End Sub

End Module
