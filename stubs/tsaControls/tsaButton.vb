' Stand-in for the tsaControls control library, written from its callers in src/:
' a flat button with a drawn border and a highlight colour under the mouse.
Public Class tsaButton
    Inherits Button

    Public Property BorderColor As Color = Color.Black
    Public Property BorderWidth As Single = 1

    Public Property HighlightColor As Color
        Get
            Return FlatAppearance.MouseOverBackColor
        End Get
        Set(value As Color)
            FlatAppearance.MouseOverBackColor = value
        End Set
    End Property

    Public Sub New()
        FlatAppearance.BorderSize = 0
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using pnBorder As New Pen(BorderColor, BorderWidth)
            e.Graphics.DrawRectangle(pnBorder, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub
End Class
