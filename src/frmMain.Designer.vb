Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.cyvoliowebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.UpdateMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSwap = New System.Windows.Forms.PictureBox
        Me.numOffset = New System.Windows.Forms.NumericUpDown
        Me.ShapeText = New System.Windows.Forms.PictureBox
        Me.btnClear = New System.Windows.Forms.Label
        Me.ColorMain1 = New CustomPanel
        Me.ColorMain2 = New CustomPanel
        Me.CSelGrey = New System.Windows.Forms.PictureBox
        Me.CSelBlack = New System.Windows.Forms.PictureBox
        Me.CSelDarkYellow = New System.Windows.Forms.PictureBox
        Me.CSelYellow = New System.Windows.Forms.PictureBox
        Me.CSelDarkOrange = New System.Windows.Forms.PictureBox
        Me.CSelOrange = New System.Windows.Forms.PictureBox
        Me.CSelDarkGreen = New System.Windows.Forms.PictureBox
        Me.CSelGreen = New System.Windows.Forms.PictureBox
        Me.CSelDarkBlue = New System.Windows.Forms.PictureBox
        Me.CSelBlue = New System.Windows.Forms.PictureBox
        Me.CSelDarkRed = New System.Windows.Forms.PictureBox
        Me.CSelRed = New System.Windows.Forms.PictureBox
        Me.ShapeRectangle = New System.Windows.Forms.PictureBox
        Me.ShapeCircle = New System.Windows.Forms.PictureBox
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.PrgBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.labSizeLockIndicator = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.UndoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RedoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolBoxToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.FullScreenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.OptionsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.AboutToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.btnRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ExportAsBitmapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.FullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.Refresh_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument
        Me.TextFlash = New System.Windows.Forms.Timer(Me.components)
        Me.pnlToolBox = New CustomPanel
        Me.ImagePreview1 = New System.Windows.Forms.PictureBox
        Me.btntxtpreview = New System.Windows.Forms.Label
        Me.btnFont = New System.Windows.Forms.Label
        Me.btnImageOpen = New System.Windows.Forms.Label
        Me.btnBorderColor = New System.Windows.Forms.Label
        Me.Space4 = New System.Windows.Forms.PictureBox
        Me.Space2 = New System.Windows.Forms.PictureBox
        Me.labOffset = New System.Windows.Forms.Label
        Me.Sshadow = New System.Windows.Forms.CheckBox
        Me.Sscale = New System.Windows.Forms.CheckBox
        Me.txtimg = New System.Windows.Forms.TextBox
        Me.labImg = New System.Windows.Forms.Label
        Me.txtText = New System.Windows.Forms.TextBox
        Me.txtFont = New System.Windows.Forms.TextBox
        Me.labText = New System.Windows.Forms.Label
        Me.labFont = New System.Windows.Forms.Label
        Me.ShapeImage = New System.Windows.Forms.PictureBox
        Me.GradHoz = New System.Windows.Forms.RadioButton
        Me.GradVert = New System.Windows.Forms.RadioButton
        Me.SBorder = New System.Windows.Forms.CheckBox
        Me.SLine = New System.Windows.Forms.CheckBox
        Me.Space3 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LineWidthSelector = New System.Windows.Forms.NumericUpDown
        Me.Space1 = New System.Windows.Forms.PictureBox
        Me.PenMain = New System.Windows.Forms.PictureBox
        Me.PenEraser = New System.Windows.Forms.PictureBox
        Me.pnltoolboxtitlebar1 = New CustomPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.TheMagicButton = New System.Windows.Forms.Label
        Me.btnPin = New System.Windows.Forms.PictureBox
        Me.btntbClose = New System.Windows.Forms.PictureBox
        Me.GradFill = New System.Windows.Forms.Label
        Me.imgoslogo = New System.Windows.Forms.PictureBox
        CType(Me.btnSwap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShapeText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelGrey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelBlack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelDarkYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelDarkOrange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelOrange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelDarkGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelDarkBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelDarkRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSelRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShapeRectangle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShapeCircle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        CType(Me.ImagePreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Space4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Space2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShapeImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Space3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineWidthSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Space1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PenMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PenEraser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnltoolboxtitlebar1.SuspendLayout()
        CType(Me.btnPin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btntbClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgoslogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Image = CType(resources.GetObject("ContentsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ContentsToolStripMenuItem.Text = "&Online Help"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator8, Me.cyvoliowebsiteToolStripMenuItem, Me.ToolStripSeparator6, Me.UpdateMenuItem, Me.ToolStripSeparator14, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(224, 6)
        '
        'cyvoliowebsiteToolStripMenuItem
        '
        Me.cyvoliowebsiteToolStripMenuItem.Image = CType(resources.GetObject("cyvoliowebsiteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.cyvoliowebsiteToolStripMenuItem.Name = "cyvoliowebsiteToolStripMenuItem"
        Me.cyvoliowebsiteToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.cyvoliowebsiteToolStripMenuItem.Text = "vellania Software Website"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(224, 6)
        '
        'UpdateMenuItem
        '
        Me.UpdateMenuItem.Name = "UpdateMenuItem"
        Me.UpdateMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UpdateMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.UpdateMenuItem.Text = "Check For Updates ..."
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(224, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Image = CType(resources.GetObject("CloseAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Image = CType(resources.GetObject("NewWindowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.NewWindowToolStripMenuItem.Text = "&New Window"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu.Text = "&Windows"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 10000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.ReshowDelay = 100
        '
        'btnSwap
        '
        Me.btnSwap.Image = My.Resources.Resources.ColorSwap2
        Me.btnSwap.Location = New System.Drawing.Point(274, 36)
        Me.btnSwap.Name = "btnSwap"
        Me.btnSwap.Size = New System.Drawing.Size(10, 10)
        Me.btnSwap.TabIndex = 48
        Me.btnSwap.TabStop = False
        Me.ToolTip.SetToolTip(Me.btnSwap, "Swap Foreground And Background Color.")
        '
        'numOffset
        '
        Me.numOffset.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numOffset.Location = New System.Drawing.Point(685, 61)
        Me.numOffset.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numOffset.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.numOffset.Name = "numOffset"
        Me.numOffset.Size = New System.Drawing.Size(85, 21)
        Me.numOffset.TabIndex = 46
        Me.numOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip.SetToolTip(Me.numOffset, "This Controls How Far Out The Drop Shadow Goes. TIP: To Make The Shadow Go In The" & _
                " Opposite Direction Enter A Minus Number (e.g. ""-2"")")
        Me.numOffset.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'ShapeText
        '
        Me.ShapeText.Image = CType(resources.GetObject("ShapeText.Image"), System.Drawing.Image)
        Me.ShapeText.Location = New System.Drawing.Point(83, 59)
        Me.ShapeText.Name = "ShapeText"
        Me.ShapeText.Size = New System.Drawing.Size(37, 32)
        Me.ShapeText.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ShapeText.TabIndex = 32
        Me.ShapeText.TabStop = False
        Me.ToolTip.SetToolTip(Me.ShapeText, "Tip: To Create Some Text With A Solid Color (No Gradient), Drag It Out With The R" & _
                "ight Mouse Button Pressed!")
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(419, 27)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(64, 64)
        Me.btnClear.TabIndex = 12
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.btnClear, "Clear")
        '
        'ColorMain1
        '
        Me.ColorMain1.BackColor = System.Drawing.Color.Black
        Me.ColorMain1.BackgroundImage = CType(resources.GetObject("ColorMain1.BackgroundImage"), System.Drawing.Image)
        Me.ColorMain1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorMain1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorMain1.Curvature = 5
        Me.ColorMain1.CurveMode = CornerCurveMode.TopLeft_TopRight_BottomLeft
        Me.ColorMain1.Location = New System.Drawing.Point(243, 39)
        Me.ColorMain1.Name = "ColorMain1"
        Me.ColorMain1.Size = New System.Drawing.Size(30, 30)
        Me.ColorMain1.TabIndex = 21
        Me.ToolTip.SetToolTip(Me.ColorMain1, "Double Click To Select Custom Color.")
        '
        'ColorMain2
        '
        Me.ColorMain2.BackColor = System.Drawing.Color.Gray
        Me.ColorMain2.BackgroundImage = CType(resources.GetObject("ColorMain2.BackgroundImage"), System.Drawing.Image)
        Me.ColorMain2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorMain2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorMain2.Curvature = 5
        Me.ColorMain2.CurveMode = CornerCurveMode.BottomRight_TopRight_BottomLeft
        Me.ColorMain2.Location = New System.Drawing.Point(251, 47)
        Me.ColorMain2.Name = "ColorMain2"
        Me.ColorMain2.Size = New System.Drawing.Size(30, 30)
        Me.ColorMain2.TabIndex = 22
        Me.ToolTip.SetToolTip(Me.ColorMain2, "Double Click To Select Custom Color.")
        '
        'CSelGrey
        '
        Me.CSelGrey.Image = My.Resources.Resources.grey
        Me.CSelGrey.Location = New System.Drawing.Point(287, 61)
        Me.CSelGrey.Name = "CSelGrey"
        Me.CSelGrey.Size = New System.Drawing.Size(16, 16)
        Me.CSelGrey.TabIndex = 20
        Me.CSelGrey.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelGrey, "Right Click To Select As Second Color.")
        '
        'CSelBlack
        '
        Me.CSelBlack.Image = My.Resources.Resources.black
        Me.CSelBlack.Location = New System.Drawing.Point(287, 39)
        Me.CSelBlack.Name = "CSelBlack"
        Me.CSelBlack.Size = New System.Drawing.Size(16, 16)
        Me.CSelBlack.TabIndex = 19
        Me.CSelBlack.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelBlack, "Right Click To Select As Second Color.")
        '
        'CSelDarkYellow
        '
        Me.CSelDarkYellow.Image = My.Resources.Resources.darkyellow
        Me.CSelDarkYellow.Location = New System.Drawing.Point(350, 61)
        Me.CSelDarkYellow.Name = "CSelDarkYellow"
        Me.CSelDarkYellow.Size = New System.Drawing.Size(16, 16)
        Me.CSelDarkYellow.TabIndex = 18
        Me.CSelDarkYellow.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelDarkYellow, "Right Click To Select As Second Color.")
        '
        'CSelYellow
        '
        Me.CSelYellow.Image = My.Resources.Resources.yellow
        Me.CSelYellow.Location = New System.Drawing.Point(350, 39)
        Me.CSelYellow.Name = "CSelYellow"
        Me.CSelYellow.Size = New System.Drawing.Size(16, 16)
        Me.CSelYellow.TabIndex = 17
        Me.CSelYellow.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelYellow, "Right Click To Select As Second Color.")
        '
        'CSelDarkOrange
        '
        Me.CSelDarkOrange.Image = My.Resources.Resources.darkorange
        Me.CSelDarkOrange.Location = New System.Drawing.Point(329, 61)
        Me.CSelDarkOrange.Name = "CSelDarkOrange"
        Me.CSelDarkOrange.Size = New System.Drawing.Size(16, 16)
        Me.CSelDarkOrange.TabIndex = 16
        Me.CSelDarkOrange.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelDarkOrange, "Right Click To Select As Second Color.")
        '
        'CSelOrange
        '
        Me.CSelOrange.Image = My.Resources.Resources.orange
        Me.CSelOrange.Location = New System.Drawing.Point(329, 39)
        Me.CSelOrange.Name = "CSelOrange"
        Me.CSelOrange.Size = New System.Drawing.Size(16, 16)
        Me.CSelOrange.TabIndex = 15
        Me.CSelOrange.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelOrange, "Right Click To Select As Second Color.")
        '
        'CSelDarkGreen
        '
        Me.CSelDarkGreen.Image = My.Resources.Resources.darkgreen
        Me.CSelDarkGreen.Location = New System.Drawing.Point(371, 61)
        Me.CSelDarkGreen.Name = "CSelDarkGreen"
        Me.CSelDarkGreen.Size = New System.Drawing.Size(16, 16)
        Me.CSelDarkGreen.TabIndex = 14
        Me.CSelDarkGreen.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelDarkGreen, "Right Click To Select As Second Color.")
        '
        'CSelGreen
        '
        Me.CSelGreen.Image = My.Resources.Resources.green
        Me.CSelGreen.Location = New System.Drawing.Point(371, 39)
        Me.CSelGreen.Name = "CSelGreen"
        Me.CSelGreen.Size = New System.Drawing.Size(16, 16)
        Me.CSelGreen.TabIndex = 13
        Me.CSelGreen.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelGreen, "Right Click To Select As Second Color.")
        '
        'CSelDarkBlue
        '
        Me.CSelDarkBlue.Image = My.Resources.Resources.darkblue
        Me.CSelDarkBlue.Location = New System.Drawing.Point(392, 61)
        Me.CSelDarkBlue.Name = "CSelDarkBlue"
        Me.CSelDarkBlue.Size = New System.Drawing.Size(16, 16)
        Me.CSelDarkBlue.TabIndex = 12
        Me.CSelDarkBlue.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelDarkBlue, "Right Click To Select As Second Color.")
        '
        'CSelBlue
        '
        Me.CSelBlue.Image = My.Resources.Resources.blue
        Me.CSelBlue.Location = New System.Drawing.Point(392, 39)
        Me.CSelBlue.Name = "CSelBlue"
        Me.CSelBlue.Size = New System.Drawing.Size(16, 16)
        Me.CSelBlue.TabIndex = 11
        Me.CSelBlue.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelBlue, "Right Click To Select As Second Color.")
        '
        'CSelDarkRed
        '
        Me.CSelDarkRed.Image = My.Resources.Resources.darkred
        Me.CSelDarkRed.Location = New System.Drawing.Point(308, 61)
        Me.CSelDarkRed.Name = "CSelDarkRed"
        Me.CSelDarkRed.Size = New System.Drawing.Size(16, 16)
        Me.CSelDarkRed.TabIndex = 10
        Me.CSelDarkRed.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelDarkRed, "Right Click To Select As Second Color.")
        '
        'CSelRed
        '
        Me.CSelRed.Image = My.Resources.Resources.red
        Me.CSelRed.Location = New System.Drawing.Point(308, 39)
        Me.CSelRed.Name = "CSelRed"
        Me.CSelRed.Size = New System.Drawing.Size(16, 16)
        Me.CSelRed.TabIndex = 9
        Me.CSelRed.TabStop = False
        Me.ToolTip.SetToolTip(Me.CSelRed, "Right Click To Select As Second Color.")
        '
        'ShapeRectangle
        '
        Me.ShapeRectangle.Image = CType(resources.GetObject("ShapeRectangle.Image"), System.Drawing.Image)
        Me.ShapeRectangle.Location = New System.Drawing.Point(46, 59)
        Me.ShapeRectangle.Name = "ShapeRectangle"
        Me.ShapeRectangle.Size = New System.Drawing.Size(37, 32)
        Me.ShapeRectangle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ShapeRectangle.TabIndex = 4
        Me.ShapeRectangle.TabStop = False
        Me.ToolTip.SetToolTip(Me.ShapeRectangle, "Tip: To Create A Shape With A Solid Color (No Gradient), Drag It Out With The Rig" & _
                "ht Mouse Button Pressed!")
        '
        'ShapeCircle
        '
        Me.ShapeCircle.Image = CType(resources.GetObject("ShapeCircle.Image"), System.Drawing.Image)
        Me.ShapeCircle.Location = New System.Drawing.Point(46, 27)
        Me.ShapeCircle.Name = "ShapeCircle"
        Me.ShapeCircle.Size = New System.Drawing.Size(37, 32)
        Me.ShapeCircle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ShapeCircle.TabIndex = 3
        Me.ShapeCircle.TabStop = False
        Me.ToolTip.SetToolTip(Me.ShapeCircle, "Tip: To Create A Shape With A Solid Color (No Gradient), Drag It Out With The Rig" & _
                "ht Mouse Button Pressed!")
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrgBar1, Me.labSizeLockIndicator})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip.AutoSize = False
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'PrgBar1
        '
        Me.PrgBar1.AutoSize = False
        Me.PrgBar1.Margin = New System.Windows.Forms.Padding(9, 4, 1, 4)
        Me.PrgBar1.Name = "PrgBar1"
        Me.PrgBar1.Size = New System.Drawing.Size(100, 14)
        Me.PrgBar1.ToolTipText = "Processing The Graphics For Output..."
        Me.PrgBar1.Visible = False
        '
        'labSizeLockIndicator
        '
        Me.labSizeLockIndicator.Name = "labSizeLockIndicator"
        Me.labSizeLockIndicator.Size = New System.Drawing.Size(0, 17)
        Me.labSizeLockIndicator.Visible = False
        '
        'ToolStrip
        '
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.UndoToolStripButton, Me.RedoToolStripButton, Me.ToolStripSeparator2, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator13, Me.ToolBoxToolStripButton, Me.ToolStripSeparator9, Me.FullScreenToolStripButton, Me.ToolStripSeparator10, Me.OptionsToolStripButton, Me.AboutToolStripButton, Me.btnRefresh})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(792, 31)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.NewToolStripButton.Text = "New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.OpenToolStripButton.Text = "Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.SaveToolStripButton.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'UndoToolStripButton
        '
        Me.UndoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UndoToolStripButton.Image = CType(resources.GetObject("UndoToolStripButton.Image"), System.Drawing.Image)
        Me.UndoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UndoToolStripButton.Name = "UndoToolStripButton"
        Me.UndoToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.UndoToolStripButton.Text = "Undo"
        '
        'RedoToolStripButton
        '
        Me.RedoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RedoToolStripButton.Image = CType(resources.GetObject("RedoToolStripButton.Image"), System.Drawing.Image)
        Me.RedoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RedoToolStripButton.Name = "RedoToolStripButton"
        Me.RedoToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.RedoToolStripButton.Text = "Redo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.PrintToolStripButton.Text = "Print"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.PrintPreviewToolStripButton.Text = "Print Preview"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 31)
        '
        'ToolBoxToolStripButton
        '
        Me.ToolBoxToolStripButton.Checked = True
        Me.ToolBoxToolStripButton.CheckOnClick = True
        Me.ToolBoxToolStripButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBoxToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolBoxToolStripButton.Image = CType(resources.GetObject("ToolBoxToolStripButton.Image"), System.Drawing.Image)
        Me.ToolBoxToolStripButton.Name = "ToolBoxToolStripButton"
        Me.ToolBoxToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.ToolBoxToolStripButton.Text = "Tool Box"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 31)
        '
        'FullScreenToolStripButton
        '
        Me.FullScreenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FullScreenToolStripButton.Image = CType(resources.GetObject("FullScreenToolStripButton.Image"), System.Drawing.Image)
        Me.FullScreenToolStripButton.Name = "FullScreenToolStripButton"
        Me.FullScreenToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.FullScreenToolStripButton.Text = "Full Screen"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 31)
        '
        'OptionsToolStripButton
        '
        Me.OptionsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OptionsToolStripButton.Image = CType(resources.GetObject("OptionsToolStripButton.Image"), System.Drawing.Image)
        Me.OptionsToolStripButton.Name = "OptionsToolStripButton"
        Me.OptionsToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.OptionsToolStripButton.Text = "Options"
        '
        'AboutToolStripButton
        '
        Me.AboutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AboutToolStripButton.Image = CType(resources.GetObject("AboutToolStripButton.Image"), System.Drawing.Image)
        Me.AboutToolStripButton.Name = "AboutToolStripButton"
        Me.AboutToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.AboutToolStripButton.Text = "About"
        Me.AboutToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'btnRefresh
        '
        Me.btnRefresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefresh.Image = My.Resources.Resources.RefreshUP
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(28, 28)
        Me.btnRefresh.Text = "Refresh Current Drawing..."
        Me.btnRefresh.ToolTipText = "Refresh Current Canvas"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(201, 6)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(201, 6)
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.ToolStripSeparator7, Me.ExportAsBitmapToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(201, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Pre&view"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(201, 6)
        '
        'ExportAsBitmapToolStripMenuItem
        '
        Me.ExportAsBitmapToolStripMenuItem.Name = "ExportAsBitmapToolStripMenuItem"
        Me.ExportAsBitmapToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportAsBitmapToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ExportAsBitmapToolStripMenuItem.Text = "&Export As Bitmap"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.WindowsMenu, Me.ToolsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(39, 20)
        Me.EditMenu.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.ToolBoxToolStripMenuItem, Me.ToolStripSeparator11, Me.FullScreenToolStripMenuItem, Me.ToolStripSeparator12, Me.Refresh_ToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 20)
        Me.ViewMenu.Text = "&View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ToolBarToolStripMenuItem.Text = "&Toolbar"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
        '
        'ToolBoxToolStripMenuItem
        '
        Me.ToolBoxToolStripMenuItem.Checked = True
        Me.ToolBoxToolStripMenuItem.CheckOnClick = True
        Me.ToolBoxToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBoxToolStripMenuItem.Name = "ToolBoxToolStripMenuItem"
        Me.ToolBoxToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ToolBoxToolStripMenuItem.Text = "T&ool Box"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(228, 6)
        '
        'FullScreenToolStripMenuItem
        '
        Me.FullScreenToolStripMenuItem.Name = "FullScreenToolStripMenuItem"
        Me.FullScreenToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.FullScreenToolStripMenuItem.Text = "Full Screen"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(228, 6)
        '
        'Refresh_ToolStripMenuItem
        '
        Me.Refresh_ToolStripMenuItem.Image = My.Resources.Resources.RefreshUP
        Me.Refresh_ToolStripMenuItem.Name = "Refresh_ToolStripMenuItem"
        Me.Refresh_ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.Refresh_ToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.Refresh_ToolStripMenuItem.Text = "Refresh Current Drawing..."
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(48, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'PrintDoc
        '
        Me.PrintDoc.DocumentName = "iBoard Document"
        '
        'TextFlash
        '
        Me.TextFlash.Interval = 500
        '
        'pnlToolBox
        '
        Me.pnlToolBox.BackColor = System.Drawing.Color.White
        Me.pnlToolBox.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.pnlToolBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlToolBox.Controls.Add(Me.ImagePreview1)
        Me.pnlToolBox.Controls.Add(Me.btntxtpreview)
        Me.pnlToolBox.Controls.Add(Me.btnFont)
        Me.pnlToolBox.Controls.Add(Me.btnImageOpen)
        Me.pnlToolBox.Controls.Add(Me.btnBorderColor)
        Me.pnlToolBox.Controls.Add(Me.btnSwap)
        Me.pnlToolBox.Controls.Add(Me.Space4)
        Me.pnlToolBox.Controls.Add(Me.Space2)
        Me.pnlToolBox.Controls.Add(Me.labOffset)
        Me.pnlToolBox.Controls.Add(Me.numOffset)
        Me.pnlToolBox.Controls.Add(Me.Sshadow)
        Me.pnlToolBox.Controls.Add(Me.Sscale)
        Me.pnlToolBox.Controls.Add(Me.txtimg)
        Me.pnlToolBox.Controls.Add(Me.labImg)
        Me.pnlToolBox.Controls.Add(Me.txtText)
        Me.pnlToolBox.Controls.Add(Me.txtFont)
        Me.pnlToolBox.Controls.Add(Me.labText)
        Me.pnlToolBox.Controls.Add(Me.labFont)
        Me.pnlToolBox.Controls.Add(Me.ShapeText)
        Me.pnlToolBox.Controls.Add(Me.ShapeImage)
        Me.pnlToolBox.Controls.Add(Me.btnClear)
        Me.pnlToolBox.Controls.Add(Me.GradHoz)
        Me.pnlToolBox.Controls.Add(Me.GradVert)
        Me.pnlToolBox.Controls.Add(Me.SBorder)
        Me.pnlToolBox.Controls.Add(Me.SLine)
        Me.pnlToolBox.Controls.Add(Me.Space3)
        Me.pnlToolBox.Controls.Add(Me.ColorMain1)
        Me.pnlToolBox.Controls.Add(Me.ColorMain2)
        Me.pnlToolBox.Controls.Add(Me.CSelGrey)
        Me.pnlToolBox.Controls.Add(Me.CSelBlack)
        Me.pnlToolBox.Controls.Add(Me.CSelDarkYellow)
        Me.pnlToolBox.Controls.Add(Me.CSelYellow)
        Me.pnlToolBox.Controls.Add(Me.CSelDarkOrange)
        Me.pnlToolBox.Controls.Add(Me.CSelOrange)
        Me.pnlToolBox.Controls.Add(Me.CSelDarkGreen)
        Me.pnlToolBox.Controls.Add(Me.CSelGreen)
        Me.pnlToolBox.Controls.Add(Me.CSelDarkBlue)
        Me.pnlToolBox.Controls.Add(Me.CSelBlue)
        Me.pnlToolBox.Controls.Add(Me.CSelDarkRed)
        Me.pnlToolBox.Controls.Add(Me.CSelRed)
        Me.pnlToolBox.Controls.Add(Me.Label2)
        Me.pnlToolBox.Controls.Add(Me.LineWidthSelector)
        Me.pnlToolBox.Controls.Add(Me.Space1)
        Me.pnlToolBox.Controls.Add(Me.ShapeRectangle)
        Me.pnlToolBox.Controls.Add(Me.ShapeCircle)
        Me.pnlToolBox.Controls.Add(Me.PenMain)
        Me.pnlToolBox.Controls.Add(Me.PenEraser)
        Me.pnlToolBox.Controls.Add(Me.pnltoolboxtitlebar1)
        Me.pnlToolBox.Controls.Add(Me.GradFill)
        Me.pnlToolBox.Controls.Add(Me.imgoslogo)
        Me.pnlToolBox.Curvature = 10
        Me.pnlToolBox.CurveMode = CornerCurveMode.TopLeft_TopRight
        Me.pnlToolBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlToolBox.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlToolBox.Location = New System.Drawing.Point(0, 448)
        Me.pnlToolBox.Name = "pnlToolBox"
        Me.pnlToolBox.Size = New System.Drawing.Size(792, 96)
        Me.pnlToolBox.TabIndex = 9
        '
        'ImagePreview1
        '
        Me.ImagePreview1.BackColor = System.Drawing.Color.Gainsboro
        Me.ImagePreview1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImagePreview1.Location = New System.Drawing.Point(631, 28)
        Me.ImagePreview1.Name = "ImagePreview1"
        Me.ImagePreview1.Size = New System.Drawing.Size(70, 60)
        Me.ImagePreview1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImagePreview1.TabIndex = 44
        Me.ImagePreview1.TabStop = False
        '
        'btntxtpreview
        '
        Me.btntxtpreview.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntxtpreview.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btntxtpreview.Image = My.Resources.Resources.TextPreviewButtonUP
        Me.btntxtpreview.Location = New System.Drawing.Point(543, 73)
        Me.btntxtpreview.Name = "btntxtpreview"
        Me.btntxtpreview.Size = New System.Drawing.Size(134, 20)
        Me.btntxtpreview.TabIndex = 54
        Me.btntxtpreview.Text = "Text Preview"
        Me.btntxtpreview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFont
        '
        Me.btnFont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFont.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnFont.Image = My.Resources.Resources.ColorPickerButtonUP
        Me.btnFont.Location = New System.Drawing.Point(637, 27)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(27, 20)
        Me.btnFont.TabIndex = 53
        Me.btnFont.Text = "..."
        Me.btnFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnImageOpen
        '
        Me.btnImageOpen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImageOpen.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnImageOpen.Image = My.Resources.Resources.ColorPickerButtonUP
        Me.btnImageOpen.Location = New System.Drawing.Point(600, 31)
        Me.btnImageOpen.Name = "btnImageOpen"
        Me.btnImageOpen.Size = New System.Drawing.Size(27, 20)
        Me.btnImageOpen.TabIndex = 52
        Me.btnImageOpen.Text = "..."
        Me.btnImageOpen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBorderColor
        '
        Me.btnBorderColor.Image = My.Resources.Resources.ColorPickerButtonUP
        Me.btnBorderColor.Location = New System.Drawing.Point(201, 71)
        Me.btnBorderColor.Name = "btnBorderColor"
        Me.btnBorderColor.Size = New System.Drawing.Size(27, 20)
        Me.btnBorderColor.TabIndex = 51
        '
        'Space4
        '
        Me.Space4.Image = My.Resources.Resources.ToolBox_Separator
        Me.Space4.Location = New System.Drawing.Point(501, 28)
        Me.Space4.Name = "Space4"
        Me.Space4.Size = New System.Drawing.Size(5, 60)
        Me.Space4.TabIndex = 33
        Me.Space4.TabStop = False
        '
        'Space2
        '
        Me.Space2.Image = My.Resources.Resources.ToolBox_Separator
        Me.Space2.Location = New System.Drawing.Point(233, 28)
        Me.Space2.Name = "Space2"
        Me.Space2.Size = New System.Drawing.Size(5, 60)
        Me.Space2.TabIndex = 8
        Me.Space2.TabStop = False
        '
        'labOffset
        '
        Me.labOffset.AutoSize = True
        Me.labOffset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOffset.Location = New System.Drawing.Point(682, 47)
        Me.labOffset.Name = "labOffset"
        Me.labOffset.Size = New System.Drawing.Size(91, 14)
        Me.labOffset.TabIndex = 47
        Me.labOffset.Text = "Shadow Offset:"
        '
        'Sshadow
        '
        Me.Sshadow.AutoSize = True
        Me.Sshadow.Checked = True
        Me.Sshadow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Sshadow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sshadow.Location = New System.Drawing.Point(685, 29)
        Me.Sshadow.Name = "Sshadow"
        Me.Sshadow.Size = New System.Drawing.Size(102, 19)
        Me.Sshadow.TabIndex = 45
        Me.Sshadow.Text = "Drop Shadow"
        Me.Sshadow.UseVisualStyleBackColor = True
        '
        'Sscale
        '
        Me.Sscale.AutoSize = True
        Me.Sscale.Checked = True
        Me.Sscale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Sscale.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sscale.Location = New System.Drawing.Point(471, 54)
        Me.Sscale.Name = "Sscale"
        Me.Sscale.Size = New System.Drawing.Size(130, 18)
        Me.Sscale.TabIndex = 43
        Me.Sscale.Text = "Constrain Proportions"
        Me.Sscale.UseVisualStyleBackColor = True
        '
        'txtimg
        '
        Me.txtimg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtimg.Location = New System.Drawing.Point(471, 31)
        Me.txtimg.Name = "txtimg"
        Me.txtimg.ReadOnly = True
        Me.txtimg.Size = New System.Drawing.Size(126, 20)
        Me.txtimg.TabIndex = 41
        Me.txtimg.Text = "No Image Selected >>"
        '
        'labImg
        '
        Me.labImg.AutoSize = True
        Me.labImg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labImg.Location = New System.Drawing.Point(420, 33)
        Me.labImg.Name = "labImg"
        Me.labImg.Size = New System.Drawing.Size(45, 15)
        Me.labImg.TabIndex = 40
        Me.labImg.Text = "Image:"
        '
        'txtText
        '
        Me.txtText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText.Location = New System.Drawing.Point(545, 50)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(132, 21)
        Me.txtText.TabIndex = 37
        Me.txtText.Text = "Enter Your Text Here_"
        '
        'txtFont
        '
        Me.txtFont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFont.Location = New System.Drawing.Point(545, 27)
        Me.txtFont.Name = "txtFont"
        Me.txtFont.ReadOnly = True
        Me.txtFont.Size = New System.Drawing.Size(89, 21)
        Me.txtFont.TabIndex = 36
        Me.txtFont.Text = "#FONT"
        '
        'labText
        '
        Me.labText.AutoSize = True
        Me.labText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labText.Location = New System.Drawing.Point(506, 53)
        Me.labText.Name = "labText"
        Me.labText.Size = New System.Drawing.Size(35, 15)
        Me.labText.TabIndex = 35
        Me.labText.Text = "Text:"
        '
        'labFont
        '
        Me.labFont.AutoSize = True
        Me.labFont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFont.Location = New System.Drawing.Point(507, 30)
        Me.labFont.Name = "labFont"
        Me.labFont.Size = New System.Drawing.Size(34, 15)
        Me.labFont.TabIndex = 34
        Me.labFont.Text = "Font:"
        '
        'ShapeImage
        '
        Me.ShapeImage.Image = My.Resources.Resources.imageblue
        Me.ShapeImage.Location = New System.Drawing.Point(83, 27)
        Me.ShapeImage.Name = "ShapeImage"
        Me.ShapeImage.Size = New System.Drawing.Size(37, 32)
        Me.ShapeImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ShapeImage.TabIndex = 31
        Me.ShapeImage.TabStop = False
        '
        'GradHoz
        '
        Me.GradHoz.AutoSize = True
        Me.GradHoz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradHoz.Location = New System.Drawing.Point(423, 68)
        Me.GradHoz.Name = "GradHoz"
        Me.GradHoz.Size = New System.Drawing.Size(80, 19)
        Me.GradHoz.TabIndex = 30
        Me.GradHoz.Text = "Horizontal"
        '
        'GradVert
        '
        Me.GradVert.AutoSize = True
        Me.GradVert.Checked = True
        Me.GradVert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradVert.Location = New System.Drawing.Point(423, 51)
        Me.GradVert.Name = "GradVert"
        Me.GradVert.Size = New System.Drawing.Size(65, 19)
        Me.GradVert.TabIndex = 29
        Me.GradVert.TabStop = True
        Me.GradVert.Text = "Vertical"
        '
        'SBorder
        '
        Me.SBorder.AutoSize = True
        Me.SBorder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SBorder.Location = New System.Drawing.Point(137, 72)
        Me.SBorder.Name = "SBorder"
        Me.SBorder.Size = New System.Drawing.Size(65, 19)
        Me.SBorder.TabIndex = 28
        Me.SBorder.Text = "Border"
        Me.SBorder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SLine
        '
        Me.SLine.AutoSize = True
        Me.SLine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SLine.Location = New System.Drawing.Point(137, 72)
        Me.SLine.Name = "SLine"
        Me.SLine.Size = New System.Drawing.Size(98, 19)
        Me.SLine.TabIndex = 27
        Me.SLine.Text = "Straight Line"
        '
        'Space3
        '
        Me.Space3.Image = My.Resources.Resources.ToolBox_Separator
        Me.Space3.Location = New System.Drawing.Point(413, 28)
        Me.Space3.Name = "Space3"
        Me.Space3.Size = New System.Drawing.Size(5, 60)
        Me.Space3.TabIndex = 23
        Me.Space3.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(138, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Line Width:"
        '
        'LineWidthSelector
        '
        Me.LineWidthSelector.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineWidthSelector.Location = New System.Drawing.Point(137, 47)
        Me.LineWidthSelector.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.LineWidthSelector.Name = "LineWidthSelector"
        Me.LineWidthSelector.Size = New System.Drawing.Size(92, 21)
        Me.LineWidthSelector.TabIndex = 6
        Me.LineWidthSelector.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LineWidthSelector.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Space1
        '
        Me.Space1.Image = My.Resources.Resources.ToolBox_Separator
        Me.Space1.Location = New System.Drawing.Point(126, 28)
        Me.Space1.Name = "Space1"
        Me.Space1.Size = New System.Drawing.Size(5, 60)
        Me.Space1.TabIndex = 5
        Me.Space1.TabStop = False
        '
        'PenMain
        '
        Me.PenMain.Image = CType(resources.GetObject("PenMain.Image"), System.Drawing.Image)
        Me.PenMain.Location = New System.Drawing.Point(9, 27)
        Me.PenMain.Name = "PenMain"
        Me.PenMain.Size = New System.Drawing.Size(37, 32)
        Me.PenMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PenMain.TabIndex = 2
        Me.PenMain.TabStop = False
        '
        'PenEraser
        '
        Me.PenEraser.Image = CType(resources.GetObject("PenEraser.Image"), System.Drawing.Image)
        Me.PenEraser.Location = New System.Drawing.Point(9, 59)
        Me.PenEraser.Name = "PenEraser"
        Me.PenEraser.Size = New System.Drawing.Size(37, 32)
        Me.PenEraser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PenEraser.TabIndex = 1
        Me.PenEraser.TabStop = False
        '
        'pnltoolboxtitlebar1
        '
        Me.pnltoolboxtitlebar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnltoolboxtitlebar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnltoolboxtitlebar1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.pnltoolboxtitlebar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltoolboxtitlebar1.Controls.Add(Me.Label1)
        Me.pnltoolboxtitlebar1.Controls.Add(Me.TheMagicButton)
        Me.pnltoolboxtitlebar1.Controls.Add(Me.btnPin)
        Me.pnltoolboxtitlebar1.Controls.Add(Me.btntbClose)
        Me.pnltoolboxtitlebar1.Curvature = 20
        Me.pnltoolboxtitlebar1.CurveMode = CornerCurveMode.TopLeft_TopRight
        Me.pnltoolboxtitlebar1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnltoolboxtitlebar1.Location = New System.Drawing.Point(0, 0)
        Me.pnltoolboxtitlebar1.Name = "pnltoolboxtitlebar1"
        Me.pnltoolboxtitlebar1.Size = New System.Drawing.Size(792, 20)
        Me.pnltoolboxtitlebar1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ool Box"
        '
        'TheMagicButton
        '
        Me.TheMagicButton.AutoSize = True
        Me.TheMagicButton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TheMagicButton.Location = New System.Drawing.Point(9, 3)
        Me.TheMagicButton.Name = "TheMagicButton"
        Me.TheMagicButton.Size = New System.Drawing.Size(14, 14)
        Me.TheMagicButton.TabIndex = 3
        Me.TheMagicButton.Text = "T"
        '
        'btnPin
        '
        Me.btnPin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPin.Image = My.Resources.Resources.arrow
        Me.btnPin.Location = New System.Drawing.Point(753, 3)
        Me.btnPin.Name = "btnPin"
        Me.btnPin.Size = New System.Drawing.Size(14, 14)
        Me.btnPin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPin.TabIndex = 2
        Me.btnPin.TabStop = False
        '
        'btntbClose
        '
        Me.btntbClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btntbClose.Image = My.Resources.Resources.close
        Me.btntbClose.Location = New System.Drawing.Point(769, 3)
        Me.btntbClose.Name = "btntbClose"
        Me.btntbClose.Size = New System.Drawing.Size(14, 14)
        Me.btntbClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btntbClose.TabIndex = 1
        Me.btntbClose.TabStop = False
        '
        'GradFill
        '
        Me.GradFill.AutoSize = True
        Me.GradFill.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradFill.Location = New System.Drawing.Point(422, 33)
        Me.GradFill.Name = "GradFill"
        Me.GradFill.Size = New System.Drawing.Size(76, 15)
        Me.GradFill.TabIndex = 26
        Me.GradFill.Text = "Gradient Fill:"
        '
        'imgoslogo
        '
        Me.imgoslogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgoslogo.Image = CType(resources.GetObject("imgoslogo.Image"), System.Drawing.Image)
        Me.imgoslogo.Location = New System.Drawing.Point(625, 56)
        Me.imgoslogo.Name = "imgoslogo"
        Me.imgoslogo.Size = New System.Drawing.Size(161, 35)
        Me.imgoslogo.TabIndex = 49
        Me.imgoslogo.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.pnlToolBox)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "3Board 2006 - vellania Software"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.btnSwap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShapeText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelGrey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelBlack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelDarkYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelDarkOrange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelOrange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelDarkGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelDarkBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelDarkRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSelRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShapeRectangle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShapeCircle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.pnlToolBox.ResumeLayout(False)
        Me.pnlToolBox.PerformLayout()
        CType(Me.ImagePreview1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Space4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Space2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShapeImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Space3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineWidthSelector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Space1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PenMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PenEraser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnltoolboxtitlebar1.ResumeLayout(False)
        Me.pnltoolboxtitlebar1.PerformLayout()
        CType(Me.btnPin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btntbClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgoslogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
