' Pings a host asynchronously and, on a successful reply, passes the round-trip time to Pinger. It
' then redraws the tray icon as a 16x16 bitmap showing Pinger's average. Fonts_Initialize must run
' first, because the drawing code picks families 0 and 1 from the collection it fills. Otherwise
' the lookup throws and the icon keeps its old image. The AutoResetEvent passed as user state is
' signaled when the callback finishes.
Imports System.IO
Imports System.Drawing
Imports System.Net.NetworkInformation
Imports System.Threading

Module Module_ServerPing
    Private _pfc As New System.Drawing.Text.PrivateFontCollection()
    Private _font
    Private _pathFont1 = "\Font\Liga SF Archer.ttf"
    Private _pathFont2 = "\Font\trebuc.ttf"

#Region "Fonts_Initialize"
    Public Sub Fonts_Initialize()
        Try
            ' Font paths are relative to the current working directory, and a failure on either
            ' file shows a single message box.
            _pfc.AddFontFile(Directory.GetCurrentDirectory + _pathFont1)
            _pfc.AddFontFile(Directory.GetCurrentDirectory + _pathFont2)
        Catch ex As Exception
            MsgBox("Fehler beim laden der Schriftart")
        End Try
    End Sub
#End Region
#Region "CheckPing"
    Public Sub Ping(hostname As String)
        Try
            Dim pingSender As New Ping()

            AddHandler pingSender.PingCompleted, AddressOf Ping_CompletedCallback

            Dim data As String = "LPC"
            Dim buffer As Byte() = System.Text.Encoding.ASCII.GetBytes(data)

            ' The timeout is in milliseconds, so 12000 waits up to 12 seconds; the options set TTL
            ' 64 and don't-fragment.
            Dim timeout As Integer = 12000

            Dim options As New PingOptions(64, True)

            Dim e As New AutoResetEvent(False)
            pingSender.SendAsync(hostname, timeout, buffer, options, e)
        Catch ex As Exception

        End Try

    End Sub
#End Region
    Private Sub Ping_CompletedCallback(ByVal sender As Object, ByVal e As PingCompletedEventArgs)
        Try
            If (e.Cancelled) Then
                CType(e.UserState, AutoResetEvent).Set()
            End If

            If (e.Error IsNot Nothing) Then
                CType(e.UserState, AutoResetEvent).Set()
            End If

            Dim reply As PingReply = e.Reply


            ' A reply that timed out or found no host carries no round-trip time, so it is not drawn.
            If reply.Status = IPStatus.Success Then
                Pinger.Ping_Draw(CInt(reply.RoundtripTime))
                Trayicon3Numbers_Update()
            End If


            CType(e.UserState, AutoResetEvent).Set()

        Catch ex As Exception

        End Try

    End Sub

#Region "Trayicon3Numbers_Update"
    Private Declare Function DestroyIcon Lib "User32.dll" (ByVal hIcon As Integer) As Integer

    Private Sub Trayicon3Numbers_Update()
        Dim _pos As Integer = -1
        Try
            Dim _average = Pinger.Ping_GetAverage()

            ' Averages of three or more characters, such as 120, use the bold 9-point first family
            ' at y -1. Shorter ones, such as 45, use the 12-point second family drawn at y 2.
            If CStr(_average).Length >= 3 Then
                _font = New Font(_pfc.Families(0), 9, FontStyle.Bold, GraphicsUnit.Point)
            Else
                _pos = 2
                _font = New Font(_pfc.Families(1), 12, FontStyle.Regular, GraphicsUnit.Point)
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        Dim _font2 As Font = _font
        Dim _brush As Brush = New SolidBrush(Color.DarkGray)
        Dim _bitmap As Bitmap = New Bitmap(16, 16)
        Dim _graphics As Graphics

        _graphics = Graphics.FromImage(_bitmap)

        Try
            _graphics.Clear(Color.Transparent)


            ' An x of -3 starts the text three pixels left of the bitmap's edge.
            _graphics.DrawString(Pinger.Ping_GetAverage(), _font2, _brush, -3, _pos)
            Dim _icon As IntPtr = _bitmap.GetHicon()

            Pinger.NotifyIcon.Icon = Icon.FromHandle(_icon)
            DestroyIcon(_icon.ToInt32())
        Catch ex As Exception
        Finally
            ' Finally releases the GDI objects even when drawing or icon creation throws.
            _graphics.Dispose()
            _bitmap.Dispose()
            _brush.Dispose()
            _font2.Dispose()
        End Try
    End Sub
#End Region
End Module
