Imports System.Drawing.Text
Imports System.Drawing.Drawing2D

''' <summary>
''' Text item whose gradient spans its measured text box and whose hit area is the outline of the
''' letters.
''' </summary>
<Serializable()> Public Class ShapeText
    Inherits GraphicsItem

    Public Overrides Sub Draw(ByVal graphics As Graphics)
 
        Try
            Dim shapesize As SizeF

            ' The measured box sets the gradient extent, so the colours run from the first
            ' character to the last.
            shapesize = graphics.MeasureString(TextStore, FontStore)
            Dim pointxy As New PointF(startx, starty)
            Dim rects As New RectangleF(pointxy, shapesize)

            graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            graphics.TextRenderingHint = TextRenderingHint.AntiAlias

            ' Draw transparent text
            If ShadowYN = True Then
                ' The shadow is black at half opacity (alpha 128 of 255), moved right and down by
                ' ShadowOffset and painted first so the text covers it.
                Dim brushtrans As Brush = New SolidBrush(Color.FromArgb(128, 0, 0, 0))
                graphics.DrawString(TextStore, FontStore, brushtrans, startx + ShadowOffset, starty + ShadowOffset)
                brushtrans.Dispose()
            End If

            If GradHoriz Then
                Dim brushStandard As LinearGradientBrush = New Drawing2D.LinearGradientBrush(rects, Color, Color2, Drawing2D.LinearGradientMode.Horizontal)

                graphics.DrawString(TextStore, FontStore, brushStandard, startx, starty)
                brushStandard.Dispose()
            Else
                Dim brushStandard As LinearGradientBrush = New LinearGradientBrush(rects, Color, Color2, LinearGradientMode.Vertical)

                graphics.DrawString(TextStore, FontStore, brushStandard, startx, starty)
                brushStandard.Dispose()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Public Overrides Function ContainsPoint(ByVal pointxy As Point) As Boolean

        ' returns whether the text contains the current point
        Try
            Using graphPath As New GraphicsPath()
                Dim pointdraw As New Point(startx, starty)

                ' Only points on the letter shapes count, so gaps between letters and holes inside
                ' them miss. The path takes the size in pixels (96 to the inch) and Draw's default
                ' format, so it lies on the drawn letters.
                graphPath.AddString(TextStore, FontStore.FontFamily, FontStore.Style, FontStore.SizeInPoints * 96 / 72, pointdraw, StringFormat.GenericDefault)

                Return (graphPath.IsVisible(pointxy))
            End Using

        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Overrides Sub ObjectTypeReset()
        ObjectType = GraphicTypes.GShapeText
    End Sub
End Class
