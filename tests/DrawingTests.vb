''' <summary>
''' Drawing jobs (J3-J8, J12, J13): tools are chosen by clicking the toolbox, and gestures go
''' through frmDoc's own mouse and key overrides.
''' </summary>
Public Class DrawingTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for every test and disposes it afterwards, so Quit runs once at
    ''' the end of each test, whether it passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
    End Sub

    ''' <summary>
    ''' Every gesture helper below goes through this method. It passes the name of a control's On...
    ''' method and its event arguments to UiHelper.Raise, wrapped in Ui.
    ''' </summary>
    Private Shared Sub Raise(c As Control, name As String, e As EventArgs)
        Ui(Sub() UiHelper.Raise(c, name, e))
    End Sub

    Private Shared Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Swatches are driven through OnMouseClick rather than OnClick because the button matters. The
    ''' colour tests show that a left click sets the first colour box and a right click sets the
    ''' second.
    ''' </summary>
    Private Shared Sub Swatch(c As Control, b As MouseButtons)
        Raise(c, "OnMouseClick", New MouseEventArgs(b, 1, 5, 5, 0))
    End Sub

    ''' <summary>
    ''' Keys go to the document form. The straight-line and rectangle tests show that Shift or
    ''' Control held there changes the next drag, and releasing the key clears it.
    ''' </summary>
    Private Shared Sub Key(doc As frmDoc, down As Boolean, k As Keys)
        Raise(doc, If(down, "OnKeyDown", "OnKeyUp"), New KeyEventArgs(k))
    End Sub

    ''' <summary>Presses at the first point, moves through the others and releases at the last.</summary>
    Private Shared Sub Drag(doc As frmDoc, b As MouseButtons, ParamArray pts As Point())
        ' The press and release carry a click count of 1 and each move carries 0. Moves keep the
        ' button flag so the document sees a held button. With only two points, for example
        ' (40,40) and (120,90), there is one move and it lands on the release point.
        Raise(doc, "OnMouseDown", New MouseEventArgs(b, 1, pts(0).X, pts(0).Y, 0))
        For Each p In pts.Skip(1)
            Raise(doc, "OnMouseMove", New MouseEventArgs(b, 0, p.X, p.Y, 0))
        Next
        Raise(doc, "OnMouseUp", New MouseEventArgs(b, 1, pts.Last().X, pts.Last().Y, 0))
    End Sub

    ''' <summary>Repaints the document and reads its composed bitmap.</summary>
    Private Shared Function Pixel(doc As frmDoc, x As Integer, y As Integer) As Color
        ' Refresh repaints at once, so picgraphics includes every item added by the gestures just
        ' raised before GetPixel reads it.
        Return Ui(Function()
                      doc.Refresh()
                      Return doc.picgraphics.GetPixel(x, y)
                  End Function)
    End Function

    ''' <summary>Waits for the colour dialog, optionally picks a colour, and presses OK.</summary>
    Private Shared Sub PickColour(c As Color?)
        ' The colour dialog is recognised as the form whose private owner field holds a
        ' ColorDialog. A given colour is written into that ColorDialog before OK is pressed.
        ' Nothing presses OK without changing it, which shows that the caller's colour stays as it
        ' was.
        Dim dlg = WaitForForm(Function(f) TypeOf Field(f, "owner") Is ColorDialog, "the colour dialog")
        If c.HasValue Then Ui(Sub() CType(Field(dlg, "owner"), ColorDialog).Color = c.Value)
        Answer("OK")
        Finish()
    End Sub

    ''' <summary>
    ''' Color equality also compares names, so a named Color.Red would not equal the same ARGB read
    ''' back from a bitmap. Comparing ToArgb values avoids that.
    ''' </summary>
    Private Shared Sub AssertArgb(expected As Color, actual As Color)
        Assert.Equal(expected.ToArgb(), actual.ToArgb())
    End Sub

    <Fact>
    Public Sub NewButtonAndMenuOpenNumberedDocumentsInsideMainWindow()
        ' The program starts with one document. The toolbar button and the menu item each add one,
        ' so the titles count 2 and 3 and the main window ends with three MDI children.
        Dim main = StartWithNewDocument()
        Ui(Sub() main.NewToolStripButton.PerformClick())
        Assert.Equal("3Board Document 2", ActiveDoc().Text)
        Ui(Sub() main.NewToolStripMenuItem.PerformClick())
        Dim doc = ActiveDoc()
        Assert.Equal("3Board Document 3", doc.Text)
        Assert.True(Ui(Function() doc.MdiParent Is main AndAlso doc.Visible AndAlso main.MdiChildren.Length = 3))
        Assert.Equal(3, frmMain.GetDocumentCount())
        ' Each new window is the only view of its own document.
        Assert.Same(doc, Ui(Function() doc.GetDocument().ViewList.Single()))
    End Sub

    <Fact>
    Public Sub PenStrokeTakesButtonColourAndLineWidthAndIsDrawn()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        Click(main.PenMain)
        ' The left swatch sets the colour for left-button strokes and the right swatch sets it for
        ' right-button strokes, so the two drags below come out red and blue.
        Swatch(main.CSelRed, MouseButtons.Left)
        Swatch(main.CSelBlue, MouseButtons.Right)
        Ui(Sub() main.LineWidthSelector.Value = 6)
        Drag(doc, MouseButtons.Left, New Point(50, 50), New Point(100, 80), New Point(150, 120))
        Drag(doc, MouseButtons.Right, New Point(50, 200), New Point(100, 230), New Point(150, 260))
        Dim lines = Items(doc).Cast(Of PathLine)().ToList()
        Assert.All(lines, Sub(l) Assert.Equal(GraphicsItem.GraphicTypes.BrushLine, l.ObjectType))
        AssertArgb(Color.Red, lines(0).Color)
        AssertArgb(Color.Blue, lines(1).Color)
        Assert.Equal(6, lines(0).penwidth)
        ' (75,65) is the midpoint of (50,50)-(100,80), so it lies on the red stroke. (125,245) is
        ' the midpoint of the blue stroke's first segment. (75,80) is 15 pixels below the red
        ' stroke, outside its width of 6, so it stays white.
        AssertArgb(Color.Red, Pixel(doc, 75, 65))
        AssertArgb(Color.Blue, Pixel(doc, 125, 245))
        AssertArgb(Color.White, Pixel(doc, 75, 80))
    End Sub

    <Fact>
    Public Sub EraserStrokeIsWhiteAndClearWipesDocumentAndHistory()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ' This drag uses the starting tool and draws a near-horizontal stroke at y about 100. The
        ' eraser then crosses it vertically at x about 100.
        Drag(doc, MouseButtons.Left, New Point(50, 100), New Point(100, 101), New Point(150, 102))
        Click(main.PenEraser)
        Drag(doc, MouseButtons.Left, New Point(100, 50), New Point(101, 100), New Point(102, 150))
        Dim eraser = Items(doc).Last()
        Assert.Equal(GraphicsItem.GraphicTypes.EraserBrushLine, eraser.ObjectType)
        AssertArgb(Color.White, eraser.Color)
        ' Where the two strokes cross, (101,101), the eraser paints white. (60,100) lies on the
        ' first stroke away from the eraser, so it keeps its colour.
        AssertArgb(Color.White, Pixel(doc, 101, 101))
        Assert.NotEqual(Color.White.ToArgb(), Pixel(doc, 60, 100).ToArgb())
        ' Undo takes back the eraser stroke and puts it on the redo stack. Clear must then empty
        ' the items and both histories.
        Ui(Sub() main.UndoToolStripMenuItem.PerformClick())
        Assert.True(Ui(Function() main.btnClear.Visible AndAlso doc.RedoHasItems()))
        Click(main.btnClear)
        Assert.Empty(Items(doc))
        Assert.False(Ui(Function() doc.UndoHasItems() OrElse doc.RedoHasItems()))
    End Sub

    <Fact>
    Public Sub StraightLinesFollowShiftAndCtrlLocksWithIndicator()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        Ui(Sub() main.SLine.Checked = True)
        ' Without a key the straight line keeps both ends as dragged.
        Drag(doc, MouseButtons.Left, New Point(40, 40), New Point(120, 90))
        Key(doc, True, Keys.ShiftKey)
        Assert.Equal("Vertical Line Lock, On (SHIFT)", Ui(Function() If(main.labSizeLockIndicator.Visible, main.labSizeLockIndicator.Text, "")))
        Drag(doc, MouseButtons.Left, New Point(40, 40), New Point(120, 90))
        Key(doc, False, Keys.ShiftKey)
        Click(main.PenEraser)
        Key(doc, True, Keys.ControlKey)
        Assert.Equal("Horizontal Line Lock, On (CONTROL)", Ui(Function() If(main.labSizeLockIndicator.Visible, main.labSizeLockIndicator.Text, "")))
        Drag(doc, MouseButtons.Left, New Point(40, 40), New Point(120, 90))
        Key(doc, False, Keys.ControlKey)
        Dim lines = Items(doc).Cast(Of ShapeLine)().Select(Function(l) String.Join(",", l.ObjectType, l.startx, l.starty, l.endx, l.endy)).ToList()
        ' Shift locks the line vertically, so the end x is forced to the start x (40,40 to 40,90).
        ' Control locks it horizontally, so the end y is forced to the start y (40,40 to 120,40).
        ' The eraser tool turns the type into EraserStraightLine.
        Assert.Equal({"StraightLine,40,40,120,90", "StraightLine,40,40,40,90", "EraserStraightLine,40,40,120,40"}, lines)
        Assert.False(Ui(Function() main.SquareSize OrElse main.SquareSize2 OrElse main.labSizeLockIndicator.Visible))
        ' Once both keys are released, the lock flags and the indicator are cleared. (40,70) lies
        ' on the vertical line from (40,40) to (40,90) and is black.
        AssertArgb(Color.Black, Pixel(doc, 40, 70))
    End Sub

    <Fact>
    Public Sub RectangleHasGradientBorderAndShiftSquare()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        Click(main.ShapeRectangle)
        Swatch(main.CSelRed, MouseButtons.Left)
        Swatch(main.CSelBlue, MouseButtons.Right)
        Ui(Sub()
               main.GradHoz.Checked = True
               main.SBorder.Checked = True
               main.LineWidthSelector.Value = 4
           End Sub)
        ' Dragging from (40,40) to (140,100) gives a rectangle at (40,40) of 100 by 60.
        Drag(doc, MouseButtons.Left, New Point(40, 40), New Point(140, 100))
        Dim r = Items(doc).Single()
        Assert.IsType(Of ShapeRectangle)(r)
        Assert.Equal(New Rectangle(40, 40, 100, 60), r.RectangleShape)
        Assert.True(r.GradHoriz AndAlso r.ShapeBorder AndAlso r.penwidth = 4)
        AssertArgb(Color.Black, r.BorderColor)
        Dim left = Pixel(doc, 45, 70), right = Pixel(doc, 135, 70)
        ' With a horizontal gradient, the left edge takes the first colour and the right edge
        ' takes the second: red near x 45 and blue near x 135. The 4-pixel border at x 40 is
        ' black.
        Assert.True(left.R > 200 AndAlso left.B < 60 AndAlso right.B > 200 AndAlso right.R < 60, left.ToString() & right.ToString())
        AssertArgb(Color.Black, Pixel(doc, 40, 70))
        Ui(Sub()
               main.GradVert.Checked = True
               main.SBorder.Checked = False
           End Sub)
        Key(doc, True, Keys.ShiftKey)
        ' Shift makes a square from the drag's width. A drag of 60 by 30 from (200,40) becomes 60
        ' by 60. A vertical gradient then runs red at the top to blue at the bottom.
        Drag(doc, MouseButtons.Left, New Point(200, 40), New Point(260, 70))
        Key(doc, False, Keys.ShiftKey)
        r = Items(doc).Last()
        Assert.Equal(New Rectangle(200, 40, 60, 60), r.RectangleShape)
        Assert.False(r.GradHoriz OrElse r.ShapeBorder)
        Dim top = Pixel(doc, 230, 43), bottom = Pixel(doc, 230, 97)
        Assert.True(top.R > 200 AndAlso bottom.B > 200, top.ToString() & bottom.ToString())
    End Sub

    <Fact>
    Public Sub EllipseHasGradientBorderAndShiftCircle()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        Click(main.ShapeCircle)
        ' CSelGreen sets LimeGreen for both buttons, as the fill pixel shows.
        Swatch(main.CSelGreen, MouseButtons.Left)
        Swatch(main.CSelGreen, MouseButtons.Right)
        Ui(Sub() main.SBorder.Checked = True)
        Drag(doc, MouseButtons.Left, New Point(40, 40), New Point(140, 100))
        Key(doc, True, Keys.ShiftKey)
        Drag(doc, MouseButtons.Left, New Point(200, 40), New Point(260, 70))
        Key(doc, False, Keys.ShiftKey)
        Dim shapes = Items(doc)
        Assert.All(shapes, Sub(s) Assert.IsType(Of ShapeCircle)(s))
        ' The first ellipse keeps the dragged box of 100 by 60. With Shift the second becomes a 60
        ' by 60 circle. Without the width selector touched, the border width is 3.
        Assert.Equal({New Rectangle(40, 40, 100, 60), New Rectangle(200, 40, 60, 60)}, shapes.Select(Function(s) s.RectangleShape))
        Assert.True(shapes(0).ShapeBorder AndAlso shapes(0).penwidth = 3 AndAlso Not shapes(0).GradHoriz)
        ' (90,70) is the centre of the first box and is filled. (43,43) is a box corner outside
        ' the curve and stays white. (40,70) is the leftmost point of the curve and is on the
        ' black border.
        AssertArgb(Color.LimeGreen, Pixel(doc, 90, 70))
        AssertArgb(Color.White, Pixel(doc, 43, 43))
        AssertArgb(Color.Black, Pixel(doc, 40, 70))
    End Sub

    <Fact>
    Public Sub SwatchesDialogsAndSwapSetTheColours()
        Dim main = StartWithNewDocument()
        Swatch(main.CSelRed, MouseButtons.Left)
        Swatch(main.CSelYellow, MouseButtons.Right)
        AssertArgb(Color.Red, Ui(Function() main.ColorMain1.BackColor))
        AssertArgb(Color.Yellow, Ui(Function() main.ColorMain2.BackColor))
        ' Swap exchanges the two colour boxes, so red and yellow change places.
        Click(main.btnSwap)
        AssertArgb(Color.Yellow, Ui(Function() main.ColorMain1.BackColor))
        AssertArgb(Color.Red, Ui(Function() main.ColorMain2.BackColor))
        ' Double-clicking a colour box opens a modal colour dialog, so it is raised through
        ' UiAsync and PickColour answers it from the test thread.
        UiAsync(Sub() UiHelper.Raise(main.ColorMain1, "OnDoubleClick", EventArgs.Empty))
        PickColour(Color.Teal)
        AssertArgb(Color.Teal, Ui(Function() main.ColorMain1.BackColor))
        UiAsync(Sub() UiHelper.Raise(main.ColorMain2, "OnDoubleClick", EventArgs.Empty))
        ' OK without choosing leaves ColorMain2 at red, the colour it took from the swap.
        PickColour(Nothing)
        AssertArgb(Color.Red, Ui(Function() main.ColorMain2.BackColor))
        ' The border colour button is clicked after the rectangle tool is chosen. The colour
        ' picked there is read back from BorderColorBuffer.
        Click(main.ShapeRectangle)
        ClickControl(main, "btnBorderColor")
        PickColour(Color.Purple)
        AssertArgb(Color.Purple, Ui(Function() main.BorderColorBuffer))
    End Sub

    <Fact>
    Public Sub UndoAndRedoKeepTwentyLevels()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ' Twenty-one strokes are drawn and then undone twenty-one times. Only the first stroke is
        ' left, so undo goes back at most twenty steps.
        For i = 1 To 21
            Drag(doc, MouseButtons.Left, New Point(10 * i, 40), New Point(10 * i + 5, 90))
        Next
        Dim first = Items(doc)(0)
        For i = 1 To 21
            Ui(Sub() main.UndoToolStripMenuItem.PerformClick())
        Next
        Assert.Same(first, Items(doc).Single())
        Ui(Sub() main.RedoToolStripMenuItem.PerformClick())
        Ui(Sub() main.RedoToolStripMenuItem.PerformClick())
        Assert.Equal(3, Items(doc).Count)
        ' A new stroke after two redos clears the redo history. The next redo changes nothing and
        ' the count stays at 4.
        Drag(doc, MouseButtons.Left, New Point(300, 40), New Point(320, 90))
        Ui(Sub() main.RedoToolStripMenuItem.PerformClick())
        Assert.Equal(4, Items(doc).Count)
        Assert.False(Ui(Function() doc.RedoHasItems()))
    End Sub

    <Fact>
    Public Sub ReleaseWithoutWidthOrHeightStoresNothing()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ' This horizontal pen drag has no height and the vertical straight line has no width.
        ' Neither is stored.
        Drag(doc, MouseButtons.Left, New Point(50, 50), New Point(150, 50))
        Ui(Sub() main.SLine.Checked = True)
        Drag(doc, MouseButtons.Left, New Point(50, 50), New Point(50, 150))
        Assert.Empty(Items(doc))
    End Sub

    <Fact>
    Public Sub RightButtonRectangleTakesLeftColourAndUpLeftDragIsNormalised()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        Swatch(main.CSelRed, MouseButtons.Left)
        Swatch(main.CSelBlue, MouseButtons.Right)
        Click(main.ShapeRectangle)
        ' This drag goes up and to the left, from (150,150) to (100,120). It is stored normalised
        ' as a rectangle at (100,120) of 50 by 30. Although the right button was used, both
        ' colours come from the left swatch.
        Drag(doc, MouseButtons.Right, New Point(150, 150), New Point(100, 120))
        Dim r = Items(doc).Single()
        Assert.Equal(New Rectangle(100, 120, 50, 30), r.RectangleShape)
        AssertArgb(Color.Red, r.Color)
        AssertArgb(Color.Red, r.Color2)
    End Sub

    <Fact>
    Public Sub ClosingADialogSwallowsExactlyOneGesture()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ' After the Open dialog is cancelled, the first full gesture on the document adds nothing.
        ' The two drags after it are both stored, which gives a count of 2.
        UiAsync(Sub() main.OpenToolStripMenuItem.PerformClick())
        Answer("Cancel")
        Finish()
        Raise(doc, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 40, 40, 0))
        Drag(doc, MouseButtons.Left, New Point(40, 40), New Point(90, 90))
        Assert.Empty(Items(doc))
        Drag(doc, MouseButtons.Left, New Point(40, 40), New Point(90, 90))
        Drag(doc, MouseButtons.Left, New Point(40, 40), New Point(90, 90))
        Assert.Equal(2, Items(doc).Count)
    End Sub
End Class
