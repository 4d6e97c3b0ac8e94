' Draws a picture file stretched into RectangleShape, or a built-in placeholder when the file is
' missing, and hit-tests against that rectangle.
Imports System.Drawing.Drawing2D

<Serializable()> Public Class ShapeImage
    Inherits GraphicsItem

    Public Overrides Sub Draw(ByVal graphics As Graphics)
        Try
            graphics.SmoothingMode = SmoothingMode.AntiAlias
            graphics.InterpolationMode = InterpolationMode.HighQualityBicubic

            ' The border is drawn only when the file exists, never around the placeholder.
            If My.Computer.FileSystem.FileExists(filepath) = False Then
                graphics.DrawImage(My.Resources.NoImage, RectangleShape)
            Else

                ' create the image
                Dim dImage As New Bitmap(filepath)

                'draw the image
                graphics.DrawImage(dImage, RectangleShape)
                ' The file is read from disk again on every Draw, so the bitmap is released as
                ' soon as it is painted.
                dImage.Dispose()

                If ShapeBorder = True Then
                    'create the border
                    Dim dBorder As New Pen(BorderColor, penwidth)
                    'draw the border
                    graphics.DrawRectangle(dBorder, RectangleShape)
                    dBorder.Dispose()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Public Overrides Function ContainsPoint(ByVal pointxy As Point) As Boolean

        Try
            Dim rRect As Rectangle = RectangleShape
            ' Rectangle.Contains counts the left and top edges but not the right and bottom ones,
            ' so a point at exactly X+Width misses.
            Return rRect.Contains(pointxy)

        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Overrides Sub ObjectTypeReset()
        ObjectType = GraphicTypes.GShapeImage
    End Sub
End Class
