' Swaps the images on the form's picker buttons and its text preview button as the mouse enters,
' leaves, presses and releases, giving each an up, hover or pressed look. Each themed handler
' reads GetGUIVars.GUITheme and picks the resource for "blue", "green" or "silver". Any other
' value leaves the current image in place. After the swap, the themed handlers call Refresh so the
' button redraws at once. For the image and font buttons that redraw runs their Paint handlers,
' which lay a glow image over the top. The text preview button has a single set of images and no
' theme check.
Imports System
Imports Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The members carry explicit values 0 and 1, so code that stores or compares the number keeps
    ''' working if the members are reordered.
    ''' </summary>
    Enum LockIndicatorKey
        key_shift = 0
        key_ctrl = 1

    End Enum

#Region "Other Events for GUI :D"


#Region "Border Color Button"
    ''' <summary>
    ''' Restores the resting UP image when the pointer leaves. The three If blocks are separate
    ''' rather than ElseIf, but a theme string can match only one of them. An unmatched theme still
    ''' reaches Refresh with the old image.
    ''' </summary>
    Private Sub btnBorderColor_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBorderColor.MouseLeave
        If GetGUIVars.GUITheme = "blue" Then
            btnBorderColor.Image = My.Resources.ColorPickerButtonUP_BLUE
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnBorderColor.Image = My.Resources.ColorPickerButtonUP_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnBorderColor.Image = My.Resources.ColorPickerButtonUP
        End If
        btnBorderColor.Refresh()
    End Sub
    ''' <summary>
    ''' Releasing goes back to the hover image rather than the resting one, because MouseLeave is
    ''' what restores the resting image once the pointer moves off.
    ''' </summary>
    Private Sub btnBorderColor_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBorderColor.MouseUp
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
    ''' <summary>
    ''' Shows the pressed image.
    ''' </summary>
    Private Sub btnBorderColor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBorderColor.MouseDown
        If GetGUIVars.GUITheme = "blue" Then
            btnBorderColor.Image = My.Resources.ColorPickerButtonDOWN_BLUE
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnBorderColor.Image = My.Resources.ColorPickerButtonDOWN_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnBorderColor.Image = My.Resources.ColorPickerButtonDOWN
        End If
        btnBorderColor.Refresh()
    End Sub
#End Region
#Region "Image Color Button"
    ''' <summary>
    ''' Uses the same three-way theme choice as the border color button. The Refresh at the end
    ''' repaints immediately, which also reruns btnImageOpen_Paint so the glow stays on top of the
    ''' pressed image.
    ''' </summary>
    Private Sub btnImageOpen_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnImageOpen.MouseDown
        If GetGUIVars.GUITheme = "blue" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonDOWN_BLUE
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonDOWN_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonDOWN
        End If
        btnImageOpen.Refresh()
    End Sub

    ''' <summary>
    ''' Shows the hover image on entry. MouseUp below picks the same image, so a click ends looking
    ''' the same as plain hovering.
    ''' </summary>
    Private Sub btnImageOpen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImageOpen.MouseEnter
        If GetGUIVars.GUITheme = "blue" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonHOVER_BLUE

        End If
        If GetGUIVars.GUITheme = "green" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonHOVER_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonHOVER
        End If
        btnImageOpen.Refresh()
    End Sub

    Private Sub btnImageOpen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImageOpen.MouseLeave
        If GetGUIVars.GUITheme = "blue" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonUP_BLUE

        End If
        If GetGUIVars.GUITheme = "green" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonUP_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonUP
        End If
        btnImageOpen.Refresh()
    End Sub

    Private Sub btnImageOpen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnImageOpen.MouseUp
        If GetGUIVars.GUITheme = "blue" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonHOVER_BLUE
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonHOVER_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnImageOpen.Image = My.Resources.ColorPickerButtonHOVER
        End If
        btnImageOpen.Refresh()
    End Sub
    ''' <summary>
    ''' Draws the glow after the button's own image, stretched into a fixed 27 by 20 pixel box at
    ''' the top-left corner whatever the button's size. A larger button gets the glow only on that
    ''' corner.
    ''' </summary>
    Private Sub btnImageOpen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btnImageOpen.Paint
        ' Any failure while drawing the glow is swallowed, so the button then shows only its own
        ' image and nothing is raised from the paint event.
        Try
            Dim g As Graphics = e.Graphics
            Dim img As Bitmap = My.Resources.ColorPickerButtonTOPGLOW
            Dim r As New Rectangle(0, 0, 27, 20)
            g.DrawImage(img, r)
            ' The bitmap is disposed as soon as it is drawn, and each paint reads My.Resources
            ' again rather than keeping it.
            img.Dispose()
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Font Button"
    ''' <summary>
    ''' The font button mirrors the image button: it uses the same resources per theme and gets the
    ''' same glow from btnFont_Paint after each Refresh.
    ''' </summary>
    Private Sub btnFont_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFont.MouseDown
        If GetGUIVars.GUITheme = "blue" Then
            btnFont.Image = My.Resources.ColorPickerButtonDOWN_BLUE
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnFont.Image = My.Resources.ColorPickerButtonDOWN_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnFont.Image = My.Resources.ColorPickerButtonDOWN
        End If
        btnFont.Refresh()
    End Sub

    Private Sub btnFont_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFont.MouseEnter
        If GetGUIVars.GUITheme = "blue" Then
            btnFont.Image = My.Resources.ColorPickerButtonHOVER_BLUE

        End If
        If GetGUIVars.GUITheme = "green" Then
            btnFont.Image = My.Resources.ColorPickerButtonHOVER_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnFont.Image = My.Resources.ColorPickerButtonHOVER
        End If
        btnFont.Refresh()
    End Sub

    Private Sub btnFont_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFont.MouseLeave
        If GetGUIVars.GUITheme = "blue" Then
            btnFont.Image = My.Resources.ColorPickerButtonUP_BLUE

        End If
        If GetGUIVars.GUITheme = "green" Then
            btnFont.Image = My.Resources.ColorPickerButtonUP_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnFont.Image = My.Resources.ColorPickerButtonUP
        End If
        btnFont.Refresh()
    End Sub

    Private Sub btnFont_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFont.MouseUp
        If GetGUIVars.GUITheme = "blue" Then
            btnFont.Image = My.Resources.ColorPickerButtonHOVER_BLUE
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnFont.Image = My.Resources.ColorPickerButtonHOVER_GREEN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnFont.Image = My.Resources.ColorPickerButtonHOVER
        End If
        btnFont.Refresh()
    End Sub
    ''' <summary>
    ''' This matches btnImageOpen_Paint, so a change to the glow size or image has to be made in
    ''' both.
    ''' </summary>
    Private Sub btnFont_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btnFont.Paint
        Try
            Dim g As Graphics = e.Graphics
            Dim img As Bitmap = My.Resources.ColorPickerButtonTOPGLOW
            Dim r As New Rectangle(0, 0, 27, 20)
            g.DrawImage(img, r)
            img.Dispose()
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Text Preview Button"


    ''' <summary>
    ''' The text preview button uses one fixed set of images, with no theme check and no explicit
    ''' Refresh. It relies on the normal redraw after the Image changes.
    ''' </summary>
    Private Sub btntxtpreview_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btntxtpreview.MouseDown
        btntxtpreview.Image = My.Resources.TextPreviewButtonDOWN
    End Sub

    Private Sub btntxtpreview_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btntxtpreview.MouseEnter
        btntxtpreview.Image = My.Resources.TextPreviewButtonHOVER
    End Sub

    Private Sub btntxtpreview_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btntxtpreview.MouseLeave
        btntxtpreview.Image = My.Resources.TextPreviewButtonUP
    End Sub

    ''' <summary>
    ''' Release returns to the hover image, as the themed buttons do.
    ''' </summary>
    Private Sub btntxtpreview_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btntxtpreview.MouseUp
        btntxtpreview.Image = My.Resources.TextPreviewButtonHOVER
    End Sub
#End Region
#End Region


End Class
