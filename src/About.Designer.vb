<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.InfluenceTheme = New InfluenceTheme()
        Me.LinkLabel_WRC = New System.Windows.Forms.LinkLabel()
        Me.Label_Version = New System.Windows.Forms.Label()
        Me.LinkLabel_LJTD = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel_CC = New System.Windows.Forms.LinkLabel()
        Me.Label_OtherTools = New System.Windows.Forms.Label()
        Me.GhostButton_Donate = New GhostButton()
        Me.LinkLabel_melletix = New System.Windows.Forms.LinkLabel()
        Me.Label_Tester = New System.Windows.Forms.Label()
        Me.Label_Developer = New System.Windows.Forms.Label()
        Me.Label_Description = New System.Windows.Forms.Label()
        Me.Label_Header = New System.Windows.Forms.Label()
        Me.InfluenceTheme.SuspendLayout()
        Me.SuspendLayout()
        '
        'InfluenceTheme
        '
        Me.InfluenceTheme.BackColor = System.Drawing.SystemColors.Control
        Me.InfluenceTheme.CloseButtonExitsApp = False
        Me.InfluenceTheme.Controls.Add(Me.LinkLabel_WRC)
        Me.InfluenceTheme.Controls.Add(Me.Label_Version)
        Me.InfluenceTheme.Controls.Add(Me.LinkLabel_LJTD)
        Me.InfluenceTheme.Controls.Add(Me.LinkLabel_CC)
        Me.InfluenceTheme.Controls.Add(Me.Label_OtherTools)
        Me.InfluenceTheme.Controls.Add(Me.GhostButton_Donate)
        Me.InfluenceTheme.Controls.Add(Me.LinkLabel_melletix)
        Me.InfluenceTheme.Controls.Add(Me.Label_Tester)
        Me.InfluenceTheme.Controls.Add(Me.Label_Developer)
        Me.InfluenceTheme.Controls.Add(Me.Label_Description)
        Me.InfluenceTheme.Controls.Add(Me.Label_Header)
        Me.InfluenceTheme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfluenceTheme.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.InfluenceTheme.Location = New System.Drawing.Point(0, 0)
        Me.InfluenceTheme.MinimizeButton = False
        Me.InfluenceTheme.Name = "InfluenceTheme"
        Me.InfluenceTheme.Size = New System.Drawing.Size(303, 309)
        Me.InfluenceTheme.TabIndex = 1
        Me.InfluenceTheme.Text = "About"
        '
        'LinkLabel_WRC
        '
        Me.LinkLabel_WRC.ActiveLinkColor = System.Drawing.Color.Gainsboro
        Me.LinkLabel_WRC.AutoSize = True
        Me.LinkLabel_WRC.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel_WRC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_WRC.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel_WRC.Location = New System.Drawing.Point(12, 268)
        Me.LinkLabel_WRC.Name = "LinkLabel_WRC"
        Me.LinkLabel_WRC.Size = New System.Drawing.Size(153, 13)
        Me.LinkLabel_WRC.TabIndex = 11
        Me.LinkLabel_WRC.TabStop = True
        Me.LinkLabel_WRC.Text = "www.epvpimp.in/t/984487"
        '
        'Label_Version
        '
        Me.Label_Version.BackColor = System.Drawing.Color.Transparent
        Me.Label_Version.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Version.ForeColor = System.Drawing.SystemColors.Control
        Me.Label_Version.Location = New System.Drawing.Point(3, 280)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(294, 26)
        Me.Label_Version.TabIndex = 10
        Me.Label_Version.Text = "VERSION"
        Me.Label_Version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel_LJTD
        '
        Me.LinkLabel_LJTD.ActiveLinkColor = System.Drawing.Color.Gainsboro
        Me.LinkLabel_LJTD.AutoSize = True
        Me.LinkLabel_LJTD.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel_LJTD.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_LJTD.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel_LJTD.Location = New System.Drawing.Point(12, 250)
        Me.LinkLabel_LJTD.Name = "LinkLabel_LJTD"
        Me.LinkLabel_LJTD.Size = New System.Drawing.Size(147, 13)
        Me.LinkLabel_LJTD.TabIndex = 9
        Me.LinkLabel_LJTD.TabStop = True
        Me.LinkLabel_LJTD.Text = "www.epvpimp.in/t/136011"
        '
        'LinkLabel_CC
        '
        Me.LinkLabel_CC.ActiveLinkColor = System.Drawing.Color.Gainsboro
        Me.LinkLabel_CC.AutoSize = True
        Me.LinkLabel_CC.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel_CC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_CC.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel_CC.Location = New System.Drawing.Point(12, 233)
        Me.LinkLabel_CC.Name = "LinkLabel_CC"
        Me.LinkLabel_CC.Size = New System.Drawing.Size(136, 13)
        Me.LinkLabel_CC.TabIndex = 8
        Me.LinkLabel_CC.TabStop = True
        Me.LinkLabel_CC.Text = "www.epvpimp.in/t/136012"
        '
        'Label_OtherTools
        '
        Me.Label_OtherTools.BackColor = System.Drawing.Color.Transparent
        Me.Label_OtherTools.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_OtherTools.ForeColor = System.Drawing.SystemColors.Control
        Me.Label_OtherTools.Location = New System.Drawing.Point(12, 211)
        Me.Label_OtherTools.Name = "Label_OtherTools"
        Me.Label_OtherTools.Size = New System.Drawing.Size(294, 26)
        Me.Label_OtherTools.TabIndex = 7
        Me.Label_OtherTools.Text = "Other Useful Tools:"
        '
        'GhostButton_Donate
        '
        Me.GhostButton_Donate.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.GhostButton_Donate.Color = System.Drawing.Color.Empty
        Me.GhostButton_Donate.Colors = New Bloom(-1) {}
        Me.GhostButton_Donate.Customization = ""
        Me.GhostButton_Donate.EnableGlass = True
        Me.GhostButton_Donate.Font = New System.Drawing.Font("Century Gothic", 8.0!)
        Me.GhostButton_Donate.Image = Nothing
        Me.GhostButton_Donate.Location = New System.Drawing.Point(210, 139)
        Me.GhostButton_Donate.Name = "GhostButton_Donate"
        Me.GhostButton_Donate.NoRounding = False
        Me.GhostButton_Donate.Size = New System.Drawing.Size(80, 42)
        Me.GhostButton_Donate.TabIndex = 6
        Me.GhostButton_Donate.Text = "Donate"
        Me.GhostButton_Donate.Transparent = False
        '
        'LinkLabel_melletix
        '
        Me.LinkLabel_melletix.ActiveLinkColor = System.Drawing.Color.Gainsboro
        Me.LinkLabel_melletix.AutoSize = True
        Me.LinkLabel_melletix.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel_melletix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LinkLabel_melletix.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel_melletix.Location = New System.Drawing.Point(90, 139)
        Me.LinkLabel_melletix.Name = "LinkLabel_melletix"
        Me.LinkLabel_melletix.Size = New System.Drawing.Size(54, 16)
        Me.LinkLabel_melletix.TabIndex = 5
        Me.LinkLabel_melletix.TabStop = True
        Me.LinkLabel_melletix.Text = "Jordan"
        '
        'Label_Tester
        '
        Me.Label_Tester.BackColor = System.Drawing.Color.Transparent
        Me.Label_Tester.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Tester.ForeColor = System.Drawing.SystemColors.Control
        Me.Label_Tester.Location = New System.Drawing.Point(12, 166)
        Me.Label_Tester.Name = "Label_Tester"
        Me.Label_Tester.Size = New System.Drawing.Size(100, 27)
        Me.Label_Tester.TabIndex = 4
        Me.Label_Tester.Text = "Developer 2: "
        '
        'Label_Developer
        '
        Me.Label_Developer.BackColor = System.Drawing.Color.Transparent
        Me.Label_Developer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Developer.ForeColor = System.Drawing.SystemColors.Control
        Me.Label_Developer.Location = New System.Drawing.Point(12, 139)
        Me.Label_Developer.Name = "Label_Developer"
        Me.Label_Developer.Size = New System.Drawing.Size(110, 27)
        Me.Label_Developer.TabIndex = 3
        Me.Label_Developer.Text = "Developer 1: "
        '
        'Label_Description
        '
        Me.Label_Description.BackColor = System.Drawing.Color.Transparent
        Me.Label_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Description.ForeColor = System.Drawing.SystemColors.Control
        Me.Label_Description.Location = New System.Drawing.Point(12, 80)
        Me.Label_Description.Name = "Label_Description"
        Me.Label_Description.Size = New System.Drawing.Size(262, 40)
        Me.Label_Description.TabIndex = 2
        Me.Label_Description.Text = "Be aware of your ingame location on the minimap with this information."
        '
        'Label_Header
        '
        Me.Label_Header.BackColor = System.Drawing.Color.Transparent
        Me.Label_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Header.ForeColor = System.Drawing.SystemColors.Control
        Me.Label_Header.Location = New System.Drawing.Point(3, 42)
        Me.Label_Header.Name = "Label_Header"
        Me.Label_Header.Size = New System.Drawing.Size(297, 18)
        Me.Label_Header.TabIndex = 1
        Me.Label_Header.Text = "League of Legends - Map Awareness"
        Me.Label_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(303, 309)
        Me.Controls.Add(Me.InfluenceTheme)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.TopMost = True
        Me.InfluenceTheme.ResumeLayout(False)
        Me.InfluenceTheme.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InfluenceTheme As InfluenceTheme
    Friend WithEvents Label_Header As System.Windows.Forms.Label
    Friend WithEvents Label_Description As System.Windows.Forms.Label
    Friend WithEvents Label_Developer As System.Windows.Forms.Label
    Friend WithEvents Label_Tester As System.Windows.Forms.Label
    Friend WithEvents LinkLabel_melletix As System.Windows.Forms.LinkLabel
    Friend WithEvents GhostButton_Donate As GhostButton
    Friend WithEvents Label_OtherTools As System.Windows.Forms.Label
    Friend WithEvents Label_Version As System.Windows.Forms.Label
    Friend WithEvents LinkLabel_LJTD As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel_CC As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel_WRC As System.Windows.Forms.LinkLabel
End Class
