' Stand-in for the third-party theme controls that the forms use and that can't be had: plain
' Windows Forms controls with only the members that the forms set, read or handle.

Public Class GhostTabControlLagFree : Inherits TabControl
End Class

Public Class InfluenceComboBox : Inherits ComboBox
End Class

Public Class InfluenceTextBox : Inherits TextBox
End Class

Public Class InfluenceButton : Inherits Button
End Class

Public Class InfluenceTopButton : Inherits Button
End Class

Public Class GhostGroupBox : Inherits GroupBox
End Class

''' <summary>
''' A click toggles Checked before Click is raised, as CheckBox does.
''' </summary>
Public Class GhostCheckbox : Inherits CheckBox
End Class

''' <summary>
''' CheckedChanged carries only the sender, and is raised whenever Checked changes.
''' </summary>
Public Class InfluenceCheckBox : Inherits CheckBox
    Public Shadows Event CheckedChanged(sender As Object)

    Private Sub Base_CheckedChanged(sender As Object, e As EventArgs) Handles MyBase.CheckedChanged
        RaiseEvent CheckedChanged(Me)
    End Sub
End Class

''' <summary>
''' Scroll carries only the sender, and is raised whenever Value changes, by a drag or by code.
''' </summary>
Public Class NSTrackBar : Inherits TrackBar
    Public Shadows Event Scroll(sender As Object)

    Private Sub Base_ValueChanged(sender As Object, e As EventArgs) Handles MyBase.ValueChanged
        RaiseEvent Scroll(Me)
    End Sub
End Class

''' <summary>
''' Owner-drawn number box: a press on the upper or lower half of its arrow strip changes Value
''' before MouseDown is raised, and Click follows on release.
''' </summary>
Public Class InfluenceNumericUpDown : Inherits Control
    Public Property Minimum As Long = 0
    Public Property Maximum As Long = 100
    Private _value As Long

    Public Property Value As Long
        Get
            Return _value
        End Get
        Set(value As Long)
            If value < Minimum Or value > Maximum Then Throw New ArgumentOutOfRangeException("Value")
            _value = value
            Invalidate()
        End Set
    End Property

    Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        If e.X >= Width - 16 Then
            Value = Math.Min(Maximum, Math.Max(Minimum, Value + If(e.Y < Height \ 2, 1, -1)))
        End If
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        TextRenderer.DrawText(e.Graphics, Value.ToString, Font, New Point(2, 2), ForeColor)
        TextRenderer.DrawText(e.Graphics, "+", Font, New Rectangle(Width - 16, 0, 16, Height \ 2), ForeColor)
        TextRenderer.DrawText(e.Graphics, "-", Font, New Rectangle(Width - 16, Height \ 2, 16, Height \ 2), ForeColor)
    End Sub
End Class

''' <summary>
''' Fills its form, paints its Text as a caption with a close box, and the close box closes the
''' form, or ends the program when CloseButtonExitsApp is True.
''' </summary>
Public Class InfluenceTheme : Inherits ContainerControl
    Public Property CloseButtonExitsApp As Boolean
    Public Property MinimizeButton As Boolean = True

    Private ReadOnly Property CloseBox As Rectangle
        Get
            Return New Rectangle(Width - 24, 6, 18, 18)
        End Get
    End Property

    Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
        e.Graphics.Clear(Color.FromArgb(45, 45, 48))
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        TextRenderer.DrawText(e.Graphics, Text, Font, New Point(8, 8), Color.White)
        TextRenderer.DrawText(e.Graphics, "X", Font, CloseBox, Color.White)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        If CloseBox.Contains(e.Location) Then
            If CloseButtonExitsApp Then Application.Exit() Else FindForm().Close()
        End If
        MyBase.OnMouseDown(e)
    End Sub
End Class

Public Class Bloom
End Class

Public Class GhostButton : Inherits Button
    Public Property Color As Color
    Public Property Colors As Bloom()
    Public Property Customization As String
    Public Property EnableGlass As Boolean
    Public Property NoRounding As Boolean
    Public Property Transparent As Boolean
End Class
