''' <summary>
''' The main canvas of iBoard
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that any method with a Handles clause naming one of them
    ''' is wired to that control's events when the field is assigned. Assigning a new object to the
    ''' field moves those handlers onto the new object.
    ''' </summary>
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBoxToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OptionsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AboutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlToolBox As iBoard.CustomPanel
    Friend WithEvents btnClear As System.Windows.Forms.Label
    Friend WithEvents Space3 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorMain1 As iBoard.CustomPanel
    Friend WithEvents ColorMain2 As iBoard.CustomPanel
    Friend WithEvents CSelGrey As System.Windows.Forms.PictureBox
    Friend WithEvents FullScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents numOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents labOffset As System.Windows.Forms.Label
    Friend WithEvents btnSwap As System.Windows.Forms.PictureBox
    Friend WithEvents imgoslogo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' TextFlash is a Windows Forms Timer, so its Tick event is raised on the UI thread, and
    ''' handlers can touch the form's controls directly without marshalling.
    ''' </summary>
    Friend WithEvents TextFlash As System.Windows.Forms.Timer
    Friend WithEvents btnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrgBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Refresh_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labSizeLockIndicator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RedoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBorderColor As System.Windows.Forms.Label
    Friend WithEvents btnImageOpen As System.Windows.Forms.Label
    Friend WithEvents btnFont As System.Windows.Forms.Label
    Friend WithEvents btntxtpreview As System.Windows.Forms.Label

    ''' <summary>
    ''' These Shared fields belong to the class rather than to an instance, so every frmMain
    ''' instance reads and writes the same documentCount and parentWindow values.
    ''' </summary>
    Private Shared documentCount As Integer
    Private Shared parentWindow As frmMain
    ''' <summary>
    ''' Per-instance state flags: welcload and pinned start True, while down starts False.
    ''' </summary>
    Private welcload As Boolean = True
    Private down As Boolean = False
    Private pinned As Boolean = True
    ''' <summary>
    ''' These flags are Public fields, so any other code can read and set them directly. Nothing in
    ''' this class prevents more than one of them from being True at the same time.
    ''' </summary>
    Public PenMainPress As Boolean = False
    Public PenEraserPress As Boolean = False
    Public ShapeCirclePress As Boolean = False
    Public ShapeRectanglePress As Boolean = False
    Public ShapeTextPress As Boolean = False
    Public ShapeImagePress As Boolean = False
    ''' <summary>
    ''' nobackdraw starts True and fullscreen starts False.
    ''' </summary>
    Public nobackdraw As Boolean = True
    Public fullscreen As Boolean = False
    ''' <summary>
    ''' Each construction reads this from the LineWidthStore user setting. VB runs field
    ''' initializers after the base constructor and before the body of New, so the value is already
    ''' set when InitializeComponent runs. Later changes to the setting do not update this field.
    ''' </summary>
    Public linewidthstandard As Integer = My.Settings.LineWidthStore
    ''' <summary>
    ''' This is a fixed default of 3 rather than a value read from settings, unlike
    ''' linewidthstandard.
    ''' </summary>
    Public borderwidthstandard As Integer = 3
    Public bordercheck As Boolean = False
    Public borderoverride As Boolean = False
    ''' <summary>
    ''' FontBuffer has no initializer, so it stays Nothing until it is assigned, and any reader must
    ''' handle Nothing.
    ''' </summary>
    Public FontBuffer As Font
    ''' <summary>
    ''' BitmapBuffer and ImageLocationBuffer also start as Nothing.
    ''' </summary>
    Public BitmapBuffer As Bitmap = Nothing
    Public ImageLocationBuffer As String
    ''' <summary>
    ''' Both square-size flags start False.
    ''' </summary>
    Public SquareSize As Boolean = False
    Public SquareSize2 As Boolean = False
    ''' <summary>
    ''' Color is a structure, so this holds an actual value (black) from construction onward.
    ''' </summary>
    Public BorderColorBuffer As Color = Color.Black
    ''' <summary>
    ''' MainDoc is private and is not assigned in this file, so it stays Nothing until it is set
    ''' elsewhere in the class.
    ''' </summary>
    Private MainDoc As DocumentFunctions
    ''' <summary>
    ''' This counter starts at 0 for each new instance, unlike the Shared documentCount.
    ''' </summary>
    Private m_ChildFormNumber As Integer = 0
    ''' <summary>
    ''' origcol and origcolfore are Color structures with no initializer, so until assigned they
    ''' hold Color.Empty rather than Nothing.
    ''' </summary>
    Public origcol As Color
    Public origcolfore As Color

    ''' <summary>
    ''' The constructor builds the designer controls through InitializeComponent. By the time it
    ''' runs, all the field initializers above have already run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose call (disposing is
        ' True) and only when it exists. During finalization, other managed objects are left
        ' untouched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the Form releases its window handle and child
        ' controls even when components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
