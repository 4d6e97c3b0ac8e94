Imports System.Drawing.Drawing2D

''' <summary>
''' Which corners of a CustomPanel are rounded.
''' </summary>
Public Enum CornerCurveMode
    All
    TopLeft_TopRight
    TopLeft_TopRight_BottomLeft
    BottomRight_TopRight_BottomLeft
End Enum

''' <summary>
''' Panel painted with a gradient from BackColor to BackColor2, with rounded corners and a border in
''' BorderColor when BorderStyle is FixedSingle.
''' </summary>
Public Class CustomPanel
    Inherits Panel

    Private m_BackColor2 As Color = Color.White
    Private m_GradientMode As LinearGradientMode = LinearGradientMode.Vertical
    Private m_CurveMode As CornerCurveMode = CornerCurveMode.All
    ''' <summary>
    ''' Corner radius in pixels. The default of 0, and any negative value, gives a plain rectangle,
    ''' because CornerPath uses twice this value as the arc diameter.
    ''' </summary>
    Private m_Curvature As Integer
    Private m_BorderColor As Color = Color.Black

    Public Sub New()
        ' AllPaintingInWmPaint with double buffering keeps the gradient and the parent-coloured
        ' corners from flickering. ResizeRedraw repaints on resize, which is needed because the
        ' path depends on the size.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property BackColor2() As Color
        Get
            Return m_BackColor2
        End Get
        Set(ByVal value As Color)
            ' Each setter invalidates the panel so the next paint uses the new value. No setter
            ' checks its value.
            m_BackColor2 = value
            Invalidate()
        End Set
    End Property

    Public Property GradientMode() As LinearGradientMode
        Get
            Return m_GradientMode
        End Get
        Set(ByVal value As LinearGradientMode)
            m_GradientMode = value
            Invalidate()
        End Set
    End Property

    Public Property CurveMode() As CornerCurveMode
        Get
            Return m_CurveMode
        End Get
        Set(ByVal value As CornerCurveMode)
            m_CurveMode = value
            Invalidate()
        End Set
    End Property

    Public Property Curvature() As Integer
        Get
            Return m_Curvature
        End Get
        Set(ByVal value As Integer)
            m_Curvature = value
            Invalidate()
        End Set
    End Property

    Public Property BorderColor() As Color
        Get
            Return m_BorderColor
        End Get
        Set(ByVal value As Color)
            m_BorderColor = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' The path rectangle is one pixel smaller than the panel so the right and bottom border
        ' strokes stay inside the client area. For example, a panel 100 wide gives x from 0 to 99.
        Dim rect As New Rectangle(0, 0, Width - 1, Height - 1)
        ' A panel 1 pixel or less in width or height paints nothing, so CornerPath and the
        ' gradient brush never get an empty rectangle.
        If rect.Width <= 0 OrElse rect.Height <= 0 Then Exit Sub
        ' The area outside the rounded corners takes the parent's colour, so the corners blend
        ' with what is behind the panel.
        If Parent IsNot Nothing Then e.Graphics.Clear(Parent.BackColor)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Dim path As GraphicsPath = CornerPath(rect)
        Dim brush As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), BackColor, m_BackColor2, m_GradientMode)
        e.Graphics.FillPath(brush, path)
        brush.Dispose()
        ' The base background painting runs only when there is a BackgroundImage, after the
        ' gradient fill.
        If BackgroundImage IsNot Nothing Then MyBase.OnPaintBackground(e)
        If BorderStyle = BorderStyle.FixedSingle Then
            Dim pen As New Pen(m_BorderColor)
            e.Graphics.DrawPath(pen, path)
            pen.Dispose()
        End If
        path.Dispose()
    End Sub

    Private Function CornerPath(ByVal rect As Rectangle) As GraphicsPath
        ' The diameter is capped by the shorter side. For example, Curvature 30 on a 40 by 99
        ' rectangle gives min(60, 40) = 40.
        Dim d As Integer = Math.Min(m_Curvature * 2, Math.Min(rect.Width, rect.Height))
        Dim topLeft As Boolean = m_CurveMode <> CornerCurveMode.BottomRight_TopRight_BottomLeft
        Dim bottomLeft As Boolean = m_CurveMode <> CornerCurveMode.TopLeft_TopRight
        Dim bottomRight As Boolean = m_CurveMode = CornerCurveMode.All OrElse m_CurveMode = CornerCurveMode.BottomRight_TopRight_BottomLeft
        Dim path As New GraphicsPath
        If d <= 0 Then
            path.AddRectangle(rect)
            Return path
        End If
        ' Corners are added clockwise from the top left at 180 degrees. Within one figure,
        ' GraphicsPath joins each segment to the next with a straight line, and those lines form
        ' the edges.
        AddCorner(path, topLeft, rect.X, rect.Y, d, 180)
        ' Every CornerCurveMode includes the top-right corner, so it is always curved.
        AddCorner(path, True, rect.Right - d, rect.Y, d, 270)
        AddCorner(path, bottomRight, rect.Right - d, rect.Bottom - d, d, 0)
        AddCorner(path, bottomLeft, rect.X, rect.Bottom - d, d, 90)
        path.CloseFigure()
        Return path
    End Function

    ''' <summary>
    ''' Adds a quarter arc for a rounded corner, or the square corner point.
    ''' </summary>
    Private Sub AddCorner(ByVal path As GraphicsPath, ByVal curved As Boolean, ByVal x As Integer, ByVal y As Integer, ByVal d As Integer, ByVal angle As Integer)
        If curved Then
            path.AddArc(x, y, d, d, angle, 90)
        Else
            ' A square corner uses the far side of the d-sized box: 0 is bottom-right (x+d, y+d),
            ' 270 is top-right (x+d, y), 90 is bottom-left (x, y+d), and 180 is top-left (x, y).
            Dim cx As Integer = If(angle = 0 OrElse angle = 270, x + d, x)
            Dim cy As Integer = If(angle = 0 OrElse angle = 90, y + d, y)
            ' A zero-length line puts the corner point into the path, so the neighbouring edges
            ' meet there at a right angle.
            path.AddLine(cx, cy, cx, cy)
        End If
    End Sub

End Class
