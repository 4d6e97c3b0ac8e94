Imports System.Drawing.Drawing2D

''' <summary>
''' Base of every item a document stores and draws. SetValues fills the fields in the order frmDoc
''' passes them; the fifth and sixth slots carry border width and border flag for shapes and shadow
''' offset and shadow flag for text, and the tenth carries the text or the image path.
''' </summary>
<Serializable()> Public MustInherit Class GraphicsItem

    Public Enum GraphicTypes
        NotSpecified
        BrushLine
        EraserBrushLine
        StraightLine
        EraserStraightLine
        GShapeRectangle
        GShapeEllipse
        GShapeText
        GShapeImage
    End Enum

    Public startx, starty, endx, endy As Integer
    Public penwidth As Integer
    Public ShapeBorder As Boolean
    Public GradHoriz As Boolean
    Public Color, Color2 As Color
    Public BorderColor As Color = Color.Black
    Public TextStore As String
    Public filepath As String
    Public FontStore As Font
    Public StartCapDesign, EndCapDesign As LineCap
    Public ObjectType As GraphicTypes = GraphicTypes.NotSpecified
    Public LinePointArray As PointF()
    Public ShadowOffset As Integer
    Public ShadowYN As Boolean
    ''' <summary>
    ''' Shapes, text and images are placed in this rectangle. For lines it is the bounding box of
    ''' the stroke, which OnPaint tests against its clip rectangle.
    ''' </summary>
    Public RectangleShape As Rectangle

    Public Sub SetValues(ByVal x As Integer, ByVal y As Integer, ByVal x2 As Integer, ByVal y2 As Integer, _
        ByVal width As Integer, ByVal border As Boolean, ByVal horizontal As Boolean, ByVal col As Color, ByVal col2 As Color, _
        ByVal text As String, ByVal fnt As Font, ByVal startcap As LineCap, ByVal endcap As LineCap, _
        ByVal type As GraphicTypes, ByVal points As PointF())
        startx = x : starty = y : endx = x2 : endy = y2
        penwidth = width : ShadowOffset = width
        ShapeBorder = border : ShadowYN = border
        GradHoriz = horizontal
        Color = col : Color2 = col2
        TextStore = text : filepath = text
        FontStore = fnt
        StartCapDesign = startcap : EndCapDesign = endcap
        ObjectType = type
        LinePointArray = points

        Select Case type
            Case GraphicTypes.BrushLine, GraphicTypes.EraserBrushLine, GraphicTypes.StraightLine, GraphicTypes.EraserStraightLine
                ' Lines store two end points, so their box spans both, widened by the pen.
                Dim path As New GraphicsPath
                If points Is Nothing Then
                    path.AddLine(x, y, x2, y2)
                Else
                    path.AddLines(points)
                End If
                RectangleShape = Rectangle.Round(path.GetBounds())
                RectangleShape.Inflate(width, width)
                path.Dispose()
            Case Else
                RectangleShape = New Rectangle(x, y, x2, y2)
        End Select
    End Sub

    Public MustOverride Sub Draw(ByVal graphics As Graphics)
    Public MustOverride Function ContainsPoint(ByVal pointxy As Point) As Boolean
    Public MustOverride Sub ObjectTypeReset()

End Class
