<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintSet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainpnl2 = New iBoard.CustomPanel
        Me.labTitleSub = New System.Windows.Forms.Label
        Me.chkScaled = New System.Windows.Forms.CheckBox
        Me.chkFull = New System.Windows.Forms.CheckBox
        Me.chkLand = New System.Windows.Forms.CheckBox
        Me.chkBorder = New System.Windows.Forms.CheckBox
        Me.btnExit = New System.Windows.Forms.Label
        Me.mainpnl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainpnl2
        '
        Me.mainpnl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.mainpnl2.BackColor2 = System.Drawing.Color.DarkGray
        Me.mainpnl2.BorderColor = System.Drawing.Color.Gray
        Me.mainpnl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mainpnl2.Controls.Add(Me.labTitleSub)
        Me.mainpnl2.Controls.Add(Me.chkScaled)
        Me.mainpnl2.Controls.Add(Me.chkFull)
        Me.mainpnl2.Controls.Add(Me.chkLand)
        Me.mainpnl2.Controls.Add(Me.chkBorder)
        Me.mainpnl2.Controls.Add(Me.btnExit)
        Me.mainpnl2.Curvature = 8
        Me.mainpnl2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.mainpnl2.Location = New System.Drawing.Point(4, 5)
        Me.mainpnl2.Name = "mainpnl2"
        Me.mainpnl2.Size = New System.Drawing.Size(345, 177)
        Me.mainpnl2.TabIndex = 0
        '
        'labTitleSub
        '
        Me.labTitleSub.AutoSize = True
        Me.labTitleSub.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitleSub.Location = New System.Drawing.Point(12, 9)
        Me.labTitleSub.Name = "labTitleSub"
        Me.labTitleSub.Text = "Print Settings..."
        '
        'chkScaled
        '
        Me.chkScaled.AutoSize = True
        Me.chkScaled.Location = New System.Drawing.Point(15, 35)
        Me.chkScaled.Name = "chkScaled"
        Me.chkScaled.Text = "Scale The Drawing To The Page Width"
        '
        'chkFull
        '
        Me.chkFull.AutoSize = True
        Me.chkFull.Location = New System.Drawing.Point(15, 58)
        Me.chkFull.Name = "chkFull"
        Me.chkFull.Text = "Full Size Of Drawing (Include Objects Currently Out Of View)"
        '
        'chkLand
        '
        Me.chkLand.AutoSize = True
        Me.chkLand.Location = New System.Drawing.Point(15, 81)
        Me.chkLand.Name = "chkLand"
        Me.chkLand.Text = "Landscape"
        '
        'chkBorder
        '
        Me.chkBorder.AutoSize = True
        Me.chkBorder.Location = New System.Drawing.Point(15, 104)
        Me.chkBorder.Name = "chkBorder"
        Me.chkBorder.Text = "Leave A Border Around The Drawing"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Image = My.Resources.Resources.GlossyButton_NormalBlue_UP
        Me.btnExit.Location = New System.Drawing.Point(258, 136)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 35)
        Me.btnExit.Text = "OK"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(354, 187)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpnl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Options..."
        Me.mainpnl2.ResumeLayout(False)
        Me.mainpnl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mainpnl2 As iBoard.CustomPanel
    Friend WithEvents labTitleSub As System.Windows.Forms.Label
    Friend WithEvents chkScaled As System.Windows.Forms.CheckBox
    Friend WithEvents chkFull As System.Windows.Forms.CheckBox
    Friend WithEvents chkLand As System.Windows.Forms.CheckBox
    Friend WithEvents chkBorder As System.Windows.Forms.CheckBox
    Friend WithEvents btnExit As System.Windows.Forms.Label
End Class
