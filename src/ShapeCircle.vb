' Fills an ellipse inside RectangleShape with a gradient from Color to Color2, optionally outlines
' it, and hit-tests against the filled ellipse. Draw and ContainsPoint use the same
' RectangleShape, so the painted and the clickable areas share one bounding box.
Imports System.Drawing.Drawing2D

<Serializable()> Public Class ShapeCircle
    Inherits GraphicsItem

    Public Overrides Sub Draw(ByVal graphics As Graphics)
        ' Purpose = 'draws the detail
        Try
            'create the background
            Dim rRect As New Rectangle(RectangleShape.X - 1, RectangleShape.Y - 1, RectangleShape.Width + 2, RectangleShape.Height + 2)


            graphics.SmoothingMode = SmoothingMode.AntiAlias
            ' The gradient box is RectangleShape grown by one pixel on each side, so a 50x30 shape
            ' at (10,10) gets a 52x32 box at (9,9), and a zero-sized shape still gets a non-empty
            ' box.
            If GradHoriz = True Then
                Dim backBrush As New Drawing2D.LinearGradientBrush(rRect, Color, Color2, LinearGradientMode.Horizontal)
                graphics.FillEllipse(backBrush, RectangleShape)
                backBrush.Dispose()
            Else
                Dim backBrush As New Drawing2D.LinearGradientBrush(rRect, Color, Color2, LinearGradientMode.Vertical)
                graphics.FillEllipse(backBrush, RectangleShape)
                backBrush.Dispose()
            End If


            ' The outline is drawn after the fill so it sits on top. Errors here only raise a
            ' message box.
            If ShapeBorder = True Then
                'create the outline
                Dim outPen As New Pen(BorderColor, penwidth)
                graphics.DrawEllipse(outPen, RectangleShape)
                outPen.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Overrides Function ContainsPoint(ByVal pointxy As Point) As Boolean
        ' returns whether this shape contains the
        ' current point
        Try
            ' IsVisible tests the ellipse interior, so the border width does not enlarge the
            ' clickable area. Any exception counts as a miss.
            Dim p As New Drawing2D.GraphicsPath
            p.AddEllipse(RectangleShape)
            Return (p.IsVisible(pointxy))
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Overrides Sub ObjectTypeReset()
        ObjectType = GraphicTypes.GShapeEllipse
    End Sub

End Class
