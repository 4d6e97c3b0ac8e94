''' <summary>
''' One document: the items it holds and the windows that view it. A .bpd file is the item list
''' written with the BinaryFormatter.
''' </summary>
Public Class DocumentFunctions

    Public DocID As Integer
    Public GraphicsItems As New List(Of GraphicsItem)
    Public ViewList As New List(Of frmDoc)

    ''' <summary>
    ''' Makes the first view and shows it inside the main window, so it becomes the active MDI child.
    ''' </summary>
    Public Sub New(ByVal MainWindow As frmMain)
        DocID = frmMain.GetDocumentCount() + 1
        Dim view As New frmDoc(Me, MainWindow)
        ViewList.Add(view)
        view.Show()
    End Sub

    Public Sub SaveDocument(ByVal path As String)
        Using stream As New System.IO.FileStream(path, System.IO.FileMode.Create)
            Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            formatter.Serialize(stream, GraphicsItems)
        End Using
    End Sub

    Public Sub OpenDocument(ByVal path As String)
        Using stream As New System.IO.FileStream(path, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            GraphicsItems = formatter.Deserialize(stream)
        End Using
        RepaintViews()
    End Sub

    Public Sub DeleteContents()
        GraphicsItems.Clear()
        RepaintViews()
    End Sub

    Private Sub RepaintViews()
        For Each view As frmDoc In ViewList
            view.Invalidate()
        Next
    End Sub

End Class
