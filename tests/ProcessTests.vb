''' <summary>
''' Runs the built program as its users do, in its own process on the same X display, and works
''' its windows with xdotool.
''' </summary>
Public Class ProcessTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own empty home folder, passed to the program as HOME, so every
    ''' run of the program in one test shares the settings saved there, and SavedCountdown searches
    ''' only this folder.
    ''' </summary>
    Private ReadOnly Home As String = IO.Path.Combine(IO.Path.GetTempPath(), "iboard-home-" & Guid.NewGuid().ToString("N"))

    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
    End Sub

    Private Function Start(ByVal args As String) As Process
        ' Runs iBoard.exe from the test assembly's folder under mono. The path is quoted so that
        ' spaces in it survive, and args follow as the program's command line.
        Dim info As New ProcessStartInfo("mono", """" & IO.Path.Combine(IO.Path.GetDirectoryName(GetType(ProcessTests).Assembly.Location), "iBoard.exe") & """ " & args)
        info.UseShellExecute = False
        info.EnvironmentVariables("HOME") = Home
        ' With the variable removed, no inherited value can point the child's data away from the
        ' Home folder that SavedCountdown searches.
        info.EnvironmentVariables.Remove("XDG_DATA_HOME")
        Return Process.Start(info)
    End Function

    Private Shared Function Xdotool(ByVal args As String) As String
        Dim p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reads all of the output before waiting, so a full output pipe cannot stall xdotool
        ' before it exits.
        Dim output = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    ''' <summary>Waits for a window whose title matches the pattern; "" when none came.</summary>
    Private Shared Function WaitForWindow(ByVal pattern As String) As String
        For i = 1 To 100
            ' xdotool prints one window id per line and nothing when none matches. The first line
            ' is taken, so "" means no window yet. 100 tries of 200 ms give about 20 s.
            Dim id = Xdotool("search --name """ & pattern & """").Split(ControlChars.Lf).FirstOrDefault()
            If id <> "" Then Return id
            Threading.Thread.Sleep(200)
        Next
        Return ""
    End Function

    ''' <summary>Clicks the welcome dialog's Exit button, the rightmost of its three buttons.</summary>
    Private Shared Sub ClickWelcomeExit(ByVal program As Process)
        Dim id = WaitForWindow("^Welcome To 3Board")
        Assert.NotEqual("", id)
        Dim p = Process.Start(New ProcessStartInfo("xwininfo", "-tree -id " & id) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Each xwininfo child line gives the size WxH and then the absolute +X+Y. The buttons are
        ' the children narrower than 120 and taller than 90, and the largest X picks the rightmost
        ' one.
        Dim buttons = Text.RegularExpressions.Regex.Matches(p.StandardOutput.ReadToEnd(), "\)\s+(\d+)x(\d+)\+\d+\+\d+\s+\+(\d+)\+(\d+)").Cast(Of Text.RegularExpressions.Match)() _
            .Where(Function(m) CInt(m.Groups(1).Value) < 120 AndAlso CInt(m.Groups(2).Value) > 90) _
            .OrderByDescending(Function(m) CInt(m.Groups(3).Value)).First()
        ' Moves 20 pixels right of and below the button's top-left corner, inside it, and clicks
        ' there.
        Xdotool("mousemove " & (CInt(buttons.Groups(3).Value) + 20) & " " & (CInt(buttons.Groups(4).Value) + 20) & " click 1")
        Assert.True(program.WaitForExit(20000), "the program did not exit")
    End Sub

    Private Function SavedCountdown() As String
        ' Single fails the test unless exactly one user.config exists under Home.
        Dim config = IO.Directory.GetFiles(Home, "user.config", IO.SearchOption.AllDirectories).Single()
        ' Captures the digits in the value element after the TimeToUpdate setting, or "" when
        ' there is none.
        Return Text.RegularExpressions.Regex.Match(IO.File.ReadAllText(config), "TimeToUpdate""[^>]*>\s*<value>(\d+)").Groups(1).Value
    End Function

    <Fact>
    Public Sub SettingsAreKeptBetweenRunsButNotWithNoSettingSave()
        ' Each normal run lowers the saved countdown by one, from 6 after the first run to 5 after
        ' the second. The nosettingsave run must leave 5 unchanged.
        ClickWelcomeExit(Start(""))
        Assert.Equal("6", SavedCountdown())
        ClickWelcomeExit(Start(""))
        Assert.Equal("5", SavedCountdown())
        ClickWelcomeExit(Start("nosettingsave"))
        Assert.Equal("5", SavedCountdown())
    End Sub

    <Fact>
    Public Sub BpdFileOnTheCommandLineOpensWithoutWelcome()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "cmdline" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".bpd")
        StartWithNewDocument()
        ' Saves the document on the in-process UI thread, then hands its path to a separate
        ' program process.
        Ui(Sub() ActiveDoc().GetDocument().SaveDocument(path))
        Dim program = Start(path)
        Try
            Assert.NotEqual("", WaitForWindow("^3Board Document - .*" & IO.Path.GetFileName(path)))
            ' An empty xdotool result means no welcome window exists.
            Assert.Equal("", Xdotool("search --name ""^Welcome To 3Board"""))
        Finally
            ' The program is still running, so it is killed. Finally also removes the file if an
            ' assert fails.
            program.Kill()
            IO.File.Delete(path)
        End Try
    End Sub
End Class
