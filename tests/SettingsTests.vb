''' <summary>
''' The settings store and what hangs on it: servers, the number of pings, saving, the update
''' check and the file reader.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' Reads the private _currentIPPing field by reflection, so a test can see which address the
    ''' form would ping; GetValue returns Object, and the String return type converts it.
    ''' </summary>
    Private Shared Function Target(form As Pinger) As String
        Return form.GetType.GetField("_currentIPPing", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
    End Function

    <Fact>
    Public Sub ChoosingAServerSwitchesTheTarget()
        Run(Sub()
                Dim form = Start("ServerIPNames=127.0.0.1|Local|127.0.0.2|Second" & vbLf)
                Assert.Equal("127.0.0.1", Target(form))
                ' The combo box lists names, so choosing one by name must look up the address
                ' stored just before it.
                form.Main_ComboBox_Server.SelectedItem = "Second"
                Assert.Equal("127.0.0.2", Target(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddingAServerListsSelectsStoresAndTargetsIt()
        Run(Sub()
                Dim form = Start()
                form.MainSettings_ServerIP_Textbox.Text = "127.0.0.3"
                form.MainSettings_ServerName_Textbox.Text = "Third"
                ' One click is expected to list and select the name, store the pair, retarget the
                ' pings and clear the address box.
                form.MainSettings_Server_Button.PerformClick()
                Assert.Equal("Third", form.Main_ComboBox_Server.SelectedItem)
                Assert.Equal("127.0.0.1|Local|127.0.0.3|Third", Resources.GetObject.GetConfigSetting("ServerIPNames"))
                Assert.Equal("127.0.0.3", Target(form))
                Assert.Equal("", form.MainSettings_ServerIP_Textbox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheValuesRunOverExactlyTheChosenNumberOfPings()
        Run(Sub()
                ' With two pings kept, 10, 20, 30 leave 20 and 30, which average 25; keeping all
                ' three would give 20.
                Dim form = Start("Mode_NumberPings_NumericUpDown=2" & vbLf)
                For Each value In {10, 20, 30}
                    form.Ping_Draw(value)
                Next
                Assert.Equal("25", form.Label_Average.Text)

                ' SetNumber changes the count through arrow presses, the way a user's press
                ' reaches the form.
                SetNumber(form.Mode_NumberPings_NumericUpDown, 3)
                For Each value In {10, 20, 30, 40}
                    form.Ping_Draw(value)
                Next
                ' With three kept, 10, 20, 30, 40 leave 20, 30 and 40: latest 40, average 30,
                ' highest 40, lowest 20.
                Assert.Equal({"40", "30", "40", "20"}, {form.Label_Latest.Text, form.Label_Average.Text, form.Label_Highest.Text, form.Label_Lowest.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesOneSettingALineAndEverySettingComesBack()
        Run(Sub()
                Dim form = Start()
                ' Setting Value in code is enough, since NSTrackBar raises its Scroll on every
                ' change of Value.
                form.MainSettings_PingEvery_TrackBar.Value = 400
                SetNumber(form.Colors_PingQuality_Good_NumericUpDown, 45)
                SetNumber(form.Colors_PingQuality_Bad_NumericUpDown, 118)
                SetNumber(form.Mode_NumberPings_NumericUpDown, 18)
                SetNumber(form.Mode_PingDiff_NumericUpDown, 17)
                SetNumber(form.PingValues_Size_NumericUpDown, 12)
                form.Mode_VisualMode_ComboBox.SelectedItem = "Draw Points"
                form.Colors_PingQuality_Good_PictureBox.BackColor = Color.FromArgb(1, 2, 3)
                form.Colors_PingQuality_Middle_PictureBox.BackColor = Color.FromArgb(4, 5, 6)
                form.Colors_PingQuality_Bad_PictureBox.BackColor = Color.FromArgb(7, 8, 9)
                form.Colors_Main_PingArea_PictureBox.BackColor = Color.FromArgb(10, 11, 12)
                form.Colors_Main_PingValues_PictureBox.BackColor = Color.FromArgb(13, 14, 15)
                For Each box In {form.StatusArea_Checkbox, form.Taskbar_Checkbox, form.Topmost_Checkbox}
                    box.Checked = Not box.Checked
                Next
                ' The values checkbox is toggled through OnClick, as a press would, rather than by
                ' setting Checked.
                Raise(form.PingValues_Show_Checkbox, "OnClick", EventArgs.Empty)
                form.Bounds = New Rectangle(20, 30, 360, 500)
                form.Button_Save.PerformClick()
                form.Close()

                Dim lines = File.ReadAllLines(Resources.GetObject.FileConfig)
                ' Every line must be one key=value pair whose key is word characters and whose
                ' value holds no further equals sign.
                Assert.All(lines, Sub(line) Assert.Matches("^\w+=[^=]*$", line))
                Assert.Contains("Colors_PingQuality_Good_NumericUpDown=45", lines)

                ' StartAgain builds a fresh form from the file just saved, without writing the
                ' config again.
                form = StartAgain()
                Assert.Equal("400 ms", form.MainSettings_PingEvery_Current.Text)
                Assert.Equal({45, 118, 18, 17, 12}, {form.Colors_PingQuality_Good_NumericUpDown.Value, form.Colors_PingQuality_Bad_NumericUpDown.Value, form.Mode_NumberPings_NumericUpDown.Value, form.Mode_PingDiff_NumericUpDown.Value, form.PingValues_Size_NumericUpDown.Value})
                Assert.Equal("Draw Points", form.Mode_VisualMode_ComboBox.Text)
                Assert.Equal({Color.FromArgb(1, 2, 3), Color.FromArgb(4, 5, 6), Color.FromArgb(7, 8, 9), Color.FromArgb(10, 11, 12), Color.FromArgb(13, 14, 15)},
                             {form.ColorGood, form.ColorMiddle, form.ColorBad, form.ColorPingarea, form.Label_Latest.ForeColor})
                Assert.Equal(12, form.Label_Latest.Font.Size)
                ' Each was flipped from its default before saving: status area shown, in the
                ' taskbar, not topmost, values shown.
                Assert.Equal({False, False, True, False}, {form.PictureBox_StatusArea.Visible, form.ShowInTaskbar, form.TopMost, form.Label_Latest.Visible})
                Assert.Equal(New Rectangle(20, 30, 360, 500), form.Bounds)
                Assert.Equal("Local", form.Main_ComboBox_Server.SelectedItem)
                form.Button_Start.PerformClick()
                ' The rightmost graph column must take the saved area colour, so the colour
                ' reaches the drawing, not only the swatch.
                Assert.Equal(Color.FromArgb(10, 11, 12), Graph(form).GetPixel(Graph(form).Width - 1, 100))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheUpdateCheckShowsABalloonOnlyForAnotherVersion()
        Run(Sub()
                ' Port 0 lets the system pick a free port, which is then written into UpdateURL.
                Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                server.Start()
                Dim page = "UpdateURL=http://127.0.0.1:" & CType(server.LocalEndpoint, Net.IPEndPoint).Port & "/" & vbLf
                Dim reply = ""
                ' Every connection gets a bare HTTP/1.0 reply whose body is whatever reply holds
                ' at that moment, so changing reply between starts changes what the next start
                ' downloads.
                Dim serve As New Thread(Sub()
                                            Try
                                                Do
                                                    Using client = server.AcceptTcpClient, stream = client.GetStream
                                                        stream.Read(New Byte(4095) {}, 0, 4096)
                                                        Dim bytes = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & vbCrLf & reply)
                                                        stream.Write(bytes, 0, bytes.Length)
                                                    End Using
                                                Loop
                                            Catch ex As Exception
                                            End Try
                                        End Sub)
                serve.Start()
                reply = "Version=2.0.0.0"
                Start(page)
                ' A version other than the running one must produce a balloon whose text contains
                ' it.
                Assert.Contains(Balloons, Function(text) text.Contains("2.0.0.0"))
                reply = "Version=" & My.Application.Info.Version.ToString
                Start(page)
                Assert.Empty(Balloons)
                ' After Stop the download fails, and the start must still succeed with no balloon.
                ' Stop also makes AcceptTcpClient throw, which ends the serving thread through its
                ' empty Catch.
                server.Stop()
                Start(page)
                Assert.Empty(Balloons)
            End Sub)
    End Sub

    Private Shared Function Balloons() As IEnumerable(Of String)
        ' Balloons are found among the open forms by type name and disposed, so each call reports
        ' only those shown since the previous call.
        Dim found = Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "BalloonWindow").ToArray
        For Each balloon In found
            balloon.Dispose()
        Next
        Return found.Select(Function(f) f.Text)
    End Function

    <Fact>
    Public Sub CheckContainingStringReadsAFileThatIsOpenForWriting()
        Dim path = IO.Path.GetTempFileName
        ' The writer shares the file and stays open, so CheckContainingString must read while
        ' another handle is writing.
        Using writer As New StreamWriter(New FileStream(path, FileMode.Create, FileAccess.Write, FileShare.ReadWrite))
            writer.Write("ping 42 ms")
            writer.Flush()
            Assert.True(Module_IO.CheckContainingString(path, "42 ms"))
            Assert.False(Module_IO.CheckContainingString(path, "43 ms"))
        End Using
    End Sub
End Class
