' Drives the pinger window's display: each ping result passed to Ping_Draw is pushed into a
' fixed-length window of recent values, and the latest, average, highest and lowest labels are
' refreshed from that window. The latest and average values are mapped to red and green channels
' in _gradientChannels. Brush_Create then paints a horizontal gradient between those two colors
' into the status area's background bitmap. Each ping also becomes a Pixel that holds the shared
' _graphics surface; each later call to one of its draw methods erases it and redraws it one
' column further right until it reaches the form's width. The remaining handlers copy settings
' controls into the shared fields these steps read, such as the colors, the window length, the
' vertical offset and the transparency flag.
Imports System.Drawing.Drawing2D
Imports System.Linq
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Pinger
    Inherits System.Windows.Forms.Form

    'Colors IP|Custom


    Private Sub Colors_PingQuality_Middle_PictureBox_Click(sender As Object, e As EventArgs) Handles Colors_PingQuality_Middle_PictureBox.Click
        ' The stored color only changes when the dialog is confirmed, and the picture box doubles
        ' as a swatch showing the current choice.
        If ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ColorMiddle = ColorDialog.Color
            Colors_PingQuality_Middle_PictureBox.BackColor = ColorMiddle
        End If
    End Sub
    Private Sub Colors_PingQuality_Bad_PictureBox_Click(sender As Object, e As EventArgs) Handles Colors_PingQuality_Bad_PictureBox.Click
        If ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ColorBad = ColorDialog.Color
            Colors_PingQuality_Bad_PictureBox.BackColor = ColorBad
        End If
    End Sub
    Private Sub Colors_Main_PingArea_PictureBox_Click(sender As Object, e As EventArgs) Handles Colors_Main_PingArea_PictureBox.Click
        If ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ColorPingarea = ColorDialog.Color
            Colors_Main_PingArea_PictureBox.BackColor = ColorPingarea
            ' The ping area's background depends on this color, so the area is cleared at once
            ' through ColorTransparency_Change rather than waiting for new pings.
            ColorTransparency_Change()
        End If
    End Sub
    Private Sub Colors_Main_PingValues_PictureBox_Click(sender As Object, e As EventArgs) Handles Colors_Main_PingValues_PictureBox.Click
        If ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ColorPingvalues = ColorDialog.Color
            Colors_Main_PingValues_PictureBox.BackColor = ColorPingvalues
            ' The value labels share the ping-value color with its swatch.
            Label_Average.ForeColor = ColorPingvalues
            Label_Latest.ForeColor = ColorPingvalues
            Label_Lowest.ForeColor = ColorPingvalues
            Label_Highest.ForeColor = ColorPingvalues
        End If
    End Sub
    Private Sub Mode_NumberPings_NumericUpDown_MouseDown(sender As Object, e As EventArgs) Handles Mode_NumberPings_NumericUpDown.MouseDown, Mode_NumberPings_NumericUpDown.MouseEnter
        ' Hovering over or pressing the control only caches its current value. The list itself is
        ' resized by the click handler below, so the new length is applied in two steps.
        _pingValueListCapacity = Mode_NumberPings_NumericUpDown.Value
    End Sub
    Private Sub Mode_PingDiff_NumericUpDown_Click(sender As Object, e As EventArgs) Handles Mode_PingDiff_NumericUpDown.Click
        ' The offset is handed to each Pixel when it is created, so pixels already on screen keep
        ' the offset they were given.
        _pingAreaDiff = Mode_PingDiff_NumericUpDown.Value
    End Sub
    Private Sub Mode_NumberPings_NumericUpDown_Click(sender As Object, e As EventArgs) Handles Mode_NumberPings_NumericUpDown.Click
        ' Clearing first matters because List.Capacity throws if it is set below the current
        ' Count. Old pings are discarded, and the statistics restart from the next ping.
        _pingValueList.Clear()
        _pingValueList.Capacity = _pingValueListCapacity
    End Sub
    Private Sub StatusArea_Checkbox_CheckedChanged(sender As Object) Handles StatusArea_Checkbox.CheckedChanged
        If StatusArea_Checkbox.Checked Then
            PictureBox_StatusArea.Visible = True
        Else
            PictureBox_StatusArea.Visible = False
        End If
    End Sub
    Private Sub Topmost_Checkbox_CheckedChanged(sender As Object) Handles Topmost_Checkbox.CheckedChanged
        If Topmost_Checkbox.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub
    Private Sub Taskbar_Checkbox_CheckedChanged(sender As Object) Handles Taskbar_Checkbox.CheckedChanged
        If Taskbar_Checkbox.Checked = True Then
            Me.ShowInTaskbar = True
        Else
            Me.ShowInTaskbar = False
        End If
    End Sub
    Private Sub Mode_VisualMode_ComboBox_TextChanged(sender As Object, e As EventArgs) Handles Mode_VisualMode_ComboBox.TextChanged
        ' Switching the visual mode wipes the ping bitmap, so points and lines from the previous
        ' mode do not mix.
        PingArea_Clear()
    End Sub
    Private Sub PingValues_Size_NumericUpDown_Click(sender As Object, e As EventArgs) Handles PingValues_Size_NumericUpDown.Click
        Dim fontFamily As FontFamily = Label_Average.Font.FontFamily
        ' Each label gets its own Font built from the current family and the chosen size, with the
        ' control's Decimal value converted to Single.
        Label_Average.Font = New Font(fontFamily, PingValues_Size_NumericUpDown.Value)
        Label_Highest.Font = New Font(fontFamily, PingValues_Size_NumericUpDown.Value)
        Label_Latest.Font = New Font(fontFamily, PingValues_Size_NumericUpDown.Value)
        Label_Lowest.Font = New Font(fontFamily, PingValues_Size_NumericUpDown.Value)
    End Sub
    Private Sub PingValues_Show_Checkbox_Click(sender As Object, e As EventArgs) Handles PingValues_Show_Checkbox.Click
        PingValuesShow_Check()
    End Sub
    Public Sub Ping_Draw(pingValue As Integer)
        ' Reading PingInterval on every ping lets a trackbar change take effect from the next
        ' tick.
        Timer_Ping.Interval = PingInterval
        ' Must run before the label updates, because Ping_GetHighest and Ping_GetLowest need a
        ' non-empty list.
        Collection_Create(pingValue)

        ' The labels hold numbers as text, and Colors_Check converts that text back to Integer, so
        ' the colors follow exactly what is displayed, including the rounded average.
        Label_Latest.Text = pingValue
        Label_Average.Text = Ping_GetAverage()
        Label_Highest.Text = Ping_GetHighest()
        Label_Lowest.Text = Ping_GetLowest()

        'Latest Ping
        Colors_Check(True, Label_Latest.Text)

        'Average Ping
        Colors_Check(False, Label_Average.Text)

        ' The Pixel captures the form width as its right limit, along with the ping and the
        ' current offset, and from then on draws on the shared _graphics surface. Refresh repaints
        ' the ping area immediately.
        Dim point As New Pixel(Me.Width, _graphics, pingValue, _pingAreaDiff)
        _listPixels.Add(point)
        PictureBox_PingArea.Refresh()
    End Sub

    Private Sub Brush_Create(redLatest, greenLatest, redAverage, greenAverage)
        ' The gradient runs left to right across the whole status area, from the latest-ping color
        ' to the average color.
        Dim rectf1 As New RectangleF(0.0F, 0.0F, PictureBox_StatusArea.Width, PictureBox_StatusArea.Height)
        Dim leftBrush As New System.Drawing.Drawing2D.LinearGradientBrush(rectf1, Color.FromArgb(255, redLatest, greenLatest, 0), Color.FromArgb(255, redAverage, greenAverage, 0), LinearGradientMode.Horizontal)
        leftBrush.GammaCorrection = True
        'backgroundImage
        If PictureBox_StatusArea.BackgroundImage Is Nothing Or _sizeChanged = True Then
            ' The bitmap is rebuilt only when it is missing or after _sizeChanged is set, so a
            ' resized status area gets a bitmap of matching size while normal pings reuse the
            ' existing one.
            _sizeChanged = False
            PictureBox_StatusArea.BackgroundImage = New Bitmap(PictureBox_StatusArea.Width, PictureBox_StatusArea.Height)
        End If
        Dim canvas As Graphics = Graphics.FromImage(PictureBox_StatusArea.BackgroundImage)
        canvas.FillRectangle(leftBrush, New Rectangle(0, 0, PictureBox_StatusArea.Width, PictureBox_StatusArea.Height))
        ' The Graphics and the brush are disposed here because every ping creates new ones.
        canvas.Dispose()
        leftBrush.Dispose()
        PictureBox_StatusArea.Refresh()
    End Sub
    Private Sub Colors_Check(latest, text)
        ' Worked example with a good threshold of 50: a ping of 100 gives a = 50, halved to 25, so
        ' red = 230 and green = 25. A ping of 50 or below gives a of 0 or less, which is forced to
        ' 255, so red = 0 and green = 255. Values outside 0 to 300 leave the stored channels
        ' unchanged, but the brush is still redrawn from them.
        Dim a As Integer = text
        Dim red As Integer
        Select Case a
            Case 0 To 300

                'Start at 0 instead of "GoodPingvalue", 
                a -= Colors_PingQuality_Good_NumericUpDown.Value

                ' Because a is an Integer, the halved value is rounded back to a whole number,
                ' with halves going to the even neighbour; for example, 51 becomes 26.
                a /= 2

                If a > 255 Or a < 1 Then
                    a = 255
                End If

                'Left side of the status array, they need different values
                red = 255 - a
                'Make sure if ping is between 0 to Color_PingQuality_Good_NumericUpDown it's flat green.
                If red < 0 Then
                    red = 0
                End If

                'LeftBrushLeftColor1 then LeftBrushRightColor1 / LeftBrushLeftColor2 then LeftBrushRightColor2, left side
                If latest Then
                    ' Indices 0 and 1 hold the latest ping's red and green, and 2 and 3 hold the
                    ' average's. Both pairs persist between calls, so each call replaces only its
                    ' own pair.
                    _gradientChannels(0) = red
                    _gradientChannels(1) = a
                Else
                    _gradientChannels(2) = red
                    _gradientChannels(3) = a
                End If

        End Select

        Brush_Create(_gradientChannels(0), _gradientChannels(1), _gradientChannels(2), _gradientChannels(3))
    End Sub
    Private Sub Collection_Create(pingValue As Integer)
        _pingValueList.Add(pingValue)

        ' Once the list holds more than the chosen number, every add drops the oldest value, so
        ' the window stays at that length.
        If _pingValueList.Count > _pingValueListCapacity Then
            _pingValueList.RemoveAt(0)
        End If
    End Sub
    Public Function Ping_GetAverage() As Integer
        Try
            Dim sum As Integer
            For Each entry As Integer In _pingValueList
                sum += entry
            Next
            ' Dividing with / yields a Double, which is rounded into the Integer result. An empty
            ' list divides by zero, the conversion of that non-finite value throws, and the Catch
            ' returns 0. An Integer overflow of sum ends the same way.
            Return sum / _pingValueList.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Private Function Ping_GetHighest() As Integer
        ' Max and Min throw on an empty list, and Ping_Draw calls them only after adding a value.
        Return _pingValueList.Max()
    End Function
    Private Function Ping_GetLowest() As Integer
        Return _pingValueList.Min()
    End Function
    Private Sub CurrentIPPing_Set(name As String)
        ' Each entry pairs an address at index 0 with a display name at index 1. The loop does not
        ' stop at a match, so with duplicate names the last one wins, and with no match
        ' _currentIPPing keeps its previous value.
        For Each value As String() In _serverIPName
            If value(1) = name Then
                _currentIPPing = value(0)
            End If
        Next
    End Sub


    Private Sub PingArea_Clear()
        Using graphic As Graphics = Graphics.FromImage(_bmp)
            ' In transparent mode the bitmap is filled with ColorTransparencyKey, otherwise with
            ' the chosen ping-area color. The Using block disposes the Graphics on exit.
            If Transparent Then
                graphic.Clear(ColorTransparencyKey)
            Else
                graphic.Clear(ColorPingarea)
            End If
        End Using
    End Sub
    Private Sub PingValuesShow_Check()
        If PingValues_Show_Checkbox.Checked Then
            Label_Average.Visible = True
            Label_Latest.Visible = True
            Label_Lowest.Visible = True
            Label_Highest.Visible = True
        Else
            Label_Average.Visible = False
            Label_Latest.Visible = False
            Label_Lowest.Visible = False
            Label_Highest.Visible = False
        End If
    End Sub
    Private Sub Button_Help_Click(sender As System.Object, e As System.EventArgs) Handles Button_Help.Click
        About.ShowDialog()
    End Sub
    Private Sub Button_Transparent_Click(sender As System.Object, e As System.EventArgs) Handles Button_Transparent.Click
        ' Each click flips transparency and immediately applies the matching form key and
        ' background.
        Transparent = Not Transparent
        ColorTransparency_Change()
    End Sub
    Private Sub ColorTransparency_Change()
        If Transparent = True Then
            ' Setting TransparencyKey makes pixels of that color see-through in the form, and
            ' assigning Nothing sets it to an empty color. Both branches clear the ping area so
            ' its background matches the new mode.
            Me.TransparencyKey = ColorTransparencyKeyMain
            PingArea_Clear()
        Else
            Me.TransparencyKey = Nothing
            PingArea_Clear()
        End If
    End Sub
    Private Sub Button_Hide_Click(sender As System.Object, e As System.EventArgs) Handles Button_Hide.Click
        _showSettings = Not _showSettings
        If _showSettings Then
            GhostTabControlLagFree.Visible = True
            InfluenceTopButton_Close.Visible = True
            Top_Label.Visible = True
            Panel_Bot.Visible = True
            Panel_Right.Visible = True
            Button_Start.Visible = True
            Button_Help.Visible = True
            Me.Height = _backupHeight
            Label_Average.Anchor = AnchorStyles.Top + AnchorStyles.Right
            Label_Highest.Anchor = AnchorStyles.Top + AnchorStyles.Right
            Label_Latest.Anchor = AnchorStyles.Top + AnchorStyles.Right
            Label_Lowest.Anchor = AnchorStyles.Top + AnchorStyles.Right
            PictureBox_PingArea.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Bottom + AnchorStyles.Right
            Button_Save.Visible = True
            Timer_TopMost.Stop()
        Else
            GhostTabControlLagFree.Visible = False
            InfluenceTopButton_Close.Visible = False
            Top_Label.Visible = False
            Panel_Bot.Visible = False
            Panel_Right.Visible = False
            Button_Start.Visible = False
            Button_Help.Visible = False
            ' The full height is saved before shrinking to the ping area, so the next toggle can
            ' restore it.
            _backupHeight = Me.Height
            Label_Average.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
            Label_Highest.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
            Label_Latest.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
            Label_Lowest.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
            ' Dropping the Bottom anchor keeps the graph's height fixed while the form shrinks to
            ' fit it, and the labels gain a Left anchor so they stretch with the width.
            PictureBox_PingArea.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
            Me.Height = PictureBox_PingArea.Height
            Button_Save.Visible = False
            ' While compact, this timer keeps forcing TopMost on each tick.
            Timer_TopMost.Start()
        End If
    End Sub
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        Settings_Write()
    End Sub
    Private Sub ButtonStart_Click(sender As System.Object, e As System.EventArgs) Handles Button_Start.Click
        ' Timer_Ping is started in both branches. Only the button text and window title differ,
        ' plus the tray icon when stopping, and the ping bitmap and status color are assigned on
        ' every click.
        _running = Not _running
        If _running Then
            Button_Start.Text = "Stop"
            Me.Text = "Running"
        Else
            NotifyIcon.Icon = My.Resources.LPC
            Button_Start.Text = "Start"
            Me.Text = "Ready"
        End If
        Timer_Ping.Start()
        PictureBox_PingArea.Image = _bmp
        PictureBox_StatusArea.BackColor = ColorStatus
    End Sub
    Private Sub Timer_TopMost_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_TopMost.Tick
        Me.TopMost = True
    End Sub
    ''' <summary>
    ''' Each click flips the form between shown and hidden.
    ''' </summary>
    Private Sub NotifyIcon_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseClick
        _show = Not _show
        If _show Then
            Me.WindowState = FormWindowState.Normal
            Me.Visible = True
        Else
            ' The border style is changed only in the hiding branch.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.Visible = False
        End If
    End Sub
    Private Sub InfluenceTopButton_Close_Click(sender As System.Object, e As System.EventArgs) Handles InfluenceTopButton_Close.Click
        Me.Close()
    End Sub
    Private Sub MainSettings_PingEvery_TrackBar_Scroll(sender As System.Object) Handles MainSettings_PingEvery_TrackBar.Scroll 'Rate'
        ' Only the stored interval and the label change here; the timer picks up the interval when
        ' Ping_Draw next runs.
        PingInterval = MainSettings_PingEvery_TrackBar.Value
        MainSettings_PingEvery_Current.Text = MainSettings_PingEvery_TrackBar.Value & " ms"
    End Sub
End Class
''' <summary>
''' One ping's mark on the ping area. Its pen color is fixed at creation from the quality
''' thresholds, and each draw call moves it one pixel right until its step counter reaches the width
''' it was given.
''' </summary>
Public Class Pixel
    ''' <summary>
    ''' running turns False once the mark reaches the right edge, and draw calls do nothing after
    ''' that.
    ''' </summary>
    Public running
    ''' <summary>
    ''' _counter counts the steps taken so far and sets the x position.
    ''' </summary>
    Private _counter
    Private _width As Integer
    Private _ping
    Private _graphics As Graphics
    Private _pen As Pen
    Private _backgroundColor, _colorGood, _colorMiddle, _colorBad As Color
    Private _pingAreaDiff

    ''' <summary>
    ''' ByRef affects only the caller's variable; the Pixel keeps the same Graphics object as the
    ''' form and draws on it directly.
    ''' </summary>
    Sub New(width As Integer, ByRef graphics As Graphics, ping As Integer, pingAreaDiff As Integer)
        MyBase.New()
        running = True
        _counter = 0
        _ping = 0
        _width = width
        _ping = ping
        _graphics = graphics
        _colorGood = My.Forms.Pinger.ColorGood
        _pingAreaDiff = pingAreaDiff
        _colorMiddle = My.Forms.Pinger.ColorMiddle
        _colorBad = My.Forms.Pinger.ColorBad

        ' Example with a good threshold of 50 and a bad threshold of 150: ping 40 uses the good
        ' color, 100 the middle color and 200 the bad color. A ping of exactly 150 is still
        ' middle, because only values above the bad threshold count as bad.
        If ping <= Pinger.Colors_PingQuality_Good_NumericUpDown.Value Then
            _pen = New Pen(New SolidBrush(_colorGood))
        ElseIf ping > Pinger.Colors_PingQuality_Bad_NumericUpDown.Value Then
            _pen = New Pen(New SolidBrush(_colorBad))
        Else
            _pen = New Pen(New SolidBrush(_colorMiddle))
        End If

        BackgroundColor_Update()
    End Sub
    Private Sub BackgroundColor_Update()
        ' This is re-read on each draw, so a transparency toggle or a new area color affects the
        ' next erase stroke.
        If Pinger.Transparent Then
            _backgroundColor = Pinger.ColorTransparencyKeyMain
        Else
            _backgroundColor = Pinger.ColorPingarea
        End If
    End Sub

    Public Sub Point_DrawPoints()
        BackgroundColor_Update()
        ' Once the counter reaches the width, the pixel stops for good, and any further call just
        ' returns.
        If _width <= _counter Then
            running = False
            Exit Sub
        End If

        If running Then
            Using backgroundPen As New Pen(_backgroundColor)
                ' The old 1×1 square at x = 1 + _counter is painted in the background color, then
                ' the counter advances and the square is drawn one pixel to the right. Example:
                ' ping 80 with offset 30 draws at y = 50, and the first call erases x = 1 and
                ' draws at x = 2.
                _graphics.DrawRectangle(backgroundPen, 1 + _counter, _ping - _pingAreaDiff, 1, 1)
            End Using
            _counter += 1
            _graphics.DrawRectangle(_pen, 1 + _counter, _ping - _pingAreaDiff, 1, 1)
        End If
    End Sub
    Public Sub Point_DrawLines()
        BackgroundColor_Update()
        If _width <= _counter Then
            running = False
            Exit Sub
        End If

        If running Then
            ' Same erase, advance and draw order as Point_DrawPoints, but with a line down the
            ' column from the top to the ping.
            Using backgroundPen As New Pen(_backgroundColor)
                ' Lines run from y = 0 to the raw ping, without the offset used in point mode.
                _graphics.DrawLine(backgroundPen, 0 + _counter, 0, 0 + _counter, _ping)
            End Using
            _counter += 1
            _graphics.DrawLine(_pen, 0 + _counter, 0, 0 + _counter, _ping)
        End If
    End Sub

End Class
