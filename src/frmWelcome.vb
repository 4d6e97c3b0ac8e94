''' <summary>
''' Start-up welcome window. On load it reads the theme name from GetGUIVars.GUITheme, calls the
''' matching render routine and repaints. It offers three image buttons: New and Open call
''' frmMain.NewDoc or frmMain.OpenFile_Direct and then close this form, while Exit ends the whole
''' application. Each button's mouse handlers swap its picture among UP, HOVER and DOWN images to
''' show hover and press states.
''' </summary>
Public Class frmWelcome

    Private Sub frmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These are three independent If checks. A theme string matching none of "blue", "green"
        ' or "silver" skips every render routine and reaches only the Refresh below.
        If GetGUIVars.GUITheme = "blue" Then
            BlueGUIRender()
        End If
        If GetGUIVars.GUITheme = "green" Then
            GreenGUIRender()
        End If
        If GetGUIVars.GUITheme = "silver" Then
            SilverGUIRender()
        End If
        Me.Refresh()
    End Sub
    '[Blue Render Function]
    Sub BlueGUIRender()
        ' Each render routine only repaints the form, so choosing a theme here applies no colors
        ' of its own.
        Me.Refresh()

    End Sub

    '[Green Render Function]
    Sub GreenGUIRender()
        Me.Refresh()

    End Sub

    '[Silver Render Function]
    Sub SilverGUIRender()
        Me.Refresh()

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' The main form's method runs first, and this form closes only after that call returns.
        frmMain.NewDoc()
        Me.Close()

    End Sub

    Private Sub btnNew_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNew.MouseDown
        ' Image cycle for each button: Enter shows HOVER and Down shows DOWN. Up goes back to
        ' HOVER rather than UP because the pointer is still over the button, and Leave restores
        ' UP.
        btnNew.Image = My.Resources.GlossyButton_BigBlueNew_DOWN
    End Sub

    Private Sub btnNew_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.MouseEnter
        btnNew.Image = My.Resources.GlossyButton_BigBlueNew_HOVER
    End Sub

    Private Sub btnNew_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.MouseLeave
        btnNew.Image = My.Resources.GlossyButton_BigBlueNew_UP
    End Sub

    Private Sub btnNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNew.MouseUp
        btnNew.Image = My.Resources.GlossyButton_BigBlueNew_HOVER
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Same order as New: the open routine on the main form finishes before this window closes.
        frmMain.OpenFile_Direct()
        Me.Close()

    End Sub

    Private Sub btnOpen_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOpen.MouseDown
        btnOpen.Image = My.Resources.GlossyButton_BigGreenOpen_DOWN
    End Sub

    Private Sub btnOpen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.MouseEnter
        btnOpen.Image = My.Resources.GlossyButton_BigGreenOpen_HOVER
    End Sub

    Private Sub btnOpen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.MouseLeave
        btnOpen.Image = My.Resources.GlossyButton_BigGreenOpen_UP
    End Sub

    Private Sub btnOpen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOpen.MouseUp
        btnOpen.Image = My.Resources.GlossyButton_BigGreenOpen_HOVER
    End Sub
    Private Sub btnExit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseDown
        btnExit.Image = My.Resources.GlossyButton_BigRedExit_DOWN
    End Sub
    Private Sub btnExit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseUp
        btnExit.Image = My.Resources.GlossyButton_BigRedExit_HOVER
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Application.Exit closes every open form and ends the message loop, unlike New and Open,
        ' which close only this window.
        Application.Exit()
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.Image = My.Resources.GlossyButton_BigRedExit_UP
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.Image = My.Resources.GlossyButton_BigRedExit_HOVER
    End Sub

    Private Sub ValviRix_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
