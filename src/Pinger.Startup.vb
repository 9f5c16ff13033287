Partial Public Class Pinger
    Inherits System.Windows.Forms.Form

    Private Sub UI_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox_PingArea.MouseDown, Label_Latest.MouseDown, Label_Lowest.MouseDown, Label_Highest.MouseDown, Label_Average.MouseDown
        Foreground_Set(sender Is Button_Start)
    End Sub

    Private Sub kbHook_KeyUp(ByVal Key As System.Windows.Forms.Keys) Handles _kbHook.KeyUp
        If Key = Windows.Forms.Keys.F3 Then
            _showButtons = Not _showButtons
            If _showButtons Then
                Button_Transparent.Show()
                Button_Hide.Show()
            Else
                Button_Transparent.Hide()
                Button_Hide.Hide()
            End If
        End If
    End Sub

    Sub UpdateAvailable_Show()
        ' Any error from the download or the parsing is swallowed, so loading the form never fails
        ' because of the update check.
        Try
            Dim updateVersion As String = UpdateVersion_Get()
            ' The comparison is an exact string match against the four-part form of
            ' Version.ToString.
            If updateVersion <> My.Application.Info.Version.ToString Then
                NotifyIcon.ShowBalloonTip(1000, txtNotifyIcon1, txtNotifyIcon2 & "" & UpdateVersion_Get() & txtNotifyIcon3, ToolTipIcon.Info)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Function UpdateVersion_Get() As String
        Dim versionFile As String = DownloadString_Get(urlDownloadVersion)

        Dim start As Integer = InStr(versionFile, "")
        ' InStr and Mid are 1-based, so the search and the offsets below count from character 1.
        start = InStr(start, versionFile, "")
        start += 8
        ' Seven characters fits a four-part version with single-digit parts, such as 1.2.3.4.
        Return Mid(versionFile, start, 7)
    End Function

    Private Sub Pinger_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Under Mono, the new window handle that a change of ShowInTaskbar makes raises Load again.
        If _graphics IsNot Nothing Then Exit Sub
        Fonts_Initialize()

        ' Catches the location of the labels in the designer
        ' Then.. sets the parent to the pictureBox
        ' Then... it sets the location of the label to actually be in the same location as before.
        ' (Except... it's treated as part of the picture box now)
        Top_Label.Location = PictureBox_PingArea.PointToClient(PointToScreen(Top_Label.Location))
        ' The location is converted while the label still belongs to the form; once Parent
        ' changes, Location is read relative to the picture box.
        Top_Label.Parent = PictureBox_PingArea

        Label_Average.Location = PictureBox_PingArea.PointToClient(PointToScreen(Label_Average.Location))
        Label_Average.Parent = PictureBox_PingArea

        Label_Highest.Location = PictureBox_PingArea.PointToClient(PointToScreen(Label_Highest.Location))
        Label_Highest.Parent = PictureBox_PingArea

        Label_Latest.Location = PictureBox_PingArea.PointToClient(PointToScreen(Label_Latest.Location))
        Label_Latest.Parent = PictureBox_PingArea

        Label_Lowest.Location = PictureBox_PingArea.PointToClient(PointToScreen(Label_Lowest.Location))
        Label_Lowest.Parent = PictureBox_PingArea

        ScreenHeight_Generate()
        ScreenWidth_Generate()

        ' Handles TransparentBackGround
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        ' _bmp must already be assigned here, and everything drawn through _graphics lands in that
        ' bitmap.
        _graphics = Graphics.FromImage(_bmp)

        _resource.CreateDefaultResources()
        _resource.SetConfigSetting("UpdateURL", urlDownloadVersion)
        _resource.ReadConfigFile()
        urlDownloadVersion = _resource.GetConfigSetting("UpdateURL")

        ' Settings are loaded only after the config file has been read.
        Settings_Load()
        _pingValueListCapacity = Mode_NumberPings_NumericUpDown.Value
        UpdateAvailable_Show()
    End Sub

    Private Sub ServerIPNames_Load()
        Dim valueString As Object
        valueString = _resource.GetConfigSetting("ServerIPNames")
        valueString = Split(valueString, SplitCharacter_ServerNames)

        ' Entries alternate between two values, so each pass takes one pair: with four entries, i
        ' is 1 and 3, giving the pairs (0,1) and (2,3).
        For i As Integer = 1 To valueString.Length - 1 Step 2
            ' String(1) declares an upper bound of 1, so each stored array holds exactly two
            ' strings.
            _serverIPName.Add(New String(1) {valueString(i - 1), valueString(i)})
        Next
    End Sub

    ''' <summary>
    ''' The graph's bitmap is as tall and as wide as the primary screen, so a window resized up to
    ''' the screen is drawn over in full.
    ''' </summary>
    Private Sub ScreenHeight_Generate()
        _bmp = New Bitmap(_bmp.Width, Screen.PrimaryScreen.Bounds.Height)
    End Sub

    Private Sub ScreenWidth_Generate()
        _bmp = New Bitmap(Screen.PrimaryScreen.Bounds.Width, _bmp.Height)
    End Sub

    ''' <summary>
    ''' Brings the window to the foreground; startButton says whether the press came from
    ''' Button_Start.
    ''' </summary>
    Private Sub Foreground_Set(startButton As Boolean)
        Activate()
    End Sub
End Class
