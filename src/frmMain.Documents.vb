' Runs the MDI parent's document commands: new, open, save, extra views, closing children and
' window layout, plus tracking Shift and Ctrl for drawing. New and open both go through
' CreateDocument, which builds a DocumentFunctions bound to this form and increments the shared
' documentCount. The open and save handlers raise SuspendRenderNotificationBox while their dialog
' is up. They clear it, along with SquareSize and SquareSize2, on the normal path and again in
' their Catch blocks, so a cancelled or failed dialog leaves none of these flags set.
Imports System.Drawing.Text
Imports System.IO
Imports System.Globalization
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents UpdateMenuItem As System.Windows.Forms.ToolStripMenuItem


    ''' <summary>
    ''' Clears the modifier flags that KeyDown sets before creating the document, so the new
    ''' document starts with neither square mode active.
    ''' </summary>
    Public Sub ShowNewForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click, NewToolStripMenuItem.Click
        SquareSize = False
        SquareSize2 = False
        NewDoc()
    End Sub

    Public Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click, OpenToolStripMenuItem.Click
        OpenFile_Direct()
    End Sub

    ''' <summary>
    ''' A file is loaded only when its name ends in .bpd, compared case-insensitively with the
    ''' invariant culture. A file picked through the All Files filter with another extension only
    ''' produces a warning.
    ''' </summary>
    Public Sub OpenFile_Direct()
        Try

            Dim OFD As New OpenFileDialog()
            OFD.Filter = "3Board Document File (*.bpd)|*.bpd|All Files (*.*)|*.*"
            OFD.FileName = ""
            OFD.DefaultExt = ".bpd"
            OFD.CheckFileExists = True
            OFD.CheckPathExists = True
            SuspendRenderNotificationBox = True
            Dim intResponse As DialogResult
            intResponse = OFD.ShowDialog()
            If intResponse = Windows.Forms.DialogResult.OK Then
                If OFD.FileName.ToLower(CultureInfo.InvariantCulture).EndsWith(".bpd") Then
                    Dim mydoc As DocumentFunctions = CreateDocument()
                    mydoc.OpenDocument(OFD.FileName)
                    ' The caption and path go on whichever child is active after OpenDocument
                    ' returns, so this relies on the load having shown the new document's window
                    ' as the active child.
                    Dim childDoc As frmDoc
                    childDoc = ActiveMdiChild
                    childDoc.Text = "3Board Document - " & ParseFileName(OFD.FileName, True)
                    childDoc.DocFilePath = OFD.FileName
                Else
                    MsgBox("Unexpected file format", MsgBoxStyle.Exclamation, "3Board 2006")
                End If
            End If
            SuspendRenderNotificationBox = False
            ' clickno is reset to the string "0" after every open attempt, whether the file was
            ' accepted, rejected or the dialog was cancelled.
            clickno = "0"
            SquareSize = False
            SquareSize2 = False
            Refresh()
        Catch ex As Exception
            SuspendRenderNotificationBox = False
            SquareSize = False
            SquareSize2 = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    Public Sub NewDoc()
        Try
            CreateDocument()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Opens a second frmDoc over the same document object and adds it to that document's ViewList,
    ''' so the document holds every view showing it. Without an active child nothing happens.
    ''' </summary>
    Private Sub NewWindow() Handles NewWindowToolStripMenuItem.Click
        Try
            Dim frmDocMain As frmDoc
            frmDocMain = ActiveMdiChild

            If Not frmDocMain Is Nothing Then
                Dim NewView As frmDoc
                NewView = New frmDoc(frmDocMain.GetDocument(), Me)

                NewView.GetDocument().ViewList.Add(NewView)
                NewView.Show()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' documentCount goes up on every new and every open. Closing a document does not lower it
    ''' here.
    ''' </summary>
    Private Function CreateDocument() As DocumentFunctions
        Dim newDocument As New DocumentFunctions(Me)

        documentCount += 1
        Return newDocument
    End Function

    ''' <summary>
    ''' Because this is Shared, documentCount must be a Shared field, so the count covers the whole
    ''' process rather than one form instance.
    ''' </summary>
    Public Shared Function GetDocumentCount() As Integer
        Return documentCount
    End Function

    ''' <summary>
    ''' Save always shows the save dialog, acting as Save As. It is prefilled with the document's
    ''' last path or a default name.
    ''' </summary>
    Public Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        Try
            Dim currentchildform As frmDoc = Me.ActiveMdiChild

            If Not currentchildform Is Nothing Then
                Dim saveasForm As New SaveFileDialog()
                saveasForm.Filter = "3Board Document File (*.bpd)|*.bpd|All Files (*.*)|*.*"
                saveasForm.DefaultExt = ".bpd"
                ' In VB, comparing a String with Nothing treats Nothing and "" alike, so an empty
                ' DocFilePath also falls back to the default name.
                If currentchildform.DocFilePath <> Nothing Then
                    saveasForm.FileName = currentchildform.DocFilePath
                Else
                    saveasForm.FileName = "3BoardDocument1.bpd"
                End If

                SuspendRenderNotificationBox = True
                Dim intResponse As DialogResult
                intResponse = saveasForm.ShowDialog()
                If intResponse = Windows.Forms.DialogResult.OK Then
                    ' The caption, path and IsDirty change only after SaveDocument returns. If it
                    ' throws, the Catch leaves the document dirty and its old path in place.
                    currentchildform.GetDocument.SaveDocument(saveasForm.FileName)
                    currentchildform.Text = "3Board Document - " & ParseFileName(saveasForm.FileName, True)
                    currentchildform.DocFilePath = saveasForm.FileName
                    currentchildform.IsDirty = False
                End If
                SuspendRenderNotificationBox = False
                SquareSize = False
                SquareSize2 = False
                Me.Refresh()
                currentchildform.Refresh()
            End If
        Catch ex As Exception
            SuspendRenderNotificationBox = False
            SquareSize = False
            SquareSize2 = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Try
            ' Close all child forms of the parent.
            Dim ChildForm As Form
            ' MdiChildren returns an array snapshot, so closing children inside the loop does not
            ' disturb the iteration. A child that cancels its close stays in the collection.
            For Each ChildForm In Me.MdiChildren
                ChildForm.Close()
            Next
            ' Exit runs only once every child has closed: Mono's Application.Exit closes each
            ' form without heeding a document's Cancel.
            If Me.MdiChildren.Length = 0 Then Application.Exit()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' Toolbar visibility simply mirrors the menu item's check state at the time of the click.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' Closes each child but keeps the application running. Any child that cancels its own close
    ''' stays open.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Try
            ' Close all child forms of the parent.
            Dim ChildForm As Form
            For Each ChildForm In Me.MdiChildren
                ChildForm.Close()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub


    ''' <summary>
    ''' Shift sets SquareSize and Ctrl sets SquareSize2, and each also switches on its lock
    ''' indicator. Both can be active at once when both keys are held.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.ShiftKey Then
            SquareSize = True
            LockIndicatorChanger(True, LockIndicatorKey.key_shift)

        End If
        If e.KeyCode = Keys.ControlKey Then
            SquareSize2 = True
            LockIndicatorChanger(True, LockIndicatorKey.key_ctrl)
        End If


    End Sub


    ''' <summary>
    ''' Releasing any key clears both flags at once, not just the key let go. For example, releasing
    ''' Ctrl while Shift is still held also ends SquareSize. Only the Shift indicator is switched
    ''' off here.
    ''' </summary>
    Private Sub frmMain_KeyUP(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        SquareSize = False
        SquareSize2 = False

        LockIndicatorChanger(False, LockIndicatorKey.key_shift)

    End Sub




End Class
