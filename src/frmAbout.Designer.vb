<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
		Me.bkgrd = New System.Windows.Forms.PictureBox
		Me.btnok = New System.Windows.Forms.Label
		Me.labCRight1 = New System.Windows.Forms.Label
		Me.TTSLink = New System.Windows.Forms.LinkLabel
		Me.labAuthor = New System.Windows.Forms.Label
		Me.verlab = New System.Windows.Forms.Label
		Me.labProdName = New System.Windows.Forms.Label
		Me.labCRight2 = New System.Windows.Forms.Label
		Me.pnlcredits = New System.Windows.Forms.Panel
		Me.vectorlogo = New System.Windows.Forms.PictureBox
		Me.labcredits = New System.Windows.Forms.Label
		Me.btnCredits = New System.Windows.Forms.Label
		Me.rollcredits = New System.Windows.Forms.Timer(Me.components)
		Me.Afterroll = New System.Windows.Forms.Timer(Me.components)
		CType(Me.bkgrd, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlcredits.SuspendLayout()
		CType(Me.vectorlogo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'bkgrd
		'
		Me.bkgrd.Image = My.Resources.Resources.ThreeBoard2006About
		Me.bkgrd.Location = New System.Drawing.Point(0, 0)
		Me.bkgrd.Name = "bkgrd"
		Me.bkgrd.Size = New System.Drawing.Size(300, 325)
		Me.bkgrd.TabIndex = 0
		Me.bkgrd.TabStop = False
		'
		'btnok
		'
		Me.btnok.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnok.ForeColor = System.Drawing.Color.White
		Me.btnok.Image = My.Resources.Resources.GlossyButton_NormalBlue_UP
		Me.btnok.Location = New System.Drawing.Point(208, 281)
		Me.btnok.Name = "btnok"
		Me.btnok.Size = New System.Drawing.Size(80, 35)
		Me.btnok.TabIndex = 14
		Me.btnok.Text = "OK"
		Me.btnok.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'labCRight1
		'
		Me.labCRight1.AutoSize = True
		Me.labCRight1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labCRight1.Location = New System.Drawing.Point(37, 228)
		Me.labCRight1.Name = "labCRight1"
		Me.labCRight1.Size = New System.Drawing.Size(226, 15)
		Me.labCRight1.TabIndex = 24
		Me.labCRight1.Text = "Copyright © WelneNex 2005-2007,"
		'
		'TTSLink
		'
		Me.TTSLink.AutoSize = True
		Me.TTSLink.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TTSLink.LinkColor = System.Drawing.Color.RoyalBlue
		Me.TTSLink.Location = New System.Drawing.Point(84, 208)
		Me.TTSLink.Name = "TTSLink"
		Me.TTSLink.Size = New System.Drawing.Size(133, 15)
		Me.TTSLink.TabIndex = 20
		Me.TTSLink.TabStop = True
		Me.TTSLink.Text = "www.cyvolio.com"
		'
		'labAuthor
		'
		Me.labAuthor.AutoSize = True
		Me.labAuthor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labAuthor.Location = New System.Drawing.Point(83, 190)
		Me.labAuthor.Name = "labAuthor"
		Me.labAuthor.Size = New System.Drawing.Size(135, 15)
		Me.labAuthor.TabIndex = 18
		Me.labAuthor.Text = "Author: WelneNex"
		'
		'verlab
		'
		Me.verlab.AutoSize = True
		Me.verlab.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.verlab.Location = New System.Drawing.Point(120, 171)
		Me.verlab.Name = "verlab"
		Me.verlab.Size = New System.Drawing.Size(60, 15)
		Me.verlab.TabIndex = 16
		Me.verlab.Text = "Ver: #.#.#"
		'
		'labProdName
		'
		Me.labProdName.AutoSize = True
		Me.labProdName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labProdName.Location = New System.Drawing.Point(105, 152)
		Me.labProdName.Name = "labProdName"
		Me.labProdName.Size = New System.Drawing.Size(91, 15)
		Me.labProdName.TabIndex = 15
		Me.labProdName.Text = "3Board™ 2006"
		'
		'labCRight2
		'
		Me.labCRight2.AutoSize = True
		Me.labCRight2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labCRight2.Location = New System.Drawing.Point(15, 244)
		Me.labCRight2.Name = "labCRight2"
		Me.labCRight2.Size = New System.Drawing.Size(271, 30)
		Me.labCRight2.TabIndex = 25
		Me.labCRight2.Text = "Copyright © CyvoLio Software 2005-2007," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All Rights Reserved."
		Me.labCRight2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'pnlcredits
		'
		Me.pnlcredits.BackColor = System.Drawing.Color.White
		Me.pnlcredits.Controls.Add(Me.vectorlogo)
		Me.pnlcredits.Controls.Add(Me.labcredits)
		Me.pnlcredits.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.pnlcredits.Location = New System.Drawing.Point(12, 147)
		Me.pnlcredits.Name = "pnlcredits"
		Me.pnlcredits.Size = New System.Drawing.Size(276, 127)
		Me.pnlcredits.TabIndex = 26
		'
		'vectorlogo
		'
		Me.vectorlogo.Image = My.Resources.Resources.Vector_Logo
		Me.vectorlogo.Location = New System.Drawing.Point(48, 355)
		Me.vectorlogo.Name = "vectorlogo"
		Me.vectorlogo.Size = New System.Drawing.Size(175, 70)
		Me.vectorlogo.TabIndex = 3
		Me.vectorlogo.TabStop = False
		'
		'labcredits
		'
		Me.labcredits.AutoSize = True
		Me.labcredits.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labcredits.Location = New System.Drawing.Point(8, 59)
		Me.labcredits.Name = "labcredits"
		Me.labcredits.Size = New System.Drawing.Size(260, 616)
		Me.labcredits.TabIndex = 2
		Me.labcredits.Text = resources.GetString("labcredits.Text")
		Me.labcredits.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'btnCredits
		'
		Me.btnCredits.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnCredits.ForeColor = System.Drawing.Color.White
		Me.btnCredits.Image = My.Resources.Resources.GlossyButton_NormalLSilver_UP
		Me.btnCredits.Location = New System.Drawing.Point(12, 281)
		Me.btnCredits.Name = "btnCredits"
		Me.btnCredits.Size = New System.Drawing.Size(80, 35)
		Me.btnCredits.TabIndex = 27
		Me.btnCredits.Text = "Credits"
		Me.btnCredits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'rollcredits
		'
		Me.rollcredits.Interval = 40
		'
		'Afterroll
		'
		Me.Afterroll.Interval = 1000
		'
		'frmAbout
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(300, 325)
		Me.Controls.Add(Me.btnCredits)
		Me.Controls.Add(Me.labCRight2)
		Me.Controls.Add(Me.labCRight1)
		Me.Controls.Add(Me.TTSLink)
		Me.Controls.Add(Me.labAuthor)
		Me.Controls.Add(Me.verlab)
		Me.Controls.Add(Me.labProdName)
		Me.Controls.Add(Me.btnok)
		Me.Controls.Add(Me.pnlcredits)
		Me.Controls.Add(Me.bkgrd)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAbout"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "About 3Board 2006"
		CType(Me.bkgrd, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlcredits.ResumeLayout(False)
		Me.pnlcredits.PerformLayout()
		CType(Me.vectorlogo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents bkgrd As System.Windows.Forms.PictureBox
    Friend WithEvents btnok As System.Windows.Forms.Label
   Friend WithEvents labCRight1 As System.Windows.Forms.Label
   Friend WithEvents TTSLink As System.Windows.Forms.LinkLabel
   Friend WithEvents labAuthor As System.Windows.Forms.Label
   Friend WithEvents verlab As System.Windows.Forms.Label
   Friend WithEvents labProdName As System.Windows.Forms.Label
   Friend WithEvents labCRight2 As System.Windows.Forms.Label
    Friend WithEvents pnlcredits As System.Windows.Forms.Panel
    Friend WithEvents labcredits As System.Windows.Forms.Label
    Friend WithEvents btnCredits As System.Windows.Forms.Label
    Friend WithEvents rollcredits As System.Windows.Forms.Timer
    Friend WithEvents Afterroll As System.Windows.Forms.Timer
    Friend WithEvents vectorlogo As System.Windows.Forms.PictureBox
End Class
