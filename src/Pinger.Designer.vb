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
