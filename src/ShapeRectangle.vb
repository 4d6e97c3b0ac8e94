' Fills RectangleShape with a horizontal or vertical gradient between Color and Color2, adds an
' optional outline, and hit-tests against the same rectangle.
Imports System.Drawing.Drawing2D

<Serializable()> Public Class ShapeRectangle
    Inherits GraphicsItem

    Public Overrides Sub Draw(ByVal graphics As Graphics)
        ' Purpose = 'draws the primitives
        Try
            ' The gradient box is one pixel larger on each side, so a 100x40 shape at (0,0) gets a
            ' 102x42 box at (-1,-1).
            Dim rRect As New Rectangle(RectangleShape.X - 1, RectangleShape.Y - 1, RectangleShape.Width + 2, RectangleShape.Height + 2)

            graphics.SmoothingMode = SmoothingMode.AntiAlias
            If GradHoriz = True Then
                Dim backBrush As New Drawing2D.LinearGradientBrush(rRect, Color, Color2, LinearGradientMode.Horizontal)
                graphics.FillRectangle(backBrush, RectangleShape)
                backBrush.Dispose()
            Else
                Dim backBrush As New Drawing2D.LinearGradientBrush(rRect, Color, Color2, LinearGradientMode.Vertical)
                graphics.FillRectangle(backBrush, RectangleShape)
                backBrush.Dispose()
            End If

            ' The pen is centred on the rectangle's edge, so half its width falls outside
            ' RectangleShape.
            If ShapeBorder = True Then
                Dim outPen As New Pen(BorderColor, penwidth)
                graphics.DrawRectangle(outPen, RectangleShape)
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
            Dim rRect As Rectangle = RectangleShape
            ' Only the rectangle itself is tested, so the outer half of a wide border does not
            ' count. Exceptions give False.
            Return rRect.Contains(pointxy)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Overrides Sub ObjectTypeReset()
        ObjectType = GraphicTypes.GShapeRectangle
    End Sub

End Class
