''' <summary>
''' Previews text drawn with a two-colour gradient and an optional translucent shadow, in a window
''' that closes when clicked. Each paint reads the current text, font, colours, gradient direction
''' and shadow choice from frmMain and passes them to SetText. SetText keeps them in the buffer
''' fields and sizes the window from a hidden label. It then draws the shadow and the gradient text
''' straight onto the form.
''' </summary>
Public Class frmTextPreview

    ''' <summary>
    ''' SetText fills these from its arguments before any drawing, and the drawing calls read the
    ''' buffers.
    ''' </summary>
    Private buffertext As String
    Private bufferfont As System.Drawing.Font
    Private buffercolor1 As Color
    Private buffercolor2 As Color
    Private bufferhoriz As Boolean

    Private Sub frmTextPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Close() 
    End Sub

    Private Sub frmTextPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 10 'Set the position of the preview window (hard coded as it never seemed to work with the designer)
    End Sub

    Public Sub SetText(ByVal extext As String, ByVal exfont As System.Drawing.Font, ByVal color1 As Color, ByVal color2 As Color, ByVal gradhz As Boolean, ByVal ShapeFX As Boolean)
        Try
            ' Drawing goes through a Graphics made from the form rather than the one supplied to
            ' Paint, and it is released at the end of the Try block.
            Dim myGraphics As Graphics = Me.CreateGraphics

            myGraphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            myGraphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

            buffertext = extext
            bufferfont = exfont
            buffercolor1 = color1
            buffercolor2 = color2
            bufferhoriz = gradhz

            'Ugly* hack to measure needed size
            labsizer.Text = extext
            labsizer.Font = exfont
            ' The window size comes from labsizer's Height and Width once it holds this text and
            ' font, not from MeasureString.
            labsizer.Refresh()

            'Set the form size to a little larger than the size of our text and offset (offset can be negative)
            Dim sizeNeeded As SizeF = myGraphics.MeasureString(buffertext, bufferfont)
            ' The gradient spans the measured text box at (10, 10), which is where the text is
            ' drawn.
            Dim locationNeeded As New PointF(10, 10)
            Dim rectangleNeeded As New RectangleF(locationNeeded, sizeNeeded)

            ' With offset 5 and a 100 by 30 label, the form becomes 145 by 75; a negative offset
            ' adds nothing, giving 140 by 70.
            If frmMain.numOffset.Value >= 0 Then
                Me.Height = CInt(labsizer.Height + 40 + frmMain.numOffset.Value)
                Me.Width = CInt(labsizer.Width + 40 + frmMain.numOffset.Value)
            Else
                Me.Height = labsizer.Height + 40
                Me.Width = labsizer.Width + 40
            End If

            If ShapeFX = True Then
                ' Alpha 128 makes the shadow half-transparent black; it is drawn first so the
                ' gradient text lies over it.
                Dim aBrush As Brush = New SolidBrush(Color.FromArgb(128, 0, 0, 0))
                myGraphics.DrawString(buffertext, bufferfont, aBrush, CSng(10 + frmMain.numOffset.Value), CSng(10 + frmMain.numOffset.Value))
                aBrush.Dispose()
            End If

            If bufferhoriz = True Then

                Dim aBrush As Drawing2D.LinearGradientBrush  = New Drawing2D.LinearGradientBrush(rectangleNeeded, buffercolor1, buffercolor2, Drawing2D.LinearGradientMode.Horizontal)

                myGraphics.DrawString(buffertext, bufferfont, aBrush, 10, 10)
                'clean up
                aBrush.Dispose()
            Else

                Dim aBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(rectangleNeeded, buffercolor1, buffercolor2, Drawing2D.LinearGradientMode.Vertical)

                myGraphics.DrawString(buffertext, bufferfont, aBrush, 10, 10)
                'clean up
                aBrush.Dispose()
            End If
            myGraphics.Dispose()

        Catch exmr As Exception
            ' Any failure is shown in a message box instead of being raised to the caller.
            MsgBox(exmr.Message, MsgBoxStyle.Exclamation, "3Board Graphics Engine")
        End Try
    End Sub

    Private Sub frmTextPreview_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        SetText(frmMain.txtText.Text, frmMain.FontBuffer, frmMain.ColorMain1.BackColor, frmMain.ColorMain2.BackColor, frmMain.GradHoz.Checked, frmMain.Sshadow.Checked)
    End Sub

End Class
