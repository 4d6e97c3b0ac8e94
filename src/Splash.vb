''' <summary>
''' Start form. It loads the saved theme, keeps the command line, turns settings saving off for
''' "nosettingsave", then shows the main window and leaves the screen. frmMain's Closed handler
''' ends the program.
''' </summary>
Public Class Splash
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Size = New Size(1, 1)
    End Sub

    Private Sub Splash_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        GetGUIVars.WorkOutGUIVars()
        Globalvar.CurrentStartupCommand = Command()
        If HasOtherStartupCommands() Then
            My.Application.SaveMySettingsOnExit = False
        End If
    End Sub

    Private Sub Splash_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.Hide()
        Try
            frmMain.Show()
        Catch ex As ObjectDisposedException
            ' Exit on the welcome dialog, which frmMain's Load shows, closed every form while
            ' that dialog's loop ran, and its quit message ended only that loop. Under Mono the
            ' quit goes to the context's main form, so with none it reaches this loop too.
            My.Application.ApplicationContext.MainForm = Nothing
            Application.Exit()
        End Try
    End Sub

End Class
