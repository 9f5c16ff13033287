' Starts a native window drag: on a left-button press it releases mouse capture and sends a
' caption button-down, so Windows moves the window.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Module Module_MoveWindow
    Public Const WM_NCLBUTTONDOWN As Integer = &HA1
    Public Const HT_CAPTION As Integer = &H2

    Declare Function SendMessage Lib "User32.dll" Alias "SendMessageA" _
(ByVal hwnd As IntPtr, _
ByVal wMsg As Integer, _
ByVal wParam As Integer, _
ByVal lParam As Integer) As Integer
    Declare Function ReleaseCapture Lib "User32.dll" () As Integer

    ''' <summary>
    ''' Both parameters are late-bound: e must expose Button and handle must expose Handle.
    ''' </summary>
    Public Sub MoveEvent_Initialize(e As Object, handle As Object)
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            SendMessage(handle.Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
        End If
    End Sub
End Module
