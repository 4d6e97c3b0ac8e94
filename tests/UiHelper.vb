<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lets tests drive the program's forms. One STA thread runs a message loop for the whole run.
''' Ui runs code on it and waits for the result; UiAsync posts code whose handler may open a modal
''' dialog. Under Mono, message boxes (MessageBoxForm) and common dialogs (CommonDialog.DialogForm)
''' are ordinary modal forms in Application.OpenForms, so WaitForForm finds them and Answer /
''' ChooseFile press their buttons. Default instances (iBoard.My.MyProject.Forms.X) are per
''' thread: use them inside Ui only. xunit.runner.json turns app domains off: Mono hangs
''' unloading one whose UI thread sits in a modal loop.
''' </summary>
Public Module UiHelper
    Public TimeoutMs As Integer = 15000
    Private Target As Control
    Private ReadOnly Pending As New List(Of IAsyncResult)
    Private AsyncError As Exception

    Private Function Host() As Control
        SyncLock GetType(UiHelper)
            If Target Is Nothing Then
                Dim ready As New Threading.ManualResetEvent(False)
                Dim t As New Threading.Thread(
                    Sub()
                        AddHandler Application.ThreadException, Sub(s, e) AsyncError = e.Exception
                        ' Mono waits forever at exit for a UI thread left inside a modal loop.
                        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() CloseDialogs()
                        Target = New Control()
                        Dim h = Target.Handle
                        ready.Set()
                        ' Application.Exit (the main window's Closed handler) ends a loop; start another.
                        Do
                            Application.Run()
                        Loop
                    End Sub)
                t.SetApartmentState(Threading.ApartmentState.STA)
                t.IsBackground = True
                t.Start()
                ready.WaitOne()
            End If
            Return Target
        End SyncLock
    End Function

    Public Sub Ui(action As Action)
        Ui(Function() As Object
               action()
               Return Nothing
           End Function)
    End Sub

    Public Function Ui(Of T)(func As Func(Of T)) As T
        Dim h = Host()
        If Not h.InvokeRequired Then Return func()
        Dim r = h.BeginInvoke(func)
        If Not r.AsyncWaitHandle.WaitOne(TimeoutMs) Then
            Throw New TimeoutException("Ui action did not return; if it opens a dialog, use UiAsync. Open forms: " & OpenFormsText())
        End If
        Try
            Return CType(h.EndInvoke(r), T)
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Posts action (e.g. a click whose handler opens a modal dialog); returns when it
    ''' has finished or a new modal form is up. Finish waits for it to end.</summary>
    Public Sub UiAsync(action As Action)
        Dim before = Ui(AddressOf TopModal)
        Dim r = Host().BeginInvoke(New Action(
            Sub()
                Try
                    action()
                Catch ex As Exception
                    AsyncError = ex
                End Try
            End Sub))
        Pending.Add(r)
        WaitUntil(Function() r.IsCompleted OrElse TopModal() IsNot before, "the posted action")
    End Sub

    ''' <summary>Waits until the posted actions have returned; rethrows an exception of one.</summary>
    Public Sub Finish()
        WaitUntil(Function() Pending.All(Function(r) r.IsCompleted), "the posted actions to finish")
        Pending.Clear()
        Dim ex = AsyncError
        AsyncError = Nothing
        If ex IsNot Nothing Then Throw New Exception("Action on the UI thread failed", ex)
    End Sub

    ''' <summary>Cancels the modal dialogs that a failed test left open, so that later tests
    ''' and the exit are not stuck (e.g. from the test class's Dispose).</summary>
    Public Sub CloseDialogs()
        For i = 1 To 10
            Dim dlg = Ui(AddressOf TopModal)
            If dlg Is Nothing Then Exit For
            Ui(Sub() dlg.DialogResult = DialogResult.Cancel)
            WaitUntil(Function() TopModal() IsNot dlg, "'" & dlg.Text & "' to close")
        Next
        Pending.Clear()
        AsyncError = Nothing
    End Sub

    Public Sub WaitUntil(condition As Func(Of Boolean), what As String)
        Dim sw = Stopwatch.StartNew()
        Do Until Ui(condition)
            If sw.ElapsedMilliseconds > TimeoutMs Then
                Throw New TimeoutException("Timed out waiting for " & what & ". Open forms: " & Ui(AddressOf OpenFormsText) &
                                           If(AsyncError Is Nothing, "", ". Error on the UI thread: " & AsyncError.ToString()))
            End If
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    Public Function WaitForForm(match As Func(Of Form, Boolean), Optional what As String = "a form") As Form
        Dim found As Form = Nothing
        WaitUntil(Function()
                      found = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso match(f))
                      Return found IsNot Nothing
                  End Function, what)
        Return found
    End Function

    ''' <summary>Waits for a visible form by Name, title or type name.</summary>
    Public Function WaitForForm(name As String) As Form
        Return WaitForForm(Function(f) f.Name = name OrElse f.Text = name OrElse f.GetType().Name = name, "form " & name)
    End Function

    ''' <summary>Presses the button with this text (Yes, No, Cancel, OK...) on the newest modal
    ''' form; returns the message box's text, or the form's title for other dialogs.</summary>
    Public Function Answer(buttonText As String) As String
        Dim dlg = WaitForForm(Function(f) f Is TopModal(), "a modal dialog")
        Dim text = Ui(Function() If(Field(dlg, "msgbox_text"), dlg.Text))
        Dim buttons = Ui(Function() AllControls(dlg).OfType(Of Button)().ToList())
        Dim b = Ui(Function() buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "").ToLower() = buttonText.ToLower()))
        If b Is Nothing Then Throw New ArgumentException("No button " & buttonText & " on '" & text & "', only: " & Ui(Function() String.Join(", ", buttons.Select(Function(x) x.Text))))
        UiAsync(AddressOf b.PerformClick)
        WaitUntil(Function() TopModal() IsNot dlg, "'" & text & "' to close")
        Return text
    End Function

    ''' <summary>Types path into the open/save file dialog and presses its Open/Save button.</summary>
    Public Sub ChooseFile(path As String)
        Dim dlg = WaitForForm(Function(f) TypeOf Field(f, "owner") Is FileDialog, "a file dialog")
        Dim fd = Ui(Function() Field(dlg, "owner"))
        Ui(Sub() CType(Field(fd, "fileNameComboBox"), ComboBox).Text = path)
        UiAsync(AddressOf CType(Field(fd, "openSaveButton"), Button).PerformClick)
        WaitUntil(Function() TopModal() IsNot dlg, "the file dialog to accept " & path)
    End Sub

    ''' <summary>Clicks a Button, Label, PictureBox... by Name, through UiAsync.</summary>
    Public Sub ClickControl(form As Form, name As String)
        Dim c = Ui(Function() form.Controls.Find(name, True).FirstOrDefault())
        If c Is Nothing Then Throw New ArgumentException("No control " & name & " on " & form.Name)
        UiAsync(Sub() Raise(c, "OnClick", EventArgs.Empty))
    End Sub

    ''' <summary>Calls a control's protected On... method (OnClick, OnMouseDown...), so that its
    ''' own overrides and handlers run. Call it on the UI thread.</summary>
    Public Sub Raise(c As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    Private Function TopModal() As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
    End Function

    Private Function OpenFormsText() As String
        Return String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name & " '" & f.Text & "'" & If(f.Visible, "", " (hidden)")))
    End Function

    Private Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Reads a private field of o or of one of its base types; Nothing when none has it.</summary>
    Public Function Field(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do While t IsNot Nothing
            Dim f = t.GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If f IsNot Nothing Then Return f.GetValue(o)
            t = t.BaseType
        Loop
        Return Nothing
    End Function
End Module
