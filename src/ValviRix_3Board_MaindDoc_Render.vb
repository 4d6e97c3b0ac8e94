' Three color tables, one per theme, that a ToolStripProfessionalRenderer can read when it paints
' tool strips, menu strips, drop-downs and tool strip panels. Each class overrides the same
' fifteen properties, and every getter returns a fixed color, so the classes hold no state and
' need no call order. The themes differ only in their tinted colors. The white gradient ends, the
' orange end of the hover gradient and the WhiteSmoke drop-down background are the same in all
' three. Properties that are not overridden keep the base table's colors, which follow the system
' settings.
Imports System.Windows.Forms.Control

''' <summary>
''' The blue palette uses four tints: two light ones (174,204,255 and 164,194,255) and two darker
''' ones (134,164,233 and 124,154,223), and each pair is 10 apart in every channel that is not
''' already at 255.
''' </summary>
Public Class BlueRender
    Inherits System.Windows.Forms.ProfessionalColorTable
    '[Blue RGB Color Values]
    Public Overrides ReadOnly Property ToolStripGradientBegin() As System.Drawing.Color
        Get
            ' The tool strip background is a three-stop gradient from Begin through Middle to End,
            ' so starting at white gives a pale edge that fades into the theme tint.
            Return System.Drawing.Color.White
        End Get
    End Property


    Public Overrides ReadOnly Property ToolStripGradientMiddle() As System.Drawing.Color
        Get
            ' FromArgb takes alpha, red, green and blue. Alpha 255 is fully opaque, so this is red
            ' 174, green 204, blue 255.
            Return System.Drawing.Color.FromArgb(255, 174, 204, 255)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientEnd() As System.Drawing.Color
        Get
            ' End is darker than Middle: red drops from 174 to 134 and green from 204 to 164, 40
            ' each, while blue drops from 255 to 233, 22 less.
            Return System.Drawing.Color.FromArgb(255, 134, 164, 233)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientBegin() As System.Drawing.Color
        Get
            ' The menu strip gradient runs from the darkest blue to white, the reverse of the tool
            ' strip, which starts at white.
            Return System.Drawing.Color.FromArgb(255, 124, 154, 223)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuStripGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As System.Drawing.Color
        Get
            ' Hovered menu items blend from white to orange, and this end color is identical in
            ' the green and silver tables, so the hover highlight does not change with the theme.
            Return System.Drawing.Color.Orange
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
        Get
            ' The pressed gradient starts with the same darkest blue as the menu strip's first
            ' stop and ends at white.
            Return System.Drawing.Color.FromArgb(255, 124, 154, 223)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As System.Drawing.Color
        Get
            ' The pressed middle is 164,194,255, which is 10 below the tool strip middle in red
            ' and green, whereas the green and silver tables reuse their tool strip middle here.
            Return System.Drawing.Color.FromArgb(255, 164, 194, 255)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelected() As System.Drawing.Color
        Get
            ' MenuItemSelected is a single solid color rather than a gradient, and it is white in
            ' every theme.
            Return System.Drawing.Color.White
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripDropDownBackground() As System.Drawing.Color
        Get
            ' Drop-down menus get a flat WhiteSmoke background in all three themes.
            Return System.Drawing.Color.WhiteSmoke
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As System.Drawing.Color
        Get
            ' The content panel end and the tool strip panel begin reuse the darkest blue, so the
            ' panels and the menu strip share one tint.
            Return System.Drawing.Color.FromArgb(255, 124, 154, 223)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 124, 154, 223)
        End Get
    End Property
End Class

''' <summary>
''' Same layout as the blue table but with only two tints, a light green for the middle stops and a
''' dark green for every other tinted stop, so recoloring this theme means changing each occurrence
''' of both values.
''' </summary>
Public Class GreenRender
    Inherits System.Windows.Forms.ProfessionalColorTable
    '[Green RGB Color Values]
    Public Overrides ReadOnly Property ToolStripGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientMiddle() As System.Drawing.Color
        Get
            ' The light green 192,225,157 appears again as the pressed middle stop.
            Return System.Drawing.Color.FromArgb(255, 192, 225, 157)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientEnd() As System.Drawing.Color
        Get
            ' The dark green 152,175,117 is 40 below the light tint in red, 50 in green and 40 in
            ' blue. It is reused for the menu strip begin, pressed begin, content panel end and
            ' panel begin.
            Return System.Drawing.Color.FromArgb(255, 152, 175, 117)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 152, 175, 117)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.Orange
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
        Get
            ' Unlike in the blue table, the pressed gradient here starts with exactly the tool
            ' strip's end color.
            Return System.Drawing.Color.FromArgb(255, 152, 175, 117)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 192, 225, 157)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelected() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripDropDownBackground() As System.Drawing.Color
        Get
            Return System.Drawing.Color.WhiteSmoke
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 152, 175, 117)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 152, 175, 117)
        End Get
    End Property

End Class

''' <summary>
''' Silver follows the green table's two-tint scheme, with a light tint at 202,205,227 and a dark
''' tint at 162,161,183.
''' </summary>
Public Class SilverRender
    Inherits System.Windows.Forms.ProfessionalColorTable

    Public Overrides ReadOnly Property ToolStripGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 202, 205, 227)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientEnd() As System.Drawing.Color
        Get
            ' The dark silver is 40 below the light tint in red and 44 below it in green and blue.
            Return System.Drawing.Color.FromArgb(255, 162, 161, 183)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 162, 161, 183)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.Orange
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 162, 161, 183)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As System.Drawing.Color
        Get
            ' The pressed middle equals the tool strip middle, as in the green table.
            Return System.Drawing.Color.FromArgb(255, 202, 205, 227)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelected() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripDropDownBackground() As System.Drawing.Color
        Get
            Return System.Drawing.Color.WhiteSmoke
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property


    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 162, 161, 183)
        End Get
    End Property


    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As System.Drawing.Color
        Get
            ' The same dark silver fills the tool strip panel start, matching the content panel
            ' end above.
            Return System.Drawing.Color.FromArgb(255, 162, 161, 183)
        End Get
    End Property


End Class
