<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportSet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportSet))
        Me.RightClickBlock = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mainpnl2 = New iBoard.CustomPanel
        Me.CustomValuePanel = New iBoard.CustomPanel
        Me.CustomPixLab = New System.Windows.Forms.Label
        Me.CustomHeight = New iBoard.TextBoxEx
        Me.CustomXLab = New System.Windows.Forms.Label
        Me.CustomWidth = New iBoard.TextBoxEx
        Me.OffsetPanel = New iBoard.CustomPanel
        Me.OffsetLab = New System.Windows.Forms.Label
        Me.OffsetPixLab = New System.Windows.Forms.Label
        Me.OffsetValue = New iBoard.TextBoxEx
        Me.btnCancel = New System.Windows.Forms.Label
        Me.labTitleSub = New System.Windows.Forms.Label
        Me.selSizeMode03 = New System.Windows.Forms.RadioButton
        Me.selSizeMode02 = New System.Windows.Forms.RadioButton
        Me.selSizeMode01 = New System.Windows.Forms.RadioButton
        Me.picDiaImage = New System.Windows.Forms.PictureBox
        Me.btnExit = New System.Windows.Forms.Label
        Me.mainpnl2.SuspendLayout()
        Me.CustomValuePanel.SuspendLayout()
        Me.OffsetPanel.SuspendLayout()
        CType(Me.picDiaImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RightClickBlock
        '
        Me.RightClickBlock.Name = "RightClickBlock"
        Me.RightClickBlock.Size = New System.Drawing.Size(61, 4)
        '
        'mainpnl2
        '
        Me.mainpnl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mainpnl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.mainpnl2.BackColor2 = System.Drawing.Color.DarkGray
        Me.mainpnl2.BorderColor = System.Drawing.Color.Gray
        Me.mainpnl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mainpnl2.Controls.Add(Me.CustomValuePanel)
        Me.mainpnl2.Controls.Add(Me.OffsetPanel)
        Me.mainpnl2.Controls.Add(Me.btnCancel)
        Me.mainpnl2.Controls.Add(Me.labTitleSub)
        Me.mainpnl2.Controls.Add(Me.selSizeMode03)
        Me.mainpnl2.Controls.Add(Me.selSizeMode02)
        Me.mainpnl2.Controls.Add(Me.selSizeMode01)
        Me.mainpnl2.Controls.Add(Me.picDiaImage)
        Me.mainpnl2.Controls.Add(Me.btnExit)
        Me.mainpnl2.Curvature = 8
        Me.mainpnl2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.mainpnl2.Location = New System.Drawing.Point(4, 5)
        Me.mainpnl2.Name = "mainpnl2"
        Me.mainpnl2.Size = New System.Drawing.Size(495, 177)
        Me.mainpnl2.TabIndex = 2
        '
        'CustomValuePanel
        '
        Me.CustomValuePanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CustomValuePanel.BackColor2 = System.Drawing.Color.Transparent
        Me.CustomValuePanel.Controls.Add(Me.CustomPixLab)
        Me.CustomValuePanel.Controls.Add(Me.CustomHeight)
        Me.CustomValuePanel.Controls.Add(Me.CustomXLab)
        Me.CustomValuePanel.Controls.Add(Me.CustomWidth)
        Me.CustomValuePanel.Curvature = 4
        Me.CustomValuePanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CustomValuePanel.Location = New System.Drawing.Point(85, 130)
        Me.CustomValuePanel.Name = "CustomValuePanel"
        Me.CustomValuePanel.Size = New System.Drawing.Size(155, 32)
        Me.CustomValuePanel.TabIndex = 17
        '
        'CustomPixLab
        '
        Me.CustomPixLab.AutoSize = True
        Me.CustomPixLab.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomPixLab.Location = New System.Drawing.Point(133, 12)
        Me.CustomPixLab.Name = "CustomPixLab"
        Me.CustomPixLab.Size = New System.Drawing.Size(20, 14)
        Me.CustomPixLab.TabIndex = 14
        Me.CustomPixLab.Text = "px"
        '
        'CustomHeight
        '
        Me.CustomHeight.BackColor = System.Drawing.Color.White
        Me.CustomHeight.ContextMenuStrip = Me.RightClickBlock
        Me.CustomHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomHeight.Location = New System.Drawing.Point(79, 6)
        Me.CustomHeight.MaxLength = 5
        Me.CustomHeight.Name = "CustomHeight"
        Me.CustomHeight.Size = New System.Drawing.Size(52, 20)
        Me.CustomHeight.TabIndex = 13
        Me.CustomHeight.Text = "0"
        '
        'CustomXLab
        '
        Me.CustomXLab.AutoSize = True
        Me.CustomXLab.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomXLab.Location = New System.Drawing.Point(62, 9)
        Me.CustomXLab.Name = "CustomXLab"
        Me.CustomXLab.Size = New System.Drawing.Size(13, 14)
        Me.CustomXLab.TabIndex = 12
        Me.CustomXLab.Text = "x"
        '
        'CustomWidth
        '
        Me.CustomWidth.BackColor = System.Drawing.Color.White
        Me.CustomWidth.ContextMenuStrip = Me.RightClickBlock
        Me.CustomWidth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomWidth.Location = New System.Drawing.Point(6, 6)
        Me.CustomWidth.MaxLength = 5
        Me.CustomWidth.Name = "CustomWidth"
        Me.CustomWidth.Size = New System.Drawing.Size(52, 20)
        Me.CustomWidth.TabIndex = 11
        Me.CustomWidth.Text = "0"
        Me.CustomWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OffsetPanel
        '
        Me.OffsetPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OffsetPanel.BackColor2 = System.Drawing.Color.Transparent
        Me.OffsetPanel.Controls.Add(Me.OffsetLab)
        Me.OffsetPanel.Controls.Add(Me.OffsetPixLab)
        Me.OffsetPanel.Controls.Add(Me.OffsetValue)
        Me.OffsetPanel.Curvature = 4
        Me.OffsetPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.OffsetPanel.Location = New System.Drawing.Point(165, 79)
        Me.OffsetPanel.Name = "OffsetPanel"
        Me.OffsetPanel.Size = New System.Drawing.Size(246, 28)
        Me.OffsetPanel.TabIndex = 16
        '
        'OffsetLab
        '
        Me.OffsetLab.AutoSize = True
        Me.OffsetLab.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffsetLab.Location = New System.Drawing.Point(6, 7)
        Me.OffsetLab.Name = "OffsetLab"
        Me.OffsetLab.Size = New System.Drawing.Size(153, 14)
        Me.OffsetLab.TabIndex = 10
        Me.OffsetLab.Text = "Offset Beyond Last Object:"
        '
        'OffsetPixLab
        '
        Me.OffsetPixLab.AutoSize = True
        Me.OffsetPixLab.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffsetPixLab.Location = New System.Drawing.Point(219, 10)
        Me.OffsetPixLab.Name = "OffsetPixLab"
        Me.OffsetPixLab.Size = New System.Drawing.Size(20, 14)
        Me.OffsetPixLab.TabIndex = 9
        Me.OffsetPixLab.Text = "px"
        '
        'OffsetValue
        '
        Me.OffsetValue.BackColor = System.Drawing.Color.White
        Me.OffsetValue.ContextMenuStrip = Me.RightClickBlock
        Me.OffsetValue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffsetValue.Location = New System.Drawing.Point(165, 4)
        Me.OffsetValue.MaxLength = 3
        Me.OffsetValue.Name = "OffsetValue"
        Me.OffsetValue.Size = New System.Drawing.Size(52, 20)
        Me.OffsetValue.TabIndex = 7
        Me.OffsetValue.Text = "24"
        Me.OffsetValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Image = My.Resources.Resources.GlossyButton_NormalLSilver_UP
        Me.btnCancel.Location = New System.Drawing.Point(408, 136)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 35)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labTitleSub
        '
        Me.labTitleSub.AutoSize = True
        Me.labTitleSub.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitleSub.Location = New System.Drawing.Point(62, 9)
        Me.labTitleSub.Name = "labTitleSub"
        Me.labTitleSub.Size = New System.Drawing.Size(80, 15)
        Me.labTitleSub.TabIndex = 8
        Me.labTitleSub.Text = "Export Size..."
        '
        'selSizeMode03
        '
        Me.selSizeMode03.AutoSize = True
        Me.selSizeMode03.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selSizeMode03.Location = New System.Drawing.Point(65, 108)
        Me.selSizeMode03.Name = "selSizeMode03"
        Me.selSizeMode03.Size = New System.Drawing.Size(98, 18)
        Me.selSizeMode03.TabIndex = 6
        Me.selSizeMode03.TabStop = True
        Me.selSizeMode03.Text = "Custom Size:"
        Me.selSizeMode03.UseVisualStyleBackColor = True
        '
        'selSizeMode02
        '
        Me.selSizeMode02.AutoSize = True
        Me.selSizeMode02.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selSizeMode02.Location = New System.Drawing.Point(65, 55)
        Me.selSizeMode02.Name = "selSizeMode02"
        Me.selSizeMode02.Size = New System.Drawing.Size(352, 18)
        Me.selSizeMode02.TabIndex = 1
        Me.selSizeMode02.TabStop = True
        Me.selSizeMode02.Text = "Full Size Of Drawing (Include Objects Currently Out Of View)"
        Me.selSizeMode02.UseVisualStyleBackColor = True
        '
        'selSizeMode01
        '
        Me.selSizeMode01.AutoSize = True
        Me.selSizeMode01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selSizeMode01.Location = New System.Drawing.Point(65, 31)
        Me.selSizeMode01.Name = "selSizeMode01"
        Me.selSizeMode01.Size = New System.Drawing.Size(314, 18)
        Me.selSizeMode01.TabIndex = 0
        Me.selSizeMode01.TabStop = True
        Me.selSizeMode01.Text = "Window Size Of Current Drawing (What You Can See)"
        Me.selSizeMode01.UseVisualStyleBackColor = True
        '
        'picDiaImage
        '
        Me.picDiaImage.Image = My.Resources.Resources.ExportIcon48
        Me.picDiaImage.Location = New System.Drawing.Point(7, 8)
        Me.picDiaImage.Name = "picDiaImage"
        Me.picDiaImage.Size = New System.Drawing.Size(48, 48)
        Me.picDiaImage.TabIndex = 5
        Me.picDiaImage.TabStop = False
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Image = My.Resources.Resources.GlossyButton_NormalBlue_UP
        Me.btnExit.Location = New System.Drawing.Point(329, 136)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 35)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "OK"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExportSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(504, 187)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpnl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export Options..."
        Me.mainpnl2.ResumeLayout(False)
        Me.mainpnl2.PerformLayout()
        Me.CustomValuePanel.ResumeLayout(False)
        Me.CustomValuePanel.PerformLayout()
        Me.OffsetPanel.ResumeLayout(False)
        Me.OffsetPanel.PerformLayout()
        CType(Me.picDiaImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mainpnl2 As iBoard.CustomPanel
    Friend WithEvents btnExit As System.Windows.Forms.Label
    Friend WithEvents picDiaImage As System.Windows.Forms.PictureBox
    Friend WithEvents selSizeMode01 As System.Windows.Forms.RadioButton
    Friend WithEvents selSizeMode02 As System.Windows.Forms.RadioButton
    Friend WithEvents selSizeMode03 As System.Windows.Forms.RadioButton
    Friend WithEvents labTitleSub As System.Windows.Forms.Label
    Friend WithEvents OffsetValue As iBoard.TextBoxEx
    Friend WithEvents OffsetLab As System.Windows.Forms.Label
    Friend WithEvents OffsetPixLab As System.Windows.Forms.Label
    Friend WithEvents RightClickBlock As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CustomHeight As iBoard.TextBoxEx
    Friend WithEvents CustomXLab As System.Windows.Forms.Label
    Friend WithEvents CustomWidth As iBoard.TextBoxEx
    Friend WithEvents CustomPixLab As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Label
    Friend WithEvents OffsetPanel As iBoard.CustomPanel
    Friend WithEvents CustomValuePanel As iBoard.CustomPanel
End Class
