'Panel painted with a gradient from BackColor to BackColor2, rounded by Curvature and outlined in BorderColor
Public Class CustomPanel
    Inherits Panel

    ''' <summary>
    ''' Corner radius in pixels. RoundedPath doubles it into the arc diameter and treats zero or a
    ''' negative value as square corners.
    ''' </summary>
    Private _curvature As Integer = 0
    Public Property BackColor2 As Color = Color.White
    Public Property BorderColor As Color = Color.Gray
    Public Property GradientMode As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Vertical

    ''' <summary>
    ''' Setting it rebuilds the clip region and repaints at once, so a change shows without a
    ''' resize.
    ''' </summary>
    Public Property Curvature() As Integer
        Get
            Return _curvature
        End Get
        Set(ByVal value As Integer)
            _curvature = value
            SetShape()
        End Set
    End Property

    Public Sub New()
        ' UserPaint with AllPaintingInWmPaint routes background painting to OnPaintBackground.
        ' ResizeRedraw repaints the gradient on every resize, and double buffering hides the
        ' redraw.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    'rounded rectangle path inside the given bounds
    Private Function RoundedPath(ByVal rect As Rectangle) As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath
        ' The diameter is capped by the shorter side. Curvature 10 on a 200x50 panel gives 20.
        ' Curvature 40 gives 80, capped to 50, which makes the short ends full half circles.
        Dim d As Integer = Math.Min(_curvature * 2, Math.Min(rect.Width, rect.Height))
        If d <= 0 Then
            path.AddRectangle(rect)
            Return path
        End If
        ' Arcs run clockwise from the top-left corner. GraphicsPath joins each arc to the next
        ' with a straight edge, and CloseFigure adds the left edge.
        path.AddArc(rect.X, rect.Y, d, d, 180, 90)
        path.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
        path.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
        path.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
        path.CloseFigure()
        Return path
    End Function

    'clip the panel to its rounded outline so the corners show what is behind it
    Private Sub SetShape()
        ' The region uses the full size while painting uses one pixel less, so the drawn border
        ' stays inside the clip.
        If Width > 0 And Height > 0 Then Me.Region = New Region(RoundedPath(New Rectangle(0, 0, Width, Height)))
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
        MyBase.OnSizeChanged(e)
        ' The region is built in pixels of the old size, so it must be rebuilt after each resize.
        SetShape()
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(e)
        ' A gradient brush cannot be made on an empty rectangle, so painting stops when either
        ' side is zero.
        If ClientSize.Width <= 0 Or ClientSize.Height <= 0 Then Exit Sub
        ' The area is one pixel smaller so the pen's right and bottom strokes land inside the
        ' client area.
        Dim area As New Rectangle(0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using path As Drawing2D.GraphicsPath = RoundedPath(area)
            ' The brush spans the whole client area so both end colours reach the edges of the
            ' slightly smaller path.
            Using brush As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, ClientSize.Width, ClientSize.Height), BackColor, BackColor2, GradientMode)
                e.Graphics.FillPath(brush, path)
            End Using
            ' BorderColor only shows when the inherited BorderStyle is not None.
            If BorderStyle <> Windows.Forms.BorderStyle.None Then
                Using pen As New Pen(BorderColor)
                    e.Graphics.DrawPath(pen, path)
                End Using
            End If
        End Using
    End Sub
End Class
