''' <summary>
''' Print settings dialog shown before print and print preview. It sets the Globalvar flags that
''' PrintPage reads: scaled, printfull, printland and border.
''' </summary>
Public Class PrintSet

    Private Sub PrintSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkScaled.Checked = Globalvar.scaled
        chkFull.Checked = Globalvar.printfull
        chkLand.Checked = Globalvar.printland
        chkBorder.Checked = Globalvar.border
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Globalvar.scaled = chkScaled.Checked
        Globalvar.printfull = chkFull.Checked
        Globalvar.printland = chkLand.Checked
        Globalvar.border = chkBorder.Checked
        Me.Close()
    End Sub

    Private Sub btnExit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseDown
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_DOWN
    End Sub

    Private Sub btnExit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseUp
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP
    End Sub

End Class
