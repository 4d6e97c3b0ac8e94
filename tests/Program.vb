''' <summary>
''' Starts and ends the program the way its users do, for the tests.
''' </summary>
Public Module Program
    Public Function Main() As iBoard.frmMain
        Return Ui(Function() iBoard.My.MyProject.Forms.frmMain)
    End Function

    ''' <summary>Shows the start form, which opens the main window and its welcome dialog. The
    ''' program's shared state is first put back as a new process has it.</summary>
    Public Function StartToWelcome() As Form
        GetType(iBoard.frmMain).GetField("documentCount", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, 0)
        iBoard.Globalvar.clickno = Nothing
        iBoard.Globalvar.speccur = False
        iBoard.My.MySettings.Default.Reload()
        UiAsync(Sub() iBoard.My.MyProject.Forms.Splash.Show())
        Return WaitForForm("frmWelcome")
    End Function

    ''' <summary>Starts the program and presses the welcome dialog's New button.</summary>
    Public Function StartWithNewDocument() As iBoard.frmMain
        ClickControl(StartToWelcome(), "btnNew")
        Finish()
        Return Main()
    End Function

    Public Function ActiveDoc() As iBoard.frmDoc
        Return Ui(Function() CType(iBoard.My.MyProject.Forms.frmMain.ActiveMdiChild, iBoard.frmDoc))
    End Function

    ''' <summary>A copy of the items of the document that doc views.</summary>
    Public Function Items(doc As iBoard.frmDoc) As List(Of iBoard.GraphicsItem)
        Return Ui(Function() doc.GetDocument().GraphicsItems.ToList())
    End Function

    ''' <summary>Ends the program without the save prompts, so the next test starts afresh.</summary>
    Public Sub Quit()
        CloseDialogs()
        Ui(Sub()
               For Each f In Application.OpenForms.OfType(Of iBoard.frmDoc)().ToList()
                   f.IsDirty = False
               Next
               Application.Exit()
           End Sub)
    End Sub
End Module
