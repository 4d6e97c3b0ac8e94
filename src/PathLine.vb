Imports System.Drawing.Drawing2D

''' <summary>
''' Freehand stroke of the pen or the eraser, drawn through LinePointArray as one connected line.
''' </summary>
<Serializable()> Public Class PathLine
    Inherits GraphicsItem

    Public Overrides Sub Draw(ByVal graphics As Graphics)
        Try
            Dim pen As New Pen(Color, penwidth)
            pen.StartCap = StartCapDesign
            pen.EndCap = EndCapDesign
            ' Round joins stop sharp turns in a freehand stroke from drawing spikes. The antialias
            ' mode is set on the caller's Graphics and stays set for items drawn after this one.
            pen.LineJoin = LineJoin.Round
            graphics.SmoothingMode = SmoothingMode.AntiAlias
            ' If LinePointArray is Nothing or is rejected by DrawLines, the exception ends in the
            ' message box below.
            graphics.DrawLines(pen, LinePointArray)
            pen.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Overrides Function ContainsPoint(ByVal pointxy As Point) As Boolean
        Try
            Dim p As New GraphicsPath
            Dim pn As New Pen(Color, penwidth)
            pn.StartCap = StartCapDesign
            pn.EndCap = EndCapDesign
            p.AddLines(LinePointArray)
            ' Widening with the same pen width and caps makes a point within the drawn stroke
            ' count as a hit. Any failure returns False, so such a stroke is never hit.
            p.Widen(pn)
            Return (p.IsVisible(pointxy))
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Overrides Sub ObjectTypeReset()
        ' Only items with no type become BrushLine, and eraser strokes keep their type.
        If ObjectType = GraphicTypes.NotSpecified Then
            ObjectType = GraphicTypes.BrushLine
        End If
    End Sub

End Class
