' Drives an about box that shows product details with a themed OK button and can swap them for a
' credits panel whose text and logo scroll upward on a timer. The rollcredits timer moves the
' credits one pixel per tick until they pass a fixed height, then hands off to Afterroll, which
' restores the details once and stops itself. Enter_Egg1 runs the same roll with looping sound and
' a taller panel, and sets activeegg so that Load keeps the credits showing and closing the form
' stops the sound. Arrow keys tune the scroll speed while the credits roll.
Imports System.Windows.Forms
Imports System.Threading
Imports iBoard.GetGUIVars
Imports iBoard.Globalvar

Public Class frmAbout
   ''' <summary>
   ''' Set only by Enter_Egg1 and cleared wherever the audio is stopped, on OK or on closing.
   ''' </summary>
   Dim activeegg As Boolean = False

   ''' <summary>
   ''' Down is read on key press and slows the roll by lengthening the tick interval in 10 ms steps,
   ''' capped at 80; from the 40 ms default, presses give 50, 60, 70, 80, and any further press
   ''' holds it at 80.
   ''' </summary>
   Private Sub frmAbout_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
      Try
         If e.KeyCode = Keys.Down Then
            If rollcredits.Enabled = True Then
               If rollcredits.Interval >= 80 Then
                  rollcredits.Interval = 80
                  Exit Sub
               End If
               rollcredits.Interval += 10
            End If
         End If
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' Up is read on key release, not press; it shortens the interval by 10 down to a floor of 10,
   ''' so three releases from the 40 ms default reach the fastest roll.
   ''' </summary>
   Private Sub frmAbout_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
      Try
         If e.KeyCode = Keys.Up Then
            If rollcredits.Enabled = True Then
               If rollcredits.Interval <= 10 Then
                  rollcredits.Interval = 10
                  Exit Sub
               End If
               rollcredits.Interval -= 10
            End If
         End If
      Catch ex As Exception
      End Try
   End Sub

   Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      verlab.Text = "Ver: " & ApplicationCoreVersion
      ' Parks the credits just below the panel's visible area so the roll starts off-screen, with
      ' the logo trailing 330 pixels behind.
      labcredits.Top = pnlcredits.Height
      vectorlogo.Top = pnlcredits.Height + 330
      ' When Enter_Egg1 has already run, this reset is skipped so the credits panel it opened
      ' stays visible and rolling.
      If activeegg = False Then
         labProdName.Visible = True
         labCRight2.Visible = True
         labAuthor.Visible = True
         labCRight1.Visible = True
         TTSLink.Visible = True
         verlab.Visible = True
         rollcredits.Interval = 40
         btnCredits.Visible = True
         pnlcredits.Visible = False
         rollcredits.Enabled = False
      End If
      Afterroll.Enabled = False

      ' A theme string other than these three leaves the button with its designer image.
      If GUITheme = "blue" Then BlueGUIRender()
      If GUITheme = "green" Then GreenGUIRender()
      If GUITheme = "silver" Then SilverGUIRender()
      Me.Refresh()
   End Sub

   Public Sub BlueGUIRender()
      btnok.Image = My.Resources.GlossyButton_NormalBlue_UP
      Me.Refresh()
   End Sub

   Public Sub GreenGUIRender()
      btnok.Image = My.Resources.GlossyButton_NormalGreen_UP
      Me.Refresh()
   End Sub

   Public Sub SilverGUIRender()
      btnok.Image = My.Resources.GlossyButton_NormalLSilver_UP
      Me.Refresh()
   End Sub

   Private Sub TTSLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TTSLink.Click
      Try
         System.Diagnostics.Process.Start("http://www.cyvolio.com/")
      Catch ex As Exception
         MsgBox("There was an Error Accessing the vellania Software Website!", MsgBoxStyle.Exclamation, "3Board 2006")
      End Try
   End Sub

   Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
      If activeegg = True Then
         My.Computer.Audio.Stop()
         activeegg = False
      End If
      ' Close raises FormClosing, which then finds activeegg already cleared and does nothing
      ' more.
      Me.Close()
   End Sub

   Private Sub frmAbout_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
      ' The title-bar close and the keyboard close the box without OK, so the sound stops here too.
      If activeegg = True Then
         My.Computer.Audio.Stop()
         activeegg = False
      End If
   End Sub

   ''' <summary>
   ''' These four handlers give the OK button pressed, hover and idle images for the current theme;
   ''' release goes back to hover because the pointer is still over the button.
   ''' </summary>
   Private Sub btnok_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnok.MouseDown
      If GUITheme = "blue" Then btnok.Image = My.Resources.GlossyButton_NormalBlue_DOWN
      If GUITheme = "green" Then btnok.Image = My.Resources.GlossyButton_NormalGreen_DOWN
      If GUITheme = "silver" Then btnok.Image = My.Resources.GlossyButton_NormalLSilver_DOWN
   End Sub

   Private Sub btnok_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnok.MouseEnter
      If GUITheme = "blue" Then btnok.Image = My.Resources.GlossyButton_NormalBlue_HOVER
      If GUITheme = "green" Then btnok.Image = My.Resources.GlossyButton_NormalGreen_HOVER
      If GUITheme = "silver" Then btnok.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
   End Sub

   Private Sub btnok_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnok.MouseLeave
      If GUITheme = "blue" Then btnok.Image = My.Resources.GlossyButton_NormalBlue_UP
      If GUITheme = "green" Then btnok.Image = My.Resources.GlossyButton_NormalGreen_UP
      If GUITheme = "silver" Then btnok.Image = My.Resources.GlossyButton_NormalLSilver_UP
   End Sub

   Private Sub btnok_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnok.MouseUp
      If GUITheme = "blue" Then btnok.Image = My.Resources.GlossyButton_NormalBlue_HOVER
      If GUITheme = "green" Then btnok.Image = My.Resources.GlossyButton_NormalGreen_HOVER
      If GUITheme = "silver" Then btnok.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
   End Sub

   Public Sub Enter_Egg1()
      activeegg = True
      ' Background play returns at once; the 3500 ms sleep then blocks the calling thread while
      ' the first part sounds, and the second part replaces it and loops until Audio.Stop is
      ' called.
      My.Computer.Audio.Play(My.Resources._340EggPart01, AudioPlayMode.Background)
      Thread.Sleep(3500)
      My.Computer.Audio.Play(My.Resources._340EggPart02, AudioPlayMode.BackgroundLoop)
      labProdName.Visible = False
      labCRight2.Visible = False
      labAuthor.Visible = False
      labCRight1.Visible = False
      TTSLink.Visible = False
      verlab.Visible = False
      Dim addextra As Integer
      ' Moves the panel top to 10 while growing its height by the same amount, so its bottom edge
      ' stays fixed; for example, top 60 and height 200 become top 10 and height 250, with the
      ' bottom still at 260.
      addextra = pnlcredits.Top
      pnlcredits.Top = 10
      pnlcredits.Height += (addextra - pnlcredits.Top)
      ' Recomputed after the resize so the credits start below the enlarged panel.
      labcredits.Top = pnlcredits.Height
      vectorlogo.Top = pnlcredits.Height + 330
      btnCredits.Visible = False
      pnlcredits.Visible = True
      rollcredits.Enabled = True
      Afterroll.Enabled = False
   End Sub

   ''' <summary>
   ''' Same layout change as Enter_Egg1, but with no sound or panel resize, and activeegg stays
   ''' false.
   ''' </summary>
   Private Sub btnCredits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCredits.Click
      labProdName.Visible = False
      labCRight2.Visible = False
      labAuthor.Visible = False
      labCRight1.Visible = False
      TTSLink.Visible = False
      verlab.Visible = False
      labcredits.Top = pnlcredits.Height
      vectorlogo.Top = pnlcredits.Height + 330
      btnCredits.Visible = False
      pnlcredits.Visible = True
      rollcredits.Enabled = True
      Afterroll.Enabled = False
   End Sub

   ''' <summary>
   ''' The credits button always uses the silver images, whatever the theme.
   ''' </summary>
   Private Sub btnCredits_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCredits.MouseDown
      btnCredits.Image = My.Resources.GlossyButton_NormalLSilver_DOWN
   End Sub

   Private Sub btnCredits_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCredits.MouseEnter
      btnCredits.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
   End Sub

   Private Sub btnCredits_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCredits.MouseLeave
      btnCredits.Image = My.Resources.GlossyButton_NormalLSilver_UP
   End Sub

   Private Sub btnCredits_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCredits.MouseUp
      btnCredits.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
   End Sub

   Private Sub rollcredits_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rollcredits.Tick
      ' At the end of the roll, the UI thread blocks for about 1460 ms in total while the text
      ' steps from light gray to white; then this timer stops and Afterroll starts. The move below
      ' still runs once on this tick.
      If labcredits.Top <= -495 Then
         Thread.Sleep(1250)
         labcredits.ForeColor = Color.LightGray
         labcredits.Refresh()
         Thread.Sleep(80)
         labcredits.ForeColor = Color.Gainsboro
         labcredits.Refresh()
         Thread.Sleep(70)
         labcredits.ForeColor = Color.WhiteSmoke
         labcredits.Refresh()
         Thread.Sleep(60)
         labcredits.ForeColor = Color.White
         labcredits.Refresh()
         rollcredits.Enabled = False
         Afterroll.Enabled = True
      End If

      ' Label and logo move together one pixel per tick, so a label starting at 300 reaches -495
      ' after 795 ticks, about 32 seconds at a nominal 40 ms.
      labcredits.Top -= 1
      vectorlogo.Top -= 1
   End Sub

   ''' <summary>
   ''' Runs only once per roll because it disables itself. It restores the details view and resets
   ''' the label's position and black text so the Credits button can start a fresh roll.
   ''' </summary>
   Private Sub Afterroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Afterroll.Tick
      labProdName.Visible = True
      labCRight2.Visible = True
      labAuthor.Visible = True
      labCRight1.Visible = True
      TTSLink.Visible = True
      verlab.Visible = True
      labcredits.Top = pnlcredits.Height
      vectorlogo.Top = pnlcredits.Height + 230
      btnCredits.Visible = True
      pnlcredits.Visible = False
      rollcredits.Enabled = False
      Afterroll.Enabled = False
      labcredits.ForeColor = Color.Black
   End Sub

End Class
