''' <summary>
''' A dialog for choosing an export size mode (1, 2 or 3) and an offset, kept in Globalvar.exopt and
''' Globalvar.exoffset. Load copies those globals into the option buttons and offset box, and shows
''' the panel that matches the mode. The mode 2 and mode 3 CheckedChanged handlers keep those panels
''' in step as the user switches. The OK button writes the choices back. The caller reads
''' CancelClicked after the form closes to tell OK from Cancel. Mouse handlers swap button images,
''' and the background is painted as a gradient.
''' </summary>
Public Class ExportSet

    ''' <summary>
    ''' This flag is False after Load and becomes True only in btnCancel_Click, so closing the form
    ''' by any other route reads as OK to the caller.
    ''' </summary>
    Public CancelClicked As Boolean = False


    ''' <summary>
    ''' Paints the whole form from white at the top-left to light gray at the bottom-right. Any
    ''' drawing error is swallowed, leaving just the base background.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        Try

            MyBase.OnPaintBackground(e)

            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            Dim oRect As New Rectangle(0, 0, Me.Width, Me.Height)
            Dim oGrad As New Drawing2D.LinearGradientBrush(oRect, Color.White, Color.LightGray, Drawing2D.LinearGradientMode.ForwardDiagonal)

            e.Graphics.FillRectangle(oGrad, oRect)

            oGrad.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseDown

        ' The button images run through UP, HOVER and DOWN to follow the pointer and the mouse
        ' button.
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_DOWN

    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter

        btnExit.Image = My.Resources.GlossyButton_NormalBlue_HOVER

    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave

        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP

    End Sub

    Private Sub btnExit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseUp

        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' The mode is saved first, so if CInt cannot read the offset, for example an empty box,
        ' only the offset keeps its old value. The dialog still closes as OK.
        Try
            'Save the current settings
            If selSizeMode01.Checked Then Globalvar.exopt = 1
            ' If no option is checked, exopt keeps its previous value.
            If selSizeMode02.Checked Then Globalvar.exopt = 2
            If selSizeMode03.Checked Then Globalvar.exopt = 3

            Globalvar.exoffset = CInt(OffsetValue.Text)

        Catch ex As Exception

        End Try


        CancelClicked = False
        Me.Close()

    End Sub

    Private Sub ExportSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'Default Sets
            OffsetValue.Text = CStr(Globalvar.exoffset)

            ' A stored mode outside 1 to 3 checks no option and leaves both panels as the designer
            ' set them.
            If Globalvar.exopt = 1 Then : selSizeMode01.Checked = True : OffsetPanel.Visible = False : CustomValuePanel.Visible = False : End If
            If Globalvar.exopt = 2 Then : selSizeMode02.Checked = True : OffsetPanel.Visible = True : CustomValuePanel.Visible = False : End If
            If Globalvar.exopt = 3 Then : selSizeMode03.Checked = True : OffsetPanel.Visible = False : CustomValuePanel.Visible = True : End If

        Catch ex As Exception

        End Try

        ' This is set after the Try, so it resets even if the settings fail to load.
        CancelClicked = False   'Initialize dialog box to not have clicked on Cancel

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        CancelClicked = True
        Me.Close()

    End Sub

    Private Sub btnCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseDown

        btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_DOWN

    End Sub

    Private Sub btnCancel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.MouseEnter

        btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_HOVER

    End Sub

    Private Sub btnCancel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.MouseLeave

        btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_UP

    End Sub

    Private Sub btnCancel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseUp

        ' After a click the pointer is still over the button, so Cancel goes back to its hover
        ' image.
        btnCancel.Image = My.Resources.GlossyButton_NormalLSilver_HOVER

    End Sub

    Private Sub selSizeMode02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selSizeMode02.CheckedChanged
        ' The offset box is shown only while mode 2 is selected.
        OffsetPanel.Visible = selSizeMode02.Checked

    End Sub

    Private Sub selSizeMode03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selSizeMode03.CheckedChanged
        ' The custom value panel is shown only while mode 3 is selected.
        CustomValuePanel.Visible = selSizeMode03.Checked
    End Sub

    Private Sub picDiaImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDiaImage.Click

    End Sub
End Class
