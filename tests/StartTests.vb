''' <summary>
''' Starts the program through its splash form and checks the result: a visible MDI main window with
''' the professional tool-strip renderer, pen mode and toolbox, and a hidden splash. Pressing New on
''' the welcome dialog opens "3Board Document 1", and Dispose quits.
''' </summary>
Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
    End Sub

    <Fact>
    Public Sub StartShowsMainWindowWithThemeAndWelcome()
        Dim welcome = StartToWelcome()
        Dim main = Program.Main()
        Assert.True(Ui(Function() main.Visible AndAlso main.IsMdiContainer))
        Assert.False(Ui(Function() iBoard.My.MyProject.Forms.Splash.Visible))
        Assert.True(Ui(Function() TypeOf ToolStripManager.Renderer Is ToolStripProfessionalRenderer))
        Assert.True(Ui(Function() main.PenMainPress AndAlso main.pnlToolBox.Visible))
        ClickControl(welcome, "btnNew")
        Finish()
        Assert.Equal("3Board Document 1", Ui(Function() ActiveDoc().Text))
    End Sub
End Class
