' Handles the main window's toolbar and menu actions: picking the two working colors, clearing the
' active document, printing and previewing it, theme-dependent button images, the options, help
' and about dialogs, and the font, text and image inputs used for new drawing items. Printing
' starts in the print or preview handler, which shows PrintSet, copies the landscape choice onto
' PrintDoc and starts the job; both paths then reach PrintPage, which draws every item of the
' active child's document into an off-screen bitmap and puts that bitmap on the page. These
' handlers pass settings through shared fields such as printland, printfull, scaled, border,
' FontBuffer and BitmapBuffer rather than through arguments. SuspendRenderNotificationBox is set
' while most modal dialogs are open and cleared when they close, including on the error paths of
' the print, preview and image handlers.
Imports iBoard.Globalvar
Imports System.Drawing.Text
Imports System.Threading
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' A left click sets the first working color and a right click the second; any other mouse
    ''' button changes neither. Refresh repaints the swatch at once, without waiting for the next
    ''' paint cycle.
    ''' </summary>
    Private Sub CSelRed_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CSelRed.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ColorMain1.BackColor = Color.Red
            ColorMain1.Refresh()
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ColorMain2.BackColor = Color.Red
            ColorMain2.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Uses the same left and right split as the red swatch, here giving yellow to ColorMain1 or
    ''' ColorMain2.
    ''' </summary>
    Private Sub CSelYellow_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CSelYellow.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ColorMain1.BackColor = Color.Yellow
            ColorMain1.Refresh()
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ColorMain2.BackColor = Color.Yellow
            ColorMain2.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Closing the main form ends the whole application, so any other open forms close with it.
    ''' </summary>
    Private Sub ClosedHandler(ByVal Sender As Object, ByVal e As EventArgs) Handles Me.Closed
        System.Windows.Forms.Application.Exit()
    End Sub

    ''' <summary>
    ''' Only the active document child is cleared. With no child open, the handler just refreshes
    ''' the main form.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            Dim ChildForm As frmDoc = Me.ActiveMdiChild
            If Not (ChildForm Is Nothing) Then
                Dim Doc As DocumentFunctions
                Doc = ChildForm.GetDocument()
                ' Both the document's contents and the child's slots are cleared, so nothing of
                ' the old drawing is left in either place.
                Doc.DeleteContents()
                ChildForm.ClearAllSlots()

            End If
            Me.Refresh()
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the pressed image for the current GUITheme. A theme other than blue, green or silver
    ''' leaves the image as it is. MouseUp then puts back the unpressed image of the same theme.
    ''' </summary>
    Private Sub btnClear_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClear.MouseDown
        If GUITheme = "blue" Then
            Me.btnClear.Image = My.Resources.clearbluedown
        End If
        If GUITheme = "green" Then
            Me.btnClear.Image = My.Resources.cleargreendown
        End If
        If GUITheme = "silver" Then
            Me.btnClear.Image = My.Resources.clearsilverdown
        End If
    End Sub


    Private Sub btnClear_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClear.MouseUp
        If GUITheme = "blue" Then
            Me.btnClear.Image = My.Resources.clearblue
        End If
        If GUITheme = "green" Then
            Me.btnClear.Image = My.Resources.cleargreen
        End If
        If GUITheme = "silver" Then
            Me.btnClear.Image = My.Resources.clearsilver
        End If
    End Sub

    ''' <summary>
    ''' Serves both the menu item and the toolbar button. With no active child nothing is printed,
    ''' but the SquareSize flags are still cleared and the form is refreshed.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click, PrintToolStripButton.Click
        Try
            Dim ChildForm As frmDoc = Me.ActiveMdiChild
            If Not (ChildForm Is Nothing) Then
                SuspendRenderNotificationBox = True
                ' PrintSet is shown before the printer dialog. The landscape flag printland is
                ' then applied to PrintDoc, so the printer dialog opens with that orientation.
                PrintSet.ShowDialog()
                PrintDoc.DefaultPageSettings.Landscape = printland
                Dim PrintDia As PrintDialog = New PrintDialog
                PrintDia.Document = PrintDoc
                PrintDoc.DocumentName = "3Board Document"
                If PrintDia.ShowDialog = Windows.Forms.DialogResult.OK Then

                    ' The orientation chosen in the printer dialog is written back to printland,
                    ' so the next print or preview starts from it.
                    printland = PrintDoc.DefaultPageSettings.Landscape
                    ' Mono's print preview leaves its own controller on PrintDoc, so the printer one is
                    ' set again here.
                    PrintDoc.PrintController = New System.Drawing.Printing.StandardPrintController
                    ' Print raises PrintPage, which sets HasMorePages to False on every path that
                    ' finishes drawing, so the job is one page.
                    PrintDoc.Print()
                End If
                SuspendRenderNotificationBox = False
            End If
            ' These flags are cleared whether or not a document was open or anything was printed.
            SquareSize = False
            SquareSize2 = False
            Me.Refresh()
        Catch exc As Exception
            ' Clearing the flag here keeps it from staying set when a dialog or the print call
            ' throws.
            SuspendRenderNotificationBox = False
            MsgBox(exc.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Draws the active document into a bitmap and puts that bitmap on the page. With printfull
    ''' set, the bitmap is sized to the drawing's extent; otherwise it is the size of the child
    ''' window. Scaled output stretches the bitmap to the paper width, and unscaled output draws it
    ''' at its own size.
    ''' </summary>
    Private Sub PrintPage(ByVal Sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        Try
            Dim ChildForm As frmDoc = Me.ActiveMdiChild
            Dim printerbuffer As Bitmap = New Bitmap(ChildForm.Width, ChildForm.Height)
            Dim g As Graphics

            ' sizex and sizey start at 0 and grow to the largest right and bottom coordinate any
            ' item reaches. The bitmap therefore always begins at the origin and is cut only at
            ' the drawing's far edges.
            If printfull = True Then ' to check if the user wants to print to the size of the Doc object only...
                Dim sizex, sizey As Integer
                sizex = 0
                sizey = 0
                Dim Doc As DocumentFunctions
                Doc = ChildForm.GetDocument() ' Create the Doc object for interacting with each object drawn on the ChildForm...

                For Each grafobj As GraphicsItem In Doc.GraphicsItems
                    grafobj.ObjectTypeReset()
                    If grafobj.ObjectType = GraphicsItem.GraphicTypes.GShapeRectangle Then
                        ' A stroke is centred on its outline, so half the pen width is added to
                        ' each edge. Example: X=10, Width=100, pen width 5 gives 112.5, which
                        ' Math.Round turns into 112 (halves round to even). When Width and Height
                        ' are not negative, the far-edge checks already cover the near-edge
                        ' checks.
                        If grafobj.RectangleShape.X + grafobj.penwidth / 2 >= sizex Then
                            sizex = Math.Round(grafobj.RectangleShape.X + (grafobj.penwidth) / 2)
                        End If
                        If grafobj.RectangleShape.Y + grafobj.penwidth / 2 >= sizey Then
                            sizey = Math.Round(grafobj.RectangleShape.Y + (grafobj.penwidth) / 2)
                        End If
                        If grafobj.RectangleShape.Width + grafobj.RectangleShape.X + grafobj.penwidth / 2 >= sizex Then
                            sizex = Math.Round(grafobj.RectangleShape.Width + grafobj.RectangleShape.X + grafobj.penwidth / 2)
                        End If
                        If grafobj.RectangleShape.Height + grafobj.RectangleShape.Y + grafobj.penwidth / 2 >= sizey Then
                            sizey = Math.Round(grafobj.RectangleShape.Height + grafobj.RectangleShape.Y + grafobj.penwidth / 2)
                        End If
                    End If
                    If grafobj.ObjectType = GraphicsItem.GraphicTypes.GShapeEllipse Then
                        If grafobj.RectangleShape.X + grafobj.penwidth / 2 >= sizex Then
                            sizex = Math.Round(grafobj.RectangleShape.X + (grafobj.penwidth) / 2)
                        End If
                        If grafobj.RectangleShape.Y + grafobj.penwidth / 2 >= sizey Then
                            sizey = Math.Round(grafobj.RectangleShape.Y + (grafobj.penwidth) / 2)
                        End If
                        If grafobj.RectangleShape.Width + grafobj.RectangleShape.X + grafobj.penwidth / 2 >= sizex Then
                            sizex = Math.Round(grafobj.RectangleShape.Width + grafobj.RectangleShape.X + grafobj.penwidth / 2)
                        End If
                        If grafobj.RectangleShape.Height + grafobj.RectangleShape.Y + grafobj.penwidth / 2 >= sizey Then
                            sizey = Math.Round(grafobj.RectangleShape.Height + grafobj.RectangleShape.Y + grafobj.penwidth / 2)
                        End If
                    End If
                    If grafobj.ObjectType = GraphicsItem.GraphicTypes.GShapeImage Then
                        If grafobj.RectangleShape.X + grafobj.penwidth / 2 >= sizex Then
                            sizex = Math.Round(grafobj.RectangleShape.X + (grafobj.penwidth) / 2)
                        End If
                        If grafobj.RectangleShape.Y + grafobj.penwidth / 2 >= sizey Then
                            sizey = Math.Round(grafobj.RectangleShape.Y + (grafobj.penwidth) / 2)
                        End If
                        If grafobj.RectangleShape.Width + grafobj.RectangleShape.X + grafobj.penwidth / 2 >= sizex Then
                            sizex = Math.Round(grafobj.RectangleShape.Width + grafobj.RectangleShape.X + grafobj.penwidth / 2)
                        End If
                        If grafobj.RectangleShape.Height + grafobj.RectangleShape.Y + grafobj.penwidth / 2 >= sizey Then
                            sizey = Math.Round(grafobj.RectangleShape.Height + grafobj.RectangleShape.Y + grafobj.penwidth / 2)
                        End If
                    End If

                    ' Text has no pen. Its size is measured with a Graphics from the main form,
                    ' and ShadowOffset is added to both far edges so the offset copy also fits in
                    ' the bitmap.
                    If grafobj.ObjectType = GraphicsItem.GraphicTypes.GShapeText Then
                        Dim g3 As Graphics
                        g3 = Me.CreateGraphics()
                        Dim SizeText As SizeF = g3.MeasureString(grafobj.TextStore, grafobj.FontStore)
                        g3.Dispose()
                        If grafobj.RectangleShape.X >= sizex Then
                            sizex = grafobj.RectangleShape.X
                        End If
                        If grafobj.RectangleShape.Y >= sizey Then
                            sizey = grafobj.RectangleShape.Y
                        End If
                        If SizeText.Width + grafobj.RectangleShape.X + grafobj.ShadowOffset >= sizex Then
                            sizex = SizeText.Width + grafobj.RectangleShape.X + grafobj.ShadowOffset
                        End If
                        If SizeText.Height + grafobj.RectangleShape.Y + grafobj.ShadowOffset >= sizey Then
                            sizey = SizeText.Height + grafobj.RectangleShape.Y + grafobj.ShadowOffset
                        End If
                    End If
                    ' For a straight line, both endpoints are tested, each widened by half the pen
                    ' width toward the far side.
                    If grafobj.ObjectType = GraphicsItem.GraphicTypes.StraightLine Then
                        If grafobj.startx + grafobj.penwidth / 2 >= sizex Then
                            sizex = Math.Round(grafobj.startx + (grafobj.penwidth) / 2)
                        End If
                        If grafobj.starty + grafobj.penwidth / 2 >= sizey Then
                            sizey = Math.Round(grafobj.starty + (grafobj.penwidth) / 2)
                        End If
                        If grafobj.endx + grafobj.penwidth / 2 >= sizex Then
                            sizex = Math.Round(grafobj.endx + (grafobj.penwidth) / 2)
                        End If
                        If grafobj.endy + grafobj.penwidth / 2 >= sizey Then
                            sizey = Math.Round(grafobj.endy + (grafobj.penwidth) / 2)
                        End If
                    End If
                    If grafobj.ObjectType = GraphicsItem.GraphicTypes.BrushLine Then

                        ' Every point of a brush line is tested against the bounds. A Nothing
                        ' point array adds nothing, and the loop runs over a copy of the array.
                        If grafobj.LinePointArray IsNot Nothing Then
                            Dim tmpArray As PointF()
                            tmpArray = grafobj.LinePointArray.Clone
                            For Each SingLinePoint As PointF In tmpArray
                                If SingLinePoint.X + grafobj.penwidth / 2 >= sizex Then
                                    sizex = Math.Round(SingLinePoint.X + (grafobj.penwidth) / 2)
                                End If
                                If SingLinePoint.Y + grafobj.penwidth / 2 >= sizey Then
                                    sizey = Math.Round(SingLinePoint.Y + (grafobj.penwidth) / 2)
                                End If
                            Next
                        End If

                    End If
                Next
                ' If there are no items, or every item lies at or above and left of the origin, a
                ' size stays 0. The child window size is used instead, since a Bitmap cannot be
                ' created with a zero dimension.
                If sizex <= 0 Then
                    sizex = ChildForm.Width
                End If
                If sizey <= 0 Then
                    sizey = ChildForm.Height
                End If

                printerbuffer = New Bitmap(sizex, sizey)

            Else
                printerbuffer = New Bitmap(ChildForm.Width, ChildForm.Height)
            End If

            g = Graphics.FromImage(printerbuffer)
            With g
                ' The bitmap is filled white first, so areas no item covers print as white.
                .FillRectangle(Brushes.White, 0, 0, printerbuffer.Width, printerbuffer.Height)
            End With

            If Not (ChildForm Is Nothing) Then
                Dim Doc As DocumentFunctions
                Doc = ChildForm.GetDocument()
                Dim grafobj As GraphicsItem

                ' Items are drawn in list order, so later items are painted over earlier ones.
                For Each grafobj In Doc.GraphicsItems
                    grafobj.Draw(g)
                Next
            End If
            g.Dispose()
            ' Scaled output fits the bitmap to the full paper width and keeps its aspect ratio.
            ' PaperSize values are in hundredths of an inch.
            If scaled = True Then
                If PrintDoc.DefaultPageSettings.Landscape = True Then
                    Dim pagewidth As Integer
                    ' In landscape the paper's Height is its horizontal edge, so it is used as the
                    ' width. Example: Letter (850 by 1100) in landscape gives a width of 1100; an
                    ' 800x600 bitmap has ratio 0.75, so the height is 825 and the bordered
                    ' rectangle is (20, 20, 1060, 785).
                    pagewidth = PrintDoc.DefaultPageSettings.PaperSize.Height
                    Dim pageheight As Integer
                    pageheight = 0
                    Dim ratio As Double
                    ratio = printerbuffer.Height / printerbuffer.Width
                    pageheight = Math.Round(pagewidth * ratio)
                    Dim destrec As Rectangle
                    ' The bordered rectangle starts 20 in from the left and top and is 40 smaller
                    ' in each direction, leaving 20 on every side. Because both sides lose 40, the
                    ' aspect ratio shifts slightly from the bitmap's.
                    destrec = New Rectangle(20, 20, pagewidth - 40, pageheight - 40)
                    Dim destrecnoborder As Rectangle
                    destrecnoborder = New Rectangle(0, 0, pagewidth, pageheight)
                    If border = True Then
                        ev.Graphics.DrawImage(printerbuffer, destrec)
                    Else
                        ev.Graphics.DrawImage(printerbuffer, destrecnoborder)
                    End If


                    printerbuffer.Dispose()
                    ev.HasMorePages = False
                    Return
                Else
                    Dim pagewidth As Integer
                    ' In portrait the paper Width is used directly. Example: width 850 and ratio
                    ' 0.75 give 637.5, which Math.Round turns into 638; the bordered rectangle is
                    ' (20, 20, 810, 598).
                    pagewidth = PrintDoc.DefaultPageSettings.PaperSize.Width
                    Dim pageheight As Integer
                    pageheight = 0
                    Dim ratio As Double
                    ratio = printerbuffer.Height / printerbuffer.Width
                    pageheight = Math.Round(pagewidth * ratio)
                    Dim destrec As Rectangle
                    destrec = New Rectangle(20, 20, PrintDoc.DefaultPageSettings.PaperSize.Width - 40, pageheight - 40)
                    Dim destrecnoborder As Rectangle
                    destrecnoborder = New Rectangle(0, 0, PrintDoc.DefaultPageSettings.PaperSize.Width, pageheight)
                    If border = True Then
                        ev.Graphics.DrawImage(printerbuffer, destrec)
                    Else
                        ev.Graphics.DrawImage(printerbuffer, destrecnoborder)
                    End If

                    printerbuffer.Dispose()
                    ev.HasMorePages = False
                    Return
                End If
            Else
                ' Unscaled output draws the bitmap at its own size, shifted by 20 when border is
                ' set. Anything beyond the printable page is cut off.
                If border = True Then
                    ev.Graphics.DrawImage(printerbuffer, 20, 20)
                Else
                    ev.Graphics.DrawImage(printerbuffer, 0, 0)
                End If

                printerbuffer.Dispose()
                ev.HasMorePages = False
                Return
            End If


        Catch exc As Exception
            ' On an error the message is shown, and the page ends with HasMorePages left at its
            ' default of False.
            MsgBox(exc.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the same steps as printing, PrintSet and then the landscape flag, but hands PrintDoc
    ''' to a maximized preview dialog instead of a printer dialog.
    ''' </summary>
    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click, PrintPreviewToolStripButton.Click
        Try
            Dim ChildForm As frmDoc = Me.ActiveMdiChild

            If Not (ChildForm Is Nothing) Then

                SuspendRenderNotificationBox = True
                PrintSet.ShowDialog()
                PrintDoc.DefaultPageSettings.Landscape = printland
                Dim PreviewDialog As System.Windows.Forms.PrintPreviewDialog
                PreviewDialog = New PrintPreviewDialog
                PreviewDialog.Document = PrintDoc
                PreviewDialog.WindowState = FormWindowState.Maximized
                PreviewDialog.Icon = My.Resources.PrintPreviewIcon
                PreviewDialog.Text = "3Board 2006 - Print Preview"
                ' The preview renders through the same PrintPage handler, so it uses the options
                ' just set in PrintSet.
                ' Mono's preview keeps the controller an earlier preview left on PrintDoc, which
                ' sends the pages to that preview, so a plain one is set again here.
                PrintDoc.PrintController = New System.Drawing.Printing.StandardPrintController
                PreviewDialog.ShowDialog()
                ' The preview is modal, so it is disposed only after the user closes it. Unlike
                ' printing, the orientation is not copied back to printland here.
                PreviewDialog.Dispose()
                SuspendRenderNotificationBox = False
            End If
            Me.Refresh()
        Catch exc As Exception
            SuspendRenderNotificationBox = False
            MsgBox(exc.Message, MsgBoxStyle.Information)

        End Try
    End Sub


    ''' <summary>
    ''' After the options dialog closes, the toolstrip renderer and form styling are rebuilt for
    ''' whichever of the three themes GUITheme names, and then sortouttools runs. An unknown theme
    ''' keeps the current renderer.
    ''' </summary>
    Private Sub OptionsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click, OptionsToolStripButton.Click
        SuspendRenderNotificationBox = True
        frmOptions.ShowDialog()
        SuspendRenderNotificationBox = False
        If GUITheme = "blue" Then
            ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New BlueRender)
            BlueGUIRender()
        End If
        If GUITheme = "green" Then
            ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New GreenRender)
            GreenGUIRender()
        End If
        If GUITheme = "silver" Then
            ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New SilverRender)
            SilverGUIRender()
        End If
        sortouttools()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Opens the online help through the shell. Any failure shows a fixed message, and the
    ''' SquareSize flags are cleared only when the launch succeeds.
    ''' </summary>
    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start("http://www.boardsoftware.example/help/3board/")
            SquareSize = False
            SquareSize2 = False

        Catch exc As Exception
            MsgBox("There was an Error Loading the Online Help System!", MsgBoxStyle.Exclamation, "3Board 2006")

        End Try
    End Sub

    ''' <summary>
    ''' Opens the website through the shell and shows a fixed message if that fails.
    ''' </summary>
    Private Sub cyvoliowebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cyvoliowebsiteToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start("http://www.boardsoftware.example/")
        Catch exc As Exception
            MsgBox("There was an Error Accessing the vellania Software Website!", MsgBoxStyle.Exclamation, "3Board 2006")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the about box modally and then repaints the main form.
    ''' </summary>
    Private Sub AboutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click, AboutToolStripButton.Click
        frmAbout.ShowDialog()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The font dialog starts from FontBuffer. On OK, the new font is stored and txtFont shows its
    ''' name, point size and style, for example "Arial, 12pt, Bold, Italic". Other effects chosen in
    ''' the dialog stay in FontBuffer but are not listed in the text.
    ''' </summary>
    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        Try
            Dim fd As FontDialog = New FontDialog
            fd.Font = FontBuffer
            fd.AllowSimulations = True
            fd.FontMustExist = True
            fd.ShowEffects = True
            fd.ShowColor = False
            fd.AllowScriptChange = False
            SuspendRenderNotificationBox = True
            Dim results As System.Windows.Forms.DialogResult = fd.ShowDialog()
            clickno = "0"

            If results = Windows.Forms.DialogResult.OK Then
                Me.Refresh()
                FontBuffer = fd.Font
                ' The bold-only and italic-only cases clear the flag and return here. The combined
                ' and plain cases fall through to the shared reset below.
                If FontBuffer.Bold = True And FontBuffer.Italic = False Then
                    txtFont.Text = FontBuffer.Name & ", " & FontBuffer.SizeInPoints & "pt, Bold"
                    SuspendRenderNotificationBox = False
                    Return
                End If
                If FontBuffer.Italic = True And FontBuffer.Bold = False Then
                    txtFont.Text = FontBuffer.Name & ", " & FontBuffer.SizeInPoints & "pt, Italic"
                    SuspendRenderNotificationBox = False
                    Return
                End If
                If FontBuffer.Bold = True And FontBuffer.Italic = True Then
                    txtFont.Text = FontBuffer.Name & ", " & FontBuffer.SizeInPoints & "pt, Bold, Italic"
                Else
                    txtFont.Text = FontBuffer.Name & ", " & FontBuffer.SizeInPoints & "pt"
                End If

            End If

            SuspendRenderNotificationBox = False
            clickno = "0"
            Me.Refresh()
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation, "3Board Graphics Engine")
        End Try
    End Sub

    ''' <summary>
    ''' In Visual Basic an empty string compares equal to Nothing, so a box left empty gets the
    ''' placeholder text back.
    ''' </summary>
    Private Sub txtText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtText.LostFocus
        If txtText.Text = Nothing Then
            txtText.Text = "Enter Your Text Here_"
        End If
    End Sub

    Private Sub btntxtpreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntxtpreview.Click
        Try
            SuspendRenderNotificationBox = True

            ' The placeholder counts as no text, the same as an empty box. The box's colors are
            ' saved before the TextFlash timer starts and written back once the frmNoText dialog
            ' closes.
            If txtText.Text = "Enter Your Text Here_" Then
                origcol = txtText.BackColor
                origcolfore = txtText.ForeColor
                TextFlash.Enabled = True
                frmNoText.ShowDialog()
                TextFlash.Enabled = False
                txtText.BackColor = origcol
                txtText.ForeColor = origcolfore
                txtText.Refresh()
                SuspendRenderNotificationBox = False
                Me.Refresh()
                Return
            End If
            If txtText.Text = "" Then
                origcol = txtText.BackColor
                origcolfore = txtText.ForeColor
                TextFlash.Enabled = True
                frmNoText.ShowDialog()
                TextFlash.Enabled = False
                txtText.BackColor = origcol
                txtText.ForeColor = origcolfore
                txtText.Refresh()
                SuspendRenderNotificationBox = False
                Me.Refresh()
                Return
            End If
            ' The preview gets the text, FontBuffer, both working colors and the gradient and
            ' shadow checkbox states, then opens modally.
            frmTextPreview.SetText(txtText.Text, FontBuffer, ColorMain1.BackColor, ColorMain2.BackColor, GradHoz.Checked, Sshadow.Checked)
            frmTextPreview.ShowDialog()

            SuspendRenderNotificationBox = False
            Me.Refresh()

        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub txtimg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtimg.TextChanged

    End Sub

    ''' <summary>
    ''' Loads one image file, chosen from common raster formats plus icons and metafiles. The image
    ''' goes to BitmapBuffer and the preview box, and its path goes to ImageLocationBuffer and
    ''' txtimg. Cancelling changes none of these.
    ''' </summary>
    Private Sub btnImageOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageOpen.Click
        Try
            Dim opd As OpenFileDialog = New OpenFileDialog


            opd.Filter = "Image Files(*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.ico;*.wmf)|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.ico;*.wmf"
            opd.FileName = ""
            opd.CheckFileExists = True
            opd.CheckPathExists = True
            opd.Title = "Open Image..."
            SuspendRenderNotificationBox = True
            Dim results As System.Windows.Forms.DialogResult = opd.ShowDialog()
            If results = Windows.Forms.DialogResult.OK Then
                ' BitmapBuffer and the preview each get their own clone, so disposing bm
                ' afterwards does not affect either of them.
                Dim bm As Bitmap = New Bitmap(opd.FileName)
                BitmapBuffer = bm.Clone
                ImageLocationBuffer = opd.FileName

                ImagePreview1.Image = bm.Clone
                txtimg.Text = opd.FileName
                bm.Dispose()
                bm = Nothing

            End If
            SuspendRenderNotificationBox = False
            clickno = "0"
            Me.Refresh()
        Catch exc As Exception
            ' clickno and the flag are reset on failure as well, matching the success path.
            clickno = "0"
            SuspendRenderNotificationBox = False
            MsgBox(exc.Message, MsgBoxStyle.Exclamation, "3Board Graphics Engine")
        End Try
    End Sub

    Private Sub ImagePreview1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImagePreview1.Click

    End Sub

    ''' <summary>
    ''' Only a right double-click acts: it resets nobackdraw and sets the preview background to
    ''' silver.
    ''' </summary>
    Private Sub ImagePreview1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImagePreview1.MouseDoubleClick
        If e.Button = MouseButtons.Right Then
            nobackdraw = False

            ImagePreview1.BackColor = Color.Silver

        End If
    End Sub

End Class
