Imports System.Net
Public Class frmOptions

    ''' <summary>
    ''' Each themed button has four image handlers that work as a cycle: MouseEnter shows HOVER,
    ''' MouseDown shows DOWN, MouseUp returns to HOVER because the pointer is still over the button,
    ''' and MouseLeave restores UP. The theme is read from GetGUIVars.GUITheme on every event, so a
    ''' theme recomputed while the form is open takes effect on the next mouse event. A theme string
    ''' other than "blue", "green" or "silver" matches no branch and leaves the current image in
    ''' place.
    ''' </summary>
    Private Sub btnok_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOK.MouseDown
        If GetGUIVars.GUITheme = "blue" Then
            btnOK.Image = My.Resources.GlossyButton_NormalBlue_DOWN
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnOK.Image = My.Resources.GlossyButton_NormalGreen_DOWN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnOK.Image = My.Resources.GlossyButton_NormalLSilver_DOWN
        End If
    End Sub

    ''' <summary>
    ''' Shows the HOVER image when the pointer enters, and is undone by MouseLeave.
    ''' </summary>
    Private Sub btnok_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        If GetGUIVars.GUITheme = "blue" Then
            btnOK.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnOK.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnOK.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    ''' <summary>
    ''' Restores the resting UP image, the same one that BlueGUIRender, GreenGUIRender and
    ''' SilverGUIRender set on load.
    ''' </summary>
    Private Sub btnok_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        If GetGUIVars.GUITheme = "blue" Then
            btnOK.Image = My.Resources.GlossyButton_NormalBlue_UP
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnOK.Image = My.Resources.GlossyButton_NormalGreen_UP
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnOK.Image = My.Resources.GlossyButton_NormalLSilver_UP
        End If
    End Sub

    ''' <summary>
    ''' Goes back to HOVER rather than UP, because a button is released while the pointer is still
    ''' over it.
    ''' </summary>
    Private Sub btnok_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOK.MouseUp
        If GetGUIVars.GUITheme = "blue" Then
            btnOK.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnOK.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnOK.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    ''' <summary>
    ''' Holds the saved theme read in frmOptions_Load. btnok_Click compares it with the selected
    ''' radio button to tell whether the theme really changed. It stays Nothing if Load fails before
    ''' reaching the assignment.
    ''' </summary>
    Dim optchange As String

    ''' <summary>
    ''' Starts as True and is replaced in Load by My.Settings.RenderBoxShow. Cancel uses it to put
    ''' chkRenBox back to its value from when the dialog opened.
    ''' </summary>
    Public tmpRenBox As Boolean = True

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Undoes any toggle of the render-box checkbox made during this visit, before the form
        ' closes.
        chkRenBox.Checked = tmpRenBox
        Me.Close()
    End Sub

    ''' <summary>
    ''' Follows the same four-state image cycle as the OK button, applied to the Cancel button.
    ''' </summary>
    Private Sub btnCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseDown
        If GetGUIVars.GUITheme = "blue" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalBlue_DOWN
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalGreen_DOWN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_DOWN
        End If
    End Sub

    Private Sub btnCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MouseEnter
        If GetGUIVars.GUITheme = "blue" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    Private Sub btnCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MouseLeave
        If GetGUIVars.GUITheme = "blue" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalBlue_UP
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalGreen_UP
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_UP
        End If
    End Sub

    Private Sub btnCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseUp
        If GetGUIVars.GUITheme = "blue" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    ''' <summary>
    ''' Paints the buttons first from the runtime theme GetGUIVars.GUITheme. It then selects the
    ''' radio buttons from the saved My.Settings.GUI_Theme, so the two can differ if the runtime
    ''' value was worked out differently. Any exception inside the Try is swallowed, so controls
    ''' after the failing step keep their designer defaults.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If GetGUIVars.GUITheme = "blue" Then
            Call BlueGUIRender()
        End If
        If GetGUIVars.GUITheme = "green" Then
            Call GreenGUIRender()
        End If

        If GetGUIVars.GUITheme = "silver" Then
            Call SilverGUIRender()
        End If
        Me.Refresh()
        Try
            Dim theme As String = My.Settings.GUI_Theme
            ' Shows the running core version, the same value UpdateSequence compares against the
            ' server.
            labPVer.Text = "Product Version: " & Globalvar.ApplicationCoreVersion
            tmpRenBox = My.Settings.RenderBoxShow
            ' Setting Checked raises the matching CheckedChanged handler, which also loads the
            ' preview image and panel colour. If the saved theme is none of the three strings, no
            ' radio button is checked and the preview stays at its designer state.
            If theme = "blue" Then
                optblue.Checked = True
            End If
            If theme = "silver" Then
                optsilver.Checked = True
            End If
            If theme = "green" Then
                optgreen.Checked = True
            End If
            ' Records the theme exactly as loaded, so an unknown saved value is also kept here.
            optchange = theme
            ' The read-only icon appears only for this exact startup command. Clicking it explains
            ' that changes are not saved.
            If Globalvar.CurrentStartupCommand = "nosettingsave" Then
                imgRO_Settings.Visible = True
            End If


            ' Both radio buttons are set explicitly, so the pair always shows exactly one cursor
            ' choice, whatever the designer defaults were.
            If My.Settings.StandardCursorSet = True Then
                selCursorDef.Checked = True
                selCursorCrossHair.Checked = False
            Else
                selCursorDef.Checked = False
                selCursorCrossHair.Checked = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Puts the UP image on all four themed buttons. It is called from Load, before the mouse
    ''' handlers begin swapping images.
    ''' </summary>
    Sub BlueGUIRender()

        btnOK.Image = My.Resources.GlossyButton_NormalBlue_UP
        btnCancel.Image = My.Resources.GlossyButton_NormalBlue_UP
        btnUpdate.Image = My.Resources.GlossyButton_NormalBlue_UP
        btnAss.Image = My.Resources.GlossyButton_NormalBlue_UP

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Green counterpart of BlueGUIRender, setting the same four buttons.
    ''' </summary>
    Sub GreenGUIRender()

        btnOK.Image = My.Resources.GlossyButton_NormalGreen_UP
        btnCancel.Image = My.Resources.GlossyButton_NormalGreen_UP
        btnUpdate.Image = My.Resources.GlossyButton_NormalGreen_UP
        btnAss.Image = My.Resources.GlossyButton_NormalGreen_UP

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Silver counterpart of BlueGUIRender. The resource names use "LSilver", and so do the mouse
    ''' handlers.
    ''' </summary>
    Sub SilverGUIRender()
        btnOK.Image = My.Resources.GlossyButton_NormalLSilver_UP
        btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_UP
        btnUpdate.Image = My.Resources.GlossyButton_NormalLSilver_UP
        btnAss.Image = My.Resources.GlossyButton_NormalLSilver_UP

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the cursor choice before any early exit, so it is stored even when the theme stays
    ''' the same. GUI_Theme is written, and WorkOutGUIVars called, only when the selected theme
    ''' differs from optchange.
    ''' </summary>
    Private Sub btnok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            My.Settings.StandardCursorSet = selCursorDef.Checked
            ' Used as the fallback when no radio button is checked. For example, a saved theme of
            ' "red" checks nothing in Load, none of the early exits match, and "blue" is written
            ' here.
            Dim theme As String = "blue"
            ' Closes without touching GUI_Theme when the selection equals the loaded theme, which
            ' avoids a needless recomputation of the GUI variables.
            If optblue.Checked = True And optchange = "blue" Then
                Me.Close()
                Exit Sub
            End If
            If optsilver.Checked = True And optchange = "silver" Then
                Me.Close()
                Exit Sub
            End If
            If optgreen.Checked = True And optchange = "green" Then
                Me.Close()
                Exit Sub
            End If
            ' These checks run in order, so if more than one radio button were checked, the later
            ' one wins (green over silver over blue).
            If optblue.Checked Then
                theme = "blue"
            End If
            If optsilver.Checked Then
                theme = "silver"
            End If
            If optgreen.Checked Then
                theme = "green"
            End If
            My.Settings.GUI_Theme = theme
            ' Runs after GUI_Theme is assigned, so the recomputation happens with the new setting
            ' already in place.
            Call iBoard.GetGUIVars.WorkOutGUIVars()

            Me.Close()
        Catch ex As Exception
            ' Any failure while storing settings is shown to the user, and the form stays open.
            MsgBox("There was an error: " & ex.Message, MsgBoxStyle.Critical, "Setting Error")
        End Try

    End Sub

    ''' <summary>
    ''' Runs synchronously on the UI thread: DownloadFile blocks and Thread.Sleep pauses, so the
    ''' form cannot repaint by itself, and each step calls Refresh to show progress. The flow
    ''' downloads the version into updattemp4.up and compares it with ApplicationCoreVersion. If the
    ''' versions differ, it downloads a yes/no flag into updattemp1.up. On "yes" it downloads a
    ''' message and a link into updattemp2.up and updattemp3.up and hands them to frmUpdate.
    ''' </summary>
    Public Sub UpdateSequence()
        Try

            ' Progress advances 15, 25, 50, 65, 80, 90, 100 and returns to 0 on every exit path,
            ' including the error handler.
            Prog_Server.Value = 15
            Prog_Desc.Text = "Preparing To Connect..."
            Prog_Desc.Refresh() : Prog_Server.Refresh()
            System.Threading.Thread.Sleep(250)

            Dim NewVersion As String
            Dim NewVersionDetails As String
            Dim NewVersionLink As String

            Dim dl_client As New WebClient
            Dim DownloadAvaliable As String = "no"
            ' Placeholder detail text. It is replaced only on the path where an update is
            ' available.
            NewVersionDetails = "0"


            Prog_Server.Value = 25
            Prog_Desc.Text = "Connecting To Server..."
            Prog_Desc.Refresh() : Prog_Server.Refresh()

            System.Threading.Thread.Sleep(250)

            ' Both defaults are overwritten from downloaded files before frmUpdate ever reads
            ' them.
            NewVersion = Globalvar.ApplicationCoreVersion
            NewVersionLink = "http://www.vendor.example/"

            Prog_Desc.Text = "Connecting To Server..."
            Prog_Server.Value = 50

            Prog_Desc.Refresh() : Prog_Server.Refresh()
            System.Threading.Thread.Sleep(250)

            ' Temporary files are written into Application.StartupPath. If that folder is not
            ' writable, the exception goes straight to the Catch. Legacy file number 5 is tied to
            ' updattemp4.up; numbers 1, 2 and 3 are tied to the other temporary files.
            dl_client.DownloadFile("http://updates.vendor.example/products/3Board/updatver.upver", Application.StartupPath & "\updattemp4.up")
            FileOpen(5, Application.StartupPath & "\updattemp4.up", OpenMode.Input)

            ' Input reads only the first comma- or newline-delimited field of the file, so any
            ' later content is ignored.
            Input(5, NewVersion)

            FileClose(5)
            Prog_Desc.Text = "Initial Version Check..."
            Prog_Server.Value = 50
            Prog_Desc.Refresh() : Prog_Server.Refresh()
            System.Threading.Thread.Sleep(250)
            ' Only exact equality is tested. Any differing string, whether newer or older, goes on
            ' to the availability check.
            If NewVersion = Globalvar.ApplicationCoreVersion Then
                Prog_Server.Value = 0
                Prog_Desc.Text = ""
                Prog_Desc.Refresh() : Prog_Server.Refresh()
                MsgBox("You Have The Latest Version!", MsgBoxStyle.Information, "Updates")

                ' The temporary version file is removed on the up-to-date path before returning.
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\updattemp4.up")
                Exit Sub
            End If
            Prog_Desc.Text = "Communicating With Server..."
            Prog_Server.Value = 65
            Prog_Desc.Refresh() : Prog_Server.Refresh()
            System.Threading.Thread.Sleep(250)
            ' updattemp4.up is deleted here, after FileClose(5), because deleting a file that is
            ' still open would fail.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\updattemp4.up")

            dl_client.DownloadFile("http://updates.vendor.example/products/3Board/updatyn.upyn", Application.StartupPath & "\updattemp1.up")
            FileOpen(1, Application.StartupPath & "\updattemp1.up", OpenMode.Input)

            Input(1, DownloadAvaliable)

            FileClose(1)

            ' Any value other than exactly "yes", including an empty file, is reported as no
            ' updates available.
            If DownloadAvaliable = "yes" Then
                Prog_Desc.Text = "Retrieving Variables..."
                Prog_Server.Value = 80
                Prog_Desc.Refresh() : Prog_Server.Refresh()
                System.Threading.Thread.Sleep(250)
                ' Progress is refreshed between the two blocking downloads, so the bar moves while
                ' the second file is fetched.
                dl_client.DownloadFile("http://updates.vendor.example/products/3Board/updatmsg.upms", Application.StartupPath & "\updattemp2.up")
                Prog_Server.Value = 90 : Prog_Server.Refresh()
                dl_client.DownloadFile("http://updates.vendor.example/products/3Board/updatlink.uplk", Application.StartupPath & "\updattemp3.up")

                ' Both files are open at the same time, so they need the distinct file numbers 2
                ' and 3.
                FileOpen(2, Application.StartupPath & "\updattemp2.up", OpenMode.Input)
                FileOpen(3, Application.StartupPath & "\updattemp3.up", OpenMode.Input)
                Input(2, NewVersionDetails)
                Input(3, NewVersionLink)
                FileClose(2)
                FileClose(3)

                Prog_Desc.Text = "Ending Connection..."
                Prog_Server.Value = 100
                Prog_Server.Refresh()
                System.Threading.Thread.Sleep(250)

                ' All three files are closed by this point, so they can be deleted. updattemp4.up
                ' was already removed earlier.
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\updattemp1.up")
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\updattemp2.up")
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\updattemp3.up")
                MsgBox("There are New Updates Available!", MsgBoxStyle.Information, "Updates")

                Prog_Server.Value = 0
                Prog_Desc.Text = ""
                Prog_Desc.Refresh() : Prog_Server.Refresh()

                ' The fields of the default frmUpdate instance are set before ShowDialog, which is
                ' modal. UpdateSequence returns only after that dialog closes.
                frmUpdate.link = NewVersionLink
                frmUpdate.newver = NewVersion
                frmUpdate.msg = NewVersionDetails
                frmUpdate.ShowDialog()
            Else

                Prog_Server.Value = 0
                Prog_Desc.Text = ""
                Prog_Desc.Refresh() : Prog_Server.Refresh()
                MsgBox("There are currently No Updates Available", MsgBoxStyle.Information, "Updates")
                ' Only updattemp1.up exists on this path, because updattemp4.up was deleted before
                ' the flag download.
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\updattemp1.up")
            End If
        Catch ex As Exception
            ' Closes the update files that a failed Input left open, so the next check can open them.
            FileClose()

            ' Temporary files downloaded before the failure are not deleted here. The next run's
            ' DownloadFile overwrites them at the same paths.
            Prog_Server.Value = 0
            Prog_Desc.Text = ""
            Prog_Desc.Refresh() : Prog_Server.Refresh()
            MsgBox("There Was An Error Connecting to The Server", MsgBoxStyle.Critical, "Updates")


        End Try

    End Sub


    ''' <summary>
    ''' Calls UpdateSequence directly, so the options form is unresponsive until the check and any
    ''' frmUpdate dialog finish.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Call UpdateSequence()
    End Sub

    ''' <summary>
    ''' Follows the same four-state image cycle, applied to the update button.
    ''' </summary>
    Private Sub btnUpdate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUpdate.MouseDown
        If GetGUIVars.GUITheme = "blue" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalBlue_DOWN
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalGreen_DOWN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalLSilver_DOWN
        End If
    End Sub

    Private Sub btnUpdate_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.MouseEnter
        If GetGUIVars.GUITheme = "blue" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    Private Sub btnUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.MouseLeave
        If GetGUIVars.GUITheme = "blue" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalBlue_UP
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalGreen_UP
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalLSilver_UP
        End If
    End Sub

    Private Sub btnUpdate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUpdate.MouseUp
        If GetGUIVars.GUITheme = "blue" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnUpdate.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    ''' <summary>
    ''' Builds a FileAssociation for the "bpd" extension and applies it with Create. The executable
    ''' path is wrapped in quotes so a StartupPath containing spaces stays one argument, and %1 is
    ''' the shell placeholder for the opened file. The icon is taken from index 1 of the resource
    ''' DLL beside the executable.
    ''' </summary>
    Private Sub btnAss_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAss.Click
        Try
            Dim association As New FileAssociation
            association.Extension = "bpd"
            association.ContentType = "document/3BoardFile"
            association.FullName = "3Board Document File"
            association.ProperName = "BPD File"
            association.AddCommand("open", """" & Application.StartupPath & "\iBoard.exe"" %1")
            association.IconPath = Application.StartupPath & "\3Board_res.dll"
            association.IconIndex = 1
            association.Create()
            ' Pauses one second before confirming. The UI is blocked during the pause.
            System.Threading.Thread.Sleep(1000)
            MsgBox("Associating The 3Board Document File Was Successful", MsgBoxStyle.Information, "3Board 2006")
        Catch se As System.Security.SecurityException
            MsgBox("User Account Restrictions Have Prevented 3Board From Associating The 3Board Document File .BPD, Please Try Again Logged In As Administrator!", MsgBoxStyle.Exclamation, "3Board 2006")

        Catch ex As Exception
            MsgBox("There Was An Error Associating The 3Board Document File .BPD, Reason: " & ex.Message, MsgBoxStyle.Exclamation, "3Board 2006")
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same four-state image cycle, applied to the association button.
    ''' </summary>
    Private Sub btnAss_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAss.MouseDown
        If GetGUIVars.GUITheme = "blue" Then
            btnAss.Image = My.Resources.GlossyButton_NormalBlue_DOWN
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnAss.Image = My.Resources.GlossyButton_NormalGreen_DOWN
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnAss.Image = My.Resources.GlossyButton_NormalLSilver_DOWN
        End If
    End Sub

    Private Sub btnAss_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAss.MouseEnter
        If GetGUIVars.GUITheme = "blue" Then
            btnAss.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnAss.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnAss.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    Private Sub btnAss_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAss.MouseLeave
        If GetGUIVars.GUITheme = "blue" Then
            btnAss.Image = My.Resources.GlossyButton_NormalBlue_UP
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnAss.Image = My.Resources.GlossyButton_NormalGreen_UP
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnAss.Image = My.Resources.GlossyButton_NormalLSilver_UP
        End If
    End Sub

    Private Sub btnAss_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAss.MouseUp
        If GetGUIVars.GUITheme = "blue" Then
            btnAss.Image = My.Resources.GlossyButton_NormalBlue_HOVER
        End If
        If GetGUIVars.GUITheme = "green" Then
            btnAss.Image = My.Resources.GlossyButton_NormalGreen_HOVER
        End If
        If GetGUIVars.GUITheme = "silver" Then
            btnAss.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
        End If
    End Sub

    Private Sub Prog_Server_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prog_Server.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub TabPageUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPageUpdate.Click

    End Sub

    ''' <summary>
    ''' Acts only when this button becomes checked. The event raised by the other button being
    ''' unchecked is ignored, so the preview changes once per switch.
    ''' </summary>
    Private Sub optblue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optblue.CheckedChanged
        If optblue.Checked = True Then 'Office Blue
            imgTheme.Image = My.Resources.BlueTheme
            pnlTheme.BackColor = Color.LightSteelBlue
            Me.Refresh()
        End If

    End Sub

    Private Sub optsilver_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optsilver.CheckedChanged
        If optsilver.Checked = True Then
            imgTheme.Image = My.Resources.SilverTheme
            pnlTheme.BackColor = Color.Gainsboro
            Me.Refresh()
        End If
    End Sub

    Private Sub optgreen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optgreen.CheckedChanged
        If optgreen.Checked = True Then
            imgTheme.Image = My.Resources.GreenTheme
            ' Alpha 255 makes the panel colour fully opaque. The RGB components are given
            ' explicitly because no named colour is used here.
            pnlTheme.BackColor = System.Drawing.Color.FromArgb(255, 197, 224, 194)
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Explains the icon that Load shows when settings are opened under the "nosettingsave" startup
    ''' command.
    ''' </summary>
    Private Sub imgRO_Settings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRO_Settings.Click
        MsgBox("3Board Settings Are Currently In Read-Only Mode, No Changes Will Be Saved!", MsgBoxStyle.Information, "3Board Settings...")
    End Sub

End Class
