Public Class About
#Region " About "
    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub Panel_MouseDown(ByVal sender As System.Object,
                                ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        MoveEvent_Initialize(e, Me.Handle)
    End Sub
    Private Sub LinkLabel_melletix_LinkClicked(ByVal sender As System.Object,
                                             ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_melletix.LinkClicked
        ' Any launch failure, such as no registered browser, is swallowed so the window stays
        ' open. The same applies to the other link handlers.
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
''' Panel that paints into an off-screen buffer to avoid flicker.
''' </summary>
Public Class DBP : Inherits Panel
    Sub New()
        DoubleBuffered = True
        ' AllPaintingInWmPaint skips the separate background erase. ResizeRedraw repaints the
        ' whole panel on every resize, not just the newly exposed strip.
        SetStyle(ControlStyles.AllPaintingInWmPaint _
        Or ControlStyles.DoubleBuffer _
        Or ControlStyles.ResizeRedraw _
        Or ControlStyles.UserPaint, True)
        ' Applies the changed styles to a window handle that may already exist.
        UpdateStyles()
    End Sub
End Class
