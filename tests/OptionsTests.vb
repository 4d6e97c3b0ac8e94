''' <summary>
''' Options (theme, cursors, render box, read-only marker), the update check, the .bpd file
''' association, the View menu and the Help menu (J22-J26). The update check asks the update-server
''' stand-in, started here on the port run.sh points http_proxy at.
''' </summary>
Public Class OptionsTests
    Implements IDisposable

    ''' <summary>
    ''' Serve creates this on its first call only. Later calls in the same test just rewrite the
    ''' files, and the listener picks them up because it reads the file on every request. Dispose
    ''' stops it.
    ''' </summary>
    Private Server As Net.Sockets.TcpListener
    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "updates-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Field initialisers run before the constructor body, so these are the settings as they were
    ''' before the constructor overwrites them. Dispose writes them back.
    ''' </summary>
    Private ReadOnly Saved As Object() = Ui(Function() New Object() {S.GUI_Theme, S.StandardCursorSet, S.RenderBoxShow, S.TimeToUpdate})

    Public Sub New()
        ' Start from the defaults: blue, tool cursors, render box shown, no update prompt.
        Ui(Sub()
               S.GUI_Theme = "blue" : S.StandardCursorSet = True : S.RenderBoxShow = True : S.TimeToUpdate = 7
               ' WorkOutGUIVars recomputes the GUI values from the settings just changed, so the
               ' program starts each test in the blue theme.
               iBoard.GetGUIVars.WorkOutGUIVars()
           End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
        If Server IsNot Nothing Then Server.Stop()
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        Ui(Sub()
               ' The settings are restored and recomputed only after Quit and after the server is
               ' stopped.
               S.GUI_Theme = Saved(0) : S.StandardCursorSet = Saved(1) : S.RenderBoxShow = Saved(2) : S.TimeToUpdate = Saved(3)
               iBoard.GetGUIVars.WorkOutGUIVars()
           End Sub)
    End Sub

    ''' <summary>
    ''' Short accessor so that settings reads and writes stay on one line.
    ''' </summary>
    Private Shared Function S() As iBoard.My.MySettings
        Return iBoard.My.MySettings.Default
    End Function

    ''' <summary>Fills the update server's folder (each file as VB Input reads it) and starts it.</summary>
    Private Sub Serve(version As String, available As String, Optional message As String = "", Optional link As String = "")
        IO.Directory.CreateDirectory(Folder)
        Dim names = {"updatver.upver", "updatyn.upyn", "updatmsg.upms", "updatlink.uplk"}, values = {version, available, message, link}
        For i = 0 To 3
            ' Each value is written between double quotes, as the class summary says. The four
            ' file names are the ones the update check requests.
            IO.File.WriteAllText(IO.Path.Combine(Folder, names(i)), """" & values(i) & """")
        Next
        ' UpdateServer.Start binds the loopback address on this port and serves the folder from a
        ' background thread.
        If Server Is Nothing Then Server = Global.UpdateServer.UpdateServer.Start(Folder, 18771)
    End Sub

    Private Sub Menu(item As Func(Of iBoard.frmMain, ToolStripItem))
        ' The menu item may open a modal form, so it is clicked through UiAsync and the caller
        ' waits for the form.
        UiAsync(Sub() item(iBoard.My.MyProject.Forms.frmMain).PerformClick())
    End Sub

    Private Function Options() As iBoard.frmOptions
        Menu(Function(m) m.OptionsToolStripMenuItem)
        Return CType(WaitForForm("frmOptions"), iBoard.frmOptions)
    End Function

    Private Sub Press(form As Form, button As String)
        ClickControl(form, button)
        Finish()
    End Sub

    <Fact>
    Public Sub OptionsThemeCursorAndRenderBoxAreAppliedAndReadOnlyMarkerShown()
        Dim main = StartWithNewDocument()
        Dim back2 = {Color.FromArgb(162, 185, 127), Color.FromArgb(172, 171, 193), Color.FromArgb(124, 154, 233)}
        Dim themes = {"green", "silver", "blue"}
        For i = 0 To 2
            ' Each pass picks a theme. Blue also selects the default cursor and the render box;
            ' the other themes select the crosshair and clear the render box. The expected string
            ' is the saved theme, the derived theme, the toolbar renderer's colour table type, the
            ' toolbox's second back colour, and the cursor and render-box settings.
            Dim t = themes(i), o = Options()
            Ui(Sub()
                   Assert.False(o.imgRO_Settings.Visible)
                   CType(o.Controls.Find("opt" & t, True)(0), RadioButton).Checked = True
                   Dim c = If(t = "blue", o.selCursorDef, o.selCursorCrossHair) : c.Checked = True
                   o.chkRenBox.Checked = (t = "blue")
               End Sub)
            Press(o, "btnOK")
            Dim renderer = If(t = "green", "GreenRender", If(t = "silver", "SilverRender", "BlueRender"))
            Assert.Equal(String.Join(" ", t, t, renderer, back2(i).ToArgb(), t = "blue", t = "blue"),
                         Ui(Function() String.Join(" ", S.GUI_Theme, iBoard.GetGUIVars.GUITheme,
                                                   CType(ToolStripManager.Renderer, ToolStripProfessionalRenderer).ColorTable.GetType().Name,
                                                   main.pnlToolBox.BackColor2.ToArgb(), S.StandardCursorSet, S.RenderBoxShow)))
        Next
        ' The start form keeps "nosettingsave" from the command line; the marker follows it.
        Dim command = Ui(Function() iBoard.Globalvar.CurrentStartupCommand)
        ' The startup command is set to "nosettingsave" only for this check and is restored in
        ' Finally, even if an assertion fails.
        Ui(Sub() iBoard.Globalvar.CurrentStartupCommand = "nosettingsave")
        Try
            Dim o = Options()
            Assert.True(Ui(Function() o.imgRO_Settings.Visible))
            Press(o, "btnCancel")
            Ui(Sub() o.Dispose()) ' Load only ever shows the marker; the next test gets a new default instance
        Finally
            Ui(Sub() iBoard.Globalvar.CurrentStartupCommand = command)
        End Try
    End Sub

    <Fact>
    Public Sub StartupPromptEverySeventhStartFindsNewUpdateAndStartsIt()
        Serve("3.7.0", "yes", "Faster, smaller", "http://127.0.0.1:18771/setup-3.7.0")
        ' With TimeToUpdate at 1, the splash's check is due at once and asks before the welcome
        ' form appears.
        Ui(Sub() S.TimeToUpdate = 1)
        UiAsync(Sub() iBoard.My.MyProject.Forms.Splash.Show())
        Assert.Equal("Do You Want To Check For Updates?", Answer("Yes"))
        Assert.Equal("There are New Updates Available!", Answer("OK"))
        Dim u = CType(WaitForForm("frmUpdate"), iBoard.frmUpdate)
        ' The update form shows the served version, the running version and the served message.
        Assert.Equal("3.7.0|3.6.0|Faster, smaller", Ui(Function() u.verNew.Text & "|" & u.verMe.Text & "|" & u.msgBx.Text))
        ClickControl(u, "btnok")
        Assert.Equal("Do You Want 3Board To Exit Whilst Updating?", Answer("No"))
        ' Mono here has no handler to open an http link, so Process.Start throws (after a moment).
        WaitForForm(Function(f) f.GetType().Name = "MessageBoxForm", "the download error")
        Assert.Equal("There Was An Error Starting The Download", Answer("OK"))
        ClickControl(u, "btnCancel")
        ClickControl(WaitForForm("frmWelcome"), "btnNew")
        Finish()
        ' After prompting, the counter is set back to 7.
        Assert.Equal(7, Ui(Function() S.TimeToUpdate))
    End Sub

    <Fact>
    Public Sub UpdateCheckReportsLatestVersionNoUpdatesAndNoServer()
        StartWithNewDocument()
        ' When the served version equals the running one, the check reports no update even though
        ' the availability file says yes.
        Serve("3.6.0", "yes")
        Dim o = Options()
        ClickControl(o, "btnUpdate")
        Assert.Equal("You Have The Latest Version!", Answer("OK"))
        Press(o, "btnCancel")
        ' The Help menu's item: the same dialog without the General and Themes tabs.
        Serve("3.7.0", "no")
        Menu(Function(m) m.HelpMenu.DropDownItems("UpdateMenuItem"))
        Dim u = CType(WaitForForm("3Board Update..."), iBoard.frmOptions)
        ' Opened from the Help menu, the same form has only the update tab.
        Assert.Equal("TabPageUpdate", Ui(Function() String.Join(",", u.TabControlOptions.TabPages.Cast(Of TabPage).Select(Function(p) p.Name))))
        ClickControl(u, "btnUpdate")
        Assert.Equal("There are currently No Updates Available", Answer("OK"))
        ' With the server stopped, the next check cannot connect and reports that error.
        Server.Stop()
        ClickControl(u, "btnUpdate")
        Assert.Equal("There Was An Error Connecting to The Server", Answer("OK"))
        Press(u, "btnOK")
    End Sub

    <Fact>
    Public Sub TimeToUpdateIsDueOnTheSeventhCallAndAtOnceBelowOne()
        Dim main = Program.Main()
        ' Starting from 7, the first six calls are not due and the seventh is, and the setting
        ' ends at 7 again. A value of 0 is due at once.
        Assert.Equal("FFFFFFT7", Ui(Function() String.Concat(Enumerable.Range(1, 7).Select(Function(i) If(main.TimeToUpdate(), "T", "F"))) & S.TimeToUpdate))
        Ui(Sub() S.TimeToUpdate = 0)
        Assert.True(Ui(Function() main.TimeToUpdate()))
    End Sub

    <Fact>
    Public Sub OptionsCancelUndoesRenderBoxAndSameThemeStillSavesCursor()
        StartWithNewDocument()
        Dim o = Options()
        Ui(Sub()
               o.chkRenBox.Checked = False
               o.optgreen.Checked = True
               o.selCursorCrossHair.Checked = True
           End Sub)
        ' The render box is bound to the setting, so the setting changes as the box is cleared.
        ' Cancel must put it back together with the theme and the cursor.
        Assert.False(Ui(Function() S.RenderBoxShow)) ' bound to the setting as it changes
        Press(o, "btnCancel")
        Assert.Equal("True blue True", Ui(Function() String.Join(" ", S.RenderBoxShow, S.GUI_Theme, S.StandardCursorSet)))
        o = Options()
        ' Keeping the same theme and changing only the cursor is still saved by OK.
        Ui(Sub() o.selCursorCrossHair.Checked = True)
        Press(o, "btnOK")
        Assert.Equal("blue False", Ui(Function() S.GUI_Theme & " " & S.StandardCursorSet))
    End Sub

    <Fact>
    Public Sub AssociateButtonRegistersBpdFiles()
        StartWithNewDocument()
        Dim o = Options()
        ClickControl(o, "btnAss")
        ' The association is written under ClassesRoot, and the two keys are read back to check
        ' it.
        Assert.Equal("Associating The 3Board Document File Was Successful", Answer("OK"))
        Press(o, "btnCancel")
        Dim root = Microsoft.Win32.Registry.ClassesRoot
        Try
            Dim dir = Ui(Function() Application.StartupPath)
            Using ext = root.OpenSubKey(".bpd"), type = root.OpenSubKey("BPD File")
                Assert.Equal("BPD File|document/3BoardFile", ext.GetValue("") & "|" & ext.GetValue("Content Type"))
                Assert.Equal("3Board Document File", type.GetValue(""))
                Assert.Equal(dir & "\3Board_res.dll,1", type.OpenSubKey("DefaultIcon").GetValue(""))
                Assert.Equal("""" & dir & "\iBoard.exe"" %1", type.OpenSubKey("shell\open\command").GetValue(""))
            End Using
        Finally
            ' Both keys are removed in Finally. With false as the second argument,
            ' DeleteSubKeyTree does not throw when a key is missing.
            root.DeleteSubKeyTree(".bpd", False)
            root.DeleteSubKeyTree("BPD File", False)
        End Try
    End Sub

    <Fact>
    Public Sub ViewMenuTogglesBarsToolboxAndFullScreen()
        Dim m = StartWithNewDocument()
        Dim doc = ActiveDoc()
        Dim state = Function() Ui(Function() String.Join(" ", m.ToolStrip.Visible, m.StatusStrip.Visible, m.pnlToolBox.Visible,
                                                          m.ToolBoxToolStripMenuItem.Checked, m.ToolBoxToolStripButton.Checked))
        Ui(Sub()
               ' The three menu items hide the toolbar, the status bar and the toolbox. Bringing
               ' the toolbox back with the toolbar button also checks the menu item.
               m.ToolBarToolStripMenuItem.PerformClick() : m.StatusBarToolStripMenuItem.PerformClick() : m.ToolBoxToolStripMenuItem.PerformClick()
           End Sub)
        Assert.Equal("False False False False False", state())
        Ui(Sub()
               m.ToolBarToolStripMenuItem.PerformClick() : m.StatusBarToolStripMenuItem.PerformClick() : m.ToolBoxToolStripButton.PerformClick()
           End Sub)
        Assert.Equal("True True True True True", state())
        ' The pin button shrinks the toolbox to 20 pixels high, and a second press restores 96.
        ' The toolbox's close button hides it and unchecks both of its controls.
        Press(m, "btnPin")
        Assert.Equal(20, Ui(Function() m.pnlToolBox.Height))
        Press(m, "btnPin")
        Assert.Equal(96, Ui(Function() m.pnlToolBox.Height))
        Press(m, "btntbClose")
        Assert.Equal("True True False False False", state())
        Ui(Sub() m.FullScreenToolStripMenuItem.PerformClick())
        ' Full screen removes the border and hides the status bar, and unchecks its menu item.
        Assert.Equal("None False False", Ui(Function() m.FormBorderStyle.ToString() & " " & m.StatusStrip.Visible & " " & m.StatusBarToolStripMenuItem.Checked))
        ' Leaving full screen brings back the status bar and also the closed toolbox.
        Ui(Sub() m.FullScreenToolStripMenuItem.PerformClick())
        Assert.Equal("Sizable True", Ui(Function() m.FormBorderStyle.ToString() & " " & m.StatusBarToolStripMenuItem.Checked))
        Assert.Equal("True True True True True", state())
        ' Once settled the document stays as painted (and the status bar keeps its height) until
        ' the refresh button repaints it.
        Dim painted As Bitmap, tries = 0
        ' Samples the picgraphics reference every 300 ms, up to ten times. It stops once a sample
        ' is still the current bitmap, which means nothing replaced it in between.
        Do
            painted = Ui(Function() doc.picgraphics)
            Threading.Thread.Sleep(300)
            tries += 1
        Loop Until tries = 10 OrElse Ui(Function() doc.picgraphics Is painted)
        Assert.True(Ui(Function() doc.picgraphics Is painted AndAlso m.StatusStrip.Height > 0), "the document keeps repainting by itself")
        Ui(Sub() m.btnRefresh.PerformClick())
        ' The refresh button must replace picgraphics with a new bitmap.
        WaitUntil(Function() doc.picgraphics IsNot painted, "the document to repaint")
    End Sub

    <Fact>
    Public Sub HelpMenuPagesAndAboutWithCreditsRoll()
        StartWithNewDocument()
        ' Mono here has no handler to open an http link: each item shows its own error message.
        Menu(Function(m) m.ContentsToolStripMenuItem)
        ' Each help item that opens a link reports its own error message in turn.
        Assert.Equal("There was an Error Loading the Online Help System!", Answer("OK"))
        Menu(Function(m) m.cyvoliowebsiteToolStripMenuItem)
        Assert.Equal("There was an Error Accessing the vellania Software Website!", Answer("OK"))
        Finish()
        Menu(Function(m) m.AboutToolStripMenuItem)
        Dim a = CType(WaitForForm("frmAbout"), iBoard.frmAbout)
        ' The about form's version label must read 3.6.0, the running version also used by the
        ' update check.
        Assert.Equal("Ver: 3.6.0", Ui(Function() a.verlab.Text))
        ClickControl(a, "TTSLink")
        Assert.Equal("There was an Error Accessing the vellania Software Website!", Answer("OK"))
        ' The credits label's top is recorded first, so a drop of more than 5 pixels shows that
        ' the credits are rolling.
        Dim top = Ui(Function() a.labcredits.Top)
        ClickControl(a, "btnCredits")
        Assert.True(Ui(Function() a.pnlcredits.Visible AndAlso a.rollcredits.Enabled AndAlso Not a.verlab.Visible))
        WaitUntil(Function() a.labcredits.Top < top - 5, "the credits to roll")
        Press(a, "btnok")
    End Sub
End Class
