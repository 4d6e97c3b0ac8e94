' A small dialog with an exit button that closes it and swaps glossy blue images on mouse events.
' It also has a picture that, on double-click, plays one of two tunes through a Tune object,
' chosen by which mouse button was used.
Imports Microsoft.VisualBasic
Imports System

Public Class frmNoText
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnExit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseDown
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_DOWN
    End Sub
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_HOVER
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP
    End Sub
    ''' <summary>
    ''' Unlike the themed buttons on frmMain, release restores the resting image rather than the
    ''' hover one, so the button looks idle until the pointer enters again.
    ''' </summary>
    Private Sub btnExit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseUp
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP
    End Sub

    ''' <summary>
    ''' MsgBox is modal, so the tune starts only after the user dismisses the message. A
    ''' double-click with any button other than left or right does nothing, and exceptions from
    ''' either branch are swallowed, so a failing tune never escapes the handler.
    ''' </summary>
    Private Sub PictureBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDoubleClick
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                'play fantasie impromtu
                Dim ringthebells As New Tune
                MsgBox("Sit Back And Relax... And Enjoy Tonights Show... 'Fantasie Impromtu'", MsgBoxStyle.Information, "A Little Something :D")
                ringthebells.Play_FantasieImpromtu()
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                'play other tunes...
                Dim ringthebells As New Tune
                MsgBox("Sit Back And Relax... And Enjoy The Encore... 'Mario 3 Theme Tune'", MsgBoxStyle.Information, "A Little Something Extra :D")
                ringthebells.Play_Mario3Tune()
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
