' Loads saved settings from the _resource key store into the form's controls and colour fields,
' and Settings_Write reads the same controls back into that store under matching keys before
' Module_IO.ConfigFile_Write persists it. Colours travel as R, G, B parts and are mirrored into
' fields such as ColorGood and ColorPingarea as well as picture-box BackColors, so load, save and
' the colour picker must keep both in step. Timer_Ping_Tick pings the current server and redraws
' or retires Pixel objects. The remaining handlers move or resize the window and add or select
' servers, storing the choice back into _resource.
Partial Public Class Pinger
    Inherits System.Windows.Forms.Form

    Private Sub Settings_Load()
        ServerIPNames_Load()

        ' ServerIPNames_Load runs first so _serverIPName is filled; index 1 of each entry is the
        ' display name, added in stored order.
        For Each server In _serverIPName
            Main_ComboBox_Server.Items.Add(server(1))
        Next
        ' Assigning SelectedItem raises the combo's change events, so
        ' MainComboBox_Server_TextChanged sets the ping target and writes the same key back.
        Main_ComboBox_Server.SelectedItem = _resource.GetConfigSetting("Main_ComboBox_Server")

        'Settings > Colors
        Colors_PingQuality_Good_NumericUpDown.Value = CLng(_resource.GetConfigSetting("Colors_PingQuality_Good_NumericUpDown"))
        Colors_PingQuality_Bad_NumericUpDown.Value = CLng(_resource.GetConfigSetting("Colors_PingQuality_Bad_NumericUpDown"))

        ' Colours come back as R, G and B at indexes 0 to 2, saved by Settings_Write as "R,G,B",
        ' e.g. "0,128,255". Each part must be 0 to 255 or FromArgb throws.
        ' The ping-area colour comes before the visual mode, whose change clears the graph in it.
        Dim CurrentColorPingarea = _resource.GetConfigSettingColor("Colors_Main_PingArea_PictureBox")
        PingAreaColor_Change(Color.FromArgb(CurrentColorPingarea(0), CurrentColorPingarea(1), CurrentColorPingarea(2)))

        'Settings > Mode Options
        Mode_NumberPings_NumericUpDown.Value = CLng(_resource.GetConfigSetting("Mode_NumberPings_NumericUpDown"))
        Mode_PingDiff_NumericUpDown.Value = CLng(_resource.GetConfigSetting("Mode_PingDiff_NumericUpDown"))
        Mode_VisualMode_ComboBox.Text = _resource.GetConfigSetting("Mode_VisualMode_ComboBox")
        PingValues_Size_NumericUpDown.Value = CLng(_resource.GetConfigSetting("PingValues_Size_NumericUpDown"))
        ' Calls the click handler directly, so whatever it does on a click also runs at load with
        ' the stored size.
        PingValues_Size_NumericUpDown_Click(PingValues_Size_NumericUpDown, EventArgs.Empty)

        Dim CurrentColorGood = _resource.GetConfigSettingColor("Colors_PingQuality_Good_PictureBox")
        Colors_PingQuality_Good_PictureBox.BackColor = Color.FromArgb(CurrentColorGood(0), CurrentColorGood(1), CurrentColorGood(2))
        ColorGood = Color.FromArgb(CurrentColorGood(0), CurrentColorGood(1), CurrentColorGood(2))

        Dim CurrentColorMiddle = _resource.GetConfigSettingColor("Colors_PingQuality_Middle_PictureBox")
        Colors_PingQuality_Middle_PictureBox.BackColor = Color.FromArgb(CurrentColorMiddle(0), CurrentColorMiddle(1), CurrentColorMiddle(2))
        ColorMiddle = Color.FromArgb(CurrentColorMiddle(0), CurrentColorMiddle(1), CurrentColorMiddle(2))

        Dim CurrentColorBad = _resource.GetConfigSettingColor("Colors_PingQuality_Bad_PictureBox")
        Colors_PingQuality_Bad_PictureBox.BackColor = Color.FromArgb(CurrentColorBad(0), CurrentColorBad(1), CurrentColorBad(2))
        ColorBad = Color.FromArgb(CurrentColorBad(0), CurrentColorBad(1), CurrentColorBad(2))

        Dim CurrentColorPingValues = _resource.GetConfigSettingColor("Colors_Main_PingValues_PictureBox")
        ' The variable is reused to hold the built Color, so the lines below read .R, .G and .B
        ' instead of indexes.
        CurrentColorPingValues = Color.FromArgb(CurrentColorPingValues(0), CurrentColorPingValues(1), CurrentColorPingValues(2))

        Colors_Main_PingValues_PictureBox.BackColor = Color.FromArgb(CurrentColorPingValues.R, CurrentColorPingValues.G, CurrentColorPingValues.B)
        Label_Average.ForeColor = CurrentColorPingValues
        Label_Highest.ForeColor = CurrentColorPingValues
        Label_Latest.ForeColor = CurrentColorPingValues
        Label_Lowest.ForeColor = CurrentColorPingValues

        'Settings > Main Settings
        MainSettings_PingEvery_TrackBar.Value = _resource.GetConfigSetting("MainSettings_PingEvery_TrackBar")

        'default form size and location, and if to show the status area
        Size = New Size(_resource.GetConfigSetting("Size_W"), _resource.GetConfigSetting("Size_H"))
        Location = New Point(_resource.GetConfigSetting("Location_X"), _resource.GetConfigSetting("Location_Y"))

        ' The stored value is used directly as a Boolean; the checkbox and the visible state are
        ' set together so the saved checkbox state matches what is shown.
        If _resource.GetConfigSetting("ShowStatusArea") Then
            StatusArea_Checkbox.Checked = True
            PictureBox_StatusArea.Visible = True
        Else
            StatusArea_Checkbox.Checked = False
            PictureBox_StatusArea.Visible = False
        End If

        'load taskbar and top most setting
        If _resource.GetConfigSetting("ShowInTaskBar") Then
            Taskbar_Checkbox.Checked = True
            ShowInTaskbar = True
        Else
            Taskbar_Checkbox.Checked = False
            ShowInTaskbar = False
        End If

        If _resource.GetConfigSetting("TopMost") Then
            Topmost_Checkbox.Checked = True
            TopMost = True
        Else
            Topmost_Checkbox.Checked = False
            TopMost = False
        End If

        'Set default value for ping difference
        _pingAreaDiff = Mode_PingDiff_NumericUpDown.Value

        ' Only the False case is handled; when True the checkbox keeps its designer state and
        ' PingValuesShow_Check is not called.
        If _resource.GetConfigSetting("ShowStatusArea_Values") = False Then
            PingValues_Show_Checkbox.Checked = False
            PingValuesShow_Check()
        End If
    End Sub

    ''' <summary>
    ''' Applies one colour to the settings swatch, the form background and ColorPingarea; the
    ''' three-argument FromArgb always gives alpha 255, so any transparency in the input is dropped.
    ''' </summary>
    Private Sub PingAreaColor_Change(ByVal areaColor As Color)

        'change the color of both backgrounds and store the current color
        Colors_Main_PingArea_PictureBox.BackColor = Color.FromArgb(areaColor.R, areaColor.G, areaColor.B)
        Me.BackColor = Color.FromArgb(areaColor.R, areaColor.G, areaColor.B)

        ColorPingarea = Color.FromArgb(areaColor.R, areaColor.G, areaColor.B)
    End Sub

    ''' <summary>
    ''' Every key written here matches one read in Settings_Load; Main_ComboBox_Server and
    ''' ServerIPNames are not written here but are set when a server is selected or added.
    ''' </summary>
    Private Sub Settings_Write()
        'default form size
        _resource.SetConfigSetting("Size_W", Me.Size.Width)
        _resource.SetConfigSetting("Size_H", Me.Size.Height)

        'default form location
        _resource.SetConfigSetting("Location_X", Me.Location.X)
        _resource.SetConfigSetting("Location_Y", Me.Location.Y)

        _resource.SetConfigSetting("Mode_NumberPings_NumericUpDown", Mode_NumberPings_NumericUpDown.Value)
        _resource.SetConfigSetting("MainSettings_PingEvery_TrackBar", MainSettings_PingEvery_TrackBar.Value)

        _resource.SetConfigSetting("Colors_Main_PingArea_PictureBox", Colors_Main_PingArea_PictureBox.BackColor.R & "," & Colors_Main_PingArea_PictureBox.BackColor.G & "," & Colors_Main_PingArea_PictureBox.BackColor.B)

        _resource.SetConfigSetting("Mode_PingDiff_NumericUpDown", Mode_PingDiff_NumericUpDown.Value)
        _resource.SetConfigSetting("PingValues_Size_NumericUpDown", PingValues_Size_NumericUpDown.Value)
        _resource.SetConfigSetting("Colors_PingQuality_Bad_PictureBox", Colors_PingQuality_Bad_PictureBox.BackColor.R & "," & Colors_PingQuality_Bad_PictureBox.BackColor.G & "," & Colors_PingQuality_Bad_PictureBox.BackColor.B)
        _resource.SetConfigSetting("Colors_PingQuality_Bad_NumericUpDown", Colors_PingQuality_Bad_NumericUpDown.Value)
        _resource.SetConfigSetting("Colors_PingQuality_Good_PictureBox", Colors_PingQuality_Good_PictureBox.BackColor.R & "," & Colors_PingQuality_Good_PictureBox.BackColor.G & "," & Colors_PingQuality_Good_PictureBox.BackColor.B)
        _resource.SetConfigSetting("Colors_PingQuality_Good_NumericUpDown", Colors_PingQuality_Good_NumericUpDown.Value)
        _resource.SetConfigSetting("Colors_PingQuality_Middle_PictureBox", Colors_PingQuality_Middle_PictureBox.BackColor.R & "," & Colors_PingQuality_Middle_PictureBox.BackColor.G & "," & Colors_PingQuality_Middle_PictureBox.BackColor.B)
        _resource.SetConfigSetting("Colors_Main_PingValues_PictureBox", Colors_Main_PingValues_PictureBox.BackColor.R & "," & Colors_Main_PingValues_PictureBox.BackColor.G & "," & Colors_Main_PingValues_PictureBox.BackColor.B)

        _resource.SetConfigSetting("ShowStatusArea_Values", PingValues_Show_Checkbox.Checked)
        _resource.SetConfigSetting("ShowStatusArea", StatusArea_Checkbox.Checked)
        _resource.SetConfigSetting("ShowInTaskBar", Taskbar_Checkbox.Checked)
        _resource.SetConfigSetting("TopMost", Topmost_Checkbox.Checked)
        _resource.SetConfigSetting("Mode_VisualMode_ComboBox", Mode_VisualMode_ComboBox.Text)

        ' Comes last so every SetConfigSetting above is included in the file that gets written.
        Module_IO.ConfigFile_Write(_resource)
    End Sub

    ''' <summary>
    ''' Mouse-down on any of these controls starts a window drag, so the whole graph and label area
    ''' acts as a title bar.
    ''' </summary>
    Private Sub Panel_MouseDown(ByVal sender As Object, _
                            ByVal e As System.Windows.Forms.MouseEventArgs) Handles GhostTabControlLagFree.MouseDown, PictureBox_PingArea.MouseDown, PictureBox_StatusArea.MouseDown, Label_Latest.MouseDown, Label_Lowest.MouseDown, Label_Highest.MouseDown, Label_Average.MouseDown, Top_Label.MouseDown
        Module_MoveWindow.MoveEvent_Initialize(e, Me)
    End Sub

    Private Sub Timer_Ping_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Ping.Tick
        If _running Then
            Module_ServerPing.Ping(_currentIPPing)

            'collect and remove all pixels that have been expired
            Dim terminatedPixel As New List(Of Pixel)

            ' Drawing happens only while the form is visible and the visual mode box is checked;
            ' any combo text other than exactly "Draw Points" draws lines.
            For Each currentPixel In _listPixels
                If Visible And Mode_VisualMode_CheckBox.Checked Then
                    If Mode_VisualMode_ComboBox.Text = "Draw Points" Then
                        currentPixel.Point_DrawPoints()
                    Else
                        currentPixel.Point_DrawLines()
                    End If
                End If

                If currentPixel.running = False Then
                    terminatedPixel.Add(currentPixel)
                End If
            Next

            ' Finished pixels are removed in a second loop because removing from _listPixels
            ' inside its own For Each would throw InvalidOperationException.
            For Each expiredPixel In terminatedPixel
                _listPixels.Remove(expiredPixel)
            Next
        End If
    End Sub

    Private Sub PictureBox_Status_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox_StatusArea.SizeChanged
        ' The handler only records that the status area changed size; nothing else is done here.
        _sizeChanged = True
    End Sub

    Private Sub Panel_RightResize_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Right.MouseDown
        ' Releasing the mouse capture held by the panel, then sending WM_NCLBUTTONDOWN with
        ' HTRIGHT, makes Windows treat the press as one on the right border and start its own
        ' resize loop.
        ReleaseCapture()
        SendMessage(Handle, WM_NCLBUTTONDOWN, HTRIGHT, IntPtr.Zero)
    End Sub

    Private Sub Panel_BotResize_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Bot.MouseDown
        ReleaseCapture()
        ' Same technique as the right panel, with HTBOT giving a bottom-edge resize.
        SendMessage(Handle, WM_NCLBUTTONDOWN, HTBOT, IntPtr.Zero)
    End Sub

    Private Sub MainSettings_Server_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainSettings_Server_Button.Click
        Main_ComboBox_Server.Items.Add(MainSettings_ServerName_Textbox.Text)

        Dim serverIPNames = _resource.GetConfigSetting("ServerIPNames") & SplitCharacter_ServerNames & MainSettings_ServerIP_Textbox.Text & _
        SplitCharacter_ServerNames & MainSettings_ServerName_Textbox.Text

        'set selected server, currently pinging server and new added name to combos
        _resource.SetConfigSetting("ServerIPNames", serverIPNames)
        _resource.SetConfigSetting("Main_ComboBox_Server", MainSettings_ServerName_Textbox.Text)
        ' Selecting the new name raises the change events, whose handler calls CurrentIPPing_Set
        ' before the list is reloaded; the call below repeats it after ServerIPNames_Load has
        ' parsed the new entry.
        Main_ComboBox_Server.SelectedItem = MainSettings_ServerName_Textbox.Text

        ServerIPNames_Load()
        CurrentIPPing_Set(MainSettings_ServerName_Textbox.Text)

        'Clear the textboxes
        MainSettings_ServerIP_Textbox.Text = ""
        MainSettings_ServerName_Textbox.Text = ""

    End Sub

    ''' <summary>
    ''' Runs on both Click and Enter, so tabbing or clicking back into the box erases whatever was
    ''' typed.
    ''' </summary>
    Private Sub MainSettings_ServerIP_Textbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainSettings_ServerIP_Textbox.Click, MainSettings_ServerIP_Textbox.Enter
        MainSettings_ServerIP_Textbox.Text = ""
    End Sub

    Private Sub MainSettings_ServerName_Textbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainSettings_ServerName_Textbox.Click, MainSettings_ServerName_Textbox.Enter
        MainSettings_ServerName_Textbox.Text = ""
    End Sub

    ''' <summary>
    ''' Handles both SelectedValueChanged and TextChanged, so one selection may run this twice and
    ''' typing calls CurrentIPPing_Set and stores the text after each keystroke.
    ''' </summary>
    Private Sub MainComboBox_Server_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_ComboBox_Server.SelectedValueChanged, Main_ComboBox_Server.TextChanged
        CurrentIPPing_Set(Main_ComboBox_Server.Text)
        _resource.SetConfigSetting("Main_ComboBox_Server", Main_ComboBox_Server.Text)
    End Sub

    Private Sub Colors_PingQuality_Good_PictureBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Colors_PingQuality_Good_PictureBox.Click
        ' Cancel leaves both the field and the swatch unchanged; on OK they are set together, and
        ' Settings_Write later saves the swatch colour.
        If ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'set Colors_PingQuality_Good_PictureBox to the color chosen in the color dialog
            ColorGood = ColorDialog.Color
            Colors_PingQuality_Good_PictureBox.BackColor = ColorGood
        End If
    End Sub
End Class
