' Hosts one drawing document as an MDI child window. Mouse handlers turn drags into dashed
' previews and, on release, into graphics items added to MainDoc.GraphicsItems, and OnPaint
' redraws that whole list. Tool choice, colours and widths are read from the main window at each
' event through UpdateColorsandValues, and the Shift and Ctrl keys set the lock flags held there.
' The bitmap cache picgraphics is rebuilt by OnPaint and copied back by each preview to erase the
' previous one. The clickno state, the anchor and size fields and TempPath are written by
' OnMouseDown and OnMouseMove and read by OnMouseUp, and each added item goes on a twenty-slot
' undo stack that feeds a twenty-slot redo stack.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

''' <summary>
''' One window per document. Every visible stroke, shape, text and image comes from
''' MainDoc.GraphicsItems, while the form's own fields carry the drag in progress.
''' </summary>
Public Class frmDoc

    ''' <summary>
    ''' Document model this window draws. Its GraphicsItems list is both the paint source and the
    ''' target of every add, undo and redo, and its ViewList is updated on save-and-close.
    ''' </summary>
    Private MainDoc As DocumentFunctions
    Private MainWin As frmMain
    ''' <summary>
    ''' When set, it titles the close prompt and pre-fills the save dialog. When it is Nothing,
    ''' menum is used for both instead.
    ''' </summary>
    Public DocFilePath As String
    ''' <summary>
    ''' Top-left corner of the shape being dragged. Mouse down sets it to the press point, and for
    ''' rectangles OnMouseMove moves it to the cursor when the drag goes left or up.
    ''' </summary>
    Public startpointx As Integer
    Public startpointy As Integer
    ''' <summary>
    ''' Press point of the current drag. It is left untouched while moving, so rectangle drags can
    ''' be re-normalised against it on every move.
    ''' </summary>
    Public startpointxstatic As Integer
    Public startpointystatic As Integer
    ''' <summary>
    ''' Signed width and height of the drag, measured from startpointx/startpointy; they are not an
    ''' end coordinate. Zero on either axis makes the preview and OnMouseUp do nothing.
    ''' </summary>
    Public endpointx As Integer
    Public endpointy As Integer
    ''' <summary>
    ''' Absolute cursor position used as the far end of straight lines. The Shift and Ctrl locks
    ''' overwrite one coordinate with the start point during the preview, and OnMouseUp saves the
    ''' value as it was left.
    ''' </summary>
    Public endpointx2 As Integer = 1
    Public endpointy2 As Integer = 1
    ''' <summary>
    ''' Set by every preview pass, which runs on mouse down and mouse move, and cleared in
    ''' frmDoc_Load. The close prompt appears only while it is True.
    ''' </summary>
    Public IsDirty As Boolean
    ''' <summary>
    ''' Stroke width, and the width passed to shapes as border size. GraphicSizeShape is zero when
    ''' the main window's border option is off. Both start from the main window when the form is
    ''' constructed and are refreshed by UpdateColorsandValues.
    ''' </summary>
    Public GraphicSize As Integer = frmMain.LineWidthSelector.Value
    Public GraphicSizeShape As Integer = frmMain.LineWidthSelector.Value
    ''' <summary>
    ''' Colours of the main window's two swatches. Pen strokes use the first for the left button and
    ''' the second for the right button.
    ''' </summary>
    Public GraphicLeftColor As Color = frmMain.ColorMain1.BackColor
    Public GraphicRightColor As Color = frmMain.ColorMain2.BackColor
    ''' <summary>
    ''' Document number copied from MainDoc.DocID in frmDoc_Load. It is used in the close prompt
    ''' title and in the default save file name.
    ''' </summary>
    Public menum As Integer
    ''' <summary>
    ''' End of the last freehand segment. Each OnMouseMove draws from here to the cursor and then
    ''' moves it.
    ''' </summary>
    Public PrevPointx As Integer = 0
    Public PrevPointy As Integer = 0
    ''' <summary>
    ''' Where the text preview was last drawn. It is reset to zero once the text item is placed or
    ''' the mouse is released without adding an item.
    ''' </summary>
    Public PrevPointx2 As Integer = 0
    Public PrevPointy2 As Integer = 0
    ''' <summary>
    ''' Image height kept in proportion to the bitmap. The scaled image preview computes it and
    ''' OnMouseUp reads it again, so the saved size matches the last preview.
    ''' </summary>
    Public scaleheight As Integer = 1
    ''' <summary>
    ''' Points of the freehand stroke in progress. A new path is started on each mouse down and
    ''' after each stroke is saved.
    ''' </summary>
    Public TempPath As GraphicsPath
    ''' <summary>
    ''' Colour shown inside the pen cursor. cursor_reset paints its swatch from this field, which
    ''' mouse down and mouse enter set.
    ''' </summary>
    Public tmpcol As Color = frmMain.ColorMain1.BackColor
    ''' <summary>
    ''' Copy of the last fully painted canvas. OnPaint replaces and fills it, and each preview draws
    ''' it over the window first, which wipes out the previous dashed outline.
    ''' </summary>
    Public picgraphics As New Bitmap(Me.ClientSize.Width, Me.ClientSize.Height)
    ''' <summary>
    ''' Canvas colour, applied to BackColor on load. OnPaint clears to BackColor, and the eraser
    ''' paints white.
    ''' </summary>
    Public mebackcolor As Color = Color.White

    ''' <summary>
    ''' The form is attached to the main window as an MDI child and titled with the document number
    ''' before InitializeComponent builds its controls.
    ''' </summary>
    Public Sub New(ByVal Doc As DocumentFunctions, ByVal Parent As frmMain)
        MainDoc = Doc
        Me.MdiParent = frmMain
        Me.Text = "3Board Document " & Doc.DocID.ToString
        InitializeComponent()
        ' UserPaint with AllPaintingInWmPaint and OptimizedDoubleBuffer routes all drawing through
        ' OnPaint into an off-screen buffer. Together with the OnPaintBackground override, this
        ' keeps full redraws from flickering.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    ''' <summary>
    ''' Maximises the window inside the MDI parent; frmDoc_Load calls it.
    ''' </summary>
    Public Sub maxim()
        Me.WindowState = FormWindowState.Maximized
    End Sub


    ''' <summary>
    ''' Copies the current tool settings from the main window into this form's fields. Handlers call
    ''' it first, so a change made in the main window takes effect on the next mouse event without
    ''' any notification. With the eraser on, both colours become white and the method returns
    ''' early, leaving GraphicSizeShape at its previous value.
    ''' </summary>
    Public Sub UpdateColorsandValues()
        Try
            If frmMain.PenEraserPress = True Then
                GraphicLeftColor = Color.White
                GraphicRightColor = Color.White
                GraphicSize = frmMain.LineWidthSelector.Value
                Exit Sub
            End If
            GraphicLeftColor = frmMain.ColorMain1.BackColor
            GraphicRightColor = frmMain.ColorMain2.BackColor
            GraphicSize = frmMain.LineWidthSelector.Value
            ' An unchecked border option gives shapes a border width of zero; a checked one makes
            ' them share the stroke width.
            If frmMain.SBorder.Checked = False Then
                GraphicSizeShape = 0
            Else
                GraphicSizeShape = frmMain.LineWidthSelector.Value
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the live preview for the active shape tool straight onto the window. It first copies
    ''' picgraphics over the client area, which erases the previous preview, then draws a dashed
    ''' black outline, the text, or the image frame. Only the first matching tool branch runs. It
    ''' also marks the document dirty and refreshes settings, and that is all it does when no shape
    ''' tool or line mode is active.
    ''' </summary>
    Private Sub DoTempBoundingPaint(ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            IsDirty = True
            UpdateColorsandValues()

            ' A drag with zero width or zero height, such as a plain click or a move exactly along
            ' one axis, shows no preview.
            If endpointx = 0 Then
                Exit Sub
            End If
            If endpointy = 0 Then
                Exit Sub
            End If

            If frmMain.ShapeRectanglePress = True Then

                Dim temppen As New Pen(Color.Black, 2)
                temppen.DashStyle = Drawing2D.DashStyle.Dash

                ' Here endpointx and endpointy are the width and height, already made positive by
                ' OnMouseMove for rectangles.
                Dim tmprect As New Rectangle(startpointx, startpointy, endpointx, endpointy)
                Dim tmpgraphics2 As Graphics = Me.CreateGraphics()
                tmpgraphics2.SmoothingMode = SmoothingMode.AntiAlias

                tmpgraphics2.DrawImageUnscaled(picgraphics, New Point(0, 0))

                ' With Shift held, the square uses the drag width for both sides from the press
                ' point. Dragging 50 right and 20 down previews a 50 by 50 square.
                If frmMain.SquareSize = True Then
                    tmpgraphics2.DrawRectangle(temppen, New Rectangle(startpointxstatic, startpointystatic, endpointx, endpointx))
                Else
                    tmpgraphics2.DrawRectangle(temppen, tmprect)
                End If

                ' A Graphics from CreateGraphics draws straight to the screen, and it is disposed
                ' right after each preview.
                temppen.Dispose()
                tmpgraphics2.Dispose()
                Exit Sub
            End If

            If frmMain.ShapeCirclePress = True Then

                Dim temppen As New Pen(Color.Black, 2)
                temppen.DashStyle = Drawing2D.DashStyle.Dash

                ' Circles are not normalised in OnMouseMove, so a drag left or up gives a negative
                ' width or height here.
                Dim tmprect As New Rectangle(startpointx, startpointy, endpointx, endpointy)
                Dim tmpgraphics2 As Graphics = Me.CreateGraphics()
                tmpgraphics2.SmoothingMode = SmoothingMode.AntiAlias

                tmpgraphics2.DrawImageUnscaled(picgraphics, New Point(0, 0))

                ' Shift gives a circle whose diameter is the drag width.
                If frmMain.SquareSize = True Then
                    tmpgraphics2.DrawEllipse(temppen, New Rectangle(startpointx, startpointy, endpointx, endpointx))
                Else
                    tmpgraphics2.DrawEllipse(temppen, tmprect)
                End If

                temppen.Dispose()
                tmpgraphics2.Dispose()
                Exit Sub
            End If

            If frmMain.ShapeTextPress = True Then
                ' The preset prompt string and empty text both show no preview; OnMouseUp reports
                ' them instead.
                If frmMain.txtText.Text = "Enter Your Text Here_" Then
                    Exit Sub
                ElseIf frmMain.txtText.Text = "" Then
                    Exit Sub
                Else


                    Dim tmpgraphics2 As Graphics = Me.CreateGraphics()
                    tmpgraphics2.SmoothingMode = SmoothingMode.AntiAlias
                    tmpgraphics2.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    tmpgraphics2.DrawImageUnscaled(picgraphics, New Point(0, 0))


                    ' The text follows the cursor rather than the drag box, drawn in black with
                    ' the main window's chosen font.
                    tmpgraphics2.DrawString(frmMain.txtText.Text, frmMain.FontBuffer, Brushes.Black, e.X, e.Y)

                    PrevPointx2 = e.X
                    PrevPointy2 = e.Y

                    tmpgraphics2.Dispose()
                    Exit Sub

                End If
            End If

            If frmMain.ShapeImagePress = True Then
                If frmMain.BitmapBuffer Is Nothing Then
                    Exit Sub
                Else
                    ' Keep-aspect mode derives the outline height from the drag width. For a 200
                    ' by 100 bitmap the ratio is 0.5, so a drag 80 wide gives a scaleheight of 40,
                    ' whatever the vertical drag.
                    If frmMain.Sscale.Checked = True Then
                        Dim scaley As Integer = endpointx
                        ' The slash is floating division, so the ratio keeps its fraction. The
                        ' product is rounded when it is stored in the Integer scaleheight.
                        Dim tempscale = frmMain.BitmapBuffer.Height / frmMain.BitmapBuffer.Width

                        scaleheight = scaley * tempscale
                        Dim temppen As New Pen(Color.Black, 2)
                        temppen.DashStyle = Drawing2D.DashStyle.Dash

                        Dim tmprect As New Rectangle(startpointx, startpointy, endpointx, scaleheight)
                        Dim tmpgraphics2 As Graphics = Me.CreateGraphics()
                        tmpgraphics2.SmoothingMode = SmoothingMode.AntiAlias

                        tmpgraphics2.DrawImageUnscaled(picgraphics, New Point(0, 0))

                        tmpgraphics2.DrawRectangle(temppen, tmprect)

                        temppen.Dispose()
                        tmpgraphics2.Dispose()
                        Exit Sub
                    Else
                        ' Free mode: the outline follows the drag in both directions.
                        Dim temppen As New Pen(Color.Black, 2)
                        temppen.DashStyle = Drawing2D.DashStyle.Dash

                        Dim tmprect As New Rectangle(startpointx, startpointy, endpointx, endpointy)
                        Dim tmpgraphics2 As Graphics = Me.CreateGraphics()
                        tmpgraphics2.SmoothingMode = SmoothingMode.AntiAlias

                        tmpgraphics2.DrawImageUnscaled(picgraphics, New Point(0, 0))

                        tmpgraphics2.DrawRectangle(temppen, tmprect)

                        temppen.Dispose()
                        tmpgraphics2.Dispose()
                        Exit Sub
                    End If
                End If
            End If


            ' Straight-line mode applies to both the pen and the eraser. Shift pins the end's x to
            ' the start for a vertical line, and Ctrl pins its y for a horizontal one. Because
            ' endpointx2 and endpointy2 are fields, the pinned end is the one OnMouseUp saves.
            If frmMain.SLine.Checked = True Then


                Dim tmppen As New Pen(Color.Black, 2)
                If frmMain.SquareSize = True Then
                    endpointx2 = startpointx
                End If
                If frmMain.SquareSize2 = True Then
                    endpointy2 = startpointy
                End If


                tmppen.DashStyle = Drawing2D.DashStyle.Dash

                Dim tmpgraphics2 As Graphics = Me.CreateGraphics()
                tmpgraphics2.SmoothingMode = SmoothingMode.AntiAlias

                tmpgraphics2.DrawImageUnscaled(picgraphics, New Point(0, 0))
                tmpgraphics2.DrawLine(tmppen, startpointx, startpointy, endpointx2, endpointy2)
                tmppen.Dispose()
                tmpgraphics2.Dispose()
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Starts a gesture. It records the press point as both the moving and the fixed anchor, sets
    ''' the drag size to zero, and points the line end at the press point.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        Try

            UpdateColorsandValues()

            startpointx = e.X
            startpointy = e.Y

            startpointxstatic = e.X
            startpointystatic = e.Y

            endpointx = e.X - startpointx
            endpointy = e.Y - startpointy

            endpointx2 = e.X
            endpointy2 = e.Y

            ' While clickno is "0", the press only advances it to "1" and returns before the
            ' stroke state is set up. OnMouseUp then advances it to "2" and returns, so that whole
            ' first gesture adds nothing.
            If clickno = "0" Then
                clickno = "1"
                Exit Sub
            End If

            PrevPointx = e.X
            PrevPointy = e.Y

            ' A preview on press draws no shape yet, since the size is zero, but it marks the
            ' document dirty.
            If (e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right) Then
                DoTempBoundingPaint(e)
            End If

            ' Starts a fresh path for the freehand stroke and picks the swatch colour of the
            ' pressed button, so cursor_reset redraws the pen cursor in that colour.
            TempPath = New GraphicsPath
            tmpcol = GraphicLeftColor
            If e.Button = Windows.Forms.MouseButtons.Right Then
                tmpcol = GraphicRightColor
            End If


            cursor_reset()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the drag on every move, whether or not a button is down. Drawing happens only while
    ''' the left or right button is held.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)

        Try

            UpdateColorsandValues()


            ' The size is recomputed from the current start point, which an earlier move in a
            ' rectangle drag may already have shifted. The rectangle branch below recomputes
            ' whichever axis it flips.
            endpointx = e.X - startpointx
            endpointy = e.Y - startpointy

            endpointx2 = e.X
            endpointy2 = e.Y

            ' Rectangles keep a positive size by moving the start point to the cursor on any axis
            ' where the drag went left or up. From a press at (100,80), a first move to (60,50)
            ' gives start (60,50) with size 40 by 30, and a first move to (60,120) gives start
            ' (60,80) with size 40 by 40. Shift skips this and keeps the press point as origin.
            If frmMain.ShapeRectanglePress = True Then
                If frmMain.SquareSize = False Then
                    If e.X < startpointxstatic And e.Y < startpointystatic Then
                        endpointx = startpointxstatic - e.X
                        endpointy = startpointystatic - e.Y
                        startpointx = e.X
                        startpointy = e.Y
                    ElseIf e.X < startpointxstatic Then
                        endpointx = startpointxstatic - e.X
                        startpointx = e.X
                        startpointy = startpointystatic
                    ElseIf e.Y < startpointystatic Then
                        endpointy = startpointystatic - e.Y
                        startpointy = e.Y
                        startpointx = startpointxstatic
                    Else
                        startpointx = startpointxstatic
                        startpointy = startpointystatic
                    End If
                Else
                    startpointx = startpointxstatic
                    startpointy = startpointystatic
                End If
            End If

            'Add points and create a temporary curve while mouse is pressed
            If clickno = "0" Then
                ' This is the same first-gesture gate as in OnMouseDown: a move while clickno is
                ' "0" only advances it.
                clickno = "1"
                Exit Sub
            End If
            If (e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right) Then

                ' Freehand mode is the pen or eraser with straight-line mode off. And binds
                ' tighter than Or, so this reads as (pen and not line) or (eraser and not line).
                If (frmMain.PenMainPress = True And frmMain.SLine.Checked = False Or frmMain.PenEraserPress = True And frmMain.SLine.Checked = False) Then

                    DoTempBoundingPaint(e)

                    ' This local tmpcol shadows the field, so the cursor swatch colour is not
                    ' changed here.
                    Dim tmpcol = GraphicLeftColor
                    If e.Button = Windows.Forms.MouseButtons.Right Then
                        tmpcol = GraphicRightColor
                    End If

                    ' Each segment is added to TempPath for saving and is also drawn directly on
                    ' the window rather than into picgraphics. It stays on screen until the next
                    ' OnPaint, which draws the saved item instead.
                    TempPath.AddLine(New Point(PrevPointx, PrevPointy), New Point(e.X, e.Y))
                    Dim tmppen As New Pen(tmpcol, GraphicSize)

                    ' Round caps let consecutive segments join without gaps at their shared
                    ' points.
                    tmppen.EndCap = LineCap.Round
                    tmppen.StartCap = LineCap.Round


                    Dim tmpgraphics2 As Graphics = Me.CreateGraphics()

                    tmpgraphics2.SmoothingMode = SmoothingMode.AntiAlias

                    tmpgraphics2.DrawLine(tmppen, PrevPointx, PrevPointy, e.X, e.Y)
                    tmppen.Dispose()
                    tmpgraphics2.Dispose()
                    PrevPointx = e.X
                    PrevPointy = e.Y
                End If
                ' A second preview pass, for shape tools and straight-line mode; during a freehand
                ' stroke it only marks the document dirty again.
                DoTempBoundingPaint(e)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the finished drag into a graphics item. The first matching tool branch builds it, adds
    ''' it to MainDoc.GraphicsItems, pushes it on the undo stack, invalidates and returns. The
    ''' clickno gate comes first, so the first gesture's release only advances it to "2".
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)

        Try


            If clickno = "1" Then
                clickno = "2"
                Exit Sub
            End If


            UpdateColorsandValues()

            ' A release with zero drag width or height adds nothing. This covers a click without
            ' movement and any drag exactly along one axis, straight lines included.
            If endpointx = 0 Then
                Exit Sub
            End If
            If endpointy = 0 Then
                Exit Sub
            End If


            ' Only an ArgumentException from building the stroke is caught here. It is reported,
            ' and control falls through to the shape checks below.
            Try

                If (frmMain.PenMainPress = True And frmMain.SLine.Checked = False Or frmMain.PenEraserPress = True And frmMain.SLine.Checked = False) Then


                    ' A right-button stroke uses the second colour, while tmpcol2 always carries
                    ' the second colour.
                    Dim tmpcol = GraphicLeftColor
                    If e.Button = Windows.Forms.MouseButtons.Right Then
                        tmpcol = GraphicRightColor
                    End If
                    Dim tmpcol2 As Color = GraphicRightColor

                    ' The stroke starts at the path's first point, ends at the release point and
                    ' keeps every recorded point. Only the item type differs for the eraser.
                    Dim pline As New PathLine
                    If frmMain.PenEraserPress = True Then
                        pline.SetValues(TempPath.PathPoints(0).X, TempPath.PathPoints(0).Y, _
                        e.X, e.Y, GraphicSize, False, False, tmpcol, tmpcol2, "", _
                        Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.EraserBrushLine, _
                        TempPath.PathPoints)
                    Else
                        pline.SetValues(TempPath.PathPoints(0).X, TempPath.PathPoints(0).Y, _
                        e.X, e.Y, GraphicSize, False, False, tmpcol, tmpcol2, "", _
                        Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.BrushLine, _
                        TempPath.PathPoints)
                    End If

                    If Not pline Is Nothing Then
                        MainDoc.GraphicsItems.Add(pline)
                        AddItemToUndo(pline)
                        ' A new path is begun so the next stroke does not carry this stroke's
                        ' points.
                        TempPath = New GraphicsPath
                        Me.Invalidate()
                        Exit Sub
                    End If

                End If
            Catch ex As ArgumentException
                MsgBox("An Error Was Encountered Whilst Drawing A Line, Reason: " & ex.Message, _
                MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "3Board Graphics")
            End Try


            ' For shapes, the right button does not swap in the second colour. Instead it puts the
            ' first colour in both colour slots.
            If frmMain.ShapeRectanglePress = True Then
                Dim tmpcol = GraphicLeftColor
                Dim tmpcol2 As Color = GraphicRightColor

                If e.Button = Windows.Forms.MouseButtons.Right Then
                    tmpcol2 = GraphicLeftColor
                End If
                Dim shape As New ShapeRectangle

                ' Shift saves a square with sides equal to the drag width from the press point,
                ' matching the preview.
                If frmMain.SquareSize = True Then
                    shape.SetValues(startpointxstatic, startpointystatic, endpointx, endpointx, GraphicSizeShape, frmMain.SBorder.Checked, frmMain.GradHoz.Checked, tmpcol, tmpcol2, "", Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.GShapeRectangle, Nothing)
                Else
                    shape.SetValues(startpointx, startpointy, endpointx, endpointy, GraphicSizeShape, frmMain.SBorder.Checked, frmMain.GradHoz.Checked, tmpcol, tmpcol2, "", Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.GShapeRectangle, Nothing)
                End If
                ' The border colour comes from the main window's buffer, separately from the two
                ' fill colours.
                shape.BorderColor = frmMain.BorderColorBuffer

                If Not shape Is Nothing Then
                    MainDoc.GraphicsItems.Add(shape)
                    AddItemToUndo(shape)
                    Me.Invalidate()
                    Exit Sub
                End If
            End If

            If frmMain.ShapeCirclePress = True Then
                Dim tmpcol = GraphicLeftColor
                Dim tmpcol2 As Color = GraphicRightColor

                If e.Button = Windows.Forms.MouseButtons.Right Then
                    tmpcol2 = GraphicLeftColor
                End If
                Dim shape As New ShapeCircle
                If frmMain.SquareSize = True Then
                    ' Shift saves a circle whose diameter is the drag width, matching the preview.
                    shape.SetValues(startpointx, startpointy, endpointx, endpointx, GraphicSizeShape, frmMain.SBorder.Checked, frmMain.GradHoz.Checked, tmpcol, tmpcol2, "", Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.GShapeEllipse, Nothing)
                Else
                    shape.SetValues(startpointx, startpointy, endpointx, endpointy, GraphicSizeShape, frmMain.SBorder.Checked, frmMain.GradHoz.Checked, tmpcol, tmpcol2, "", Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.GShapeEllipse, Nothing)
                End If
                shape.BorderColor = frmMain.BorderColorBuffer
                If Not shape Is Nothing Then
                    MainDoc.GraphicsItems.Add(shape)
                    AddItemToUndo(shape)
                    Me.Invalidate()
                    Exit Sub
                End If
            End If


            ' For the text tool, SuspendRenderNotificationBox stops RenderWaitShow from drawing
            ' over the window while the dialog is up and during the Refresh that follows it.
            If frmMain.ShapeTextPress = True Then

                SuspendRenderNotificationBox = True

                ' With the preset prompt string or no text, the text box flashes through the
                ' TextFlash timer while the modal frmNoText dialog is open. It then gets its saved
                ' colours back, the canvas is repainted, and no item is added.
                If frmMain.txtText.Text = "Enter Your Text Here_" Then
                    frmMain.origcol = frmMain.txtText.BackColor
                    frmMain.origcolfore = frmMain.txtText.ForeColor
                    frmMain.TextFlash.Enabled = True
                    frmNoText.ShowDialog()
                    frmMain.TextFlash.Enabled = False
                    frmMain.txtText.BackColor = frmMain.origcol
                    frmMain.txtText.ForeColor = frmMain.origcolfore
                    frmMain.txtText.Refresh()
                    SuspendRenderNotificationBox = False
                    Me.Refresh()
                    Exit Sub
                ElseIf frmMain.txtText.Text = "" Then
                    frmMain.origcol = frmMain.txtText.BackColor
                    frmMain.origcolfore = frmMain.txtText.ForeColor
                    frmMain.TextFlash.Enabled = True
                    frmNoText.ShowDialog()
                    frmMain.TextFlash.Enabled = False
                    frmMain.txtText.BackColor = frmMain.origcol
                    frmMain.txtText.ForeColor = frmMain.origcolfore
                    frmMain.txtText.Refresh()
                    SuspendRenderNotificationBox = False
                    Me.Refresh()
                    Exit Sub
                Else
                    SuspendRenderNotificationBox = False
                End If


                Dim tmpcol = GraphicLeftColor
                Dim tmpcol2 As Color = GraphicRightColor

                If e.Button = Windows.Forms.MouseButtons.Right Then
                    tmpcol2 = GraphicLeftColor
                End If
                Dim shape As New ShapeText

                ' The text is anchored at the release point with zero width and height. The slots
                ' other shapes use for border width and border flag carry numOffset and the
                ' Sshadow option, and the string slot carries the text.
                shape.SetValues(e.X, e.Y, 0, 0, frmMain.numOffset.Value, frmMain.Sshadow.Checked, frmMain.GradHoz.Checked, tmpcol, tmpcol2, frmMain.txtText.Text, frmMain.FontBuffer, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.GShapeText, Nothing)
                shape.BorderColor = frmMain.BorderColorBuffer
                PrevPointx2 = 0
                PrevPointy2 = 0
                If Not shape Is Nothing Then
                    MainDoc.GraphicsItems.Add(shape)
                    AddItemToUndo(shape)
                    Me.Invalidate()
                    Exit Sub
                End If
            End If


            ' For the image tool, nothing happens until a bitmap is loaded into the main window's
            ' buffer.
            If frmMain.ShapeImagePress = True Then
                If frmMain.BitmapBuffer Is Nothing Then
                    Exit Sub
                Else

                    ' With nobackdraw set, a drag left or up (negative size) or a scaled height
                    ' that is not positive is ignored. These checks apply in both scale modes.
                    If frmMain.nobackdraw = True Then
                        If endpointx <= 0 Then
                            Exit Sub
                        End If
                        If endpointy <= 0 Then
                            Exit Sub
                        End If
                        If scaleheight <= 0 Then
                            Exit Sub
                        End If
                    End If

                    ' Keep-aspect mode saves the height computed by the last preview, not the
                    ' vertical drag.
                    If frmMain.Sscale.Checked = True Then
                        Dim tmpcol = GraphicLeftColor
                        Dim tmpcol2 As Color = GraphicRightColor

                        If e.Button = Windows.Forms.MouseButtons.Right Then
                            tmpcol2 = GraphicLeftColor
                        End If

                        Dim shape As New ShapeImage

                        ' The image is referenced through frmMain.ImageLocationBuffer, passed in
                        ' the string slot.
                        shape.SetValues(startpointx, startpointy, endpointx, scaleheight, GraphicSizeShape, frmMain.SBorder.Checked, frmMain.GradHoz.Checked, tmpcol, tmpcol2, frmMain.ImageLocationBuffer, Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.GShapeImage, Nothing)
                        shape.BorderColor = frmMain.BorderColorBuffer

                        If Not shape Is Nothing Then
                            MainDoc.GraphicsItems.Add(shape)
                            AddItemToUndo(shape)
                            Me.Invalidate()
                            Exit Sub
                        End If
                    Else

                        Dim tmpcol = GraphicLeftColor
                        Dim tmpcol2 As Color = GraphicRightColor

                        If e.Button = Windows.Forms.MouseButtons.Right Then
                            tmpcol2 = GraphicLeftColor
                        End If

                        Dim shape As New ShapeImage

                        shape.SetValues(startpointx, startpointy, endpointx, endpointy, GraphicSizeShape, frmMain.SBorder.Checked, frmMain.GradHoz.Checked, tmpcol, tmpcol2, frmMain.ImageLocationBuffer, Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.GShapeImage, Nothing)
                        shape.BorderColor = frmMain.BorderColorBuffer

                        If Not shape Is Nothing Then
                            MainDoc.GraphicsItems.Add(shape)
                            AddItemToUndo(shape)
                            Me.Invalidate()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' Saves a straight line from the press point to endpointx2/endpointy2, keeping the
            ' Shift or Ctrl pin from the last preview. Both colour slots get the stroke colour.
            If frmMain.SLine.Checked = True Then
                Dim shape As New ShapeLine
                Dim tmpcol = GraphicLeftColor

                If e.Button = Windows.Forms.MouseButtons.Right Then
                    tmpcol = GraphicRightColor
                End If

                If frmMain.PenEraserPress = True Then
                    shape.SetValues(startpointx, startpointy, endpointx2, endpointy2, GraphicSize, False, False, tmpcol, tmpcol, "", Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.EraserStraightLine, Nothing)
                Else
                    shape.SetValues(startpointx, startpointy, endpointx2, endpointy2, GraphicSize, False, False, tmpcol, tmpcol, "", Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.StraightLine, Nothing)
                End If


                If Not shape Is Nothing Then
                    MainDoc.GraphicsItems.Add(shape)
                    AddItemToUndo(shape)
                    Me.Invalidate()
                    Exit Sub
                End If
            End If
            ' This is reached only when no branch added an item. It resets the stroke and text
            ' preview positions and repaints to clear any leftover preview.
            PrevPointx = 0
            PrevPointy = 0
            PrevPointx2 = 0
            PrevPointy2 = 0
            Me.Invalidate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the whole canvas. It shows the render notice, replaces picgraphics with a new
    ''' bitmap of the client size and clears it to BackColor. It then draws every item that overlaps
    ''' the client area, in list order so later items cover earlier ones, and copies the result to
    ''' the screen. The main window's progress bar counts the items drawn.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Try
            ' The status strip's Shift lock indicator is cleared on every paint, while SquareSize
            ' itself is left as it is.
            If frmMain.labSizeLockIndicator.Visible = True Then
                frmMain.LockIndicatorChanger(False, frmMain.LockIndicatorKey.key_shift)
                frmMain.StatusStrip.Refresh()
            End If
            RenderWaitShow()
            ' Draw the graphics in the canvas
            Dim oldpicgraphics As Bitmap = picgraphics
            ' The old cache is disposed only after the new one exists, so picgraphics never points
            ' at a disposed bitmap. After a resize, the cache takes the new client size.
            picgraphics = New Bitmap(Me.ClientSize.Width, Me.ClientSize.Height)
            oldpicgraphics.Dispose()

            Dim grafx As Graphics = Graphics.FromImage(picgraphics)


            grafx.Clear(Me.BackColor)


            frmMain.PrgBar1.Visible = True
            ' The bar's maximum is the item count. Since Value is not reset first, the clamp below
            ' keeps it at one below the maximum instead of letting it pass.
            frmMain.PrgBar1.Maximum = MainDoc.GraphicsItems.Count

            For Each graphic As GraphicsItem In MainDoc.GraphicsItems
                ' Every item in the window is drawn, not only those in the clip, because the
                ' drag previews copy this bitmap over the whole window.
                If Me.ClientRectangle.IntersectsWith(graphic.RectangleShape) Then
                    graphic.Draw(grafx)
                    If frmMain.PrgBar1.Value >= frmMain.PrgBar1.Maximum Then
                        frmMain.PrgBar1.Value = frmMain.PrgBar1.Maximum - 1
                    Else
                        frmMain.PrgBar1.Value = frmMain.PrgBar1.Value + 1
                    End If
                End If
            Next
            grafx.Dispose()
            ' The cache is drawn unscaled at the origin, so it maps one-to-one onto client pixels,
            ' which the previews rely on.
            e.Graphics.DrawImageUnscaled(picgraphics, New Point(0, 0))

            frmMain.PrgBar1.Visible = False
            ' The bar is hidden and its maximum restored to 100.
            frmMain.PrgBar1.Maximum = 100
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Fills only the invalid area with BackColor; OnPaint then covers the whole client area with
    ''' the cache.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
        Dim brush As New Drawing.SolidBrush(Me.BackColor)
        pevent.Graphics.FillRectangle(brush, pevent.ClipRectangle)
    End Sub

    ''' <summary>
    ''' Invalidating makes OnPaint rebuild picgraphics at the new client size.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        Me.Invalidate() ' cause full repaint after full resize
    End Sub

    ''' <summary>
    ''' Asks about unsaved changes when the window closes. Yes opens a save dialog, No discards the
    ''' items, and Cancel keeps the window open. A clean document closes without asking.
    ''' </summary>
    Private Sub ClosingHandler(ByVal Sender As Object, _
       ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            SuspendRenderNotificationBox = True
            If IsDirty Then
                Dim result As DialogResult
                ' DocFilePath <> Nothing compares as a string, so an empty path also counts as
                ' unsaved.
                If DocFilePath <> Nothing Then
                    result = MsgBox("Do you want to Save changes?", MsgBoxStyle.YesNoCancel, "3Board Document - " & ParseShortFileName(DocFilePath, 55, False))
                Else
                    result = MsgBox("Do you want to Save changes?", MsgBoxStyle.YesNoCancel, "3Board Document " & Me.menum)
                End If


                ' MsgBox returns a MsgBoxResult. Comparing it with DialogResult works because both
                ' enums give Yes, No and Cancel the same values.
                If result = DialogResult.Yes Then ' Save or No = close without saving
                    Dim SaveResult As DialogResult
                    Dim SFD As New SaveFileDialog
                    SFD.Filter = "3Board Document File (*.bpd)|*.bpd|All Files (*.*)|*.*"
                    SFD.DefaultExt = ".bpd"
                    If DocFilePath <> Nothing Then
                        SFD.FileName = DocFilePath
                    Else
                        ' The default name is built from the document number, for example
                        ' 3BoardDocument2.bpd for document 2.
                        SFD.FileName = "3BoardDocument" & menum & ".bpd"
                    End If
                    SaveResult = SFD.ShowDialog
                    ' After a save, the view leaves ViewList and the document's items are
                    ' cleared. Cancelling the save dialog cancels the close.
                    If SaveResult = DialogResult.OK Then
                        MainDoc.SaveDocument(SFD.FileName)
                        MainDoc.ViewList.Remove(Me)
                        MainDoc.GraphicsItems.Clear()
                    ElseIf SaveResult = DialogResult.Cancel Then
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    ' Cancel in the prompt stops the close and repaints the canvas under the
                    ' closed prompt.
                    e.Cancel = True
                    Me.Refresh()
                ElseIf result = DialogResult.No Then
                    MainDoc.GraphicsItems.Clear()
                End If
            End If
            SuspendRenderNotificationBox = False
        Catch ex As Exception
            ' A failed save keeps the document open, so its drawing is not lost.
            SuspendRenderNotificationBox = False
            e.Cancel = True
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Gives callers the document model behind this window.
    ''' </summary>
    Public Function GetDocument() As DocumentFunctions
        Return MainDoc
    End Function

    ''' <summary>
    ''' Shift sets SquareSize, used for squares, circles and vertical lines, and Ctrl sets
    ''' SquareSize2, used for horizontal lines. Each key also shows its indicator, and the
    ''' KeyPreview set on load lets the form see these keys first.
    ''' </summary>
    Private Sub frmDoc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
Handles Me.KeyDown
        If e.KeyCode = Keys.ShiftKey Then
            frmMain.SquareSize = True
            frmMain.LockIndicatorChanger(True, frmMain.LockIndicatorKey.key_shift)
        End If
        If e.KeyCode = Keys.ControlKey Then
            frmMain.SquareSize2 = True
            frmMain.LockIndicatorChanger(True, frmMain.LockIndicatorKey.key_ctrl)
        End If

    End Sub

    ''' <summary>
    ''' Releasing any key clears both locks, but only the Shift indicator is reset here.
    ''' </summary>
    Private Sub frmDoc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
Handles Me.KeyUp
        frmMain.SquareSize = False
        frmMain.SquareSize2 = False
        frmMain.LockIndicatorChanger(False, frmMain.LockIndicatorKey.key_shift)

    End Sub

    ''' <summary>
    ''' Runs when the window loads. IsDirty is cleared here, after construction, so a fresh document
    ''' closes without a prompt, and menum is copied for titles and file names.
    ''' </summary>
    Private Sub frmDoc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MyBase.Load
        Me.Icon = My.Resources.ThreeBoardFile
        Me.Cursor = Cursors.Cross
        Me.BackColor = mebackcolor
        Me.KeyPreview = True
        maxim()
        IsDirty = False
        menum = MainDoc.DocID
        cursor_reset()
    End Sub

    ''' <summary>
    ''' A double-click with the image tool places the loaded bitmap at its own width and height,
    ''' with its top-left corner at the last press point.
    ''' </summary>
    Private Sub frmDoc_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseDoubleClick
        Try
            If frmMain.ShapeImagePress = True Then
                UpdateColorsandValues()
                If frmMain.BitmapBuffer Is Nothing Then
                    Exit Sub
                End If
                ' With nobackdraw set, a bitmap without a positive width and height is ignored.
                If frmMain.nobackdraw = True Then
                    If frmMain.BitmapBuffer.Width <= 0 Then
                        Exit Sub
                    End If
                    If frmMain.BitmapBuffer.Height <= 0 Then
                        Exit Sub
                    End If
                End If
                ' Colours are not swapped for the right button here.
                Dim tmpcol = GraphicLeftColor
                Dim tmpcol2 As Color = GraphicRightColor
                Dim shape As New ShapeImage
                shape.SetValues(startpointx, startpointy, frmMain.BitmapBuffer.Width, frmMain.BitmapBuffer.Height, GraphicSizeShape, frmMain.SBorder.Checked, frmMain.GradHoz.Checked, tmpcol, tmpcol2, frmMain.ImageLocationBuffer, Nothing, LineCap.Round, LineCap.Round, GraphicsItem.GraphicTypes.GShapeImage, Nothing)
                shape.BorderColor = frmMain.BorderColorBuffer
                If Not shape Is Nothing Then
                    MainDoc.GraphicsItems.Add(shape)
                    AddItemToUndo(shape)
                    Me.Invalidate()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Picks the window cursor for the active tool. speccur wins over everything else. The shape,
    ''' line and eraser-line tools use resource cursors, and the pen and eraser draw a round swatch
    ''' as wide as the line width: filled with tmpcol for the pen, and white with a black ring for
    ''' the eraser. Every branch but speccur needs My.Settings.StandardCursorSet; otherwise the
    ''' cross is used.
    ''' </summary>
    Public Sub cursor_reset()
        ' A tool cursor made on an earlier call is released once another cursor replaces it.
        Dim OldCursor As Cursor = Me.Cursor
        Try
            UpdateColorsandValues()
            ' The Exit Sub still runs the Finally, so the replaced cursor is released on this path
            ' too.
            If speccur = True Then
                Dim This_Cursor As New Bitmap(My.Resources.ThreeBoard2006Logo32)
                ' GetHicon makes an icon handle from the bitmap, so the bitmap can be disposed
                ' once the cursor is built from it.
                Dim hIcon As IntPtr = This_Cursor.GetHicon()
                Me.Cursor = New Cursor(hIcon)
                This_Cursor.Dispose()
                Exit Sub
            ElseIf frmMain.ShapeCirclePress = True And My.Settings.StandardCursorSet = True Then
                Dim This_Cursor As New Bitmap(My.Resources.elipsecur)
                Dim hIcon As IntPtr = This_Cursor.GetHicon()
                Me.Cursor = New Cursor(hIcon)
                This_Cursor.Dispose()
            ElseIf frmMain.ShapeRectanglePress = True And My.Settings.StandardCursorSet = True Then
                Dim This_Cursor As New Bitmap(My.Resources.sqrcur)
                Dim hIcon As IntPtr = This_Cursor.GetHicon()
                Me.Cursor = New Cursor(hIcon)
                This_Cursor.Dispose()
            ElseIf frmMain.ShapeImagePress = True And My.Settings.StandardCursorSet = True Then
                Dim This_Cursor As New Bitmap(My.Resources.imgcur)
                Dim hIcon As IntPtr = This_Cursor.GetHicon()
                Me.Cursor = New Cursor(hIcon)
                This_Cursor.Dispose()
            ElseIf frmMain.ShapeTextPress = True And My.Settings.StandardCursorSet = True Then
                Dim This_Cursor As New Bitmap(My.Resources.textcur)
                Dim hIcon As IntPtr = This_Cursor.GetHicon()
                Me.Cursor = New Cursor(hIcon)
                This_Cursor.Dispose()
            ElseIf frmMain.PenMainPress = True And frmMain.SLine.Checked = True And My.Settings.StandardCursorSet = True Then
                Dim This_Cursor As New Bitmap(My.Resources.linecur)
                Dim hIcon As IntPtr = This_Cursor.GetHicon()
                Me.Cursor = New Cursor(hIcon)
                This_Cursor.Dispose()
            ElseIf frmMain.PenEraserPress = True And frmMain.SLine.Checked = True And My.Settings.StandardCursorSet = True Then
                Dim This_Cursor As New Bitmap(My.Resources.erasercur)
                Dim hIcon As IntPtr = This_Cursor.GetHicon()
                Me.Cursor = New Cursor(hIcon)
                This_Cursor.Dispose()
            ElseIf frmMain.PenMainPress = True And My.Settings.StandardCursorSet = True Then
                ' The bitmap is the size of the diameter and starts fully transparent, and the
                ' ellipse uses the size minus one so its edge stays inside. A width of 10 gives a
                ' 10 by 10 icon with a 9 by 9 circle.
                Dim tempbmp As New Bitmap(CInt(frmMain.LineWidthSelector.Value), CInt(frmMain.LineWidthSelector.Value))
                Dim tempg As Graphics = Graphics.FromImage(tempbmp)
                tempg.SmoothingMode = SmoothingMode.AntiAlias
                tempg.FillRectangle(System.Drawing.Brushes.Transparent, 0, 0, CInt(frmMain.LineWidthSelector.Value), CInt(frmMain.LineWidthSelector.Value))
                tempg.FillEllipse(New SolidBrush(tmpcol), 0, 0, CInt(frmMain.LineWidthSelector.Value) - 1, CInt(frmMain.LineWidthSelector.Value) - 1)
                Dim penhandle As IntPtr = tempbmp.GetHicon()
                tempg.Dispose()
                Me.Cursor = New Cursor(penhandle)
                tempbmp.Dispose()
            ElseIf frmMain.PenEraserPress = True And My.Settings.StandardCursorSet = True Then
                Dim tempbmp As New Bitmap(CInt(frmMain.LineWidthSelector.Value), CInt(frmMain.LineWidthSelector.Value))
                Dim tempg As Graphics = Graphics.FromImage(tempbmp)
                tempg.SmoothingMode = SmoothingMode.AntiAlias
                tempg.FillRectangle(System.Drawing.Brushes.Transparent, 0, 0, CInt(frmMain.LineWidthSelector.Value), CInt(frmMain.LineWidthSelector.Value))
                tempg.FillEllipse(New SolidBrush(Color.White), 0, 0, CInt(frmMain.LineWidthSelector.Value) - 1, CInt(frmMain.LineWidthSelector.Value) - 1)
                tempg.DrawEllipse(New Pen(Color.Black), 0, 0, CInt(frmMain.LineWidthSelector.Value) - 1, CInt(frmMain.LineWidthSelector.Value) - 1)
                Dim penhandle As IntPtr = tempbmp.GetHicon()
                tempg.Dispose()
                Me.Cursor = New Cursor(penhandle)
                tempbmp.Dispose()
            Else
                Me.Cursor = Cursors.Cross
            End If

        Catch ex As Exception
            ' Any failure while building a cursor leaves the plain cross.
            Me.Cursor = Cursors.Cross
        Finally
            ' The stock cross cursor is never disposed, and the old cursor is kept when the new
            ' choice is the same object.
            If OldCursor IsNot Cursors.Cross AndAlso OldCursor IsNot Me.Cursor Then OldCursor.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Entering the window refreshes settings and shows the pen swatch in the first colour, picking
    ''' up colour or width changes made in the main window.
    ''' </summary>
    Private Sub frmDoc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles Me.MouseEnter
        UpdateColorsandValues()
        tmpcol = GraphicLeftColor
        cursor_reset()
    End Sub

    ''' <summary>
    ''' Draws the RenderWait image on the window before a repaint, unless it is turned off in
    ''' settings or suspended during the text and close dialogs. It is centred horizontally on the
    ''' form's outer width, with its bottom edge at half the outer height. A form of 800 by 600 and
    ''' an image of 100 by 50 give x 350 and y 250.
    ''' </summary>
    Public Sub RenderWaitShow()
        If My.Settings.RenderBoxShow = True And SuspendRenderNotificationBox = False Then
            Dim tmprbox As Graphics = Me.CreateGraphics
            Dim tmprbitmap As Bitmap = My.Resources.RenderWait
            tmprbox.DrawImage(tmprbitmap, New Rectangle(Me.Width / 2 - tmprbitmap.Width / 2, Me.Height / 2 - tmprbitmap.Height _
                , tmprbitmap.Width, tmprbitmap.Height))
            tmprbitmap.Dispose()
            tmprbox.Dispose()
        End If
    End Sub

    '  |20-19-18-17-16-15-14-13-12-11-10|
    '  |9 8 7 6 5 4 3 2 1||R1R2R3R4R5R6R7R8R9R10|
    '  |R11R12R13R14R15R16R17R18R19R20|

#Region "Undo Slots"

    'Undo Buffer Slots 20 - 1
    Public UndoSlot20 As GraphicsItem
    ''' <summary>
    ''' The undo stack is held as twenty fields. Slot 1 is the newest item and slot 20 the oldest; a
    ''' push shifts everything up one slot, and the item in slot 20 is dropped.
    ''' </summary>
    Public UndoSlot19 As GraphicsItem
    Public UndoSlot18 As GraphicsItem
    Public UndoSlot17 As GraphicsItem
    Public UndoSlot16 As GraphicsItem
    Public UndoSlot15 As GraphicsItem
    Public UndoSlot14 As GraphicsItem
    Public UndoSlot13 As GraphicsItem
    Public UndoSlot12 As GraphicsItem
    Public UndoSlot11 As GraphicsItem
    Public UndoSlot10 As GraphicsItem
    Public UndoSlot9 As GraphicsItem
    Public UndoSlot8 As GraphicsItem
    Public UndoSlot7 As GraphicsItem
    Public UndoSlot6 As GraphicsItem
    Public UndoSlot5 As GraphicsItem
    Public UndoSlot4 As GraphicsItem
    Public UndoSlot3 As GraphicsItem
    Public UndoSlot2 As GraphicsItem
    Public UndoSlot1 As GraphicsItem
#End Region

#Region "Redo Slot Cache"

    'Redo Buffer Slots 1 - 20
    Public RedoSlot1 As GraphicsItem
    ''' <summary>
    ''' The redo stack has the same layout, with slot 1 holding the most recently undone item.
    ''' </summary>
    Public RedoSlot2 As GraphicsItem
    Public RedoSlot3 As GraphicsItem
    Public RedoSlot4 As GraphicsItem
    Public RedoSlot5 As GraphicsItem
    Public RedoSlot6 As GraphicsItem
    Public RedoSlot7 As GraphicsItem
    Public RedoSlot8 As GraphicsItem
    Public RedoSlot9 As GraphicsItem
    Public RedoSlot10 As GraphicsItem
    Public RedoSlot11 As GraphicsItem
    Public RedoSlot12 As GraphicsItem
    Public RedoSlot13 As GraphicsItem
    Public RedoSlot14 As GraphicsItem
    Public RedoSlot15 As GraphicsItem
    Public RedoSlot16 As GraphicsItem
    Public RedoSlot17 As GraphicsItem
    Public RedoSlot18 As GraphicsItem
    Public RedoSlot19 As GraphicsItem
    Public RedoSlot20 As GraphicsItem
#End Region

#Region "Undo & Redo Slot Functions"

#Region "Undo & Redo Slot Clear"

    ''' <summary>
    ''' Empties the undo stack; the items stay in the document.
    ''' </summary>
    Public Sub ClearUndoSlots()
        UndoSlot20 = Nothing
        UndoSlot19 = Nothing
        UndoSlot18 = Nothing
        UndoSlot17 = Nothing
        UndoSlot16 = Nothing
        UndoSlot15 = Nothing
        UndoSlot14 = Nothing
        UndoSlot13 = Nothing
        UndoSlot12 = Nothing
        UndoSlot11 = Nothing
        UndoSlot10 = Nothing
        UndoSlot9 = Nothing
        UndoSlot8 = Nothing
        UndoSlot7 = Nothing
        UndoSlot6 = Nothing
        UndoSlot5 = Nothing
        UndoSlot4 = Nothing
        UndoSlot3 = Nothing
        UndoSlot2 = Nothing
        UndoSlot1 = Nothing
    End Sub


    ''' <summary>
    ''' Empties the redo stack; AddItemToUndo does this on every new drawing.
    ''' </summary>
    Public Sub ClearRedoSlots()
        RedoSlot20 = Nothing
        RedoSlot19 = Nothing
        RedoSlot18 = Nothing
        RedoSlot17 = Nothing
        RedoSlot16 = Nothing
        RedoSlot15 = Nothing
        RedoSlot14 = Nothing
        RedoSlot13 = Nothing
        RedoSlot12 = Nothing
        RedoSlot11 = Nothing
        RedoSlot10 = Nothing
        RedoSlot9 = Nothing
        RedoSlot8 = Nothing
        RedoSlot7 = Nothing
        RedoSlot6 = Nothing
        RedoSlot5 = Nothing
        RedoSlot4 = Nothing
        RedoSlot3 = Nothing
        RedoSlot2 = Nothing
        RedoSlot1 = Nothing
    End Sub

    ''' <summary>
    ''' Empties both stacks.
    ''' </summary>
    Public Sub ClearAllSlots()
        ClearUndoSlots()
        ClearRedoSlots()
    End Sub
#End Region

#Region "Undo & Redo Removal functions"

    ' Remove the nearest Undo space and shift slots down

    Public Sub RemoveNearestUndoSpace()
        ' Pops the undo stack by moving every slot down one, working from slot 1 upward so each
        ' slot is read before it is overwritten, and leaves slot 20 empty. The old item in slot 1
        ' must already be saved elsewhere, as UndoLastAction does.
        Try
            UndoSlot1 = UndoSlot2
            UndoSlot2 = UndoSlot3
            UndoSlot3 = UndoSlot4
            UndoSlot4 = UndoSlot5
            UndoSlot5 = UndoSlot6
            UndoSlot6 = UndoSlot7
            UndoSlot7 = UndoSlot8
            UndoSlot8 = UndoSlot9
            UndoSlot9 = UndoSlot10
            UndoSlot10 = UndoSlot11
            UndoSlot11 = UndoSlot12
            UndoSlot12 = UndoSlot13
            UndoSlot13 = UndoSlot14
            UndoSlot14 = UndoSlot15
            UndoSlot15 = UndoSlot16
            UndoSlot16 = UndoSlot17
            UndoSlot17 = UndoSlot18
            UndoSlot18 = UndoSlot19
            UndoSlot19 = UndoSlot20
            UndoSlot20 = Nothing
        Catch ex As Exception
            MsgBox("There was an unexpected error: " & ex.Message, MsgBoxStyle.Critical, "iBoard Document Management")
        End Try
    End Sub


    ' Remove the nearest Redo space and shift slots down

    Public Sub RemoveNearestRedoSpace()
        Try
            ' Performs the same pop on the redo stack.
            RedoSlot1 = RedoSlot2
            RedoSlot2 = RedoSlot3
            RedoSlot3 = RedoSlot4
            RedoSlot4 = RedoSlot5
            RedoSlot5 = RedoSlot6
            RedoSlot6 = RedoSlot7
            RedoSlot7 = RedoSlot8
            RedoSlot8 = RedoSlot9
            RedoSlot9 = RedoSlot10
            RedoSlot10 = RedoSlot11
            RedoSlot11 = RedoSlot12
            RedoSlot12 = RedoSlot13
            RedoSlot13 = RedoSlot14
            RedoSlot14 = RedoSlot15
            RedoSlot15 = RedoSlot16
            RedoSlot16 = RedoSlot17
            RedoSlot17 = RedoSlot18
            RedoSlot18 = RedoSlot19
            RedoSlot19 = RedoSlot20
            RedoSlot20 = Nothing
        Catch ex As Exception
            MsgBox("There was an unexpected error: " & ex.Message, MsgBoxStyle.Critical, "iBoard Document Management")
        End Try
    End Sub

#End Region

#Region "Undo and Redo Addition functions"
    ' Set Nearest Undo Space

    Public Sub SetNearestUndoSpace(ByVal objectgraphic As GraphicsItem)
        ' Pushes onto the undo stack. Copying runs from slot 20 down, so each slot is read before
        ' it is overwritten; going the other way would copy slot 1 into every slot. With A in slot
        ' 1 and B in slot 2, pushing X leaves X, A, B, and whatever was in slot 20 is lost.
        Try
            UndoSlot20 = UndoSlot19
            UndoSlot19 = UndoSlot18
            UndoSlot18 = UndoSlot17
            UndoSlot17 = UndoSlot16
            UndoSlot16 = UndoSlot15
            UndoSlot15 = UndoSlot14
            UndoSlot14 = UndoSlot13
            UndoSlot13 = UndoSlot12
            UndoSlot12 = UndoSlot11
            UndoSlot11 = UndoSlot10
            UndoSlot10 = UndoSlot9
            UndoSlot9 = UndoSlot8
            UndoSlot8 = UndoSlot7
            UndoSlot7 = UndoSlot6
            UndoSlot6 = UndoSlot5
            UndoSlot5 = UndoSlot4
            UndoSlot4 = UndoSlot3
            UndoSlot3 = UndoSlot2
            UndoSlot2 = UndoSlot1
            UndoSlot1 = objectgraphic
        Catch ex As Exception
            MsgBox("There was an unexpected error: " & ex.Message, MsgBoxStyle.Critical, "iBoard Document Management")
        End Try
    End Sub


    ' Set Nearest Redo Space

    Public Sub SetNearestRedoSpace(ByVal objectgraphic As GraphicsItem)
        ' Performs the same push on the redo stack.
        Try
            RedoSlot20 = RedoSlot19
            RedoSlot19 = RedoSlot18
            RedoSlot18 = RedoSlot17
            RedoSlot17 = RedoSlot16
            RedoSlot16 = RedoSlot15
            RedoSlot15 = RedoSlot14
            RedoSlot14 = RedoSlot13
            RedoSlot13 = RedoSlot12
            RedoSlot12 = RedoSlot11
            RedoSlot11 = RedoSlot10
            RedoSlot10 = RedoSlot9
            RedoSlot9 = RedoSlot8
            RedoSlot8 = RedoSlot7
            RedoSlot7 = RedoSlot6
            RedoSlot6 = RedoSlot5
            RedoSlot5 = RedoSlot4
            RedoSlot4 = RedoSlot3
            RedoSlot3 = RedoSlot2
            RedoSlot2 = RedoSlot1
            RedoSlot1 = objectgraphic
        Catch ex As Exception
            MsgBox("There was an unexpected error: " & ex.Message, MsgBoxStyle.Critical, "iBoard Document Management")
        End Try

    End Sub

    ''' <summary>
    ''' Called for every item a gesture adds. It pushes the item for undo and empties the redo
    ''' stack, so anything undone earlier can no longer be redone.
    ''' </summary>
    Public Sub AddItemToUndo(ByVal objectgraphic As GraphicsItem)
        Try
            SetNearestUndoSpace(objectgraphic)
            ClearRedoSlots()
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Takes the newest item out of the document and moves it to the redo stack. The order matters:
    ''' SetNearestRedoSpace reads UndoSlot1 before RemoveNearestUndoSpace overwrites it. The window
    ''' is not invalidated here.
    ''' </summary>
    Public Sub UndoLastAction()
        Try
            If UndoSlot1 Is Nothing Then
                Exit Sub
            Else
                MainDoc.GraphicsItems.Remove(UndoSlot1)
                SetNearestRedoSpace(UndoSlot1)
                RemoveNearestUndoSpace()
            End If
        Catch ex As Exception
            MsgBox("There was an unexpected error: " & ex.Message, MsgBoxStyle.Critical, "iBoard Document Management")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the newest undone item back at the end of the list, so it paints on top of items added
    ''' since, and moves it to the undo stack. Unlike AddItemToUndo, this leaves the rest of the
    ''' redo stack intact.
    ''' </summary>
    Public Sub RedoLastAction()
        Try
            If RedoSlot1 Is Nothing Then
                Exit Sub
            Else
                MainDoc.GraphicsItems.Add(RedoSlot1)
                SetNearestUndoSpace(RedoSlot1)
                RemoveNearestRedoSpace()
            End If
        Catch ex As Exception
            MsgBox("There was an unexpected error: " & ex.Message, MsgBoxStyle.Critical, "iBoard Document Management")
        End Try
    End Sub

    Public Function UndoHasItems() As Boolean
        ' And does not short-circuit, so all twenty slots are tested. The result is False only
        ' when every slot is Nothing.
        If UndoSlot1 Is Nothing And UndoSlot2 Is Nothing And UndoSlot3 Is Nothing And UndoSlot4 Is Nothing And UndoSlot5 Is Nothing And UndoSlot6 Is Nothing And UndoSlot7 Is Nothing And UndoSlot8 Is Nothing And UndoSlot9 Is Nothing And UndoSlot10 Is Nothing And UndoSlot11 Is Nothing And UndoSlot12 Is Nothing And UndoSlot13 Is Nothing And UndoSlot14 Is Nothing And UndoSlot15 Is Nothing And UndoSlot16 Is Nothing And UndoSlot17 Is Nothing And UndoSlot18 Is Nothing And UndoSlot19 Is Nothing And UndoSlot20 Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function RedoHasItems() As Boolean
        ' Makes the same all-slots test on the redo stack.
        If RedoSlot1 Is Nothing And RedoSlot2 Is Nothing And RedoSlot3 Is Nothing And RedoSlot4 Is Nothing And RedoSlot5 Is Nothing And RedoSlot6 Is Nothing And RedoSlot7 Is Nothing And RedoSlot8 Is Nothing And RedoSlot9 Is Nothing And RedoSlot10 Is Nothing And RedoSlot11 Is Nothing And RedoSlot12 Is Nothing And RedoSlot13 Is Nothing And RedoSlot14 Is Nothing And RedoSlot15 Is Nothing And RedoSlot16 Is Nothing And RedoSlot17 Is Nothing And RedoSlot18 Is Nothing And RedoSlot19 Is Nothing And RedoSlot20 Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

End Class
