''' <summary>
''' Holds an about window, a flicker-free panel, the program's settings store and the separator used
''' in server lists. The about window shows the application version and opens web pages from its
''' links and buttons. The settings store keeps every value as a string in one shared dictionary.
''' CreateDefaultResources must run before ReadConfigFile so that values from the file replace the
''' defaults. Reading a key that neither step set throws.
''' </summary>
Public Class About
#Region " About "
    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub Panel_MouseDown(ByVal sender As System.Object,
                                ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Fires only for presses on the form's own surface, not on child controls that cover it.
        MoveEvent_Initialize(e, Me)
    End Sub
    Private Sub LinkLabel_melletix_LinkClicked(ByVal sender As System.Object,
                                             ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_melletix.LinkClicked
        ' The empty Catch swallows a failure to start the browser, so a broken link leaves the
        ' dialog open and quiet.
        Try : Process.Start("http://www.forum.example/u/jordan/")
        Catch : End Try
    End Sub
    Private Sub LinkLabel_CC_LinkClicked(ByVal sender As System.Object,
                                         ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_CC.LinkClicked
        Try : Process.Start("http://www.epvpimp.in/t/136012")
        Catch : End Try
    End Sub
    Private Sub LinkLabel_LJTD_LinkClicked(ByVal sender As System.Object,
                                           ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_LJTD.LinkClicked
        Try : Process.Start("http://www.epvpimp.in/t/136011")
        Catch : End Try
    End Sub
    Private Sub GhostButton_Donate_Click(ByVal sender As System.Object,
                                         ByVal e As System.EventArgs) Handles GhostButton_Donate.Click
        Try : Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        Catch : End Try
    End Sub
    Private Sub About_Load(ByVal sender As System.Object,
                           ByVal e As System.EventArgs) Handles MyBase.Load
        ' The assembly version is shown in dotted form, such as 1.2.0.0.
        Label_Version.Text = My.Application.Info.Version.ToString
    End Sub
    Private Sub LinkLabel_WRC_LinkClicked(ByVal sender As System.Object,
                                          ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_WRC.LinkClicked
        Try : Process.Start("http://www.epvpimp.in/t/984487")
        Catch : End Try
    End Sub

#End Region

End Class
''' <summary>
''' Paints into an off-screen buffer, so redrawn content does not flicker.
''' </summary>
Public Class DoubleBufferedPanel : Inherits Panel
    Sub New()
        DoubleBuffered = True
        ' ResizeRedraw makes a resize repaint the whole panel, not just the newly exposed strip.
        SetStyle(ControlStyles.AllPaintingInWmPaint _
        Or ControlStyles.DoubleBuffer _
        Or ControlStyles.ResizeRedraw _
        Or ControlStyles.UserPaint, True)
        ' Applies the changed styles to the control's existing window.
        UpdateStyles()
    End Sub
End Class
''' <summary>
''' The settings store: every key has a default, and the config file's key=value lines override
''' them. There is one instance, shared by the whole program.
''' </summary>
Public Class Resources
    ''' <summary>
    ''' Created once when the class is first used, and handed out by GetObject so callers share one
    ''' dictionary.
    ''' </summary>
    Private Shared _object As New Resources
    ''' <summary>
    ''' Keys compare case-sensitively, so a key in the file must match its spelling here exactly.
    ''' </summary>
    Private _dictionary As New Dictionary(Of String, String)

    Public Shared Function GetObject() As Resources
        Return _object
    End Function

    ''' <summary>
    ''' Lies in the current folder, as the fonts do.
    ''' </summary>
    Public ReadOnly Property FileConfig As String
        Get
            Return IO.Path.Combine(IO.Directory.GetCurrentDirectory, "Config.ini")
        End Get
    End Property

    ''' <summary>
    ''' Returns the live dictionary, so changes made through it change the store.
    ''' </summary>
    Public Function Dictionary() As Dictionary(Of String, String)
        Return _dictionary
    End Function

    ''' <summary>
    ''' Numbers and booleans are stored through CStr, so True becomes "True" and 330 becomes "330".
    ''' </summary>
    Public Sub CreateDefaultResources()
        ' The default server entry joins an address and a display name with
        ' SplitCharacter_ServerNames.
        SetConfigSetting("ServerIPNames", "80.237.191.6" & SplitCharacter_ServerNames & "Default")
        SetConfigSetting("Main_ComboBox_Server", "Default")
        SetConfigSetting("Colors_PingQuality_Good_NumericUpDown", 50)
        SetConfigSetting("Colors_PingQuality_Bad_NumericUpDown", 120)
        SetConfigSetting("Mode_NumberPings_NumericUpDown", 20)
        SetConfigSetting("Mode_PingDiff_NumericUpDown", 20)
        SetConfigSetting("Mode_VisualMode_ComboBox", "Draw Lines")
        SetConfigSetting("PingValues_Size_NumericUpDown", 10)
        ' Colours are stored as "R,G,B" text for GetConfigSettingColor to split.
        SetConfigSetting("Colors_PingQuality_Good_PictureBox", "0,128,0")
        SetConfigSetting("Colors_PingQuality_Middle_PictureBox", "128,128,0")
        SetConfigSetting("Colors_PingQuality_Bad_PictureBox", "128,0,0")
        SetConfigSetting("Colors_Main_PingArea_PictureBox", "64,64,64")
        SetConfigSetting("Colors_Main_PingValues_PictureBox", "220,220,220")
        SetConfigSetting("MainSettings_PingEvery_TrackBar", 1000)
        SetConfigSetting("Size_W", 330)
        SetConfigSetting("Size_H", 480)
        SetConfigSetting("Location_X", 100)
        SetConfigSetting("Location_Y", 100)
        SetConfigSetting("ShowStatusArea", True)
        SetConfigSetting("ShowInTaskBar", True)
        SetConfigSetting("TopMost", False)
        SetConfigSetting("ShowStatusArea_Values", True)
    End Sub

    Public Sub ReadConfigFile()
        If IO.File.Exists(FileConfig) Then
            ' A missing file leaves the defaults in place. Keys and values are not trimmed, so
            ' "Size_W = 330" stores the key "Size_W " beside the default. Unknown keys are added
            ' as well.
            For Each line In IO.File.ReadAllLines(FileConfig)
                ' The limit of 2 keeps any later '=' in the value: "A=b=c" gives key "A" and value
                ' "b=c". A line without '=' gives one part and is skipped.
                Dim pair = Split(line, "=", 2)
                If pair.Length = 2 Then SetConfigSetting(pair(0), pair(1))
            Next
        End If
    End Sub

    Public Function GetConfigSetting(key As String) As String
        ' Throws KeyNotFoundException when the key was never set.
        Return _dictionary(key)
    End Function

    Public Sub SetConfigSetting(key As String, value As Object)
        ' The indexer adds a new key or replaces an existing value.
        _dictionary(key) = CStr(value)
    End Sub

    ''' <summary>
    ''' R, G and B of a colour saved as "R,G,B".
    ''' </summary>
    Public Function GetConfigSettingColor(key As String) As Object
        ' "64,64,64" becomes an Integer array {64,64,64}. It is returned as Object, so callers
        ' must cast it. A part that is not a number throws InvalidCastException, and the number of
        ' parts is not checked.
        Return Array.ConvertAll(Split(GetConfigSetting(key), ","), Function(part) CInt(part))
    End Function
End Class

Module Module_Configuration
    ''' <summary>
    ''' Because "|" separates entries, a server name cannot contain it.
    ''' </summary>
    Public Const SplitCharacter_ServerNames As String = "|"
End Module
