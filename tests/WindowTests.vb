''' <summary>
''' The main window: pinging and drawing, the controls that change what the next pings draw,
''' the window modes, the tray icon, About, and the rules that the drawing rests on.
''' </summary>
Public Class WindowTests
    ''' <summary>
    ''' Starts pinging, with points drawn at the ping itself, and fires ping ticks by hand.
    ''' </summary>
    Private Shared Function Drawing(Optional settings As String = "") As Pinger
        ' Draw Points with an offset of 0 puts a ping of N ms at row N of the graph, which the
        ' pixel checks below rely on.
        Dim form = Start("Mode_VisualMode_ComboBox=Draw Points" & vbLf & "Mode_PingDiff_NumericUpDown=0" & vbLf & settings)
        form.Button_Start.PerformClick()
        Return form
    End Function

    Private Shared Sub Tick(form As Pinger)
        ' Raising OnTick runs the timer's handler at once instead of waiting for its interval.
        Raise(form.Timer_Ping, "OnTick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' OnDialog must be armed before the click, because the click opens the colour dialog with
    ''' ShowDialog and returns only after OK has closed it.
    ''' </summary>
    Private Shared Function Choose(form As Pinger, box As PictureBox, chosen As Color) As Color
        form.ColorDialog.Color = chosen
        OnDialog(Sub(dialog) dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick())
        Raise(box, "OnClick", EventArgs.Empty)
        Return box.BackColor
    End Function

    <Fact>
    Public Sub StartPingsTheServerDrawsRepliesNotTimeoutsAndStopHaltsIt()
        Run(Sub()
                ' A 100 ms interval makes the first replies come quickly; the second pair is used
                ' later in the test.
                Dim form = Drawing("ServerIPNames=127.0.0.1|Local|198.51.100.1|Nobody" & vbLf & "MainSettings_PingEvery_TrackBar=100" & vbLf)
                Dim icon = form.NotifyIcon.Icon
                ' A local reply of about 0 ms lands on row 0, so a good-coloured pixel there in
                ' the first 40 columns shows that replies are drawn.
                WaitFor(Function() Enumerable.Range(0, 40).Any(Function(x) form.ColorGood.Equals(Graph(form).GetPixel(x, 0))))
                For Each label In {form.Label_Latest, form.Label_Average, form.Label_Highest, form.Label_Lowest}
                    ' All four labels must read between 0 and 50 ms for local replies.
                    Assert.InRange(CInt(label.Text), 0, 50)
                Next
                Dim status As Bitmap = form.PictureBox_StatusArea.BackgroundImage
                Assert.Equal(Color.FromArgb(0, 255, 0), status.GetPixel(0, 0))
                Assert.NotSame(icon, form.NotifyIcon.Icon)

                form.Button_Start.PerformClick()
                Assert.Equal("Start", form.Button_Start.Text)
                ' The row is captured as ARGB values so two snapshots compare as strings.
                Dim row = Function() String.Join(",", Enumerable.Range(0, 40).Select(Function(x) Graph(form).GetPixel(x, 0).ToArgb))
                Dim halted = row()
                ' Half a second at 100 ms would allow five ticks, so an unchanged row shows that
                ' Stop halted the drawing.
                Pump(500)
                Assert.Equal(halted, row())

                ' 198.51.100.1 is reserved for documentation: its pings time out after 12 s.
                form.Main_ComboBox_Server.SelectedItem = "Nobody"
                ' A known latest value is set first, then pinging runs for only 150 ms against the
                ' silent address.
                form.Ping_Draw(100)
                form.Button_Start.PerformClick()
                Pump(150)
                form.Button_Start.PerformClick()
                ' Waiting past the 12 s timeout lets any outstanding ping end, and the label must
                ' still read 100, so a timed-out ping is never drawn.
                Pump(12500)
                Assert.Equal("100", form.Label_Latest.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheRateReachesTheLabelAndTheNextPing()
        Run(Sub()
                Dim form = Start()
                form.MainSettings_PingEvery_TrackBar.Value = 2500
                Assert.Equal("2500 ms", form.MainSettings_PingEvery_Current.Text)
                form.Ping_Draw(10)
                ' The interval is read after a ping, so this holds whether the rate is applied
                ' when the trackbar moves or with the next ping.
                Assert.Equal(2500, form.Timer_Ping.Interval)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChosenColoursDrawTheNextPixelsTheAreaAndTheValues()
        Run(Sub()
                Dim form = Drawing()
                Dim good = Choose(form, form.Colors_PingQuality_Good_PictureBox, Color.FromArgb(10, 200, 30))
                Assert.Equal(Color.FromArgb(10, 200, 30), good)
                Choose(form, form.Colors_PingQuality_Middle_PictureBox, Color.FromArgb(200, 200, 30))
                Choose(form, form.Colors_PingQuality_Bad_PictureBox, Color.FromArgb(200, 10, 30))
                Choose(form, form.Colors_Main_PingArea_PictureBox, Color.FromArgb(0, 0, 90))
                ' A new area colour repaints the whole graph at once, not only the columns drawn
                ' later.
                Assert.Equal(Color.FromArgb(0, 0, 90), Graph(form).GetPixel(100, 100))
                Choose(form, form.Colors_Main_PingValues_PictureBox, Color.FromArgb(250, 250, 0))
                Assert.Equal(Color.FromArgb(250, 250, 0), form.Label_Average.ForeColor)
                For Each value In {20, 80, 200}
                    form.Ping_Draw(value)
                Next
                Tick(form)
                ' With the default bad threshold of 120, 200 is bad, while 20 and 80 are expected
                ' to be good and middle; one tick draws all three in column 2.
                Assert.Equal({good, Color.FromArgb(200, 200, 30), Color.FromArgb(200, 10, 30)}, {Graph(form).GetPixel(2, 20), Graph(form).GetPixel(2, 80), Graph(form).GetPixel(2, 200)})
            End Sub)
    End Sub

    <Fact>
    Public Sub ThresholdsSortPixelsAndColourTheStatusBar()
        Run(Sub()
                Dim form = Drawing()
                SetNumber(form.Colors_PingQuality_Good_NumericUpDown, 40)
                ' A ping equal to the good threshold is still good and one equal to the bad
                ' threshold still middle: 40 is good, 41 and 100 are middle, 101 is bad.
                SetNumber(form.Colors_PingQuality_Bad_NumericUpDown, 100)
                For Each value In {40, 41, 100, 101}
                    form.Ping_Draw(value)
                Next
                Tick(form)
                Assert.Equal(New Color() {form.ColorGood, form.ColorMiddle, form.ColorMiddle, form.ColorBad}, {40, 41, 100, 101}.Select(Function(y) Graph(form).GetPixel(2, y)))

                ' Latest 101 gives red 225 and green 30 at the left end; the average, 71, gives
                ' red 240 and green 15 at the right.
                Dim status As Bitmap = form.PictureBox_StatusArea.BackgroundImage
                Assert.Equal(Color.FromArgb(225, 30, 0), status.GetPixel(0, 5))
                ' Only the red channel at the right end is checked, and within a band, so a small
                ' shift in the average still passes.
                Assert.InRange(status.GetPixel(status.Width - 1, 5).R, 238, 242)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheStatusBarKeepsItsColourForPingsOver300AndGreensAtTheGoodThreshold()
        Run(Sub()
                Dim form = Drawing()
                form.Ping_Draw(150)
                Dim status As Bitmap = form.PictureBox_StatusArea.BackgroundImage
                Assert.Equal(Color.FromArgb(205, 50, 0), status.GetPixel(0, 5))
                form.Ping_Draw(400)
                status = form.PictureBox_StatusArea.BackgroundImage
                ' Above 300 the bar keeps its colour, so 400 still shows the red 205 and green 50
                ' of 150.
                Assert.Equal(Color.FromArgb(205, 50, 0), status.GetPixel(0, 5))
                form.Ping_Draw(50)
                status = form.PictureBox_StatusArea.BackgroundImage
                ' A ping of 50 is expected to give pure green.
                Assert.Equal(Color.FromArgb(0, 255, 0), status.GetPixel(0, 5))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheAverageOfNoPingsIsZeroAndRoundsHalfToEven()
        Run(Sub()
                Dim form = Start()
                ' With no pings the average is 0 rather than a division error.
                Assert.Equal(0, form.Ping_GetAverage())
                form.Ping_Draw(10)
                form.Ping_Draw(11)
                ' 10 and 11 average 10.5, which rounds half to even to 10; rounding away from zero
                ' would give 11.
                Assert.Equal(10, form.Ping_GetAverage())
            End Sub)
    End Sub

    <Fact>
    Public Sub NewPixelsAreDrawnAtThePingLessTheOffset()
        Run(Sub()
                Dim form = Drawing()
                SetNumber(form.Mode_PingDiff_NumericUpDown, 15)
                form.Ping_Draw(60)
                Tick(form)
                ' With an offset of 15, a ping of 60 lands on row 45 and leaves row 60 untouched.
                Assert.Equal(form.ColorMiddle, Graph(form).GetPixel(2, 45))
                Assert.NotEqual(form.ColorMiddle, Graph(form).GetPixel(2, 60))
            End Sub)
    End Sub

    <Fact>
    Public Sub PointsOrLinesAndDrawingOffChangeWhatTheNextTicksDraw()
        Run(Sub()
                Dim form = Drawing()
                form.Ping_Draw(30)
                Tick(form)
                Assert.Equal(form.ColorGood, Graph(form).GetPixel(2, 30))
                ' Points draw no connecting line, so column 1 at row 15, which a line towards row
                ' 30 would cross, is not good-coloured.
                Assert.NotEqual(form.ColorGood, Graph(form).GetPixel(1, 15))

                form.Mode_VisualMode_ComboBox.SelectedItem = "Draw Lines"
                ' Changing the mode clears the graph to the area colour at once, before any tick.
                Assert.Equal(form.ColorPingarea, Graph(form).GetPixel(2, 30))
                Tick(form)
                ' The line drawn by the next tick is expected to pass through row 25 in column 2.
                Assert.Equal(form.ColorGood, Graph(form).GetPixel(2, 25))

                form.Mode_VisualMode_ComboBox.SelectedItem = "Draw Points"
                form.Mode_VisualMode_CheckBox.Checked = False
                Tick(form)
                ' With drawing switched off, a tick leaves column 4 in the area colour.
                Assert.Equal(form.ColorPingarea, Graph(form).GetPixel(4, 30))
            End Sub)
    End Sub

    <Fact>
    Public Sub ValueLabelsTakeTheSizeAndShowOrHide()
        Run(Sub()
                Dim form = Start()
                SetNumber(form.PingValues_Size_NumericUpDown, form.PingValues_Size_NumericUpDown.Maximum)
                Assert.Equal(form.PingValues_Size_NumericUpDown.Maximum, form.Label_Lowest.Font.Size)
                Dim labels = {form.Label_Latest, form.Label_Average, form.Label_Highest, form.Label_Lowest}
                For i = 0 To 3
                    ' At the largest size each label must still be at least its preferred height
                    ' and no taller than the graph.
                    Assert.InRange(labels(i).Height, labels(i).PreferredHeight, form.PictureBox_PingArea.Height)
                    ' Each label must start at or below the bottom of the one before it and end
                    ' inside the graph, so none overlap or spill out.
                    If i > 0 Then Assert.InRange(labels(i).Top, labels(i - 1).Bottom, form.PictureBox_PingArea.Height - labels(i).Height)
                Next
                ' Two presses of the values checkbox hide the labels, then show them again.
                Raise(form.PingValues_Show_Checkbox, "OnClick", EventArgs.Empty)
                Assert.False(form.Label_Latest.Visible)
                Raise(form.PingValues_Show_Checkbox, "OnClick", EventArgs.Empty)
                Assert.True(form.Label_Latest.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub WindowOptionsSetStatusAreaTaskbarAndTopmost()
        Run(Sub()
                Dim form = Start()
                For Each box In {form.StatusArea_Checkbox, form.Taskbar_Checkbox, form.Topmost_Checkbox}
                    ' One press each flips the defaults of shown, in the taskbar and not topmost.
                    Raise(box, "OnClick", EventArgs.Empty)
                Next
                Assert.Equal({False, False, True}, {form.PictureBox_StatusArea.Visible, form.ShowInTaskbar, form.TopMost})
            End Sub)
    End Sub

    <Fact>
    Public Sub TransparentModeSetsTheKeyAndClearsTheGraphAndComesBack()
        Run(Sub()
                Dim form = Drawing()
                form.Ping_Draw(30)
                Tick(form)
                form.Button_Transparent.PerformClick()
                ' Transparent mode sets the form's key colour and clears the graph to fully
                ' transparent pixels.
                Assert.Equal(form.ColorTransparencyKeyMain, form.TransparencyKey)
                Assert.Equal(0, Graph(form).GetPixel(2, 30).A)
                form.Button_Transparent.PerformClick()
                Assert.True(form.TransparencyKey.IsEmpty)
                ' Leaving the mode empties the key and refills the graph with the area colour,
                ' without redrawing the earlier point.
                Assert.Equal(form.ColorPingarea, Graph(form).GetPixel(2, 30))
            End Sub)
    End Sub

    <Fact>
    Public Sub CompactModeShrinksToTheGraphAndRestores()
        Run(Sub()
                Dim form = Start()
                form.Button_Hide.PerformClick()
                ' Compact mode shrinks the window to exactly the graph's height and hides the
                ' tabs, Save and Start.
                Assert.Equal(form.PictureBox_PingArea.Height, form.Height)
                Assert.False(form.GhostTabControlLagFree.Visible Or form.Button_Save.Visible Or form.Button_Start.Visible)
                form.Button_Hide.PerformClick()
                Assert.Equal(480, form.Height)
                Assert.True(form.GhostTabControlLagFree.Visible And form.Button_Save.Visible And form.Button_Start.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub F3HidesAndShowsTheTopButtonsAndOtherKeysChangeNothing()
        Run(Sub()
                Dim form = Start()
                ' _kbHook is read with GetProperty because it is a WithEvents variable, which
                ' Handles _kbHook.KeyUp requires, and such a variable is a property in Visual
                ' Basic.
                Dim hook As KeyboardHook = form.GetType.GetProperty("_kbHook", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
                ' Each release is a WM_KEYUP message handed straight to the hook's filter, so no
                ' real key press is needed.
                Dim release = Sub(key As Keys) hook.PreFilterMessage(Message.Create(form.Handle, &H101, New IntPtr(key), IntPtr.Zero))
                release(Keys.A)
                release(Keys.F3)
                ' The buttons start shown; A changes nothing, and the first F3 hides both.
                Assert.False(form.Button_Hide.Visible Or form.Button_Transparent.Visible)
                release(Keys.A)
                Assert.False(form.Button_Hide.Visible)
                release(Keys.F3)
                Assert.True(form.Button_Hide.Visible And form.Button_Transparent.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ATrayClickHidesTheWindowAndTheNextShowsIt()
        Run(Sub()
                Dim form = Start()
                Dim click = Sub() Raise(form.NotifyIcon, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                ' OnMouseClick is raised on the NotifyIcon itself, as a tray click would do; the
                ' first click hides the window and the second shows it.
                click()
                Assert.False(form.Visible)
                click()
                Assert.True(form.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionHandsEachAddressToTheBrowserAndCloses()
        ' Mono here opens no browser for an address: it runs the address itself when a program
        ' stands at that path below the current folder. A recorder stands there for each address
        ' but the one that ends in a slash, which can only be a folder.
        Dim addresses = {"http://www.forum.example/u/jordan/", "http://www.epvpimp.in/t/136012", "http://www.epvpimp.in/t/136011",
                         "http://www.epvpimp.in/t/984487", "https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID"}
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Path.GetRandomFileName)).FullName
        Dim opened = Path.Combine(folder, "opened")
        ' Each recorder's path is its address with the double slash made single, so the address
        ' read as a relative path leads to it; each script appends its own address to the opened
        ' file.
        For Each address In addresses.Skip(1)
            Dim recorder = Path.Combine(folder, address.Replace("//", "/"))
            Directory.CreateDirectory(Path.GetDirectoryName(recorder))
            File.WriteAllText(recorder, "#!/bin/sh" & vbLf & "echo """ & address & """ >> " & opened & vbLf)
        Next
        Process.Start("chmod", "-R +x " & folder).WaitForExit()
        Run(Sub()
                Dim form = Start()
                Dim home = Directory.GetCurrentDirectory
                Dim version = ""
                OnDialog(Sub(dialog)
                             Dim about As About = dialog
                             version = about.Label_Version.Text
                             ' The current folder is switched only while the links are clicked,
                             ' then restored, so the rest of the run is unaffected.
                             Directory.SetCurrentDirectory(folder)
                             For Each link In {about.LinkLabel_melletix, about.LinkLabel_CC, about.LinkLabel_LJTD, about.LinkLabel_WRC}
                                 ' Each link is raised with its first link entry, as a click on
                                 ' its text would.
                                 Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
                             Next
                             about.GhostButton_Donate.PerformClick()
                             Directory.SetCurrentDirectory(home)
                             ' The press at Width - 15, 15 falls inside the close box, which spans
                             ' Width - 24 to Width - 6 across and 6 to 24 down.
                             Raise(about.InfluenceTheme, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, about.InfluenceTheme.Width - 15, 15, 0))
                         End Sub)
                ' Help opens About modally, so this call returns only after the handler has closed
                ' it.
                form.Button_Help.PerformClick()
                Assert.Equal("1.0.0.0", version)
            End Sub)
        ' The scripts run as separate processes and may finish after the dialog closes, so the
        ' wait sits outside Run; four lines mean all four recorders ran, and both sides are sorted
        ' because the processes may finish in any order.
        WaitFor(Function() File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 4)
        Assert.Equal(addresses.Skip(1).OrderBy(Function(a) a), File.ReadAllLines(opened).OrderBy(Function(a) a))
    End Sub

    <Fact>
    Public Sub PressingTheGraphTitleAndGripsReachesUser32WithoutAnError()
        Run(Sub()
                Dim form = Start()
                For Each grip As Control In {form.PictureBox_PingArea, form.Top_Label, form.Label_Latest, form.Panel_Right, form.Panel_Bot}
                    ' For the graph and Label_Latest the press goes through UI_MouseDown, whose
                    ' sender is never Button_Start, so Foreground_Set gets False and activates the
                    ' window; the test passes if no press throws.
                    Raise(grip, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                Next
            End Sub)
    End Sub
End Class
