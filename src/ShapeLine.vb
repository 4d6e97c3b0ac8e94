' Strokes a segment from (startx, starty) to (endx, endy) with the item's pen width and caps, and
' hit-tests against the area that same stroke covers.
Imports System.Drawing.Drawing2D

<Serializable()> Public Class ShapeLine
    Inherits GraphicsItem

    Public Overrides Sub Draw(ByVal graphics As Graphics)
        ' Purpose = 'draws the detail
        Try
            Dim pen As New Pen(Color, penwidth)
            pen.StartCap = StartCapDesign
            pen.EndCap = EndCapDesign
            graphics.SmoothingMode = SmoothingMode.AntiAlias
            graphics.DrawLine(pen, startx, starty, endx, endy)
            pen.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Public Overrides Function ContainsPoint(ByVal pointxy As Point) As Boolean

        Try
            Using p As New GraphicsPath, pn As New Pen(Color, penwidth)
                pn.StartCap = StartCapDesign
                pn.EndCap = EndCapDesign
                p.AddLine(startx, starty, endx, endy)
                ' Widen turns the thin line into the stroke's outline, so with penwidth 6 a point
                ' about 3 pixels off the line, or inside a cap, still hits.
                p.Widen(pn)
                Return (p.IsVisible(pointxy))
            End Using
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Overrides Sub ObjectTypeReset()
        ' An ObjectType already set is kept. Only NotSpecified becomes BrushLine.
        If ObjectType = GraphicTypes.NotSpecified Then
            ObjectType = GraphicTypes.BrushLine
        End If
    End Sub

End Class
