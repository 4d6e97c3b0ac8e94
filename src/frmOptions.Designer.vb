<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.TabControlOptions = New System.Windows.Forms.TabControl
        Me.TabPageGeneral = New System.Windows.Forms.TabPage
        Me.GrpAssociate = New System.Windows.Forms.GroupBox
        Me.btnAss = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GrpRender = New System.Windows.Forms.GroupBox
        Me.chkRenBox = New System.Windows.Forms.CheckBox
        Me.TabPageThemes = New System.Windows.Forms.TabPage
        Me.GrpCursors = New System.Windows.Forms.GroupBox
        Me.selCursorCrossHair = New System.Windows.Forms.RadioButton
        Me.selCursorDef = New System.Windows.Forms.RadioButton
        Me.optgreen = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.optsilver = New System.Windows.Forms.RadioButton
        Me.optblue = New System.Windows.Forms.RadioButton
        Me.pnlTheme = New iBoard.CustomPanel
        Me.imgTheme = New System.Windows.Forms.PictureBox
        Me.TabPageUpdate = New System.Windows.Forms.TabPage
        Me.labPVer = New System.Windows.Forms.Label
        Me.labPName = New System.Windows.Forms.Label
        Me.Prog_Desc = New System.Windows.Forms.Label
        Me.Prog_Server = New System.Windows.Forms.ProgressBar
        Me.btnUpdate = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Label
        Me.imgRO_Settings = New System.Windows.Forms.PictureBox
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControlOptions.SuspendLayout()
        Me.TabPageGeneral.SuspendLayout()
        Me.GrpAssociate.SuspendLayout()
        Me.GrpRender.SuspendLayout()
        Me.TabPageThemes.SuspendLayout()
        Me.GrpCursors.SuspendLayout()
        Me.pnlTheme.SuspendLayout()
        CType(Me.imgTheme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageUpdate.SuspendLayout()
        CType(Me.imgRO_Settings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlOptions
        '
        Me.TabControlOptions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlOptions.Controls.Add(Me.TabPageGeneral)
        Me.TabControlOptions.Controls.Add(Me.TabPageThemes)
        Me.TabControlOptions.Controls.Add(Me.TabPageUpdate)
        Me.TabControlOptions.Location = New System.Drawing.Point(8, 8)
        Me.TabControlOptions.Name = "TabControlOptions"
        Me.TabControlOptions.SelectedIndex = 0
        Me.TabControlOptions.Size = New System.Drawing.Size(273, 238)
        Me.TabControlOptions.TabIndex = 0
        '
        'TabPageGeneral
        '
        Me.TabPageGeneral.Controls.Add(Me.GrpAssociate)
        Me.TabPageGeneral.Controls.Add(Me.GrpRender)
        Me.TabPageGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabPageGeneral.Name = "TabPageGeneral"
        Me.TabPageGeneral.Size = New System.Drawing.Size(265, 212)
        Me.TabPageGeneral.TabIndex = 4
        Me.TabPageGeneral.Text = "General"
        Me.TabPageGeneral.UseVisualStyleBackColor = True
        '
        'GrpAssociate
        '
        Me.GrpAssociate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpAssociate.Controls.Add(Me.btnAss)
        Me.GrpAssociate.Controls.Add(Me.Label4)
        Me.GrpAssociate.Location = New System.Drawing.Point(5, 7)
        Me.GrpAssociate.Name = "GrpAssociate"
        Me.GrpAssociate.Size = New System.Drawing.Size(252, 97)
        Me.GrpAssociate.TabIndex = 1
        Me.GrpAssociate.TabStop = False
        Me.GrpAssociate.Text = "File Associations"
        '
        'btnAss
        '
        Me.btnAss.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAss.ForeColor = System.Drawing.Color.White
        Me.btnAss.Image = My.Resources.GlossyButton_NormalBlue_UP
        Me.btnAss.Location = New System.Drawing.Point(165, 55)
        Me.btnAss.Name = "btnAss"
        Me.btnAss.Size = New System.Drawing.Size(80, 35)
        Me.btnAss.TabIndex = 17
        Me.btnAss.Text = "Associate"
        Me.btnAss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 33)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Associate The 3Board Document "".BPD"" File Type With iBoard."
        '
        'GrpRender
        '
        Me.GrpRender.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpRender.Controls.Add(Me.chkRenBox)
        Me.GrpRender.Location = New System.Drawing.Point(5, 115)
        Me.GrpRender.Name = "GrpRender"
        Me.GrpRender.Size = New System.Drawing.Size(252, 87)
        Me.GrpRender.TabIndex = 0
        Me.GrpRender.TabStop = False
        Me.GrpRender.Text = "Graphics Rendering Progress"
        '
        'chkRenBox
        '
        Me.chkRenBox.AutoSize = True
        Me.chkRenBox.Checked = My.MySettings.Default.RenderBoxShow
        Me.chkRenBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRenBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RenderBoxShow", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkRenBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRenBox.Location = New System.Drawing.Point(16, 25)
        Me.chkRenBox.Name = "chkRenBox"
        Me.chkRenBox.Size = New System.Drawing.Size(220, 18)
        Me.chkRenBox.TabIndex = 0
        Me.chkRenBox.Text = "Display ""Rendering... Please Wait..."" Box"
        Me.chkRenBox.UseVisualStyleBackColor = True
        '
        'TabPageThemes
        '
        Me.TabPageThemes.BackColor = System.Drawing.Color.Transparent
        Me.TabPageThemes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPageThemes.Controls.Add(Me.GrpCursors)
        Me.TabPageThemes.Controls.Add(Me.optgreen)
        Me.TabPageThemes.Controls.Add(Me.Label1)
        Me.TabPageThemes.Controls.Add(Me.optsilver)
        Me.TabPageThemes.Controls.Add(Me.optblue)
        Me.TabPageThemes.Controls.Add(Me.pnlTheme)
        Me.TabPageThemes.Location = New System.Drawing.Point(4, 22)
        Me.TabPageThemes.Name = "TabPageThemes"
        Me.TabPageThemes.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageThemes.Size = New System.Drawing.Size(265, 212)
        Me.TabPageThemes.TabIndex = 1
        Me.TabPageThemes.Text = "Themes"
        Me.TabPageThemes.UseVisualStyleBackColor = True
        '
        'GrpCursors
        '
        Me.GrpCursors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpCursors.Controls.Add(Me.selCursorCrossHair)
        Me.GrpCursors.Controls.Add(Me.selCursorDef)
        Me.GrpCursors.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCursors.Location = New System.Drawing.Point(6, 142)
        Me.GrpCursors.Name = "GrpCursors"
        Me.GrpCursors.Size = New System.Drawing.Size(253, 64)
        Me.GrpCursors.TabIndex = 20
        Me.GrpCursors.TabStop = False
        Me.GrpCursors.Text = "3Board Cursors"
        '
        'selCursorCrossHair
        '
        Me.selCursorCrossHair.AutoSize = True
        Me.selCursorCrossHair.Location = New System.Drawing.Point(10, 39)
        Me.selCursorCrossHair.Name = "selCursorCrossHair"
        Me.selCursorCrossHair.Size = New System.Drawing.Size(178, 18)
        Me.selCursorCrossHair.TabIndex = 1
        Me.selCursorCrossHair.Text = "Basic Cross-Hair (For All Tools)"
        Me.selCursorCrossHair.UseVisualStyleBackColor = True
        '
        'selCursorDef
        '
        Me.selCursorDef.AutoSize = True
        Me.selCursorDef.Checked = True
        Me.selCursorDef.Location = New System.Drawing.Point(10, 18)
        Me.selCursorDef.Name = "selCursorDef"
        Me.selCursorDef.Size = New System.Drawing.Size(205, 18)
        Me.selCursorDef.TabIndex = 0
        Me.selCursorDef.TabStop = True
        Me.selCursorDef.Text = "Standard 3Board Cursor Set [Default]"
        Me.selCursorDef.UseVisualStyleBackColor = True
        '
        'optgreen
        '
        Me.optgreen.AutoSize = True
        Me.optgreen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optgreen.Location = New System.Drawing.Point(14, 100)
        Me.optgreen.Name = "optgreen"
        Me.optgreen.Size = New System.Drawing.Size(93, 19)
        Me.optgreen.TabIndex = 18
        Me.optgreen.Text = "Office Green"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 37)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Here Tou Can Customise The Look Of 3Board By Selecting A Theme:"
        '
        'optsilver
        '
        Me.optsilver.AutoSize = True
        Me.optsilver.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optsilver.Location = New System.Drawing.Point(14, 77)
        Me.optsilver.Name = "optsilver"
        Me.optsilver.Size = New System.Drawing.Size(89, 19)
        Me.optsilver.TabIndex = 17
        Me.optsilver.Text = "Office Silver"
        '
        'optblue
        '
        Me.optblue.AutoSize = True
        Me.optblue.Checked = True
        Me.optblue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optblue.Location = New System.Drawing.Point(14, 54)
        Me.optblue.Name = "optblue"
        Me.optblue.Size = New System.Drawing.Size(84, 19)
        Me.optblue.TabIndex = 16
        Me.optblue.TabStop = True
        Me.optblue.Text = "Office Blue"
        '
        'pnlTheme
        '
        Me.pnlTheme.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlTheme.BackColor2 = System.Drawing.Color.White
        Me.pnlTheme.BorderColor = System.Drawing.Color.DimGray
        Me.pnlTheme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTheme.Controls.Add(Me.imgTheme)
        Me.pnlTheme.Curvature = 8
        Me.pnlTheme.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.pnlTheme.Location = New System.Drawing.Point(117, 45)
        Me.pnlTheme.Name = "pnlTheme"
        Me.pnlTheme.Size = New System.Drawing.Size(139, 82)
        Me.pnlTheme.TabIndex = 19
        '
        'imgTheme
        '
        Me.imgTheme.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgTheme.Image = My.Resources.BlueTheme
        Me.imgTheme.Location = New System.Drawing.Point(4, 3)
        Me.imgTheme.Name = "imgTheme"
        Me.imgTheme.Size = New System.Drawing.Size(133, 76)
        Me.imgTheme.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTheme.TabIndex = 0
        Me.imgTheme.TabStop = False
        '
        'TabPageUpdate
        '
        Me.TabPageUpdate.BackColor = System.Drawing.Color.Transparent
        Me.TabPageUpdate.Controls.Add(Me.labPVer)
        Me.TabPageUpdate.Controls.Add(Me.labPName)
        Me.TabPageUpdate.Controls.Add(Me.Prog_Desc)
        Me.TabPageUpdate.Controls.Add(Me.Prog_Server)
        Me.TabPageUpdate.Controls.Add(Me.btnUpdate)
        Me.TabPageUpdate.Controls.Add(Me.Label2)
        Me.TabPageUpdate.Location = New System.Drawing.Point(4, 22)
        Me.TabPageUpdate.Name = "TabPageUpdate"
        Me.TabPageUpdate.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUpdate.Size = New System.Drawing.Size(265, 212)
        Me.TabPageUpdate.TabIndex = 2
        Me.TabPageUpdate.Text = "Update"
        Me.TabPageUpdate.UseVisualStyleBackColor = True
        '
        'labPVer
        '
        Me.labPVer.AutoSize = True
        Me.labPVer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPVer.ForeColor = System.Drawing.Color.Green
        Me.labPVer.Location = New System.Drawing.Point(69, 92)
        Me.labPVer.Name = "labPVer"
        Me.labPVer.Size = New System.Drawing.Size(127, 15)
        Me.labPVer.TabIndex = 19
        Me.labPVer.Text = "Product Version: #.#.#"
        '
        'labPName
        '
        Me.labPName.AutoSize = True
        Me.labPName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPName.ForeColor = System.Drawing.Color.DarkRed
        Me.labPName.Location = New System.Drawing.Point(40, 72)
        Me.labPName.Name = "labPName"
        Me.labPName.Size = New System.Drawing.Size(188, 15)
        Me.labPName.TabIndex = 18
        Me.labPName.Text = "Product Name: 3Board 2006 (en)"
        '
        'Prog_Desc
        '
        Me.Prog_Desc.AutoSize = True
        Me.Prog_Desc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prog_Desc.Location = New System.Drawing.Point(9, 170)
        Me.Prog_Desc.Name = "Prog_Desc"
        Me.Prog_Desc.Size = New System.Drawing.Size(0, 14)
        Me.Prog_Desc.TabIndex = 17
        '
        'Prog_Server
        '
        Me.Prog_Server.Location = New System.Drawing.Point(7, 188)
        Me.Prog_Server.MarqueeAnimationSpeed = 50
        Me.Prog_Server.Name = "Prog_Server"
        Me.Prog_Server.Size = New System.Drawing.Size(252, 18)
        Me.Prog_Server.TabIndex = 16
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.White
        Me.btnUpdate.Image = My.Resources.GlossyButton_NormalBlue_UP
        Me.btnUpdate.Location = New System.Drawing.Point(92, 131)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(80, 35)
        Me.btnUpdate.TabIndex = 15
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(235, 59)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Stay Up To Date With The Latest Version Of 3Board. To Check For Updates, Click Th" & _
            "e Update Button."
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Image = My.Resources.GlossyButton_NormalBlue_UP
        Me.btnOK.Location = New System.Drawing.Point(115, 249)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 35)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Image = My.Resources.GlossyButton_NormalBlue_UP
        Me.btnCancel.Location = New System.Drawing.Point(197, 249)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 35)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgRO_Settings
        '
        Me.imgRO_Settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.imgRO_Settings.Image = My.Resources.locker24
        Me.imgRO_Settings.Location = New System.Drawing.Point(12, 255)
        Me.imgRO_Settings.Name = "imgRO_Settings"
        Me.imgRO_Settings.Size = New System.Drawing.Size(24, 24)
        Me.imgRO_Settings.TabIndex = 15
        Me.imgRO_Settings.TabStop = False
        Me.ToolTip.SetToolTip(Me.imgRO_Settings, "3Board Settings Are Currently In Read-Only Mode!")
        Me.imgRO_Settings.Visible = False
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 10000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.ReshowDelay = 100
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(290, 287)
        Me.Controls.Add(Me.imgRO_Settings)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControlOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "3Board Options..."
        Me.TabControlOptions.ResumeLayout(False)
        Me.TabPageGeneral.ResumeLayout(False)
        Me.GrpAssociate.ResumeLayout(False)
        Me.GrpRender.ResumeLayout(False)
        Me.GrpRender.PerformLayout()
        Me.TabPageThemes.ResumeLayout(False)
        Me.TabPageThemes.PerformLayout()
        Me.GrpCursors.ResumeLayout(False)
        Me.GrpCursors.PerformLayout()
        Me.pnlTheme.ResumeLayout(False)
        CType(Me.imgTheme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageUpdate.ResumeLayout(False)
        Me.TabPageUpdate.PerformLayout()
        CType(Me.imgRO_Settings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlOptions As System.Windows.Forms.TabControl
    Friend WithEvents TabPageThemes As System.Windows.Forms.TabPage
    Friend WithEvents TabPageUpdate As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Label
    Friend WithEvents optgreen As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optsilver As System.Windows.Forms.RadioButton
    Friend WithEvents optblue As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As System.Windows.Forms.Label
    Friend WithEvents Prog_Server As System.Windows.Forms.ProgressBar
    Friend WithEvents Prog_Desc As System.Windows.Forms.Label
    Friend WithEvents TabPageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents GrpRender As System.Windows.Forms.GroupBox
    Friend WithEvents chkRenBox As System.Windows.Forms.CheckBox
    Friend WithEvents GrpAssociate As System.Windows.Forms.GroupBox
    Friend WithEvents btnAss As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlTheme As iBoard.CustomPanel
    Friend WithEvents imgTheme As System.Windows.Forms.PictureBox
    Friend WithEvents labPVer As System.Windows.Forms.Label
    Friend WithEvents labPName As System.Windows.Forms.Label
    Friend WithEvents imgRO_Settings As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents GrpCursors As System.Windows.Forms.GroupBox
    Friend WithEvents selCursorCrossHair As System.Windows.Forms.RadioButton
    Friend WithEvents selCursorDef As System.Windows.Forms.RadioButton
End Class
