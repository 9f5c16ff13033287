''' <summary>
''' The program as its users start and end it: My.MyApplication makes the Pinger form.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartLoadsTheSettingsFromTheConfigFileOverTheDefaults()
        ' Two keys come from the file; everything else must fall back to its default: bad
        ' threshold 120, Draw Lines, 330 by 480, light grey values, a visible status area.
        ' PingInterval must follow the trackbar.
        Run(Sub()
                Dim form = Start("MainSettings_PingEvery_TrackBar=250" & vbLf & "Colors_PingQuality_Good_NumericUpDown=40" & vbLf)
                Assert.Equal("250 ms", form.MainSettings_PingEvery_Current.Text)
                Assert.Equal(250, form.PingInterval)
                Assert.Equal(40, form.Colors_PingQuality_Good_NumericUpDown.Value)
                Assert.Equal(120, form.Colors_PingQuality_Bad_NumericUpDown.Value)
                Assert.Equal("Draw Lines", form.Mode_VisualMode_ComboBox.Text)
                Assert.Equal("Local", form.Main_ComboBox_Server.SelectedItem)
                Assert.Equal(New Size(330, 480), form.Size)
                Assert.Equal(Color.FromArgb(220, 220, 220), form.Label_Latest.ForeColor)
                Assert.True(form.PictureBox_StatusArea.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheCloseButtonEndsTheProgram()
        Run(Sub()
                ' The whole program runs through MyApplication.Run, which blocks until the program
                ' ends.
                File.WriteAllText(Resources.GetObject.FileConfig, Local)
                Dim app As New ClosingApp
                app.Run(New String() {})
                Assert.True(app.Pinger.IsDisposed)
                Assert.True(app.TrayDisposed)
            End Sub)
    End Sub

    Friend Class ClosingApp : Inherits My.MyApplication
        Public Pinger As Pinger
        Public TrayDisposed As Boolean

        Protected Overrides Sub OnCreateMainForm()
            MyBase.OnCreateMainForm()
            Pinger = MainForm
            ' The handlers go on after the base creates the form but before it is shown, so the
            ' close button is pressed once the window appears.
            AddHandler Pinger.Shown, Sub() Pinger.InfluenceTopButton_Close.PerformClick()
            AddHandler Pinger.NotifyIcon.Disposed, Sub() TrayDisposed = True
        End Sub
    End Class
End Class
