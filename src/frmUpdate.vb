''' <summary>
''' Shows an update notice with the offered version, the running version and a message, and lets the
''' user either start the update download or dismiss it. Callers must set the public fields before
''' the form loads, because Load copies newver and msg into labels and the OK handler passes link to
''' Process.Start. Each button's image follows the mouse: the up image on load and leave, hover on
''' enter and release, and down on press. The image set comes from the shared GUITheme value, and a
''' theme other than blue, green or silver leaves the images as they are.
''' </summary>
Public Class frmUpdate

    ''' <summary>
    ''' The single As clause applies to all three names, so each is a String; unset ones stay
    ''' Nothing.
    ''' </summary>
    Public link, newver, msg As String

    'RENDER BUTTONS ON Hover, Click, Leave Etc.
    Private Sub btnok_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnok.MouseDown
        ' The theme checks are separate If blocks rather than ElseIf, but the three strings
        ' differ, so at most one branch runs.
        If GUITheme = "blue" Then
            btnok.Image = My.Resources.GlossyButton_NormalBlue_DOWN
        End If
        If GUITheme = "green" Then
            btnok.Image = My.Resources.GlossyButton_NormalGreen_DOWN
        End If
        If GUITheme = "silver" Then
            btnok.Image = My.Resources.GlossyButton_NormalLSilver_DOWN
        End If
    End Sub

    Private Sub btnok_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnok.MouseEnter
        If GUITheme = "blue" Then
            btnok.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GUITheme = "green" Then
            btnok.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GUITheme = "silver" Then
            btnok.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    Private Sub btnok_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnok.MouseLeave
        If GUITheme = "blue" Then
            btnok.Image = My.Resources.GlossyButton_NormalBlue_UP
        End If
        If GUITheme = "green" Then
            btnok.Image = My.Resources.GlossyButton_NormalGreen_UP
        End If
        If GUITheme = "silver" Then
            btnok.Image = My.Resources.GlossyButton_NormalLSilver_UP
        End If
    End Sub

    ''' <summary>
    ''' Release goes back to the hover image rather than up, since the pointer is still over the
    ''' button; MouseLeave restores the up image later.
    ''' </summary>
    Private Sub btnok_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnok.MouseUp
        If GUITheme = "blue" Then
            btnok.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GUITheme = "green" Then
            btnok.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GUITheme = "silver" Then
            btnok.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    ''' <summary>
    ''' Closes only this dialog, without starting the download.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseDown
        If GUITheme = "blue" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalBlue_DOWN
        End If
        If GUITheme = "green" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalGreen_DOWN
        End If
        If GUITheme = "silver" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_DOWN
        End If
    End Sub

    Private Sub btnCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MouseEnter
        If GUITheme = "blue" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GUITheme = "green" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GUITheme = "silver" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    Private Sub btnCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MouseLeave
        If GUITheme = "blue" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalBlue_UP
        End If
        If GUITheme = "green" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalGreen_UP
        End If
        If GUITheme = "silver" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_UP
        End If
    End Sub

    Private Sub btnCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseUp
        If GUITheme = "blue" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GUITheme = "green" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GUITheme = "silver" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub


    Private Sub frmUpdate_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Theme images are applied before the labels are filled, so the buttons never show without
        ' an image once the form appears.
        If GUITheme = "blue" Then
            BlueGUIRender()
        End If
        If GUITheme = "green" Then
            GreenGUIRender()
        End If
        If GUITheme = "silver" Then
            SilverGUIRender()
        End If
        Me.Refresh()

        ' An empty or Nothing newver or msg simply leaves the label blank.
        verNew.Text = newver
        verMe.Text = ApplicationCoreVersion
        msgBx.Text = msg
    End Sub

    ''' <summary>
    ''' Sets the resting image for both buttons, then repaints; it is called from Load only here,
    ''' and the silver and green versions mirror it.
    ''' </summary>
    Sub BlueGUIRender()
        btnok.Image = My.Resources.GlossyButton_NormalBlue_UP
        btnCancel.Image = My.Resources.GlossyButton_NormalBlue_UP
        Me.Refresh()
    End Sub

    Sub GreenGUIRender()
        btnok.Image = My.Resources.GlossyButton_NormalGreen_UP
        btnCancel.Image = My.Resources.GlossyButton_NormalGreen_UP
        Me.Refresh()
    End Sub

    Sub SilverGUIRender()
        btnok.Image = My.Resources.GlossyButton_NormalLSilver_UP
        btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_UP
        Me.Refresh()
    End Sub

    Private Sub btnok_Click(sender As Object, e As EventArgs) Handles btnok.Click
        Dim answer As DialogResult
        Try
            ' The MsgBoxResult from MsgBox compares equal to DialogResult.Yes because both enums
            ' give Yes the value 6.
            answer = MsgBox("Do You Want 3Board To Exit Whilst Updating?", MsgBoxStyle.YesNo, "Updates")
            If answer = DialogResult.Yes Then
                ' Closing each MDI child of frmMain first lets their own close handlers run before
                ' Application.Exit ends the program.
                For Each child As Form In frmMain.MdiChildren
                    child.Close()
                Next
                ' If this throws, for example because link is Nothing, the children are already
                ' closed but the application does not exit, and the error message below is shown.
                Process.Start(link)
                Application.Exit()
            Else
                ' Choosing No still starts the download, but the rest of the program keeps running
                ' and only this dialog closes.
                Process.Start(link)
                Me.Close()
            End If
        Catch ex As Exception
            ' Any failure in either branch ends up here, and the dialog stays open so the user can
            ' retry or cancel.
            MsgBox("There Was An Error Starting The Download", vbCritical, "Update Error")
        End Try
    End Sub
End Class
