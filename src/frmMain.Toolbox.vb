' Runs the main window's startup and the toolbox panel. On load it may open a .bpd document named
' on the command line, then applies the saved theme. It then resets the toolbox to the pen tool,
' restores the line width and font from settings, offers an update check, and shows the welcome
' dialog only when welcload ends up True. The six tool buttons act as a radio group: each click
' sets exactly one of the six Press flags, calls sortouttools to swap every tool icon to its up or
' down image for the theme, and then shows only the option controls that tool uses. The palette
' swatches write the left-clicked colour into ColorMain1 and the right-clicked colour into
' ColorMain2.
#Region "Imports"
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Tool Button Events"

    ''' <summary>
    ''' Order matters here: the command-line document is opened first, then theme and toolbox state
    ''' are set, and the welcome dialog comes last so it appears over a fully prepared form.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'check file after program load = program start load document from method means file selection can programaticly start the program.
        Try
            ' Command() returns the whole command-line string as one value, so it is treated as a
            ' single file path. In VB, <> Nothing on a String also compares as unequal to the
            ' empty string, so a plain start with no arguments skips this block.
            If Command() <> Nothing Then
                ' The file is opened only when nothing else was passed at startup; in that case,
                ' or when the path does not exist, welcload is left as it was.
                If Not HasOtherStartupCommands() Then
                    If My.Computer.FileSystem.FileExists(Command()) Then
                        'check for .bpd extension here
                        If Not (Command.ToLower(System.Globalization.CultureInfo.InvariantCulture).EndsWith(".bpd")) Then
                            ' A wrong extension only warns; welcload is not changed, so whether
                            ' the welcome dialog follows depends on its earlier value.
                            MsgBox("Unexpected file format - Command Line", MsgBoxStyle.Exclamation, "3Board 2006")
                        Else
                            'load document
                            Dim Newdoc As DocumentFunctions = CreateDocument()
                            ' The new document is created first and then filled from the file
                            ' path.
                            Newdoc.OpenDocument(Command())
                            'customise the form for the file
                            Dim cform As frmDoc = ActiveMdiChild
                            cform.Text = "3Board Document - " & ParseFileName(Command(), True)
                            ' Storing the path on the child form ties the open window to the file
                            ' it was loaded from.
                            cform.DocFilePath = Command()
                            ' A document opened successfully, so the welcome dialog at the end of
                            ' load is suppressed.
                            welcload = False
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure while checking or opening the file falls back to showing the welcome
            ' dialog rather than stopping startup.
            welcload = True
        End Try

        ' The three theme checks are independent Ifs. A theme string matching none of them leaves
        ' the default toolstrip renderer and the panel colours unchanged.
        If GetGUIVars.GUITheme = "blue" Then
            ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New BlueRender)
            BlueGUIRender()
        End If

        If GetGUIVars.GUITheme = "green" Then
            ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New GreenRender)
            GreenGUIRender()
        End If

        If GetGUIVars.GUITheme = "silver" Then
            ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New SilverRender)
            SilverGUIRender()
        End If
        ' Repaints once after the renderer and the colours have changed.
        Me.Refresh()

        'change tool appearence
        PenMainPress = True
        ' Only the pen flag is set here; sortouttools then gives the pen its down image and every
        ' tool whose flag is False its up image.
        sortouttools()

        'change tool options
        GradFill.Visible = False
        ' This block matches the pen layout that PenMain_Click sets up. Load also unchecks SLine
        ' but does not touch borderoverride or SBorder.Checked.
        GradVert.Visible = False
        GradHoz.Visible = False
        Space3.Visible = False
        btnClear.Visible = False
        SLine.Visible = True
        SLine.Checked = False
        SBorder.Visible = False
        Space4.Visible = False

        labFont.Visible = False
        labText.Visible = False
        txtFont.Visible = False
        txtText.Visible = False
        btnFont.Visible = False
        btntxtpreview.Visible = False

        labImg.Visible = False
        ImagePreview1.Visible = False
        txtimg.Visible = False
        Sscale.Visible = False
        btnImageOpen.Visible = False

        Sshadow.Visible = False
        numOffset.Visible = False
        labOffset.Visible = False

        btnBorderColor.Visible = False

        'Controls sliding of toolbox
        btnPin.Image = My.Resources.arrow
        ' The toolbox starts expanded. btnPin_Click flips between this state (96 px) and collapsed
        ' (20 px).
        pinned = True

        'load line width
        Try
            ' If the stored width is refused by the selector, the exception is swallowed and the
            ' selector keeps its designer value.
            LineWidthSelector.Value = My.Settings.LineWidthStore
        Catch ex As Exception
        End Try

        'loads the font
        Try
            ' FontBuffer holds the font for the text tool; the description shown to the user is
            ' built from it below.
            FontBuffer = My.Settings.fontstore

            ' Builds a readable font label, e.g. a bold 12-point Arial gives "Arial, 12pt, Bold"
            ' and an italic one adds ", Italic" after it.
            txtFont.Text = FontBuffer.Name & ", " & FontBuffer.SizeInPoints & "pt" & If(FontBuffer.Bold, ", Bold", "") & If(FontBuffer.Italic, ", Italic", "")
        Catch ex As Exception
            ' A font setting that cannot be read or described is reported, but loading carries on.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "3Board 2006")
        End Try

        If TimeToUpdate() = True Then
            ' MsgBox returns a MsgBoxResult that is stored as a DialogResult. The Yes values of
            ' both enums are 6, so the comparison below holds.
            Dim ans As DialogResult = MsgBox("Do You Want To Check For Updates?", MsgBoxStyle.YesNo, "3Board Update")
            If ans = DialogResult.Yes Then
                ' The update run is delegated to the options form and starts only on an explicit
                ' Yes.
                frmOptions.UpdateSequence()
            End If
        End If

        If welcload Then
            ' Welcome is shown modally, so Load does not finish until the dialog is closed.
            Welcome()
        End If

    End Sub

    Private Sub btntbClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btntbClose.Click
        ' Hides the panel and then copies its visibility into both the menu item and the toolbar
        ' button, so the two toggles never disagree.
        pnlToolBox.Visible = False
        ToolBoxToolStripMenuItem.Checked = pnlToolBox.Visible
        ToolBoxToolStripButton.Checked = pnlToolBox.Visible
    End Sub

    Private Sub ToolBoxToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBoxToolStripMenuItem.Click
        ' The menu item's Checked state when Click fires decides the panel's visibility, and that
        ' result is mirrored onto the toolbar button.
        pnlToolBox.Visible = ToolBoxToolStripMenuItem.Checked
        ToolBoxToolStripButton.Checked = pnlToolBox.Visible
    End Sub

    Private Sub ToolBoxToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBoxToolStripButton.Click
        ' Mirror of the menu handler: the toolbar button drives the panel, and the menu item
        ' follows.
        pnlToolBox.Visible = ToolBoxToolStripButton.Checked
        ToolBoxToolStripMenuItem.Checked = pnlToolBox.Visible
    End Sub

#Region "Toolbox Buttons"

    Private Sub btntbClose_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btntbClose.MouseEnter
        ' Hover swap only; MouseLeave puts the normal close image back.
        btntbClose.Image = My.Resources.close_hover
    End Sub

    Private Sub btntbClose_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btntbClose.MouseLeave
        btntbClose.Image = My.Resources.close
    End Sub

    Private Sub btnPin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPin.Click
        ' The hover variants are set on click because the pointer is still over the button;
        ' MouseLeave later switches to the plain image matching the new state.
        If pinned = True Then
            pinned = False
            btnPin.Image = My.Resources.up_arrow_hover
            ' Collapsing shrinks the panel to 20 pixels high instead of hiding it.
            pnlToolBox.Height = 20
            Me.Refresh()
        ElseIf pinned = False Then
            pinned = True
            btnPin.Image = My.Resources.arrow_hover
            ' Expanding restores 96 pixels, the same state that Load sets through pinned = True.
            pnlToolBox.Height = 96
            Me.Refresh()
        End If
    End Sub

    Private Sub btnPin_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnPin.MouseEnter
        ' The arrow picture depends on pinned, so hover and leave must read it to show the right
        ' direction.
        If pinned = True Then
            btnPin.Image = My.Resources.arrow_hover
        ElseIf pinned = False Then
            btnPin.Image = My.Resources.up_arrow_hover
        End If
    End Sub

    Private Sub btnPin_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnPin.MouseLeave
        If pinned = True Then
            btnPin.Image = My.Resources.arrow
        ElseIf pinned = False Then
            btnPin.Image = My.Resources.up_arrow
        End If
    End Sub

#End Region


#End Region

#Region "New Tool Bar Button"

    Private Sub PenMain_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PenMain.Click
        ' Clearing all the other flags keeps the tools exclusive, and sortouttools depends on that
        ' to show just one down image.
        PenMainPress = True
        PenEraserPress = False
        ShapeCirclePress = False
        ShapeRectanglePress = False
        ShapeTextPress = False
        ShapeImagePress = False

        ' The icons must be refreshed after the flags change, because sortouttools reads only the
        ' flags.
        sortouttools()

        ' The pen has no gradient, text, image, shadow or border-colour options. It keeps only the
        ' line option, and unlike the eraser it hides btnClear.
        GradFill.Visible = False
        GradVert.Visible = False
        GradHoz.Visible = False
        Space3.Visible = False

        Space4.Visible = False

        labFont.Visible = False
        labText.Visible = False
        txtFont.Visible = False
        txtText.Visible = False
        btnFont.Visible = False
        btntxtpreview.Visible = False

        labImg.Visible = False
        ImagePreview1.Visible = False
        txtimg.Visible = False
        Sscale.Visible = False
        btnImageOpen.Visible = False

        Sshadow.Visible = False
        numOffset.Visible = False
        labOffset.Visible = False

        btnBorderColor.Visible = False

        LineWidthSelector.Focus()

        btnClear.Visible = False
        SLine.Visible = True
        SBorder.Visible = False
        ' borderoverride is raised before SBorder is unchecked. The circle, rectangle and image
        ' tools do not set it; they restore SBorder.Checked from bordercheck instead.
        borderoverride = True
        SBorder.Checked = False

    End Sub

    ''' <summary>
    ''' Refreshes all six tool icons from the Press flags and GetGUIVars.GUITheme. The first pass
    ''' gives every unpressed tool its up image and the second gives every pressed tool its down
    ''' image. For example, with the silver theme and only ShapeTextPress True, ShapeText shows
    ''' textsilverdown and the other five show their silver up images. With an unknown theme no
    ''' image is changed. If more than one flag were True, each of those tools would show as down.
    ''' </summary>
    Public Sub sortouttools()
        If PenMainPress = False Then
            If GetGUIVars.GUITheme = "blue" Then
                PenMain.Image = My.Resources.penblue
            End If
            If GetGUIVars.GUITheme = "green" Then
                PenMain.Image = My.Resources.pengreen
            End If
            If GetGUIVars.GUITheme = "silver" Then
                PenMain.Image = My.Resources.pensilver
            End If
        End If
        If PenEraserPress = False Then
            If GetGUIVars.GUITheme = "blue" Then
                PenEraser.Image = My.Resources.eraserblue
            End If
            If GetGUIVars.GUITheme = "green" Then
                PenEraser.Image = My.Resources.erasergreen
            End If
            If GetGUIVars.GUITheme = "silver" Then
                PenEraser.Image = My.Resources.erasersilver
            End If
        End If
        If ShapeCirclePress = False Then
            If GetGUIVars.GUITheme = "blue" Then
                Me.ShapeCircle.Image = My.Resources.ellipseblue
            End If
            If GetGUIVars.GUITheme = "green" Then
                Me.ShapeCircle.Image = My.Resources.ellipsegreen
            End If
            If GetGUIVars.GUITheme = "silver" Then
                Me.ShapeCircle.Image = My.Resources.ellipsesilver
            End If
        End If
        If ShapeRectanglePress = False Then
            If GetGUIVars.GUITheme = "blue" Then
                Me.ShapeRectangle.Image = My.Resources.squareblue
            End If
            If GetGUIVars.GUITheme = "green" Then
                Me.ShapeRectangle.Image = My.Resources.squaregreen
            End If
            If GetGUIVars.GUITheme = "silver" Then
                Me.ShapeRectangle.Image = My.Resources.squaresilver
            End If
        End If
        If ShapeTextPress = False Then
            If GetGUIVars.GUITheme = "blue" Then
                Me.ShapeText.Image = My.Resources.textblue
            End If
            If GetGUIVars.GUITheme = "green" Then
                Me.ShapeText.Image = My.Resources.textgreen
            End If
            If GetGUIVars.GUITheme = "silver" Then
                Me.ShapeText.Image = My.Resources.textsilver
            End If
        End If
        If ShapeImagePress = False Then
            If GetGUIVars.GUITheme = "blue" Then
                Me.ShapeImage.Image = My.Resources.imageblue
            End If
            If GetGUIVars.GUITheme = "green" Then
                Me.ShapeImage.Image = My.Resources.imagegreen
            End If
            If GetGUIVars.GUITheme = "silver" Then
                Me.ShapeImage.Image = My.Resources.imagesilver
            End If
        End If

        ' The down pass runs after the up pass, so a pressed tool always ends on its down image.
        If PenMainPress = True Then
            If GetGUIVars.GUITheme = "blue" Then
                PenMain.Image = My.Resources.penbluedown
            End If
            If GetGUIVars.GUITheme = "green" Then
                PenMain.Image = My.Resources.pengreendown
            End If
            If GetGUIVars.GUITheme = "silver" Then
                PenMain.Image = My.Resources.pensilverdown
            End If
        End If
        If PenEraserPress = True Then
            If GetGUIVars.GUITheme = "blue" Then
                PenEraser.Image = My.Resources.eraserbluedown
            End If
            If GetGUIVars.GUITheme = "green" Then
                PenEraser.Image = My.Resources.erasergreendown
            End If
            If GetGUIVars.GUITheme = "silver" Then
                PenEraser.Image = My.Resources.erasersilverdown
            End If
        End If
        If ShapeCirclePress = True Then
            If GetGUIVars.GUITheme = "blue" Then
                Me.ShapeCircle.Image = My.Resources.ellipsebluedown
            End If
            If GetGUIVars.GUITheme = "green" Then
                Me.ShapeCircle.Image = My.Resources.ellipsegreendown
            End If
            If GetGUIVars.GUITheme = "silver" Then
                Me.ShapeCircle.Image = My.Resources.ellipsesilverdown
            End If
        End If
        If ShapeRectanglePress = True Then
            If GetGUIVars.GUITheme = "blue" Then
                Me.ShapeRectangle.Image = My.Resources.squarebluedown
            End If
            If GetGUIVars.GUITheme = "green" Then
                Me.ShapeRectangle.Image = My.Resources.squaregreendown
            End If
            If GetGUIVars.GUITheme = "silver" Then
                Me.ShapeRectangle.Image = My.Resources.squaresilverdown
            End If
        End If
        If ShapeTextPress = True Then
            If GetGUIVars.GUITheme = "blue" Then
                Me.ShapeText.Image = My.Resources.textbluedown
            End If
            If GetGUIVars.GUITheme = "green" Then
                Me.ShapeText.Image = My.Resources.textgreendown
            End If
            If GetGUIVars.GUITheme = "silver" Then
                Me.ShapeText.Image = My.Resources.textsilverdown
            End If
        End If
        If ShapeImagePress = True Then
            If GetGUIVars.GUITheme = "blue" Then
                Me.ShapeImage.Image = My.Resources.imagebluedown
            End If
            If GetGUIVars.GUITheme = "green" Then
                Me.ShapeImage.Image = My.Resources.imagegreendown
            End If
            If GetGUIVars.GUITheme = "silver" Then
                Me.ShapeImage.Image = My.Resources.imagesilverdown
            End If
        End If

    End Sub

    Private Sub PenEraser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PenEraser.Click
        ' Same exclusive-flag pattern as PenMain_Click, with the eraser as the only pressed tool.
        PenMainPress = False
        PenEraserPress = True
        ShapeCirclePress = False
        ShapeRectanglePress = False
        ShapeTextPress = False
        ShapeImagePress = False

        sortouttools()

        GradFill.Visible = False
        GradVert.Visible = False
        GradHoz.Visible = False
        ' The eraser differs from the pen by showing Space3 and btnClear, keeping the line option,
        ' and hiding the gradient options.
        Space3.Visible = True

        Space4.Visible = False

        labFont.Visible = False
        labText.Visible = False
        txtFont.Visible = False
        txtText.Visible = False
        btnFont.Visible = False
        btntxtpreview.Visible = False

        ' Focus goes to the width selector so the keyboard adjusts the eraser size right away.
        LineWidthSelector.Focus()

        labImg.Visible = False
        ImagePreview1.Visible = False
        txtimg.Visible = False
        Sscale.Visible = False
        btnImageOpen.Visible = False

        Sshadow.Visible = False
        numOffset.Visible = False
        labOffset.Visible = False

        btnBorderColor.Visible = False

        btnClear.Visible = True
        SLine.Visible = True
        SBorder.Visible = False
        ' As with the pen, the border option is hidden and forced off with borderoverride raised
        ' first.
        borderoverride = True
        SBorder.Checked = False

    End Sub
#End Region

#Region "Shapes"
    Private Sub ShapeCircle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShapeCircle.Click
        PenMainPress = False
        PenEraserPress = False
        ShapeCirclePress = True
        ShapeRectanglePress = False
        ShapeTextPress = False
        ShapeImagePress = False

        sortouttools()

        ' Circles offer fill gradient direction and a border colour. The line option is swapped
        ' for the border option.
        GradFill.Visible = True
        GradVert.Visible = True
        GradHoz.Visible = True
        Space3.Visible = True

        Space4.Visible = False

        labFont.Visible = False
        labText.Visible = False
        txtFont.Visible = False
        txtText.Visible = False
        btnFont.Visible = False
        btntxtpreview.Visible = False

        LineWidthSelector.Focus()

        labImg.Visible = False
        ImagePreview1.Visible = False
        txtimg.Visible = False
        Sscale.Visible = False
        btnImageOpen.Visible = False

        Sshadow.Visible = False
        numOffset.Visible = False
        labOffset.Visible = False

        btnBorderColor.Visible = True

        btnClear.Visible = False
        SLine.Visible = False
        SBorder.Visible = True
        ' The border checkbox is restored from bordercheck rather than reset, so a border choice
        ' carries across shape tools.
        SBorder.Checked = bordercheck
    End Sub

    ''' <summary>
    ''' Same as ShapeCircle_Click in every control; only the pressed flag differs, so a change to
    ''' one should usually be made to both.
    ''' </summary>
    Private Sub ShapeRectangle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShapeRectangle.Click
        PenMainPress = False
        PenEraserPress = False
        ShapeCirclePress = False
        ShapeRectanglePress = True
        ShapeTextPress = False
        ShapeImagePress = False

        sortouttools()

        GradFill.Visible = True
        GradVert.Visible = True
        GradHoz.Visible = True
        Space3.Visible = True

        Space4.Visible = False

        labFont.Visible = False
        labText.Visible = False
        txtFont.Visible = False
        txtText.Visible = False
        btnFont.Visible = False
        btntxtpreview.Visible = False

        LineWidthSelector.Focus()

        labImg.Visible = False
        ImagePreview1.Visible = False
        txtimg.Visible = False
        Sscale.Visible = False
        btnImageOpen.Visible = False

        Sshadow.Visible = False
        numOffset.Visible = False
        labOffset.Visible = False

        btnBorderColor.Visible = True

        btnClear.Visible = False
        SLine.Visible = False
        SBorder.Visible = True
        SBorder.Checked = bordercheck
    End Sub

    Private Sub ShapeText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShapeText.Click
        PenMainPress = False
        PenEraserPress = False
        ShapeCirclePress = False
        ShapeRectanglePress = False
        ShapeTextPress = True
        ShapeImagePress = False

        sortouttools()

        ' Text shows the gradient, font, text-entry and shadow-offset controls. It hides both the
        ' border and the line options.
        GradFill.Visible = True
        GradVert.Visible = True
        GradHoz.Visible = True
        Space3.Visible = True

        Space4.Visible = True

        labFont.Visible = True
        labText.Visible = True
        txtFont.Visible = True
        txtText.Visible = True
        btnFont.Visible = True
        btntxtpreview.Visible = True

        ' Focus goes to the text box because typing the text is the next step for this tool.
        txtText.Focus()

        labImg.Visible = False
        ImagePreview1.Visible = False
        txtimg.Visible = False
        Sscale.Visible = False
        btnImageOpen.Visible = False

        Sshadow.Visible = True
        numOffset.Visible = True
        labOffset.Visible = True

        btnBorderColor.Visible = False

        btnClear.Visible = False
        SLine.Visible = False
        SBorder.Visible = False
        ' Text always starts with no border: borderoverride is raised and the box unchecked, as
        ' for the pen and eraser.
        borderoverride = True
        SBorder.Checked = False
    End Sub

    Private Sub ShapeImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShapeImage.Click
        PenMainPress = False
        PenEraserPress = False
        ShapeCirclePress = False
        ShapeRectanglePress = False
        ShapeTextPress = False
        ShapeImagePress = True

        sortouttools()

        ' The image tool hides the gradients but shows the image picker, preview, scale and border
        ' colour, and restores the border checkbox from bordercheck.
        GradFill.Visible = False
        GradVert.Visible = False
        GradHoz.Visible = False
        Space3.Visible = True

        Space4.Visible = False

        labFont.Visible = False
        labText.Visible = False
        txtFont.Visible = False
        txtText.Visible = False
        btnFont.Visible = False
        btntxtpreview.Visible = False

        ' Focus goes to the open-image button because an image must be chosen first.
        btnImageOpen.Focus()

        labImg.Visible = True
        ImagePreview1.Visible = True
        txtimg.Visible = True
        Sscale.Visible = True
        btnImageOpen.Visible = True

        Sshadow.Visible = False
        numOffset.Visible = False
        labOffset.Visible = False

        btnBorderColor.Visible = True

        btnClear.Visible = False
        SLine.Visible = False
        SBorder.Visible = True
        SBorder.Checked = bordercheck
    End Sub

#End Region

#Region "GUI Color Rendering"

    ''' <summary>
    ''' Sets the toolbox gradient, the title-bar colours and the themed button images for the blue
    ''' theme. The colour-picker-style image is shared by the border-colour, image-open and font
    ''' buttons. Load calls this right after setting the matching toolstrip renderer.
    ''' </summary>
    Public Sub BlueGUIRender()
        pnlToolBox.BackColor2 = Color.FromArgb(255, 124, 154, 233)
        pnltoolboxtitlebar1.BackColor = Color.FromArgb(255, 144, 174, 253)
        pnltoolboxtitlebar1.BackColor2 = Color.FromArgb(255, 100, 135, 200)
        btnClear.Image = My.Resources.clearblue
        btnBorderColor.Image = My.Resources.ColorPickerButtonUP_BLUE
        btnImageOpen.Image = My.Resources.ColorPickerButtonUP_BLUE
        btnFont.Image = My.Resources.ColorPickerButtonUP_BLUE

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Green counterpart of BlueGUIRender, with the same controls and the same order of
    ''' assignments.
    ''' </summary>
    Public Sub GreenGUIRender()
        pnlToolBox.BackColor2 = Color.FromArgb(255, 162, 185, 127)
        pnltoolboxtitlebar1.BackColor = Color.FromArgb(255, 182, 205, 147)
        pnltoolboxtitlebar1.BackColor2 = Color.FromArgb(255, 120, 155, 100)
        btnClear.Image = My.Resources.cleargreen
        btnBorderColor.Image = My.Resources.ColorPickerButtonUP_GREEN
        btnImageOpen.Image = My.Resources.ColorPickerButtonUP_GREEN
        btnFont.Image = My.Resources.ColorPickerButtonUP_GREEN

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Silver counterpart; the picker buttons use the un-suffixed ColorPickerButtonUP image.
    ''' </summary>
    Public Sub SilverGUIRender()
        pnlToolBox.BackColor2 = Color.FromArgb(255, 172, 171, 193)
        pnltoolboxtitlebar1.BackColor = Color.FromArgb(255, 192, 191, 213)
        pnltoolboxtitlebar1.BackColor2 = Color.FromArgb(255, 130, 140, 160)
        btnClear.Image = My.Resources.clearsilver
        btnBorderColor.Image = My.Resources.ColorPickerButtonUP
        btnImageOpen.Image = My.Resources.ColorPickerButtonUP
        btnFont.Image = My.Resources.ColorPickerButtonUP

        Me.Refresh()
    End Sub

    Public Sub Welcome()
        ' Opens the welcome dialog modally, then repaints the main form once it closes.
        frmWelcome.ShowDialog()
        Me.Refresh()
    End Sub

#End Region

    Private Sub CSelBlack_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelBlack.MouseClick
        ' A left click sets the primary colour swatch ColorMain1 and a right click the secondary
        ' ColorMain2. Other buttons do nothing. Refresh repaints the swatch at once instead of
        ' waiting for the next paint.
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ColorMain1.BackColor = Color.Black
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.Black
            ColorMain2.Refresh()
        End If
    End Sub

    Private Sub CSelBlue_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelBlue.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ColorMain1.BackColor = Color.Blue
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.Blue
            ColorMain2.Refresh()
        End If
    End Sub

    Private Sub CSelDarkBlue_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelDarkBlue.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ColorMain1.BackColor = Color.DarkBlue
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.DarkBlue
            ColorMain2.Refresh()
        End If
    End Sub

    Private Sub CSelDarkGreen_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelDarkGreen.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ColorMain1.BackColor = Color.DarkGreen
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.DarkGreen
            ColorMain2.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' This swatch uses MouseDown rather than MouseClick, so the colour is applied when the button
    ''' is pressed, not after release. Its colour is Chocolate.
    ''' </summary>
    Private Sub CSelDarkOrange_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelDarkOrange.MouseDown
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ColorMain1.BackColor = Color.Chocolate
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.Chocolate
            ColorMain2.Refresh()
        End If
    End Sub

    Private Sub CSelDarkRed_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelDarkRed.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ColorMain1.BackColor = Color.DarkRed
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.DarkRed
            ColorMain2.Refresh()
        End If
    End Sub

    Private Sub CSelDarkYellow_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelDarkYellow.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ' This swatch sets Color.Olive.
            ColorMain1.BackColor = Color.Olive
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.Olive
            ColorMain2.Refresh()
        End If
    End Sub

    Private Sub CSelGreen_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelGreen.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ' This swatch sets Color.LimeGreen rather than Color.Green.
            ColorMain1.BackColor = Color.LimeGreen
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.LimeGreen
            ColorMain2.Refresh()
        End If
    End Sub

    Private Sub CSelGrey_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelGrey.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ColorMain1.BackColor = Color.Gray
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.Gray
            ColorMain2.Refresh()
        End If
    End Sub

    Private Sub CSelOrange_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles CSelOrange.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            ColorMain1.BackColor = Color.Orange
            ColorMain1.Refresh()
        End If

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ColorMain2.BackColor = Color.Orange
            ColorMain2.Refresh()
        End If
    End Sub

End Class
