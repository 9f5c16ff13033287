' Holds the shared state of a partial window class: display colors, ping timing, a fixed 2000 by
' 1900 drawing bitmap, ping value and pixel lists, Win32 resize constants, a keyboard hook and
' tray-icon texts.
Imports System.IO, System.Net, System.ComponentModel, Microsoft.VisualBasic.CompilerServices


Partial Public Class Pinger

#Region "Variables"

    Public Transparent As Boolean = False

    'Look
    Public ColorPingarea = Color.FromArgb(&HFF, 64, 64, 64)

    ''' <summary>
    ''' Color fields declared without an As clause are typed Object, so each holds a boxed Color.
    ''' </summary>
    Public ColorPingvalues = Color.FromArgb(&HFF, 64, 64, 64)
    Public ColorStatus = Color.FromArgb(&HFF, 128, 128, 128)
    Public ColorGood = Color.FromArgb(&HFF, 0, 128, 0)
    Public ColorMiddle = Color.FromArgb(&HFF, 128, 128, 0)
    Public ColorBad = Color.FromArgb(&HFF, 128, 0, 0)
    Public ColorTransparencyKey = Color.Transparent
    Public ColorTransparencyKeyMain = Color.FromArgb(&HFF, 64, 64, 64)

    'Ping Interval
    Public PingInterval = 1000
    Private _pingAreaDiff = 20

    'Pingarea
    Dim _bmp As New Bitmap(2000, 1900)


    'Ping value List
    Dim _pingValueListCapacity As Integer = 20
    ''' <summary>
    ''' The list is created without a set capacity; the limit of 20 lives only in the separate field
    ''' above.
    ''' </summary>
    Dim _pingValueList As New List(Of Integer)
    Dim _currentIPPing = "80.237.191.6"

    '----------------------------------------------------

    'Ping area drawing - X,Y of the pixel
    Private _listPixels As New List(Of Pixel)

    Dim _running As Boolean
    Dim _graphics As Graphics

    ''' <summary>
    ''' VB array bounds are upper indices, so this array has four elements, 0 to 3.
    ''' </summary>
    Dim _gradientChannels As Integer() = New Integer(3) {}

    'Size changes
    Dim _sizeChanged As Boolean

    'Show settings
    Dim _showSettings = True
    Dim _backupHeight As Integer
    ''' <summary>
    ''' Likewise, this array has three elements, 0 to 2.
    ''' </summary>
    Dim _backupLocation As Integer() = New Integer(2) {}

    'Server + IP List
    Dim _serverIPName As New List(Of String())

    'Constants 
    Private Const HTRIGHT As Integer = 11
    ''' <summary>
    ''' These hit-test codes and the message number equal their standard Win32 values.
    ''' </summary>
    Private Const HTBOT As Integer = 12
    Private Const HTBOTTOMLEFT As Integer = 13
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1

    Private _resource As Resources = Resources.GetObject

    'Show buttons (top region)
    Private _showButtons = True

    'Hotkey
    Private WithEvents _kbHook As New KeyboardHook
    Private _show As Boolean = True

    'Check for updates
    Dim urlDownloadVersion As String = "https://leaguepingchecker.codeplex.com/releases"

    'NotifyIcon
    Dim txtNotifyIcon1 As String = "Show"
    Dim txtNotifyIcon2 As String = "Initializing Server List"
    Dim txtNotifyIcon3 As String = "Hide"

#End Region

    ''' <summary>
    ''' The field initializers above run before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
