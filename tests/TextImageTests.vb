''' <summary>Text, text preview, image and the hidden extras (J9, J10, J11, J27).</summary>
Public Class TextImageTests
    Implements IDisposable

    ''' <summary>
    ''' A per-test folder for the generated picture, removed again in Dispose.
    ''' </summary>
    Private ReadOnly Dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "ti" & Guid.NewGuid().ToString("N"))

    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
        ' Runs after Quit, and the recursive delete also removes pic.png.
        If IO.Directory.Exists(Dir) Then IO.Directory.Delete(Dir, True)
    End Sub

    Private Shared Sub Mouse(c As Control, name As String, x As Integer, y As Integer, Optional b As MouseButtons = MouseButtons.Left)
        ' Builds one set of event arguments with the given button, a click count of 2 and no wheel
        ' delta, for down, move, up or double-click alike.
        Raise(c, name, New MouseEventArgs(b, 2, x, y, 0))
    End Sub

    ''' <summary>Press, move and release on the document in one posted action, so that no stray
    ''' pointer event of the X server comes between; the release may open a dialog.</summary>
    Private Shared Sub Drag(doc As iBoard.frmDoc, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
        ' All three calls run in one posted action. UiAsync returns once the release handler
        ' finishes or once it opens a modal form such as the no-text dialog.
        UiAsync(Sub()
                    Mouse(doc, "OnMouseDown", x1, y1)
                    Mouse(doc, "OnMouseMove", x2, y2)
                    Mouse(doc, "OnMouseUp", x2, y2)
                End Sub)
    End Sub

    ''' <summary>Repaints the document and counts the non-white pixels of its composed picture in r.</summary>
    Private Shared Function Inked(doc As iBoard.frmDoc, r As Rectangle) As Integer
        Return Ui(Function()
                      doc.Refresh()
                      ' Refresh first, so picgraphics holds the current items. The sum counts,
                      ' column by column, the pixels that differ from white. A 60 by 25 area can
                      ' give at most 1500.
                      Return Enumerable.Range(r.Left, r.Width).Sum(Function(x) Enumerable.Range(r.Top, r.Height).Count(
                          Function(y) doc.picgraphics.GetPixel(x, y).ToArgb() <> Color.White.ToArgb()))
                  End Function)
    End Function

    ''' <summary>Makes a red 40 x 20 PNG and opens it with the image tool's Open button.</summary>
    Private Function OpenPicture(main As iBoard.frmMain) As String
        IO.Directory.CreateDirectory(Dir)
        Dim path = IO.Path.Combine(Dir, "pic.png")
        ' Using disposes both the graphics and the bitmap once the PNG is written.
        Using bmp As New Bitmap(40, 20), g = Graphics.FromImage(bmp)
            g.Clear(Color.Red)
            bmp.Save(path, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' The click opens a file dialog. ChooseFile types the path and accepts it, and Finish
        ' waits for the click handler to return.
        ClickControl(main, "btnImageOpen")
        ChooseFile(path)
        Finish()
        Return path
    End Function

    <Fact>
    Public Sub TextToolPlacesTypedTextInChosenFontWithShadow()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ClickControl(main, "ShapeText") : Finish()
        Ui(Sub()
               main.txtText.Text = "Hello"
               main.Sshadow.Checked = True
               main.numOffset.Value = 5
               main.GradHoz.Checked = True
           End Sub)
        ClickControl(main, "btnFont")
        Dim dlg = WaitForForm(Function(f) f.Modal, "the font dialog")
        ' The font dialog form's owner field holds the dialog object, and its fontsizeListBox
        ' field is the size list; selecting "20" chooses 20 points.
        Ui(Sub() CType(Field(Field(dlg, "owner"), "fontsizeListBox"), ListBox).SelectedItem = "20")
        Answer("OK")
        Finish()
        Assert.Contains("20pt", Ui(Function() main.txtFont.Text))
        ' A throwaway drag, since the gesture after the font dialog places nothing.
        Drag(doc, 10, 10, 30, 30) : Finish()
        Assert.Empty(Items(doc)) ' the first gesture after the dialog is swallowed
        Drag(doc, 40, 50, 120, 100) : Finish()
        Dim t = Assert.IsType(Of iBoard.ShapeText)(Items(doc).Single())
        ' The text is anchored at the drag's end point (120, 100), not its start, with the offset
        ' set in numOffset.
        Assert.Equal({120, 100, 5}, {t.startx, t.starty, t.ShadowOffset})
        Assert.True(t.ShadowYN AndAlso t.GradHoriz)
        Assert.Equal("Hello", t.TextStore)
        Assert.Equal(20.0F, t.FontStore.SizeInPoints)
        Assert.Equal(Ui(Function() {main.ColorMain1.BackColor, main.ColorMain2.BackColor}), {t.Color, t.Color2})
        ' Expects more than 20 inked pixels in the 60 by 25 area from the anchor point.
        Assert.True(Inked(doc, New Rectangle(120, 100, 60, 25)) > 20)
    End Sub

    <Fact>
    Public Sub TextHitAreaLiesOnTheDrawnLetters()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ClickControl(main, "ShapeText") : Finish()
        Ui(Sub()
               main.txtText.Text = "HELLO"
               main.Sshadow.Checked = False
           End Sub)
        Drag(doc, 40, 50, 120, 100) : Finish()
        Dim t = Items(doc).Single()
        Dim ink As New List(Of Point), hit As New List(Of Point)
        Ui(Sub()
               doc.Refresh()
               ' Over the same area, collects both the drawn non-white pixels and the points the
               ' item reports as hit.
               For x = 110 To 300
                   For y = 90 To 160
                       If doc.picgraphics.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then ink.Add(New Point(x, y))
                       If t.ContainsPoint(New Point(x, y)) Then hit.Add(New Point(x, y))
                   Next
               Next
           End Sub)
        ' The hit area spans the drawn letters, to the pixel or two that antialiasing adds.
        Dim edges = Function(ps As List(Of Point)) {ps.Min(Function(p) p.X), ps.Min(Function(p) p.Y), ps.Max(Function(p) p.X), ps.Max(Function(p) p.Y)}
        ' Each list is reduced to its bounds {minX, minY, maxX, maxY}, and each hit bound must lie
        ' within 2 pixels of the ink bound.
        Dim drawn = edges(ink), hits = edges(hit)
        Assert.All({0, 1, 2, 3}, Sub(k) Assert.InRange(hits(k) - drawn(k), -2, 2))
    End Sub

    <Fact>
    Public Sub TextPreviewShowsTheTypedText()
        Dim main = StartWithNewDocument()
        ClickControl(main, "ShapeText") : Finish()
        Ui(Sub() main.txtText.Text = "Preview me")
        ClickControl(main, "btntxtpreview")
        Dim pv = CType(WaitForForm("frmTextPreview"), iBoard.frmTextPreview)
        Assert.True(Ui(Function() pv.Modal))
        ' Under Xvfb here a modal form gets no first paint by itself: the text and size come from
        ' the SetText call made before the dialog is shown.
        Assert.Equal("Preview me", Ui(Function() pv.labsizer.Text))
        ' The form is 42 pixels wider than the label: 40 plus 2.
        Assert.Equal(Ui(Function() pv.labsizer.Width + 40 + 2), Ui(Function() pv.Width))
        ' Clicking the modal preview itself hides it. The click is posted so the test thread does
        ' not block on it.
        UiAsync(Sub() Raise(pv, "OnClick", EventArgs.Empty))
        Finish()
        Assert.False(Ui(Function() pv.Visible))
    End Sub

    <Fact>
    Public Sub ImageToolPlacesPictureScaledAndAtOwnSize()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ClickControl(main, "ShapeImage") : Finish()
        Dim path = OpenPicture(main)
        ' A throwaway drag, since the first gesture after the file dialog is swallowed.
        Drag(doc, 1, 1, 5, 5) : Finish() ' swallowed after the dialog
        Drag(doc, 10, 10, 110, 90) : Finish()
        ' A press and release at one point followed by a double-click places the picture at its
        ' own 40 by 20 size with its corner at (200, 150).
        Ui(Sub()
               Mouse(doc, "OnMouseDown", 200, 150)
               Mouse(doc, "OnMouseUp", 200, 150)
               Mouse(doc, "OnMouseDoubleClick", 200, 150)
           End Sub)
        Dim imgs = Items(doc).Cast(Of iBoard.ShapeImage)().ToList()
        Assert.Equal({path, path}, imgs.Select(Function(i) i.filepath))
        ' Scaling keeps 40:20, so a 100 wide drag gives a height of 100 * 20 / 40 = 50, not the
        ' dragged 80.
        Assert.Equal(New Rectangle(10, 10, 100, 50), imgs(0).RectangleShape) ' 100 wide keeps 40:20
        Assert.Equal(New Rectangle(200, 150, 40, 20), imgs(1).RectangleShape)
        ' The lower bound is the red area of both pictures, 5000 + 800 = 5800. The upper bound of
        ' 6500 leaves room for edge pixels.
        Assert.InRange(Inked(doc, New Rectangle(0, 0, 300, 200)), 100 * 50 + 40 * 20, 6500)
    End Sub

    <Fact>
    Public Sub MagicButtonRollsCreditsAndSpace1TogglesSpecialCursor()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ClickControl(main, "TheMagicButton")
        Dim about = CType(WaitForForm("frmAbout"), iBoard.frmAbout)
        Assert.True(Ui(Function() about.Modal AndAlso about.pnlcredits.Visible AndAlso about.rollcredits.Enabled))
        ClickControl(about, "btnok")
        Finish()
        ' The setting is shared by later tests, so it is read here and put back in Finally.
        Dim std = Ui(Function() iBoard.My.Settings.StandardCursorSet)
        Try
            Ui(Sub() iBoard.My.Settings.StandardCursorSet = False) ' tools then get the plain cross
            ' A right double-click on Space1 turns the special cursor on. A left double-click
            ' leaves it on, and a second right double-click turns it off, so cursor_reset gives
            ' the plain cross again.
            Ui(Sub() Mouse(main.Space1, "OnMouseDoubleClick", 5, 5, MouseButtons.Right))
            Assert.True(iBoard.Globalvar.speccur)
            Ui(Sub() doc.cursor_reset())
            Assert.NotSame(Cursors.Cross, Ui(Function() doc.Cursor))
            Ui(Sub() Mouse(main.Space1, "OnMouseDoubleClick", 5, 5, MouseButtons.Left))
            Assert.True(iBoard.Globalvar.speccur)
            Ui(Sub() Mouse(main.Space1, "OnMouseDoubleClick", 5, 5, MouseButtons.Right))
            Ui(Sub() doc.cursor_reset())
            Assert.Same(Cursors.Cross, Ui(Function() doc.Cursor))
        Finally
            Ui(Sub() iBoard.My.Settings.StandardCursorSet = std)
        End Try
    End Sub

    <Fact>
    Public Sub NoTextPictureDoubleClickPlaysMelodies()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ClickControl(main, "ShapeText") : Finish()
        ' No Finish here: the release opens the no-text dialog, which stays up.
        Drag(doc, 40, 50, 120, 100)
        Dim nt = WaitForForm("frmNoText")
        Dim pic = Ui(Function() nt.Controls.Find("PictureBox1", True).Single())
        ' A left double-click on the picture shows one melody message, and a right double-click
        ' shows another.
        UiAsync(Sub() Mouse(pic, "OnMouseDoubleClick", 5, 5, MouseButtons.Left))
        Assert.Contains("Fantasie Impromtu", Answer("OK"))
        ' done records when the right-click handler returns, and closed records when its message
        ' box changes visibility on closing.
        Dim sw = Stopwatch.StartNew(), closed, done As Long
        UiAsync(Sub()
                    Mouse(pic, "OnMouseDoubleClick", 5, 5, MouseButtons.Right)
                    done = sw.ElapsedMilliseconds
                End Sub)
        Dim msg = WaitForForm(Function(f) f.Modal AndAlso f.GetType().Name = "MessageBoxForm", "the message")
        Ui(Sub() AddHandler msg.VisibleChanged, Sub() closed = sw.ElapsedMilliseconds)
        Assert.Contains("Mario 3", Answer("OK"))
        WaitUntil(Function() done > 0, "the melody")
        ' Under Mono Console.Beep returns at once; the melody's rests (1.6 s) still block.
        Assert.True(done - closed > 1000, done - closed & " ms")
        ClickControl(nt, "btnExit")
        Finish()
    End Sub

    <Fact>
    Public Sub MissingTextShowsNoTextDialogWhileTextBoxFlashes()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ClickControl(main, "ShapeText") : Finish()
        Dim back = Ui(Function() main.txtText.BackColor)
        ' Both the placeholder text and an empty box count as missing text.
        For Each txt In {"Enter Your Text Here_", ""}
            Ui(Sub() main.txtText.Text = txt)
            Drag(doc, 40, 50, 120, 100)
            Dim nt = WaitForForm("frmNoText")
            Assert.True(Ui(Function() nt.Modal AndAlso main.TextFlash.Enabled))
            ' The flash comes from a timer, so the test polls until the box turns red.
            WaitUntil(Function() main.txtText.BackColor = Color.Red, "the text box to flash")
            ClickControl(nt, "btnExit")
            Finish()
            Assert.False(Ui(Function() main.TextFlash.Enabled))
            ' Leaving the dialog stops the timer and restores the original back colour.
            Assert.Equal(back, Ui(Function() main.txtText.BackColor))
        Next
        Assert.Empty(Items(doc))
        Ui(Sub() main.txtText.Text = "Enter Your Text Here_")
        ' The preview button refuses missing text too and shows the no-text dialog, so no preview
        ' form appears.
        ClickControl(main, "btntxtpreview")
        ClickControl(WaitForForm("frmNoText"), "btnExit")
        Finish()
        Assert.False(Ui(Function() Application.OpenForms.OfType(Of iBoard.frmTextPreview)().Any(Function(f) f.Visible)))
    End Sub

    <Fact>
    Public Sub ImageNeedsPictureAndForwardDragAndSurvivesMissingFile()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ClickControl(main, "ShapeImage") : Finish()
        Drag(doc, 10, 10, 110, 90) : Finish()
        Assert.Empty(Items(doc)) ' no picture opened yet
        Dim path = OpenPicture(main)
        ' A throwaway drag after the file dialog.
        Drag(doc, 1, 1, 5, 5) : Finish()
        ' With scaling off, the picture takes the dragged size, 100 by 80.
        Ui(Sub() main.Sscale.Checked = False)
        ' A drag up and to the left places nothing.
        Drag(doc, 110, 90, 10, 10) : Finish()
        Assert.Empty(Items(doc)) ' dragged left and up
        Drag(doc, 10, 10, 110, 90) : Finish()
        Assert.Equal(New Rectangle(10, 10, 100, 80), Items(doc).Single().RectangleShape)
        Assert.InRange(Inked(doc, New Rectangle(0, 0, 200, 200)), 100 * 80, 8500)
        IO.File.Delete(path)
        ' Once the file is gone, the repaint draws nothing non-white in the area.
        Assert.Equal(0, Inked(doc, New Rectangle(0, 0, 200, 200))) ' the blank NoImage, no error message
    End Sub
End Class
