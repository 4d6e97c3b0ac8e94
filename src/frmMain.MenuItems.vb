' Handles the main MDI form's menu and toolbar actions for the active drawing child. The largest
' handler exports the active document as a BMP: it sizes the bitmap by one of three modes, then
' draws every graphics item onto a white canvas. Other handlers keep the shared line-width and
' border-width stores in step with the border check box and the width selector, toggle a
' borderless full-screen layout, and drive the two color swatches, the border color button and the
' hover images. Undo, redo and refresh are forwarded to the active child.
' SuspendRenderNotificationBox is set True before each modal dialog and set back to False on every
' exit path.
Imports System.Drawing.Drawing2D
Imports System.Delegate
Imports System
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.math


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "MDI Series"

#Region "Menu Item Buttons"
    ''' <summary>
    ''' Shows the ExportSet dialog prefilled with the active child's size, then works out the bitmap
    ''' rectangle from the chosen size mode. It then asks for a file name and renders all items to a
    ''' BMP. Any exception ends in the outer Catch, which resets clickno and the suspend flag and
    ''' shows the message.
    ''' </summary>
    Private Sub ExportAsBitmapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportAsBitmapToolStripMenuItem.Click
        Try
            Dim activedoc As frmDoc = ActiveMdiChild
            If activedoc Is Nothing Then Exit Sub
            SuspendRenderNotificationBox = True
            Dim expdialog As New ExportSet
            expdialog.CustomWidth.Text = activedoc.Width
            expdialog.CustomHeight.Text = activedoc.Height
            expdialog.ShowDialog()
            ' Cancelling must also clear the suspend flag, because the normal reset further down
            ' is skipped by Exit Sub.
            If expdialog.CancelClicked = True Then
                SuspendRenderNotificationBox = False
                Exit Sub
            End If
            SuspendRenderNotificationBox = False

            Dim bmpset As Rectangle

            ' Fit-to-content mode finds the right and bottom edges of the drawing and uses them as
            ' the bitmap size. Only far edges grow the size; the origin stays at 0,0.
            If expdialog.selSizeMode02.Checked = True Then
                ' These are Integers, so each Double expression assigned to them is rounded to the
                ' nearest whole number, with halves going to even. For example 112.5 becomes 112.
                Dim biggestx, biggesty As Integer
                biggestx = 0
                biggesty = 0

                For Each element As GraphicsItem In activedoc.GetDocument.GraphicsItems
                    ' ObjectType is compared against each shape kind only after this call runs on
                    ' the item.
                    element.ObjectTypeReset()
                    ' Rectangles, ellipses and images share one rule: the outline is padded by
                    ' half the pen width on both corners. For X=10, Width=100 and penwidth=4, the
                    ' right edge is 10+100+2=112. The bare X check only wins when Width is
                    ' negative.
                    If element.ObjectType = GraphicsItem.GraphicTypes.GShapeRectangle Then
                        If element.RectangleShape.X + (element.penwidth / 2) >= biggestx Then
                            biggestx = element.RectangleShape.X + (element.penwidth / 2)
                        End If
                        If element.RectangleShape.Y + (element.penwidth / 2) >= biggesty Then
                            biggesty = element.RectangleShape.Y + (element.penwidth / 2)
                        End If
                        If element.RectangleShape.Width + element.RectangleShape.X + (element.penwidth / 2) >= biggestx Then
                            biggestx = element.RectangleShape.Width + element.RectangleShape.X + (element.penwidth / 2)
                        End If
                        If element.RectangleShape.Height + element.RectangleShape.Y + (element.penwidth / 2) >= biggesty Then
                            biggesty = element.RectangleShape.Height + element.RectangleShape.Y + (element.penwidth / 2)
                        End If
                    End If
                    If element.ObjectType = GraphicsItem.GraphicTypes.GShapeEllipse Then
                        If element.RectangleShape.X + (element.penwidth / 2) >= biggestx Then
                            biggestx = element.RectangleShape.X + (element.penwidth / 2)
                        End If
                        If element.RectangleShape.Y + (element.penwidth / 2) >= biggesty Then
                            biggesty = element.RectangleShape.Y + (element.penwidth / 2)
                        End If
                        If element.RectangleShape.Width + element.RectangleShape.X + (element.penwidth / 2) >= biggestx Then
                            biggestx = element.RectangleShape.Width + element.RectangleShape.X + (element.penwidth / 2)
                        End If
                        If element.RectangleShape.Height + element.RectangleShape.Y + (element.penwidth / 2) >= biggesty Then
                            biggesty = element.RectangleShape.Height + element.RectangleShape.Y + (element.penwidth / 2)
                        End If
                    End If
                    If element.ObjectType = GraphicsItem.GraphicTypes.GShapeImage Then
                        If element.RectangleShape.X + (element.penwidth / 2) >= biggestx Then
                            biggestx = element.RectangleShape.X + (element.penwidth / 2)
                        End If

                        If element.RectangleShape.Y + (element.penwidth / 2) >= biggesty Then
                            biggesty = element.RectangleShape.Y + (element.penwidth / 2)
                        End If
                        If element.RectangleShape.Width + element.RectangleShape.X + (element.penwidth / 2) >= biggestx Then
                            biggestx = element.RectangleShape.Width + element.RectangleShape.X + (element.penwidth / 2)
                        End If

                        If element.RectangleShape.Height + element.RectangleShape.Y + (element.penwidth / 2) >= biggesty Then
                            biggesty = element.RectangleShape.Height + element.RectangleShape.Y + (element.penwidth / 2)
                        End If
                    End If
                    ' Text has no pen padding. Its extent is the measured string size plus
                    ' ShadowOffset. For example, X=50, a measured width of 80.4 and ShadowOffset=3
                    ' give 133.4, which is stored as 133.
                    If element.ObjectType = GraphicsItem.GraphicTypes.GShapeText Then

                        ' A Graphics object from the main form is created for each text item only
                        ' to measure the string, and it is disposed straight away.
                        Dim gg As Graphics = Me.CreateGraphics()
                        Dim tsize As SizeF = gg.MeasureString(element.TextStore, element.FontStore)
                        gg.Dispose()

                        If element.RectangleShape.X >= biggestx Then
                            biggestx = element.RectangleShape.X
                        End If

                        If element.RectangleShape.Y >= biggesty Then
                            biggesty = element.RectangleShape.Y
                        End If

                        If tsize.Width + element.RectangleShape.X + element.ShadowOffset >= biggestx Then
                            biggestx = tsize.Width + element.RectangleShape.X + element.ShadowOffset
                        End If

                        If tsize.Height + element.RectangleShape.Y + element.ShadowOffset >= biggesty Then
                            biggesty = tsize.Height + element.RectangleShape.Y + element.ShadowOffset
                        End If

                    End If
                    ' A straight line counts both endpoints, each padded by half the pen width.
                    ' Neither endpoint has to be the larger one.
                    If element.ObjectType = GraphicsItem.GraphicTypes.StraightLine Then

                        If element.startx + (element.penwidth / 2) >= biggestx Then
                            biggestx = element.startx + (element.penwidth / 2)
                        End If

                        If element.starty + (element.penwidth / 2) >= biggesty Then
                            biggesty = element.starty + (element.penwidth / 2)
                        End If

                        If element.endx + (element.penwidth / 2) >= biggestx Then
                            biggestx = element.endx + (element.penwidth / 2)
                        End If

                        If element.endy + (element.penwidth / 2) >= biggesty Then
                            biggesty = element.endy + (element.penwidth / 2)
                        End If
                    End If
                    ' A brush line with no point array adds nothing. Otherwise every stored point
                    ' is padded by half the pen width.
                    If element.ObjectType = GraphicsItem.GraphicTypes.BrushLine Then
                        If element.LinePointArray Is Nothing Then
                            'DO NOTHING
                        Else
                            Dim pointtarget As PointF()
                            ' The loop walks a clone of the point array, so changes made during
                            ' the loop cannot affect the item's own array.
                            pointtarget = element.LinePointArray.Clone

                            For Each point In pointtarget

                                With point
                                    If .X + (element.penwidth / 2) >= biggestx Then
                                        biggestx = .X + (element.penwidth / 2)
                                    End If
                                    If .Y + (element.penwidth / 2) >= biggesty Then
                                        biggesty = .Y + (element.penwidth / 2)
                                    End If
                                End With

                            Next

                        End If
                    End If
                Next

                ' The dialog's offset is added to both axes. For content reaching 112 by 80 with
                ' offset "10", the size is 122 by 90. Non-numeric offset text makes CDbl throw,
                ' and both axes then fall back to the document size, discarding the scan.
                Try
                    biggestx = biggestx + CDbl(expdialog.OffsetValue.Text)
                    biggesty = biggesty + CDbl(expdialog.OffsetValue.Text)
                Catch ex As Exception
                    biggestx = activedoc.Width
                    biggesty = activedoc.Height
                End Try

                ' An empty document, or one whose content never passes 0, leaves a size of 0. That
                ' would make an invalid bitmap, so the document size is used instead.
                If biggestx <= 0 Then
                    biggestx = activedoc.Width
                End If

                If biggesty <= 0 Then
                    biggesty = activedoc.Height
                End If

                bmpset = New Drawing.Rectangle(0, 0, biggestx, biggesty)

            ElseIf expdialog.selSizeMode03.Checked = True Then


                ' Custom mode converts the two text boxes to integers implicitly. Text that will
                ' not convert throws, and the document size is used instead.
                Try
                    bmpset = New Rectangle(0, 0, expdialog.CustomWidth.Text, expdialog.CustomHeight.Text)
                Catch ex As Exception
                    bmpset = New Rectangle(0, 0, activedoc.Width, activedoc.Height)
                End Try

            Else
                ' When neither the fit mode nor the custom mode is checked, the bitmap takes the
                ' active child's current size.
                bmpset = New Rectangle(0, 0, activedoc.Width, activedoc.Height)
            End If

            Dim savedialog As New SaveFileDialog
            savedialog.Filter = "Image File(*.bmp)|*.bmp"
            savedialog.FileName = ""
            savedialog.CheckPathExists = True
            savedialog.Title = "Export As Bitmap..."

            ' The suspend flag is raised again for the save dialog. It is cleared after the dialog
            ' whether or not a file was chosen.
            SuspendRenderNotificationBox = True
            Dim results As DialogResult = savedialog.ShowDialog()

            If results = DialogResult.OK Then
                ' A width or height of zero or less, such as a custom size of 0, makes the Bitmap
                ' constructor throw. That error is reported by the outer Catch.
                Dim savebitmap As Bitmap = New Bitmap(bmpset.Width, bmpset.Height)
                Dim savegraph As Graphics = Graphics.FromImage(savebitmap)

                'Clear to white
                savegraph.FillRectangle(Brushes.White, 0, 0, savebitmap.Width, savebitmap.Height)

                ' Items draw in list order, so later items paint over earlier ones, using the same
                ' coordinates they have in the document.
                For Each element As GraphicsItem In activedoc.GetDocument.GraphicsItems
                    element.Draw(savegraph)
                Next

                ' The Graphics object is released before Save, so all drawing is finished when the
                ' file is written.
                savegraph.Dispose()

                savebitmap.Save(savedialog.FileName, ImageFormat.Bmp)
                savebitmap.Dispose()

            End If

            SuspendRenderNotificationBox = False

            ' Both square-size flags are cleared and the main form repainted after every export
            ' attempt that reaches this point, including a cancelled save.
            SquareSize = False
            SquareSize2 = False

            Me.Refresh()


        Catch ex As Exception
            ' The error path also resets clickno to "0", not just the suspend flag.
            clickno = "0"
            SuspendRenderNotificationBox = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "3Board Graphics Engine")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the border width in the selector when SBorder is checked, and the line width
    ''' otherwise. Setting the selector's value raises LineWidthSelector_ValueChanged, which reads
    ''' the already-changed check state, so it writes the value back into the same store it came
    ''' from.
    ''' </summary>
    Private Sub SBorder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SBorder.CheckedChanged
        ' While borderoverride is set, the selector is synced but bordercheck is left alone. The
        ' override is then cleared, so it applies to one change only.
        If borderoverride = True Then
            'Don't change things on the toolbar.. its been done already
            If SBorder.Checked = True Then
                LineWidthSelector.Value = borderwidthstandard
            Else
                LineWidthSelector.Value = linewidthstandard
            End If
            borderoverride = False
        Else
            If SBorder.Checked = True Then
                LineWidthSelector.Value = borderwidthstandard
                bordercheck = True
            Else
                LineWidthSelector.Value = linewidthstandard
                bordercheck = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles the full-screen flag and keeps both the toolbar button and the menu item checked the
    ''' same way before applying the layout.
    ''' </summary>
    Private Sub FullScreenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullScreenToolStripButton.Click
        If fullscreen = False Then
            fullscreen = True
        Else
            fullscreen = False
        End If
        FullScreenToolStripButton.Checked = fullscreen
        FullScreenToolStripMenuItem.Checked = fullscreen

        screenchange(fullscreen)
    End Sub
    ''' <summary>
    ''' Same toggle as the toolbar button, so either control leaves both checks and the layout in
    ''' agreement.
    ''' </summary>
    Private Sub FullScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullScreenToolStripMenuItem.Click

        If fullscreen = False Then
            fullscreen = True
        Else
            fullscreen = False
        End If
        FullScreenToolStripButton.Checked = fullscreen
        FullScreenToolStripMenuItem.Checked = fullscreen

        screenchange(fullscreen)
    End Sub

    ''' <summary>
    ''' Applies or removes full-screen mode. The window is set to Normal and then Maximized so that
    ''' maximizing runs again with the new border style; setting Maximized when already maximized
    ''' would not change the bounds. Leaving full screen always restores the status strip and
    ''' toolbox and checks all their toggles, whatever they were before.
    ''' </summary>
    Private Sub screenchange(ByVal screenfull As Boolean)
        If screenfull = True Then
            FormBorderStyle = Windows.Forms.FormBorderStyle.None

            WindowState = FormWindowState.Normal
            WindowState = FormWindowState.Maximized

            StatusStrip.Visible = False
            StatusBarToolStripMenuItem.Checked = False
        Else
            FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

            WindowState = FormWindowState.Normal
            WindowState = FormWindowState.Maximized

            pnlToolBox.Visible = False
            StatusStrip.Visible = True

            pnlToolBox.Visible = True
            ToolBoxToolStripButton.Checked = True
            ToolBoxToolStripMenuItem.Checked = True
            StatusBarToolStripMenuItem.Checked = True
        End If
    End Sub

#End Region

    Private Sub txtFont_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFont.MouseDoubleClick
    End Sub
    Private Sub btnFont_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub


    ''' <summary>
    ''' Stores the selector value in the width that SBorder currently selects. This pairs with
    ''' SBorder_CheckedChanged, which loads that same store back into the selector.
    ''' </summary>
    Private Sub LineWidthSelector_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineWidthSelector.ValueChanged
        If SBorder.Checked = True Then
            borderwidthstandard = LineWidthSelector.Value
        Else
            linewidthstandard = LineWidthSelector.Value
        End If
    End Sub

    ''' <summary>
    ''' Calls Enter_Egg1 on a new about form before showing it modally.
    ''' </summary>
    Private Sub TheMagicButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TheMagicButton.Click
        Dim aboutBox As New frmAbout
        aboutBox.Enter_Egg1()
        aboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the color dialog with the full custom panel, preloaded with the swatch's current
    ''' color. Only OK changes the swatch. The swatch's BackColor is the stored color itself.
    ''' </summary>
    Private Sub ColorMain1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorMain1.DoubleClick
        Try
            Dim Col1 As New ColorDialog
            Col1.Color = ColorMain1.BackColor
            Col1.AllowFullOpen = True
            Col1.FullOpen = True
            SuspendRenderNotificationBox = True
            Dim results As DialogResult = Col1.ShowDialog
            If results = Windows.Forms.DialogResult.OK Then
                ColorMain1.BackColor = Col1.Color
                ColorMain1.Refresh()
            End If
            SuspendRenderNotificationBox = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "3Board Graphics Engine")
        End Try
    End Sub

    ''' <summary>
    ''' Same as the first swatch, but reads and writes ColorMain2's BackColor.
    ''' </summary>
    Private Sub ColorMain2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorMain2.DoubleClick
        Try
            Dim Col2 As New ColorDialog
            Col2.Color = ColorMain2.BackColor
            Col2.AllowFullOpen = True
            Col2.FullOpen = True
            SuspendRenderNotificationBox = True
            Dim results As DialogResult = Col2.ShowDialog
            If results = Windows.Forms.DialogResult.OK Then
                ColorMain2.BackColor = Col2.Color
                ColorMain2.Refresh()
            End If
            SuspendRenderNotificationBox = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "3Board Graphics Engine")
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the two swatch colors through a temporary value and refreshes each swatch after it
    ''' changes.
    ''' </summary>
    Private Sub btnSwap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSwap.Click
        Try
            Dim buf As Color = ColorMain1.BackColor
            ColorMain1.BackColor = ColorMain2.BackColor
            ColorMain1.Refresh()
            ColorMain2.BackColor = buf
            ColorMain2.Refresh()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "3Board Graphics Engine")
        End Try
    End Sub
    ''' <summary>
    ''' The four swap-button handlers show the pressed image on mouse down, the hover image on enter
    ''' and on release, and the plain image on leave.
    ''' </summary>
    Private Sub btnSwap_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSwap.MouseDown
        btnSwap.Image = My.Resources.ColorSwap2D
    End Sub
    Private Sub btnSwap_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSwap.MouseEnter
        btnSwap.Image = My.Resources.ColorSwap2H
    End Sub
    Private Sub btnSwap_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSwap.MouseLeave
        btnSwap.Image = My.Resources.ColorSwap2
    End Sub
    Private Sub btnSwap_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSwap.MouseUp
        btnSwap.Image = My.Resources.ColorSwap2H
    End Sub

    Private Sub Space1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Space1.Click

    End Sub
    ''' <summary>
    ''' Only a right-button double click toggles speccur; other buttons are ignored.
    ''' </summary>
    Private Sub Space1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Space1.MouseDoubleClick
        If e.Button = MouseButtons.Right Then
            If speccur = False Then
                speccur = True
            Else
                speccur = False
            End If
        End If
    End Sub

    Private Sub imgoslogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgoslogo.Click
    End Sub

    ''' <summary>
    ''' Each tick flips txtText between red-on-white and its saved origcol and origcolfore colors.
    ''' The phase is decided by whether BackColor is currently Red, so a saved back color of Red
    ''' never shows the white phase. Any error stops the timer so the message box is not raised
    ''' again on every tick.
    ''' </summary>
    Private Sub TextFlash_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextFlash.Tick
        Try
            If txtText.BackColor <> Color.Red Then
                txtText.BackColor = Color.Red
                txtText.ForeColor = Color.White
                txtText.Refresh()
            Else
                txtText.BackColor = origcol
                txtText.ForeColor = origcolfore
                txtText.Refresh()
            End If
        Catch ex As Exception
            TextFlash.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the highlight overlay as a 30 by 30 image over the swatch's back color on every paint.
    ''' ColorMain2 does the same.
    ''' </summary>
    Private Sub ColorMain1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ColorMain1.Paint
        e.Graphics.DrawImage(My.Resources.ColorPickerHighlight, New Rectangle(0, 0, 30, 30))
    End Sub

    Private Sub ColorMain2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ColorMain2.Paint
        e.Graphics.DrawImage(My.Resources.ColorPickerHighlight, New Rectangle(0, 0, 30, 30))
    End Sub

    ''' <summary>
    ''' The refresh button's images follow the same pressed, hover and plain pattern as the swap
    ''' button.
    ''' </summary>
    Private Sub btnRefresh_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRefresh.MouseDown
        btnRefresh.Image = My.Resources.RefreshDOWN
    End Sub

    Private Sub btnRefresh_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.MouseEnter
        btnRefresh.Image = My.Resources.RefreshHOVER
    End Sub

    Private Sub btnRefresh_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.MouseLeave
        btnRefresh.Image = My.Resources.RefreshUP
    End Sub

    Private Sub btnRefresh_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRefresh.MouseUp
        btnRefresh.Image = My.Resources.RefreshHOVER
    End Sub

    ''' <summary>
    ''' Invalidates the active child so it repaints. With no active child the call throws, and the
    ''' empty Catch ignores it. Both the button and the menu item use this handler.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, Refresh_ToolStripMenuItem.Click
        Try
            Dim actdoc As frmDoc = ActiveMdiChild
            actdoc.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The menu item's images match the button's, except that releasing the mouse shows the plain
    ''' image rather than the hover image.
    ''' </summary>
    Private Sub Refresh_ToolStripMenuItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Refresh_ToolStripMenuItem.MouseDown
        Refresh_ToolStripMenuItem.Image = My.Resources.RefreshDOWN
    End Sub

    Private Sub Refresh_ToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Refresh_ToolStripMenuItem.MouseEnter
        Refresh_ToolStripMenuItem.Image = My.Resources.RefreshHOVER
    End Sub

    Private Sub Refresh_ToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Refresh_ToolStripMenuItem.MouseLeave
        Refresh_ToolStripMenuItem.Image = My.Resources.RefreshUP
    End Sub

    Private Sub Refresh_ToolStripMenuItem_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Refresh_ToolStripMenuItem.MouseUp
        Refresh_ToolStripMenuItem.Image = My.Resources.RefreshUP
    End Sub

    'Changes the information in the lock indicator strip
    '
    'CALLED FROM FRMDOC.VB ONLY! IN SCREEN SPACE BLOCK EVENT.
    '
    Public Sub LockIndicatorChanger(ByVal Show As Boolean, ByVal KeyPressed As LockIndicatorKey)
        ' When Show is True, the first matching tool flag decides the label. Circle and rectangle
        ' show the square lock on SHIFT. Pen and eraser, only with SLine checked, show the
        ' vertical lock on SHIFT and the horizontal lock on CONTROL. Any other tool or key leaves
        ' the label as it was. When Show is False the label is always cleared and hidden.
        If Show = True Then
            If ShapeCirclePress = True Then
                If KeyPressed = LockIndicatorKey.key_shift Then
                    labSizeLockIndicator.Text = "Square Size Lock, On (SHIFT)"
                    labSizeLockIndicator.Image = My.Resources.square_lock
                    labSizeLockIndicator.Visible = True
                End If
            ElseIf ShapeRectanglePress = True Then
                If KeyPressed = LockIndicatorKey.key_shift Then

                    labSizeLockIndicator.Text = "Square Size Lock, On (SHIFT)"
                    labSizeLockIndicator.Image = My.Resources.square_lock
                    labSizeLockIndicator.Visible = True
                End If

            ElseIf PenMainPress = True And SLine.Checked = True Then
                If KeyPressed = LockIndicatorKey.key_shift Then
                    labSizeLockIndicator.Text = "Vertical Line Lock, On (SHIFT)"
                    labSizeLockIndicator.Image = My.Resources.vert_lock
                    labSizeLockIndicator.Visible = True
                ElseIf KeyPressed = LockIndicatorKey.key_ctrl Then
                    labSizeLockIndicator.Text = "Horizontal Line Lock, On (CONTROL)"
                    labSizeLockIndicator.Image = My.Resources.horz_lock
                    labSizeLockIndicator.Visible = True
                End If

            ElseIf PenEraserPress = True And SLine.Checked = True Then 'DONTDELETE
                If KeyPressed = LockIndicatorKey.key_shift Then
                    labSizeLockIndicator.Text = "Vertical Line Lock, On (SHIFT)"
                    labSizeLockIndicator.Image = My.Resources.vert_lock
                    labSizeLockIndicator.Visible = True
                ElseIf KeyPressed = LockIndicatorKey.key_ctrl Then
                    labSizeLockIndicator.Text = "Horizontal Line Lock, On (CONTROL)"
                    labSizeLockIndicator.Image = My.Resources.horz_lock
                    labSizeLockIndicator.Visible = True
                End If
            End If
        Else
            labSizeLockIndicator.Text = ""
            labSizeLockIndicator.Image = Nothing
            labSizeLockIndicator.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Forwards undo to the active child only when it reports undo items, then refreshes it. Both
    ''' the menu item and the toolbar button use this handler.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click, UndoToolStripButton.Click
        Dim doc As frmDoc = Me.ActiveMdiChild
        If doc IsNot Nothing Then
            If doc.UndoHasItems = False Then
                Exit Sub
            End If
            doc.UndoLastAction()
            doc.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Redo mirrors undo: it runs only when the child has redo items, and refreshes afterwards.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click, RedoToolStripButton.Click
        Dim doc As frmDoc = Me.ActiveMdiChild
        If doc IsNot Nothing Then
            If doc.RedoHasItems = False Then
                Exit Sub
            End If
            doc.RedoLastAction()
            doc.Refresh()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Keeps a countdown in My.Settings.TimeToUpdate. Each call lowers it by one and returns False,
    ''' until it is 1 or less. That call resets it to 7 and returns True. Starting from 3, calls
    ''' return False (count 2), False (count 1), then True (count 7). After a settings error the
    ''' message is shown and the function returns the default False.
    ''' </summary>
    Public Function TimeToUpdate() As Boolean
        'RETURNS TRUE IF TIME Has ELAPSE, else, Function Will Return False
        'Indicating That Its NOT TIME TO UPDATE YET
        Try
            If My.Settings.TimeToUpdate <= 1 Then
                My.Settings.TimeToUpdate = 7
                Return True
            Else
                My.Settings.TimeToUpdate = My.Settings.TimeToUpdate - 1
                Return False
            End If
        Catch ex As Exception
            MsgBox("There Was An Error Reading/Writing To The Settings Value, Reason: " _
                    + ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Function


    'PURPOSE: This function is designed to create a rectangular bitmap block filled with the 
    '         SOLIDcolor/blockcolor provided in the function. It returns the result in a bitmap block.
    Public Function SolidBlockImage(ByVal BlockColor As Color, ByVal BlockSize As Size) As Bitmap
        ' Returns a new 32-bit ARGB bitmap of BlockSize filled with BlockColor. The brush and
        ' graphics are disposed here, and the bitmap belongs to the caller. A zero or negative
        ' size throws, shows a message and returns Nothing.
        Try

            'Create The Image
            Dim bmpBlock As Bitmap = New Bitmap(BlockSize.Width, BlockSize.Height, PixelFormat.Format32bppArgb)
            Dim gphBlock As Graphics = Graphics.FromImage(bmpBlock)

            'Fill It With The Solid Color
            Dim brushBlock As New SolidBrush(BlockColor)
            gphBlock.FillRectangle(brushBlock, New Rectangle(0, 0, BlockSize.Width, BlockSize.Height))
            brushBlock.Dispose()
            gphBlock.Dispose()

            Return bmpBlock

        Catch ex As Exception
            MsgBox("Error Creating The Control SolidBlockImage, Reason: " + ex.Message, _
                   MsgBoxStyle.Exclamation, "Control Image Error...")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Picks the border color into BorderColorBuffer. The button itself is only refreshed, so its
    ''' Paint handler redraws the swatch from the buffer.
    ''' </summary>
    Private Sub btnBorderColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorderColor.Click
        Try
            Dim ColBorder As New ColorDialog
            ColBorder.Color = BorderColorBuffer
            ColBorder.AllowFullOpen = True
            ColBorder.FullOpen = True
            SuspendRenderNotificationBox = True
            Dim results As DialogResult = ColBorder.ShowDialog
            If results = Windows.Forms.DialogResult.OK Then
                BorderColorBuffer = ColBorder.Color
                btnBorderColor.Refresh()
            End If
            SuspendRenderNotificationBox = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "3Board Graphics Engine")
        End Try
    End Sub

    Private Sub ShapeSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reuses the options form as an update dialog. It removes the General and Themes tabs,
    ''' retitles the form, hides Cancel and moves OK into Cancel's place.
    ''' </summary>
    Private Sub UpdateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateMenuItem.Click
        Try
            Dim optionsform As New frmOptions

            optionsform.TabControlOptions.TabPages.Remove(optionsform.TabPageGeneral)
            optionsform.TabControlOptions.TabPages.Remove(optionsform.TabPageThemes)

            optionsform.Text = "3Board Update..."
            optionsform.btnCancel.Visible = False
            optionsform.btnOK.Location = optionsform.btnCancel.Location

            optionsform.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Unexpected Error")
        End Try
    End Sub

    Private Sub btnBorderColor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btnBorderColor.Paint
        Try
            With e.Graphics
                ' A 15 by 10 swatch is drawn at (6,5) and the 27 by 20 glow is drawn over it. A
                ' new bitmap is built and disposed on every paint. If the block image fails,
                ' DrawImage throws and the error is ignored, so a paint error does not repeat a
                ' message box.
                Using swatch As Bitmap = SolidBlockImage(BorderColorBuffer, New Size(15, 10)), glow As Bitmap = My.Resources.ColorPickerButtonTOPGLOW
                    .DrawImage(swatch, New Rectangle(6, 5, 15, 10))
                    .DrawImage(glow, New Rectangle(0, 0, 27, 20))
                End Using
            End With
        Catch ex As Exception
            'DONT THROW AN ERROR
        End Try
    End Sub

    ''' <summary>
    ''' Picks the hover image that matches the current theme string. The three checks are separate,
    ''' so at most one matches, and an unknown theme keeps the current image. The refresh repaints
    ''' the swatch over the new image.
    ''' </summary>
    Private Sub btnBorderColor_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBorderColor.MouseEnter
        If GetGUIVars.GUITheme = "blue" Then
            btnBorderColor.Image = My.Resources.ColorPickerButtonHOVER_BLUE
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnBorderColor.Image = My.Resources.ColorPickerButtonHOVER_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnBorderColor.Image = My.Resources.ColorPickerButtonHOVER
        End If
        btnBorderColor.Refresh()
    End Sub

End Class
