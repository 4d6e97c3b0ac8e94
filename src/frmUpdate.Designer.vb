<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.msgBx = New System.Windows.Forms.Label()
        Me.verMe = New System.Windows.Forms.Label()
        Me.verNew = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lab2 = New System.Windows.Forms.Label()
        Me.lab1 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Label()
        Me.btnok = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.msgBx)
        Me.GroupBox1.Controls.Add(Me.verMe)
        Me.GroupBox1.Controls.Add(Me.verNew)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lab2)
        Me.GroupBox1.Controls.Add(Me.lab1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(206, 108)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Update Info"
        '
        'msgBx
        '
        Me.msgBx.ForeColor = System.Drawing.Color.DarkGreen
        Me.msgBx.Location = New System.Drawing.Point(11, 72)
        Me.msgBx.Name = "msgBx"
        Me.msgBx.Size = New System.Drawing.Size(189, 33)
        Me.msgBx.TabIndex = 5
        Me.msgBx.Text = "#MSG"
        '
        'verMe
        '
        Me.verMe.AutoSize = True
        Me.verMe.ForeColor = System.Drawing.Color.RoyalBlue
        Me.verMe.Location = New System.Drawing.Point(96, 38)
        Me.verMe.Name = "verMe"
        Me.verMe.Size = New System.Drawing.Size(59, 13)
        Me.verMe.TabIndex = 4
        Me.verMe.Text = "#MEVERS"
        '
        'verNew
        '
        Me.verNew.AutoSize = True
        Me.verNew.ForeColor = System.Drawing.Color.DarkRed
        Me.verNew.Location = New System.Drawing.Point(96, 19)
        Me.verNew.Name = "verNew"
        Me.verNew.Size = New System.Drawing.Size(69, 13)
        Me.verNew.TabIndex = 3
        Me.verNew.Text = "#NEWVERS"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label1.Location = New System.Drawing.Point(11, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Message:"
        '
        'lab2
        '
        Me.lab2.AutoSize = True
        Me.lab2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lab2.Location = New System.Drawing.Point(11, 38)
        Me.lab2.Name = "lab2"
        Me.lab2.Size = New System.Drawing.Size(82, 13)
        Me.lab2.TabIndex = 1
        Me.lab2.Text = "Current Version:"
        '
        'lab1
        '
        Me.lab1.AutoSize = True
        Me.lab1.ForeColor = System.Drawing.Color.DarkRed
        Me.lab1.Location = New System.Drawing.Point(11, 19)
        Me.lab1.Name = "lab1"
        Me.lab1.Size = New System.Drawing.Size(83, 13)
        Me.lab1.TabIndex = 0
        Me.lab1.Text = "Update Version:"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Image = Global.iBoard.My.Resources.Resources.GlossyButton_NormalBlue_UP
        Me.btnCancel.Location = New System.Drawing.Point(138, 121)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 35)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnok
        '
        Me.btnok.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnok.ForeColor = System.Drawing.Color.White
        Me.btnok.Image = Global.iBoard.My.Resources.Resources.GlossyButton_NormalBlue_UP
        Me.btnok.Location = New System.Drawing.Point(56, 121)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(80, 35)
        Me.btnok.TabIndex = 15
        Me.btnok.Text = "Start"
        Me.btnok.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(230, 160)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Available Updates..."
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Label
    Friend WithEvents btnok As System.Windows.Forms.Label
    Friend WithEvents lab1 As System.Windows.Forms.Label
    Friend WithEvents lab2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents msgBx As System.Windows.Forms.Label
    Friend WithEvents verMe As System.Windows.Forms.Label
    Friend WithEvents verNew As System.Windows.Forms.Label
End Class
