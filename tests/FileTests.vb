''' <summary>
''' Save, open, closing a changed document, the Window menu, export, print, print preview and exit
''' (J14, J15, J17 to J21, J28), through frmMain's menu items and the real dialogs.
''' </summary>
Public Class FileTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance creates its own temporary folder with a unique name when this field is
    ''' initialised, so the files of different tests never meet.
    ''' </summary>
    Private ReadOnly Dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "FileTests" & Guid.NewGuid().ToString("N"))).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
        ' The recursive delete also removes the saved drawings and exported bitmaps that the test
        ' left in the folder.
        IO.Directory.Delete(Dir, True)
    End Sub

    Private Shared Sub Mouse(doc As Form, name As String, x As Integer, y As Integer)
        Raise(doc, name, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ''' <summary>Picks a toolbox tool and drags it on the active document through one middle point.</summary>
    Private Shared Sub Drag(tool As String, x1 As Integer, y1 As Integer, xm As Integer, ym As Integer, x2 As Integer, y2 As Integer)
        ' Unlike the drawing tests' Drag, this always uses the left button and exactly two moves,
        ' and it sets Globalvar.clickno to "2" before the press. The four mouse calls run inside a
        ' single Ui call.
        ClickControl(Program.Main(), tool)
        Finish()
        Ui(Sub()
               iBoard.Globalvar.clickno = "2"
               Dim d = ActiveDoc()
               Mouse(d, "OnMouseDown", x1, y1)
               Mouse(d, "OnMouseMove", xm, ym)
               Mouse(d, "OnMouseMove", x2, y2)
               Mouse(d, "OnMouseUp", x2, y2)
           End Sub)
    End Sub

    ''' <summary>A new document with a rectangle (150,40)-(300,200) and a pen stroke left of it.</summary>
    Private Shared Function DrawnDoc() As iBoard.frmDoc
        StartWithNewDocument()
        ' The tests below rely on these coordinates. (155,45) and (225,120) lie inside the
        ' rectangle, (70,140) lies on the pen stroke, and (100,20) and (225,20) lie above
        ' everything drawn.
        Drag("ShapeRectangle", 150, 40, 200, 100, 300, 200)
        Drag("PenMain", 20, 100, 70, 140, 120, 180)
        Return ActiveDoc()
    End Function

    Private Shared Function Items(doc As iBoard.frmDoc) As String
        ' Builds one string per item from its type name, ObjectType, both colours, bounding
        ' rectangle and points. The points part is empty when LinePointArray is Nothing. Two
        ' documents therefore match only if their items agree in order and content.
        Return Ui(Function() String.Join(" | ", doc.GetDocument().GraphicsItems.Select(
            Function(i) String.Join(" ", i.GetType().Name, i.ObjectType, i.Color, i.Color2, i.RectangleShape,
                                    If(i.LinePointArray Is Nothing, "", String.Join(";", i.LinePointArray))))))
    End Function

    Private Function NewPath(name As String) As String
        ' Six characters of a new GUID go in front of the name, for example a1b2c3export.bmp.
        ' Repeated calls in one test get separate files inside Dir.
        Return IO.Path.Combine(Dir, Guid.NewGuid().ToString("N").Substring(0, 6) & name)
    End Function

    Private Shared Function IsWhite(c As Color) As Boolean
        ' Each channel only has to be above 240, so near-white pixels from smoothing or from
        ' scaling in print preview still count as white.
        Return c.R > 240 AndAlso c.G > 240 AndAlso c.B > 240
    End Function

    <Fact>
    Public Sub SaveWritesBpdAndRetitlesWindow()
        Dim doc = DrawnDoc()
        Dim path = NewPath("saved.bpd")
        ' Save opens a modal file dialog, so the click runs through UiAsync and ChooseFile answers
        ' it.
        UiAsync(Sub() Program.Main().SaveToolStripMenuItem.PerformClick())
        ChooseFile(path)
        Finish()
        Assert.True(New IO.FileInfo(path).Length > 0)
        Assert.EndsWith(IO.Path.GetFileName(path), Ui(Function() doc.Text))
        Assert.False(Ui(Function() doc.IsDirty))
        ' A save that fails (a name too long for the file system) is reported, and painting is not held back.
        UiAsync(Sub() Program.Main().SaveToolStripMenuItem.PerformClick())
        ' A file name of 300 characters makes the save fail. The error box is dismissed with OK.
        ' Render suspension must be off afterwards, and the title still ends with the last name
        ' that was saved.
        ChooseFile(NewPath(New String("a"c, 300) & ".bpd"))
        Answer("OK")
        Finish()
        Assert.False(iBoard.Globalvar.SuspendRenderNotificationBox)
        Assert.EndsWith(IO.Path.GetFileName(path), Ui(Function() doc.Text))
    End Sub

    <Fact>
    Public Sub TitlesTakeTheFileNameAfterTheLastBackslash()
        ' Only the text after the last backslash is kept, and the extension is dropped. The dot in
        ' my.docs shows that a dot in a folder name does not cut the title.
        Assert.Equal("drawing", iBoard.Globalvar.ParseFileName("C:\my.docs\drawing"))
        Assert.Equal("drawing", iBoard.Globalvar.ParseFileName("C:\docs\drawing.bpd"))
    End Sub

    <Fact>
    Public Sub OpenShowsSavedItemsInNewWindowAndRefusesOtherExtensions()
        Dim doc = DrawnDoc()
        Dim path = NewPath("open.bpd")
        ' Saving straight through SaveDocument skips the dialog, so only opening is driven through
        ' the menu.
        Ui(Sub() doc.GetDocument().SaveDocument(path))
        UiAsync(Sub() Program.Main().OpenToolStripMenuItem.PerformClick())
        ChooseFile(path)
        Finish()
        Dim opened = ActiveDoc()
        Assert.NotSame(doc, opened)
        Assert.Equal(2, Ui(Function() opened.GetDocument().GraphicsItems.Count))
        ' The opened window is a new document with the same two items, in the same order and with
        ' the same points, and it remembers the path.
        Assert.Equal(Items(doc), Items(opened))
        Assert.Equal(path, Ui(Function() opened.DocFilePath))

        Dim other = NewPath("drawing.txt")
        IO.File.Copy(path, other)
        UiAsync(Sub() Program.Main().OpenToolStripMenuItem.PerformClick())
        ChooseFile(other)
        ' A file that does not end in .bpd is refused with this message, and no new window opens.
        Assert.Equal("Unexpected file format", Answer("OK"))
        Finish()
        Assert.Same(opened, ActiveDoc())
        ' A .bpd file that is no drawing shows the reader's error, and painting is not held back.
        Dim broken = NewPath("broken.bpd")
        ' This file has the .bpd extension but text content, so it gets past the extension check
        ' and reaches the reader.
        IO.File.WriteAllText(broken, "not a drawing")
        UiAsync(Sub() Program.Main().OpenToolStripMenuItem.PerformClick())
        ChooseFile(broken)
        Answer("OK")
        Finish()
        Assert.False(iBoard.Globalvar.SuspendRenderNotificationBox)
    End Sub

    <Fact>
    Public Sub ClosingChangedDocumentAsksYesNoCancel()
        Dim doc = DrawnDoc()
        Dim drawing = Ui(Function() doc.GetDocument())
        UiAsync(AddressOf doc.Close)
        ' Closing a changed document asks whether to save. Cancel keeps the window open.
        Assert.Equal("Do you want to Save changes?", Answer("Cancel"))
        Finish()
        Assert.True(Ui(Function() doc.Visible))
        UiAsync(AddressOf doc.Close)
        Answer("No")
        Finish()
        Assert.True(Ui(Function() doc.IsDisposed))
        ' No closes without saving and empties the document's items. The Document object was
        ' captured before the close so it can be inspected afterwards.
        Assert.Empty(drawing.GraphicsItems)

        Ui(Sub() Program.Main().NewToolStripMenuItem.PerformClick())
        Drag("ShapeCircle", 50, 50, 80, 80, 150, 120)
        Dim doc2 = ActiveDoc()
        Dim path = NewPath("closed.bpd")
        ' A save that fails keeps the document open.
        UiAsync(AddressOf doc2.Close)
        Answer("Yes")
        ' Yes followed by a failed save reports the error and keeps the document open with its one
        ' ellipse. A second Yes with a valid path saves the file and closes the window.
        ChooseFile(NewPath(New String("a"c, 300) & ".bpd"))
        Answer("OK")
        Finish()
        Assert.Equal("False 1", Ui(Function() doc2.IsDisposed & " " & doc2.GetDocument().GraphicsItems.Count))
        UiAsync(AddressOf doc2.Close)
        Answer("Yes")
        ChooseFile(path)
        Finish()
        Assert.True(Ui(Function() doc2.IsDisposed))
        Assert.True(New IO.FileInfo(path).Length > 0)
    End Sub

    <Fact>
    Public Sub WindowMenuOpensSecondViewArrangesAndClosesAll()
        Dim main = StartWithNewDocument()
        Dim doc = ActiveDoc()
        ' New Window adds a second view of the same Document, so ViewList grows to 2.
        Ui(Sub() main.NewWindowToolStripMenuItem.PerformClick())
        Dim second = ActiveDoc()
        Assert.NotSame(doc, second)
        Assert.Same(Ui(Function() doc.GetDocument()), Ui(Function() second.GetDocument()))
        Assert.Equal(2, Ui(Function() doc.GetDocument().ViewList.Count))
        ' Tiling vertically puts the windows side by side with the same top. Tiling horizontally
        ' stacks them with the same left. Cascade offsets both.
        Ui(Sub() main.TileVerticalToolStripMenuItem.PerformClick())
        Assert.True(Ui(Function() doc.Top = second.Top AndAlso doc.Left <> second.Left))
        Ui(Sub() main.TileHorizontalToolStripMenuItem.PerformClick())
        Assert.True(Ui(Function() doc.Left = second.Left AndAlso doc.Top <> second.Top))
        Ui(Sub() main.CascadeToolStripMenuItem.PerformClick())
        Assert.True(Ui(Function() doc.Left <> second.Left AndAlso doc.Top <> second.Top))
        Ui(Sub() main.CloseAllToolStripMenuItem.PerformClick())
        Assert.Empty(Ui(Function() main.MdiChildren))
    End Sub

    ''' <summary>Exports the active document with this ExportSet choice and returns the .bmp written.</summary>
    Private Function Export(mode As Integer, offset As String, Optional w As String = Nothing, Optional h As String = Nothing) As Bitmap
        ' The mode selects the radio button "selSizeMode0" followed by the number, so 1 to 3 give
        ' selSizeMode01 to selSizeMode03.
        Dim path = NewPath("export.bmp")
        UiAsync(Sub() Program.Main().ExportAsBitmapToolStripMenuItem.PerformClick())
        Dim dlg = CType(WaitForForm("ExportSet"), iBoard.ExportSet)
        Ui(Sub()
               CType(dlg.Controls.Find("selSizeMode0" & mode, True)(0), RadioButton).Checked = True
               dlg.OffsetValue.Text = offset
               ' In a single-line If both statements after Then depend on the condition, so the
               ' height is set only with the width.
               If w IsNot Nothing Then dlg.CustomWidth.Text = w : dlg.CustomHeight.Text = h
           End Sub)
        ClickControl(dlg, "btnExit")
        ChooseFile(path)
        Finish()
        ' A Bitmap opened from a file keeps that file locked. The pixels are copied into a new
        ' Bitmap and the original is disposed, so Dispose can delete the folder later.
        Using b As New Bitmap(path)
            Return New Bitmap(b)
        End Using
    End Function

    <Fact>
    Public Sub ExportWritesDrawingPlusOffsetAsBitmap()
        Dim doc = DrawnDoc()
        ' The rectangle is item 0. Its right edge reaches 300 plus half its border width, and its
        ' bottom reaches 200 plus the same amount, which is edge minus 100. With a border of 4,
        ' edge is 302 and an offset of 10 gives 312 by 212.
        Dim edge = Ui(Function() 300 + doc.GetDocument().GraphicsItems(0).penwidth / 2)
        Dim bmp = Export(2, "10")
        Assert.Equal(New Size(CInt(edge) + 10, CInt(edge - 100) + 10), bmp.Size)
        ' (155,45) is just inside the rectangle's top-left corner and must be dark.
        Assert.True(bmp.GetPixel(155, 45).R < 40)
        Assert.False(IsWhite(bmp.GetPixel(70, 140)))
        Assert.True(IsWhite(bmp.GetPixel(100, 20)))
    End Sub

    ''' <summary>Restores the active document from maximised to a 400 by 300 window.</summary>
    Private Shared Function SmallWindow() As Size
        Ui(Sub() ActiveDoc().WindowState = FormWindowState.Normal)
        Ui(Sub() ActiveDoc().Size = New Size(400, 300))
        Return New Size(400, 300)
    End Function

    <Fact>
    Public Sub ExportSizesWindowCustomAndFallbacks()
        DrawnDoc()
        Dim window = SmallWindow()
        ' Mode 1 exports at the window's size and mode 3 at the typed width and height.
        Assert.Equal(window, Export(1, "10").Size)
        Assert.Equal(New Size(123, 45), Export(3, "10", "123", "45").Size)
        ' An offset that is not a number falls back to the window size.
        Assert.Equal(window, Export(2, "ten").Size)
        Ui(Sub() Program.Main().NewToolStripMenuItem.PerformClick())
        SmallWindow()
        ' An empty document has no extent, so mode 2 gives the offset alone, 20 by 20. An offset
        ' of 0 would give an empty size, and the window size is used instead.
        Assert.Equal(New Size(20, 20), Export(2, "20").Size)
        Assert.Equal(window, Export(2, "0").Size)
    End Sub

    ''' <summary>Answers the print settings dialog that the print or preview menu item opened.</summary>
    Private Shared Sub PrintSettings(full As Boolean)
        ' The settings are fixed so that every print and preview test uses the same page: scaled,
        ' no border, portrait. Only the full-size flag varies.
        Dim ps = CType(WaitForForm("PrintSet"), iBoard.PrintSet)
        Ui(Sub()
               ps.chkFull.Checked = full
               ps.chkScaled.Checked = True
               ps.chkBorder.Checked = False
               ps.chkLand.Checked = False
           End Sub)
        ClickControl(ps, "btnExit")
    End Sub

    ''' <summary>Prints the active document through the menu and waits up to a minute for the
    ''' cups-pdf printer's PDF.</summary>
    Private Shared Function PrintToPdf() As String()
        Dim folder = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' The start time is taken one second early so that a PDF stamped within the same second
        ' still counts. Only non-empty files written after it are accepted.
        Dim since = Date.Now.AddSeconds(-1)
        UiAsync(Sub() Program.Main().PrintToolStripMenuItem.PerformClick())
        PrintSettings(False)
        Answer("OK")
        Finish()
        Dim sw = Stopwatch.StartNew()
        Dim pdfs As String() = {}
        ' Polls every half second for up to 60 seconds. If nothing arrives it returns an empty
        ' array, which the callers' NotEmpty then reports.
        Do While pdfs.Length = 0 AndAlso sw.Elapsed.TotalSeconds < 60
            Threading.Thread.Sleep(500)
            If IO.Directory.Exists(folder) Then pdfs = IO.Directory.GetFiles(folder, "*.pdf").Where(Function(f) IO.File.GetLastWriteTime(f) > since AndAlso New IO.FileInfo(f).Length > 0).ToArray()
        Loop
        Return pdfs
    End Function

    <Fact>
    Public Sub PrintWritesPageToPrinter()
        DrawnDoc()
        Assert.NotEmpty(PrintToPdf())
    End Sub

    ''' <summary>Opens print preview with these settings and returns its first page; closes the preview.</summary>
    Private Shared Function PreviewPage(full As Boolean) As Bitmap
        UiAsync(Sub() Program.Main().PrintPreviewToolStripMenuItem.PerformClick())
        PrintSettings(full)
        Dim pv = CType(WaitForForm("PrintPreviewDialog"), PrintPreviewDialog)
        ' Modal dialogs get no paint messages in the test host, so the preview is painted here.
        Dim page = Ui(Function()
                          pv.PrintPreviewControl.Refresh()
                          ' The pages are read from the control's private page_infos field. The
                          ' first image is copied before the preview closes.
                          Dim pages = Field(pv.PrintPreviewControl, "page_infos")
                          Return New Bitmap(CType(pages, Printing.PreviewPageInfo())(0).Image)
                      End Function)
        Ui(AddressOf pv.Close)
        Finish()
        Return page
    End Function

    <Fact>
    Public Sub PrintPreviewRendersDrawingAtWindowScaleEachTime()
        Dim doc = DrawnDoc()
        ' A second preview straight after the first shows the page too.
        For i = 1 To 2
            Dim page = PreviewPage(False)
            ' The page is scaled against the document window's width. (225,120) inside the
            ' rectangle must be inked and (225,20) above it must stay blank. The loop checks that
            ' a second preview in a row also renders.
            Dim scale = page.Width / Ui(Function() doc.Width)
            Assert.False(IsWhite(page.GetPixel(CInt(225 * scale), CInt(120 * scale))))
            Assert.True(IsWhite(page.GetPixel(CInt(225 * scale), CInt(20 * scale))))
        Next
    End Sub

    <Fact>
    Public Sub PrintFullSizesPageToDrawing()
        Dim doc = DrawnDoc()
        Dim page = PreviewPage(True)
        ' In full mode the page is scaled to the drawing's right edge, so a pixel 3 from the
        ' page's right edge at y 120 falls on the rectangle's right side.
        Dim scale = page.Width / Ui(Function() 300 + doc.GetDocument().GraphicsItems(0).penwidth / 2)
        Assert.False(IsWhite(page.GetPixel(page.Width - 3, CInt(120 * scale))))
        Assert.True(iBoard.Globalvar.printfull)
    End Sub

    <Fact>
    Public Sub PrintAfterPreviewStillReachesPrinter()
        DrawnDoc()
        PreviewPage(False)
        Assert.NotEmpty(PrintToPdf())
    End Sub

    <Fact>
    Public Sub ExitByMenuWelcomeOrMainWindowEndsProgram()
        ' Each way starts again from the welcome form. The welcome form's exit button ends the
        ' program directly. The other two ways first open a document and then use the Exit menu
        ' item or close the main window.
        For Each way In {"menu", "welcome", "close"}
            Dim welcome = StartToWelcome()
            If way = "welcome" Then
                ClickControl(welcome, "btnExit")
            Else
                ClickControl(welcome, "btnNew")
                Finish()
                Dim main = Program.Main()
                If way = "menu" Then Ui(Sub() main.ExitToolStripMenuItem.PerformClick()) Else Ui(AddressOf main.Close)
            End If
            Finish()
            ' Each way counts as done only when no form is left open.
            WaitUntil(Function() Application.OpenForms.Count = 0, "the program to end by " & way)
        Next
        ' With a changed document, Cancel keeps the program open with the drawing; No then ends it.
        Dim doc = DrawnDoc()
        Dim window = Program.Main()
        UiAsync(Sub() window.ExitToolStripMenuItem.PerformClick())
        Assert.Equal("Do you want to Save changes?", Answer("Cancel"))
        Finish()
        ' After Cancel, the main window and the drawing with both its items are still there.
        Assert.True(Ui(Function() window.Visible AndAlso doc.Visible))
        Assert.Equal(2, Ui(Function() doc.GetDocument().GraphicsItems.Count))
        UiAsync(Sub() window.ExitToolStripMenuItem.PerformClick())
        Answer("No")
        Finish()
        WaitUntil(Function() Application.OpenForms.Count = 0, "the program to end after No")
    End Sub
End Class
