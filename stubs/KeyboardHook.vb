' Stand-in for the system-wide keyboard hook, which needs Windows: raises KeyUp for each key
' released in this program's windows.

Public Class KeyboardHook
    Implements IMessageFilter

    Private Const WM_KEYUP As Integer = &H101

    Public Event KeyUp(Key As Keys)

    Sub New()
        Application.AddMessageFilter(Me)
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.Msg = WM_KEYUP Then RaiseEvent KeyUp(CType(m.WParam.ToInt32, Keys))
        Return False
    End Function
End Class
