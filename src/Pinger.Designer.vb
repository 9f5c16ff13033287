<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pinger
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Ping = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_TopMost = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.components.Add(Me.NotifyIcon)
        Me.Top_Label = New System.Windows.Forms.Label()
        Me.InfluenceTopButton_Close = New InfluenceTopButton()
        Me.Button_Hide = New InfluenceTopButton()
        Me.Button_Transparent = New InfluenceTopButton()
        Me.Label_Latest = New System.Windows.Forms.Label()
        Me.Label_Average = New System.Windows.Forms.Label()
        Me.Label_Highest = New System.Windows.Forms.Label()
        Me.Label_Lowest = New System.Windows.Forms.Label()
        Me.PictureBox_PingArea = New System.Windows.Forms.PictureBox()
        Me.PictureBox_StatusArea = New System.Windows.Forms.PictureBox()
        Me.GhostTabControlLagFree = New GhostTabControlLagFree()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.MainSettings_Top_Label = New System.Windows.Forms.Label()
        Me.MainSettings_Server_Label = New System.Windows.Forms.Label()
        Me.Main_ComboBox_Server = New InfluenceComboBox()
        Me.MainSettings_ServerIP_Textbox = New InfluenceTextBox()
        Me.MainSettings_ServerName_Textbox = New InfluenceTextBox()
        Me.MainSettings_Server_Button = New InfluenceButton()
        Me.MainSettings_PingEvery_Label = New System.Windows.Forms.Label()
        Me.MainSettings_PingEvery_TrackBar = New NSTrackBar()
        Me.MainSettings_PingEvery_Lowest = New System.Windows.Forms.Label()
        Me.MainSettings_PingEvery_Current = New System.Windows.Forms.Label()
        Me.MainSettings_PingEvery_Highest = New System.Windows.Forms.Label()
        Me.GhostGroupBox2 = New GhostGroupBox()
        Me.StatusArea_Checkbox = New InfluenceCheckBox()
        Me.Taskbar_Checkbox = New InfluenceCheckBox()
        Me.Topmost_Checkbox = New InfluenceCheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Colors_Top_Label = New System.Windows.Forms.Label()
        Me.Colors_Main_Groupbox = New GhostGroupBox()
        Me.Colors_Main_PingArea_Label = New System.Windows.Forms.Label()
        Me.Colors_Main_PingArea_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Colors_Main_PingValues_Label = New System.Windows.Forms.Label()
        Me.Colors_Main_PingValues_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Colors_PingQuality_GroupBox = New GhostGroupBox()
        Me.Colors_PingQuality_Good_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Colors_PingQuality_Middle_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Colors_PingQuality_Bad_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Colors_PingQuality_Good_Label = New System.Windows.Forms.Label()
        Me.Colors_PingQuality_Good_NumericUpDown = New InfluenceNumericUpDown()
        Me.Colors_PingQuality_Bad_Label = New System.Windows.Forms.Label()
        Me.Colors_PingQuality_Bad_NumericUpDown = New InfluenceNumericUpDown()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Mode_Top_Label = New System.Windows.Forms.Label()
        Me.Mode_VisualMode_GroupBox = New GhostGroupBox()
        Me.Mode_VisualMode_ComboBox = New InfluenceComboBox()
        Me.Mode_VisualMode_CheckBox = New InfluenceCheckBox()
        Me.Mode_NumberPings_Label = New System.Windows.Forms.Label()
        Me.Mode_NumberPings_NumericUpDown = New InfluenceNumericUpDown()
        Me.Mode_PingDiff_Label = New System.Windows.Forms.Label()
        Me.Mode_PingDiff_NumericUpDown = New InfluenceNumericUpDown()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PingValues_Top_Label = New System.Windows.Forms.Label()
        Me.PingValues_Size_Label = New System.Windows.Forms.Label()
        Me.PingValues_Size_NumericUpDown = New InfluenceNumericUpDown()
        Me.PingValues_Show_Checkbox = New GhostCheckbox()
        Me.Button_Start = New InfluenceButton()
        Me.Button_Help = New InfluenceButton()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Panel_Right = New System.Windows.Forms.Panel()
        Me.Panel_Bot = New System.Windows.Forms.Panel()
        CType(Me.PictureBox_PingArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_StatusArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GhostTabControlLagFree.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GhostGroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Colors_Main_Groupbox.SuspendLayout()
        Me.Colors_PingQuality_GroupBox.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Mode_VisualMode_GroupBox.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer_Ping
        '
        Me.Timer_Ping.Interval = 1000
        '
        'Timer_TopMost
        '
        Me.Timer_TopMost.Interval = 1000
        '
        'NotifyIcon
        '
        Me.NotifyIcon.Icon = My.Resources.LPC
        Me.NotifyIcon.Text = "Pinger"
        Me.NotifyIcon.Visible = True
        '
        'Top_Label
        '
        Me.Top_Label.AutoSize = True
        Me.Top_Label.BackColor = System.Drawing.Color.Transparent
        Me.Top_Label.ForeColor = System.Drawing.Color.White
        Me.Top_Label.Location = New System.Drawing.Point(4, 4)
        Me.Top_Label.Name = "Top_Label"
        Me.Top_Label.Text = "Pinger"
        '
        'InfluenceTopButton_Close
        '
        Me.InfluenceTopButton_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfluenceTopButton_Close.Location = New System.Drawing.Point(302, 2)
        Me.InfluenceTopButton_Close.Name = "InfluenceTopButton_Close"
        Me.InfluenceTopButton_Close.Size = New System.Drawing.Size(26, 22)
        Me.InfluenceTopButton_Close.TabIndex = 0
        Me.InfluenceTopButton_Close.Text = "X"
        '
        'Button_Hide
        '
        Me.Button_Hide.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Hide.Location = New System.Drawing.Point(274, 2)
        Me.Button_Hide.Name = "Button_Hide"
        Me.Button_Hide.Size = New System.Drawing.Size(26, 22)
        Me.Button_Hide.TabIndex = 1
        Me.Button_Hide.Text = "-"
        Me.ToolTip.SetToolTip(Me.Button_Hide, "Show only the graph")
        '
        'Button_Transparent
        '
        Me.Button_Transparent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Transparent.Location = New System.Drawing.Point(246, 2)
        Me.Button_Transparent.Name = "Button_Transparent"
        Me.Button_Transparent.Size = New System.Drawing.Size(26, 22)
        Me.Button_Transparent.TabIndex = 2
        Me.Button_Transparent.Text = "T"
        Me.ToolTip.SetToolTip(Me.Button_Transparent, "Transparent")
        '
        'Label_Latest
        '
        Me.Label_Latest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Latest.BackColor = System.Drawing.Color.Transparent
        Me.Label_Latest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Latest.Location = New System.Drawing.Point(254, 28)
        Me.Label_Latest.Name = "Label_Latest"
        Me.Label_Latest.Size = New System.Drawing.Size(70, 32)
        Me.Label_Latest.Text = "-"
        '
        'Label_Average
        '
        Me.Label_Average.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Average.BackColor = System.Drawing.Color.Transparent
        Me.Label_Average.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Average.Location = New System.Drawing.Point(254, 60)
        Me.Label_Average.Name = "Label_Average"
        Me.Label_Average.Size = New System.Drawing.Size(70, 32)
        Me.Label_Average.Text = "-"
        '
        'Label_Highest
        '
        Me.Label_Highest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Highest.BackColor = System.Drawing.Color.Transparent
        Me.Label_Highest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Highest.Location = New System.Drawing.Point(254, 92)
        Me.Label_Highest.Name = "Label_Highest"
        Me.Label_Highest.Size = New System.Drawing.Size(70, 32)
        Me.Label_Highest.Text = "-"
        '
        'Label_Lowest
        '
        Me.Label_Lowest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Lowest.BackColor = System.Drawing.Color.Transparent
        Me.Label_Lowest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Lowest.Location = New System.Drawing.Point(254, 124)
        Me.Label_Lowest.Name = "Label_Lowest"
        Me.Label_Lowest.Size = New System.Drawing.Size(70, 32)
        Me.Label_Lowest.Text = "-"
        '
        'PictureBox_PingArea
        '
        Me.PictureBox_PingArea.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_PingArea.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_PingArea.Name = "PictureBox_PingArea"
        Me.PictureBox_PingArea.Size = New System.Drawing.Size(330, 160)
        Me.PictureBox_PingArea.TabIndex = 3
        '
        'PictureBox_StatusArea
        '
        Me.PictureBox_StatusArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_StatusArea.Location = New System.Drawing.Point(0, 162)
        Me.PictureBox_StatusArea.Name = "PictureBox_StatusArea"
        Me.PictureBox_StatusArea.Size = New System.Drawing.Size(330, 12)
        Me.PictureBox_StatusArea.TabIndex = 4
        '
        'GhostTabControlLagFree
        '
        Me.GhostTabControlLagFree.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GhostTabControlLagFree.Controls.Add(Me.TabPage1)
        Me.GhostTabControlLagFree.Controls.Add(Me.TabPage2)
        Me.GhostTabControlLagFree.Controls.Add(Me.TabPage3)
        Me.GhostTabControlLagFree.Controls.Add(Me.TabPage4)
        Me.GhostTabControlLagFree.Location = New System.Drawing.Point(0, 176)
        Me.GhostTabControlLagFree.Name = "GhostTabControlLagFree"
        Me.GhostTabControlLagFree.Size = New System.Drawing.Size(330, 262)
        Me.GhostTabControlLagFree.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.MainSettings_Top_Label)
        Me.TabPage1.Controls.Add(Me.MainSettings_Server_Label)
        Me.TabPage1.Controls.Add(Me.Main_ComboBox_Server)
        Me.TabPage1.Controls.Add(Me.MainSettings_ServerIP_Textbox)
        Me.TabPage1.Controls.Add(Me.MainSettings_ServerName_Textbox)
        Me.TabPage1.Controls.Add(Me.MainSettings_Server_Button)
        Me.TabPage1.Controls.Add(Me.MainSettings_PingEvery_Label)
        Me.TabPage1.Controls.Add(Me.MainSettings_PingEvery_TrackBar)
        Me.TabPage1.Controls.Add(Me.MainSettings_PingEvery_Lowest)
        Me.TabPage1.Controls.Add(Me.MainSettings_PingEvery_Current)
        Me.TabPage1.Controls.Add(Me.MainSettings_PingEvery_Highest)
        Me.TabPage1.Controls.Add(Me.GhostGroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(322, 236)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'MainSettings_Top_Label
        '
        Me.MainSettings_Top_Label.AutoSize = True
        Me.MainSettings_Top_Label.Location = New System.Drawing.Point(6, 6)
        Me.MainSettings_Top_Label.Name = "MainSettings_Top_Label"
        Me.MainSettings_Top_Label.Text = "Main Settings"
        '
        'MainSettings_Server_Label
        '
        Me.MainSettings_Server_Label.AutoSize = True
        Me.MainSettings_Server_Label.Location = New System.Drawing.Point(6, 32)
        Me.MainSettings_Server_Label.Name = "MainSettings_Server_Label"
        Me.MainSettings_Server_Label.Text = "Server"
        '
        'Main_ComboBox_Server
        '
        Me.Main_ComboBox_Server.Location = New System.Drawing.Point(80, 28)
        Me.Main_ComboBox_Server.Name = "Main_ComboBox_Server"
        Me.Main_ComboBox_Server.Size = New System.Drawing.Size(236, 21)
        Me.Main_ComboBox_Server.TabIndex = 0
        '
        'MainSettings_ServerIP_Textbox
        '
        Me.MainSettings_ServerIP_Textbox.Location = New System.Drawing.Point(80, 54)
        Me.MainSettings_ServerIP_Textbox.Name = "MainSettings_ServerIP_Textbox"
        Me.MainSettings_ServerIP_Textbox.Size = New System.Drawing.Size(100, 20)
        Me.MainSettings_ServerIP_Textbox.TabIndex = 1
        Me.MainSettings_ServerIP_Textbox.Text = "IP"
        '
        'MainSettings_ServerName_Textbox
        '
        Me.MainSettings_ServerName_Textbox.Location = New System.Drawing.Point(184, 54)
        Me.MainSettings_ServerName_Textbox.Name = "MainSettings_ServerName_Textbox"
        Me.MainSettings_ServerName_Textbox.Size = New System.Drawing.Size(80, 20)
        Me.MainSettings_ServerName_Textbox.TabIndex = 2
        Me.MainSettings_ServerName_Textbox.Text = "Name"
        '
        'MainSettings_Server_Button
        '
        Me.MainSettings_Server_Button.Location = New System.Drawing.Point(268, 53)
        Me.MainSettings_Server_Button.Name = "MainSettings_Server_Button"
        Me.MainSettings_Server_Button.Size = New System.Drawing.Size(48, 22)
        Me.MainSettings_Server_Button.TabIndex = 3
        Me.MainSettings_Server_Button.Text = "Add"
        '
        'MainSettings_PingEvery_Label
        '
        Me.MainSettings_PingEvery_Label.AutoSize = True
        Me.MainSettings_PingEvery_Label.Location = New System.Drawing.Point(6, 86)
        Me.MainSettings_PingEvery_Label.Name = "MainSettings_PingEvery_Label"
        Me.MainSettings_PingEvery_Label.Text = "Ping every"
        '
        'MainSettings_PingEvery_TrackBar
        '
        Me.MainSettings_PingEvery_TrackBar.LargeChange = 500
        Me.MainSettings_PingEvery_TrackBar.Maximum = 5000
        Me.MainSettings_PingEvery_TrackBar.Minimum = 100
        Me.MainSettings_PingEvery_TrackBar.SmallChange = 100
        Me.MainSettings_PingEvery_TrackBar.TickFrequency = 500
        Me.MainSettings_PingEvery_TrackBar.Value = 1000
        Me.MainSettings_PingEvery_TrackBar.Location = New System.Drawing.Point(80, 82)
        Me.MainSettings_PingEvery_TrackBar.Name = "MainSettings_PingEvery_TrackBar"
        Me.MainSettings_PingEvery_TrackBar.Size = New System.Drawing.Size(236, 30)
        Me.MainSettings_PingEvery_TrackBar.TabIndex = 4
        '
        'MainSettings_PingEvery_Lowest
        '
        Me.MainSettings_PingEvery_Lowest.AutoSize = True
        Me.MainSettings_PingEvery_Lowest.Location = New System.Drawing.Point(80, 126)
        Me.MainSettings_PingEvery_Lowest.Name = "MainSettings_PingEvery_Lowest"
        Me.MainSettings_PingEvery_Lowest.Text = "100 ms"
        '
        'MainSettings_PingEvery_Current
        '
        Me.MainSettings_PingEvery_Current.AutoSize = True
        Me.MainSettings_PingEvery_Current.Location = New System.Drawing.Point(170, 126)
        Me.MainSettings_PingEvery_Current.Name = "MainSettings_PingEvery_Current"
        Me.MainSettings_PingEvery_Current.Text = "1000 ms"
        '
        'MainSettings_PingEvery_Highest
        '
        Me.MainSettings_PingEvery_Highest.AutoSize = True
        Me.MainSettings_PingEvery_Highest.Location = New System.Drawing.Point(262, 126)
        Me.MainSettings_PingEvery_Highest.Name = "MainSettings_PingEvery_Highest"
        Me.MainSettings_PingEvery_Highest.Text = "5000 ms"
        '
        'GhostGroupBox2
        '
        Me.GhostGroupBox2.Controls.Add(Me.StatusArea_Checkbox)
        Me.GhostGroupBox2.Controls.Add(Me.Taskbar_Checkbox)
        Me.GhostGroupBox2.Controls.Add(Me.Topmost_Checkbox)
        Me.GhostGroupBox2.Location = New System.Drawing.Point(6, 142)
        Me.GhostGroupBox2.Name = "GhostGroupBox2"
        Me.GhostGroupBox2.Size = New System.Drawing.Size(310, 92)
        Me.GhostGroupBox2.TabIndex = 5
        Me.GhostGroupBox2.Text = "Window"
        '
        'StatusArea_Checkbox
        '
        Me.StatusArea_Checkbox.Checked = True
        Me.StatusArea_Checkbox.Location = New System.Drawing.Point(10, 20)
        Me.StatusArea_Checkbox.Name = "StatusArea_Checkbox"
        Me.StatusArea_Checkbox.Size = New System.Drawing.Size(200, 20)
        Me.StatusArea_Checkbox.TabIndex = 0
        Me.StatusArea_Checkbox.Text = "Show status area"
        '
        'Taskbar_Checkbox
        '
        Me.Taskbar_Checkbox.Checked = True
        Me.Taskbar_Checkbox.Location = New System.Drawing.Point(10, 42)
        Me.Taskbar_Checkbox.Name = "Taskbar_Checkbox"
        Me.Taskbar_Checkbox.Size = New System.Drawing.Size(200, 20)
        Me.Taskbar_Checkbox.TabIndex = 1
        Me.Taskbar_Checkbox.Text = "Show in taskbar"
        '
        'Topmost_Checkbox
        '
        Me.Topmost_Checkbox.Location = New System.Drawing.Point(10, 64)
        Me.Topmost_Checkbox.Name = "Topmost_Checkbox"
        Me.Topmost_Checkbox.Size = New System.Drawing.Size(200, 20)
        Me.Topmost_Checkbox.TabIndex = 2
        Me.Topmost_Checkbox.Text = "Always on top"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Colors_Top_Label)
        Me.TabPage2.Controls.Add(Me.Colors_Main_Groupbox)
        Me.TabPage2.Controls.Add(Me.Colors_PingQuality_GroupBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(322, 236)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Colors"
        '
        'Colors_Top_Label
        '
        Me.Colors_Top_Label.AutoSize = True
        Me.Colors_Top_Label.Location = New System.Drawing.Point(6, 6)
        Me.Colors_Top_Label.Name = "Colors_Top_Label"
        Me.Colors_Top_Label.Text = "Colors"
        '
        'Colors_Main_Groupbox
        '
        Me.Colors_Main_Groupbox.Controls.Add(Me.Colors_Main_PingArea_Label)
        Me.Colors_Main_Groupbox.Controls.Add(Me.Colors_Main_PingArea_PictureBox)
        Me.Colors_Main_Groupbox.Controls.Add(Me.Colors_Main_PingValues_Label)
        Me.Colors_Main_Groupbox.Controls.Add(Me.Colors_Main_PingValues_PictureBox)
        Me.Colors_Main_Groupbox.Location = New System.Drawing.Point(6, 26)
        Me.Colors_Main_Groupbox.Name = "Colors_Main_Groupbox"
        Me.Colors_Main_Groupbox.Size = New System.Drawing.Size(310, 70)
        Me.Colors_Main_Groupbox.TabIndex = 0
        Me.Colors_Main_Groupbox.Text = "Main"
        '
        'Colors_Main_PingArea_Label
        '
        Me.Colors_Main_PingArea_Label.AutoSize = True
        Me.Colors_Main_PingArea_Label.Location = New System.Drawing.Point(10, 22)
        Me.Colors_Main_PingArea_Label.Name = "Colors_Main_PingArea_Label"
        Me.Colors_Main_PingArea_Label.Text = "Ping area"
        '
        'Colors_Main_PingArea_PictureBox
        '
        Me.Colors_Main_PingArea_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Colors_Main_PingArea_PictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Colors_Main_PingArea_PictureBox.Location = New System.Drawing.Point(120, 20)
        Me.Colors_Main_PingArea_PictureBox.Name = "Colors_Main_PingArea_PictureBox"
        Me.Colors_Main_PingArea_PictureBox.Size = New System.Drawing.Size(40, 18)
        Me.Colors_Main_PingArea_PictureBox.TabIndex = 0
        '
        'Colors_Main_PingValues_Label
        '
        Me.Colors_Main_PingValues_Label.AutoSize = True
        Me.Colors_Main_PingValues_Label.Location = New System.Drawing.Point(10, 44)
        Me.Colors_Main_PingValues_Label.Name = "Colors_Main_PingValues_Label"
        Me.Colors_Main_PingValues_Label.Text = "Ping values"
        '
        'Colors_Main_PingValues_PictureBox
        '
        Me.Colors_Main_PingValues_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Colors_Main_PingValues_PictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Colors_Main_PingValues_PictureBox.Location = New System.Drawing.Point(120, 42)
        Me.Colors_Main_PingValues_PictureBox.Name = "Colors_Main_PingValues_PictureBox"
        Me.Colors_Main_PingValues_PictureBox.Size = New System.Drawing.Size(40, 18)
        Me.Colors_Main_PingValues_PictureBox.TabIndex = 1
        '
        'Colors_PingQuality_GroupBox
        '
        Me.Colors_PingQuality_GroupBox.Controls.Add(Me.Colors_PingQuality_Good_PictureBox)
        Me.Colors_PingQuality_GroupBox.Controls.Add(Me.Colors_PingQuality_Middle_PictureBox)
        Me.Colors_PingQuality_GroupBox.Controls.Add(Me.Colors_PingQuality_Bad_PictureBox)
        Me.Colors_PingQuality_GroupBox.Controls.Add(Me.Colors_PingQuality_Good_Label)
        Me.Colors_PingQuality_GroupBox.Controls.Add(Me.Colors_PingQuality_Good_NumericUpDown)
        Me.Colors_PingQuality_GroupBox.Controls.Add(Me.Colors_PingQuality_Bad_Label)
        Me.Colors_PingQuality_GroupBox.Controls.Add(Me.Colors_PingQuality_Bad_NumericUpDown)
        Me.Colors_PingQuality_GroupBox.Location = New System.Drawing.Point(6, 102)
        Me.Colors_PingQuality_GroupBox.Name = "Colors_PingQuality_GroupBox"
        Me.Colors_PingQuality_GroupBox.Size = New System.Drawing.Size(310, 96)
        Me.Colors_PingQuality_GroupBox.TabIndex = 1
        Me.Colors_PingQuality_GroupBox.Text = "Ping quality"
        '
        'Colors_PingQuality_Good_PictureBox
        '
        Me.Colors_PingQuality_Good_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Colors_PingQuality_Good_PictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Colors_PingQuality_Good_PictureBox.Location = New System.Drawing.Point(10, 22)
        Me.Colors_PingQuality_Good_PictureBox.Name = "Colors_PingQuality_Good_PictureBox"
        Me.Colors_PingQuality_Good_PictureBox.Size = New System.Drawing.Size(40, 18)
        Me.Colors_PingQuality_Good_PictureBox.TabIndex = 0
        '
        'Colors_PingQuality_Middle_PictureBox
        '
        Me.Colors_PingQuality_Middle_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Colors_PingQuality_Middle_PictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Colors_PingQuality_Middle_PictureBox.Location = New System.Drawing.Point(10, 46)
        Me.Colors_PingQuality_Middle_PictureBox.Name = "Colors_PingQuality_Middle_PictureBox"
        Me.Colors_PingQuality_Middle_PictureBox.Size = New System.Drawing.Size(40, 18)
        Me.Colors_PingQuality_Middle_PictureBox.TabIndex = 1
        '
        'Colors_PingQuality_Bad_PictureBox
        '
        Me.Colors_PingQuality_Bad_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Colors_PingQuality_Bad_PictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Colors_PingQuality_Bad_PictureBox.Location = New System.Drawing.Point(10, 70)
        Me.Colors_PingQuality_Bad_PictureBox.Name = "Colors_PingQuality_Bad_PictureBox"
        Me.Colors_PingQuality_Bad_PictureBox.Size = New System.Drawing.Size(40, 18)
        Me.Colors_PingQuality_Bad_PictureBox.TabIndex = 2
        '
        'Colors_PingQuality_Good_Label
        '
        Me.Colors_PingQuality_Good_Label.AutoSize = True
        Me.Colors_PingQuality_Good_Label.Location = New System.Drawing.Point(60, 24)
        Me.Colors_PingQuality_Good_Label.Name = "Colors_PingQuality_Good_Label"
        Me.Colors_PingQuality_Good_Label.Text = "Good up to (ms)"
        '
        'Colors_PingQuality_Good_NumericUpDown
        '
        Me.Colors_PingQuality_Good_NumericUpDown.Maximum = 1000
        Me.Colors_PingQuality_Good_NumericUpDown.Minimum = 0
        Me.Colors_PingQuality_Good_NumericUpDown.Value = 50
        Me.Colors_PingQuality_Good_NumericUpDown.Location = New System.Drawing.Point(200, 22)
        Me.Colors_PingQuality_Good_NumericUpDown.Name = "Colors_PingQuality_Good_NumericUpDown"
        Me.Colors_PingQuality_Good_NumericUpDown.Size = New System.Drawing.Size(70, 20)
        Me.Colors_PingQuality_Good_NumericUpDown.TabIndex = 3
        '
        'Colors_PingQuality_Bad_Label
        '
        Me.Colors_PingQuality_Bad_Label.AutoSize = True
        Me.Colors_PingQuality_Bad_Label.Location = New System.Drawing.Point(60, 72)
        Me.Colors_PingQuality_Bad_Label.Name = "Colors_PingQuality_Bad_Label"
        Me.Colors_PingQuality_Bad_Label.Text = "Bad above (ms)"
        '
        'Colors_PingQuality_Bad_NumericUpDown
        '
        Me.Colors_PingQuality_Bad_NumericUpDown.Maximum = 1000
        Me.Colors_PingQuality_Bad_NumericUpDown.Minimum = 0
        Me.Colors_PingQuality_Bad_NumericUpDown.Value = 120
        Me.Colors_PingQuality_Bad_NumericUpDown.Location = New System.Drawing.Point(200, 70)
        Me.Colors_PingQuality_Bad_NumericUpDown.Name = "Colors_PingQuality_Bad_NumericUpDown"
        Me.Colors_PingQuality_Bad_NumericUpDown.Size = New System.Drawing.Size(70, 20)
        Me.Colors_PingQuality_Bad_NumericUpDown.TabIndex = 4
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Mode_Top_Label)
        Me.TabPage3.Controls.Add(Me.Mode_VisualMode_GroupBox)
        Me.TabPage3.Controls.Add(Me.Mode_NumberPings_Label)
        Me.TabPage3.Controls.Add(Me.Mode_NumberPings_NumericUpDown)
        Me.TabPage3.Controls.Add(Me.Mode_PingDiff_Label)
        Me.TabPage3.Controls.Add(Me.Mode_PingDiff_NumericUpDown)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(322, 236)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Mode"
        '
        'Mode_Top_Label
        '
        Me.Mode_Top_Label.AutoSize = True
        Me.Mode_Top_Label.Location = New System.Drawing.Point(6, 6)
        Me.Mode_Top_Label.Name = "Mode_Top_Label"
        Me.Mode_Top_Label.Text = "Mode"
        '
        'Mode_VisualMode_GroupBox
        '
        Me.Mode_VisualMode_GroupBox.Controls.Add(Me.Mode_VisualMode_ComboBox)
        Me.Mode_VisualMode_GroupBox.Controls.Add(Me.Mode_VisualMode_CheckBox)
        Me.Mode_VisualMode_GroupBox.Location = New System.Drawing.Point(6, 26)
        Me.Mode_VisualMode_GroupBox.Name = "Mode_VisualMode_GroupBox"
        Me.Mode_VisualMode_GroupBox.Size = New System.Drawing.Size(310, 54)
        Me.Mode_VisualMode_GroupBox.TabIndex = 0
        Me.Mode_VisualMode_GroupBox.Text = "Visual mode"
        '
        'Mode_VisualMode_ComboBox
        '
        Me.Mode_VisualMode_ComboBox.Items.AddRange(New Object() {"Draw Points", "Draw Lines"})
        Me.Mode_VisualMode_ComboBox.Location = New System.Drawing.Point(10, 20)
        Me.Mode_VisualMode_ComboBox.Name = "Mode_VisualMode_ComboBox"
        Me.Mode_VisualMode_ComboBox.Size = New System.Drawing.Size(150, 21)
        Me.Mode_VisualMode_ComboBox.TabIndex = 0
        '
        'Mode_VisualMode_CheckBox
        '
        Me.Mode_VisualMode_CheckBox.Checked = True
        Me.Mode_VisualMode_CheckBox.Location = New System.Drawing.Point(180, 20)
        Me.Mode_VisualMode_CheckBox.Name = "Mode_VisualMode_CheckBox"
        Me.Mode_VisualMode_CheckBox.Size = New System.Drawing.Size(120, 20)
        Me.Mode_VisualMode_CheckBox.TabIndex = 1
        Me.Mode_VisualMode_CheckBox.Text = "Draw"
        '
        'Mode_NumberPings_Label
        '
        Me.Mode_NumberPings_Label.AutoSize = True
        Me.Mode_NumberPings_Label.Location = New System.Drawing.Point(6, 92)
        Me.Mode_NumberPings_Label.Name = "Mode_NumberPings_Label"
        Me.Mode_NumberPings_Label.Text = "Number of pings"
        '
        'Mode_NumberPings_NumericUpDown
        '
        Me.Mode_NumberPings_NumericUpDown.Maximum = 1000
        Me.Mode_NumberPings_NumericUpDown.Minimum = 1
        Me.Mode_NumberPings_NumericUpDown.Value = 20
        Me.Mode_NumberPings_NumericUpDown.Location = New System.Drawing.Point(200, 90)
        Me.Mode_NumberPings_NumericUpDown.Name = "Mode_NumberPings_NumericUpDown"
        Me.Mode_NumberPings_NumericUpDown.Size = New System.Drawing.Size(70, 20)
        Me.Mode_NumberPings_NumericUpDown.TabIndex = 1
        '
        'Mode_PingDiff_Label
        '
        Me.Mode_PingDiff_Label.AutoSize = True
        Me.Mode_PingDiff_Label.Location = New System.Drawing.Point(6, 118)
        Me.Mode_PingDiff_Label.Name = "Mode_PingDiff_Label"
        Me.Mode_PingDiff_Label.Text = "Ping offset (ms)"
        '
        'Mode_PingDiff_NumericUpDown
        '
        Me.Mode_PingDiff_NumericUpDown.Maximum = 1000
        Me.Mode_PingDiff_NumericUpDown.Minimum = 0
        Me.Mode_PingDiff_NumericUpDown.Value = 20
        Me.Mode_PingDiff_NumericUpDown.Location = New System.Drawing.Point(200, 116)
        Me.Mode_PingDiff_NumericUpDown.Name = "Mode_PingDiff_NumericUpDown"
        Me.Mode_PingDiff_NumericUpDown.Size = New System.Drawing.Size(70, 20)
        Me.Mode_PingDiff_NumericUpDown.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.PingValues_Top_Label)
        Me.TabPage4.Controls.Add(Me.PingValues_Size_Label)
        Me.TabPage4.Controls.Add(Me.PingValues_Size_NumericUpDown)
        Me.TabPage4.Controls.Add(Me.PingValues_Show_Checkbox)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(322, 236)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Values"
        '
        'PingValues_Top_Label
        '
        Me.PingValues_Top_Label.AutoSize = True
        Me.PingValues_Top_Label.Location = New System.Drawing.Point(6, 6)
        Me.PingValues_Top_Label.Name = "PingValues_Top_Label"
        Me.PingValues_Top_Label.Text = "Ping values"
        '
        'PingValues_Size_Label
        '
        Me.PingValues_Size_Label.AutoSize = True
        Me.PingValues_Size_Label.Location = New System.Drawing.Point(6, 32)
        Me.PingValues_Size_Label.Name = "PingValues_Size_Label"
        Me.PingValues_Size_Label.Text = "Size"
        '
        'PingValues_Size_NumericUpDown
        '
        Me.PingValues_Size_NumericUpDown.Maximum = 18
        Me.PingValues_Size_NumericUpDown.Minimum = 6
        Me.PingValues_Size_NumericUpDown.Value = 10
        Me.PingValues_Size_NumericUpDown.Location = New System.Drawing.Point(200, 30)
        Me.PingValues_Size_NumericUpDown.Name = "PingValues_Size_NumericUpDown"
        Me.PingValues_Size_NumericUpDown.Size = New System.Drawing.Size(70, 20)
        Me.PingValues_Size_NumericUpDown.TabIndex = 0
        '
        'PingValues_Show_Checkbox
        '
        Me.PingValues_Show_Checkbox.Checked = True
        Me.PingValues_Show_Checkbox.Location = New System.Drawing.Point(6, 58)
        Me.PingValues_Show_Checkbox.Name = "PingValues_Show_Checkbox"
        Me.PingValues_Show_Checkbox.Size = New System.Drawing.Size(200, 20)
        Me.PingValues_Show_Checkbox.TabIndex = 1
        Me.PingValues_Show_Checkbox.Text = "Show values"
        '
        'Button_Start
        '
        Me.Button_Start.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Start.Location = New System.Drawing.Point(6, 444)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.Size = New System.Drawing.Size(80, 26)
        Me.Button_Start.TabIndex = 6
        Me.Button_Start.Text = "Start"
        '
        'Button_Help
        '
        Me.Button_Help.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Help.Location = New System.Drawing.Point(92, 444)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(80, 26)
        Me.Button_Help.TabIndex = 7
        Me.Button_Help.Text = "About"
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.Location = New System.Drawing.Point(178, 444)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(80, 26)
        Me.Button_Save.TabIndex = 8
        Me.Button_Save.Text = "Save"
        '
        'Panel_Right
        '
        Me.Panel_Right.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Right.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.Panel_Right.Location = New System.Drawing.Point(326, 176)
        Me.Panel_Right.Name = "Panel_Right"
        Me.Panel_Right.Size = New System.Drawing.Size(4, 304)
        Me.Panel_Right.TabIndex = 9
        '
        'Panel_Bot
        '
        Me.Panel_Bot.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bot.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.Panel_Bot.Location = New System.Drawing.Point(0, 476)
        Me.Panel_Bot.Name = "Panel_Bot"
        Me.Panel_Bot.Size = New System.Drawing.Size(330, 4)
        Me.Panel_Bot.TabIndex = 10
        '
        'Pinger
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(330, 480)
        Me.Controls.Add(Me.Top_Label)
        Me.Controls.Add(Me.Label_Latest)
        Me.Controls.Add(Me.Label_Average)
        Me.Controls.Add(Me.Label_Highest)
        Me.Controls.Add(Me.Label_Lowest)
        Me.Controls.Add(Me.InfluenceTopButton_Close)
        Me.Controls.Add(Me.Button_Hide)
        Me.Controls.Add(Me.Button_Transparent)
        Me.Controls.Add(Me.PictureBox_PingArea)
        Me.Controls.Add(Me.PictureBox_StatusArea)
        Me.Controls.Add(Me.GhostTabControlLagFree)
        Me.Controls.Add(Me.Button_Start)
        Me.Controls.Add(Me.Button_Help)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Panel_Right)
        Me.Controls.Add(Me.Panel_Bot)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = My.Resources.LPC
        Me.Name = "Pinger"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Ready"
        CType(Me.PictureBox_PingArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_StatusArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GhostTabControlLagFree.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GhostGroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Colors_Main_Groupbox.ResumeLayout(False)
        Me.Colors_Main_Groupbox.PerformLayout()
        Me.Colors_PingQuality_GroupBox.ResumeLayout(False)
        Me.Colors_PingQuality_GroupBox.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Mode_VisualMode_GroupBox.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents PictureBox_StatusArea As System.Windows.Forms.PictureBox
    Friend WithEvents MainSettings_PingEvery_Highest As System.Windows.Forms.Label
    Friend WithEvents MainSettings_PingEvery_Lowest As System.Windows.Forms.Label
    Friend WithEvents GhostTabControlLagFree As GhostTabControlLagFree
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents MainSettings_Server_Label As System.Windows.Forms.Label
    Friend WithEvents Main_ComboBox_Server As InfluenceComboBox
    Friend WithEvents MainSettings_PingEvery_Label As System.Windows.Forms.Label
    Friend WithEvents Button_Start As InfluenceButton
    Friend WithEvents Panel_Right As System.Windows.Forms.Panel
    Friend WithEvents Panel_Bot As System.Windows.Forms.Panel
    Friend WithEvents MainSettings_Top_Label As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Colors_PingQuality_Bad_NumericUpDown As InfluenceNumericUpDown
    Friend WithEvents Colors_PingQuality_Good_NumericUpDown As InfluenceNumericUpDown
    Friend WithEvents Colors_PingQuality_Bad_Label As System.Windows.Forms.Label
    Friend WithEvents Colors_PingQuality_Good_Label As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Mode_NumberPings_Label As System.Windows.Forms.Label
    Friend WithEvents Mode_NumberPings_NumericUpDown As InfluenceNumericUpDown
    Friend WithEvents Mode_VisualMode_ComboBox As InfluenceComboBox
    Friend WithEvents MainSettings_Server_Button As InfluenceButton
    Friend WithEvents MainSettings_PingEvery_Current As System.Windows.Forms.Label
    Friend WithEvents MainSettings_ServerIP_Textbox As InfluenceTextBox
    Friend WithEvents Colors_Main_Groupbox As GhostGroupBox
    Friend WithEvents Colors_Main_PingArea_Label As System.Windows.Forms.Label
    Friend WithEvents Colors_Main_PingArea_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Colors_Top_Label As System.Windows.Forms.Label
    Friend WithEvents Colors_PingQuality_GroupBox As GhostGroupBox
    Friend WithEvents Colors_PingQuality_Bad_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Colors_PingQuality_Middle_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Mode_Top_Label As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents PingValues_Size_Label As System.Windows.Forms.Label
    Friend WithEvents PingValues_Size_NumericUpDown As InfluenceNumericUpDown
    Friend WithEvents PingValues_Top_Label As System.Windows.Forms.Label
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Colors_PingQuality_Good_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Colors_Main_PingValues_Label As System.Windows.Forms.Label
    Friend WithEvents Colors_Main_PingValues_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Mode_VisualMode_GroupBox As GhostGroupBox
    Friend WithEvents Mode_PingDiff_Label As System.Windows.Forms.Label
    Friend WithEvents Mode_PingDiff_NumericUpDown As InfluenceNumericUpDown
    Friend WithEvents MainSettings_ServerName_Textbox As InfluenceTextBox
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents GhostGroupBox2 As GhostGroupBox
    Friend WithEvents StatusArea_Checkbox As InfluenceCheckBox
    Friend WithEvents Timer_Ping As System.Windows.Forms.Timer
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PingValues_Show_Checkbox As GhostCheckbox
    Friend WithEvents Timer_TopMost As System.Windows.Forms.Timer
    Friend WithEvents Top_Label As System.Windows.Forms.Label
    Friend WithEvents Label_Average As System.Windows.Forms.Label
    Friend WithEvents Label_Highest As System.Windows.Forms.Label
    Friend WithEvents Button_Transparent As InfluenceTopButton
    Friend WithEvents Label_Latest As System.Windows.Forms.Label
    Friend WithEvents Button_Hide As InfluenceTopButton
    Friend WithEvents Label_Lowest As System.Windows.Forms.Label
    Friend WithEvents Button_Help As InfluenceButton
    Friend WithEvents PictureBox_PingArea As System.Windows.Forms.PictureBox
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents InfluenceTopButton_Close As InfluenceTopButton
    Friend WithEvents MainSettings_PingEvery_TrackBar As NSTrackBar
    Friend WithEvents Taskbar_Checkbox As InfluenceCheckBox
    Friend WithEvents Topmost_Checkbox As InfluenceCheckBox
    Friend WithEvents Mode_VisualMode_CheckBox As InfluenceCheckBox

End Class
