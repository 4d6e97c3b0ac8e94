''' <summary>
''' Limits a text box to digits. Creating the control adds the Windows number style, which blocks
''' typed non-digits, and Ctrl+V or Shift+Insert pastes are checked against the clipboard text. A
''' paste with any non-number character is dropped, while missing or empty clipboard data and every
''' other key fall through to the base handling.
''' </summary>
Public Class TextBoxEx
    Inherits TextBox

    Const ES_NUMBER As Integer = &H2000

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.Style = cp.Style Or ES_NUMBER
            Return cp
        End Get
    End Property

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            If keyData = (Keys.Shift Or Keys.Insert) OrElse keyData = (Keys.Control Or Keys.V) Then
                Dim dataObject As IDataObject = Clipboard.GetDataObject()
                If dataObject Is Nothing = True Then
                    Return MyBase.ProcessCmdKey(msg, keyData)
                End If
                Dim text As String = CType(dataObject.GetData(DataFormats.StringFormat, True), String)
                If text = String.Empty = True Then
                    Return MyBase.ProcessCmdKey(msg, keyData)
                End If
                For Each c As Char In text.ToCharArray
                    ' Returning True marks the key as handled, so the whole paste is discarded
                    ' rather than only its bad characters.
                    If Char.IsNumber(c) = False Then Return True
                Next
                Return MyBase.ProcessCmdKey(msg, keyData)
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
End Class
