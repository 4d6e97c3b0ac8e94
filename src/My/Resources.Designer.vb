Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("iBoard.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Private Function GetBitmap(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name, resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Private Function GetIcon(ByVal name As String) As Global.System.Drawing.Icon
            Return CType(ResourceManager.GetObject(name, resourceCulture), Global.System.Drawing.Icon)
        End Function

        Friend ReadOnly Property _340EggPart01() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_340EggPart01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _340EggPart02() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_340EggPart02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property arrow() As System.Drawing.Bitmap
            Get
                Return GetBitmap("arrow")
            End Get
        End Property

        Friend ReadOnly Property arrow_hover() As System.Drawing.Bitmap
            Get
                Return GetBitmap("arrow_hover")
            End Get
        End Property

        Friend ReadOnly Property black() As System.Drawing.Bitmap
            Get
                Return GetBitmap("black")
            End Get
        End Property

        Friend ReadOnly Property blue() As System.Drawing.Bitmap
            Get
                Return GetBitmap("blue")
            End Get
        End Property

        Friend ReadOnly Property BlueTheme() As System.Drawing.Bitmap
            Get
                Return GetBitmap("BlueTheme")
            End Get
        End Property

        Friend ReadOnly Property clearblue() As System.Drawing.Bitmap
            Get
                Return GetBitmap("clearblue")
            End Get
        End Property

        Friend ReadOnly Property clearbluedown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("clearbluedown")
            End Get
        End Property

        Friend ReadOnly Property cleargreen() As System.Drawing.Bitmap
            Get
                Return GetBitmap("cleargreen")
            End Get
        End Property

        Friend ReadOnly Property cleargreendown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("cleargreendown")
            End Get
        End Property

        Friend ReadOnly Property clearsilver() As System.Drawing.Bitmap
            Get
                Return GetBitmap("clearsilver")
            End Get
        End Property

        Friend ReadOnly Property clearsilverdown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("clearsilverdown")
            End Get
        End Property

        Friend ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return GetBitmap("close")
            End Get
        End Property

        Friend ReadOnly Property close_hover() As System.Drawing.Bitmap
            Get
                Return GetBitmap("close_hover")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonDOWN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonDOWN")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonDOWN_BLUE() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonDOWN_BLUE")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonDOWN_GREEN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonDOWN_GREEN")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonHOVER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonHOVER")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonHOVER_BLUE() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonHOVER_BLUE")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonHOVER_GREEN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonHOVER_GREEN")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonTOPGLOW() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonTOPGLOW")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonUP() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonUP")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonUP_BLUE() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonUP_BLUE")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerButtonUP_GREEN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerButtonUP_GREEN")
            End Get
        End Property

        Friend ReadOnly Property ColorPickerHighlight() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorPickerHighlight")
            End Get
        End Property

        Friend ReadOnly Property ColorSwap2() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorSwap2")
            End Get
        End Property

        Friend ReadOnly Property ColorSwap2D() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorSwap2D")
            End Get
        End Property

        Friend ReadOnly Property ColorSwap2H() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ColorSwap2H")
            End Get
        End Property

        Friend ReadOnly Property darkblue() As System.Drawing.Bitmap
            Get
                Return GetBitmap("darkblue")
            End Get
        End Property

        Friend ReadOnly Property darkgreen() As System.Drawing.Bitmap
            Get
                Return GetBitmap("darkgreen")
            End Get
        End Property

        Friend ReadOnly Property darkorange() As System.Drawing.Bitmap
            Get
                Return GetBitmap("darkorange")
            End Get
        End Property

        Friend ReadOnly Property darkred() As System.Drawing.Bitmap
            Get
                Return GetBitmap("darkred")
            End Get
        End Property

        Friend ReadOnly Property darkyellow() As System.Drawing.Bitmap
            Get
                Return GetBitmap("darkyellow")
            End Get
        End Property

        Friend ReadOnly Property elipsecur() As System.Drawing.Bitmap
            Get
                Return GetBitmap("elipsecur")
            End Get
        End Property

        Friend ReadOnly Property ellipseblue() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ellipseblue")
            End Get
        End Property

        Friend ReadOnly Property ellipsebluedown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ellipsebluedown")
            End Get
        End Property

        Friend ReadOnly Property ellipsegreen() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ellipsegreen")
            End Get
        End Property

        Friend ReadOnly Property ellipsegreendown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ellipsegreendown")
            End Get
        End Property

        Friend ReadOnly Property ellipsesilver() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ellipsesilver")
            End Get
        End Property

        Friend ReadOnly Property ellipsesilverdown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ellipsesilverdown")
            End Get
        End Property

        Friend ReadOnly Property eraserblue() As System.Drawing.Bitmap
            Get
                Return GetBitmap("eraserblue")
            End Get
        End Property

        Friend ReadOnly Property eraserbluedown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("eraserbluedown")
            End Get
        End Property

        Friend ReadOnly Property erasercur() As System.Drawing.Bitmap
            Get
                Return GetBitmap("erasercur")
            End Get
        End Property

        Friend ReadOnly Property erasergreen() As System.Drawing.Bitmap
            Get
                Return GetBitmap("erasergreen")
            End Get
        End Property

        Friend ReadOnly Property erasergreendown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("erasergreendown")
            End Get
        End Property

        Friend ReadOnly Property erasersilver() As System.Drawing.Bitmap
            Get
                Return GetBitmap("erasersilver")
            End Get
        End Property

        Friend ReadOnly Property erasersilverdown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("erasersilverdown")
            End Get
        End Property

        Friend ReadOnly Property ExportIcon48() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ExportIcon48")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_BigBlueNew_DOWN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_BigBlueNew_DOWN")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_BigBlueNew_HOVER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_BigBlueNew_HOVER")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_BigBlueNew_UP() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_BigBlueNew_UP")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_BigGreenOpen_DOWN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_BigGreenOpen_DOWN")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_BigGreenOpen_HOVER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_BigGreenOpen_HOVER")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_BigGreenOpen_UP() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_BigGreenOpen_UP")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_BigRedExit_DOWN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_BigRedExit_DOWN")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_BigRedExit_HOVER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_BigRedExit_HOVER")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_BigRedExit_UP() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_BigRedExit_UP")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalBlue_DOWN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_NormalBlue_DOWN")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalBlue_HOVER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_NormalBlue_HOVER")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalBlue_UP() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_NormalBlue_UP")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalGreen_DOWN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_NormalGreen_DOWN")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalGreen_HOVER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_NormalGreen_HOVER")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalGreen_UP() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_NormalGreen_UP")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalLSilver_DOWN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_NormalLSilver_DOWN")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalLSilver_HOVER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_NormalLSilver_HOVER")
            End Get
        End Property

        Friend ReadOnly Property GlossyButton_NormalLSilver_UP() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GlossyButton_NormalLSilver_UP")
            End Get
        End Property

        Friend ReadOnly Property green() As System.Drawing.Bitmap
            Get
                Return GetBitmap("green")
            End Get
        End Property

        Friend ReadOnly Property GreenTheme() As System.Drawing.Bitmap
            Get
                Return GetBitmap("GreenTheme")
            End Get
        End Property

        Friend ReadOnly Property grey() As System.Drawing.Bitmap
            Get
                Return GetBitmap("grey")
            End Get
        End Property

        Friend ReadOnly Property horz_lock() As System.Drawing.Bitmap
            Get
                Return GetBitmap("horz_lock")
            End Get
        End Property

        Friend ReadOnly Property imageblue() As System.Drawing.Bitmap
            Get
                Return GetBitmap("imageblue")
            End Get
        End Property

        Friend ReadOnly Property imagebluedown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("imagebluedown")
            End Get
        End Property

        Friend ReadOnly Property imagegreen() As System.Drawing.Bitmap
            Get
                Return GetBitmap("imagegreen")
            End Get
        End Property

        Friend ReadOnly Property imagegreendown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("imagegreendown")
            End Get
        End Property

        Friend ReadOnly Property imagesilver() As System.Drawing.Bitmap
            Get
                Return GetBitmap("imagesilver")
            End Get
        End Property

        Friend ReadOnly Property imagesilverdown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("imagesilverdown")
            End Get
        End Property

        Friend ReadOnly Property imgcur() As System.Drawing.Bitmap
            Get
                Return GetBitmap("imgcur")
            End Get
        End Property

        Friend ReadOnly Property linecur() As System.Drawing.Bitmap
            Get
                Return GetBitmap("linecur")
            End Get
        End Property

        Friend ReadOnly Property locker24() As System.Drawing.Bitmap
            Get
                Return GetBitmap("locker24")
            End Get
        End Property

        Friend ReadOnly Property PrintPreviewIcon() As System.Drawing.Icon
            Get
                Return GetIcon("PrintPreviewIcon")
            End Get
        End Property

        Friend ReadOnly Property NoImage() As System.Drawing.Bitmap
            Get
                Return GetBitmap("NoImage")
            End Get
        End Property

        Friend ReadOnly Property orange() As System.Drawing.Bitmap
            Get
                Return GetBitmap("orange")
            End Get
        End Property

        Friend ReadOnly Property penblue() As System.Drawing.Bitmap
            Get
                Return GetBitmap("penblue")
            End Get
        End Property

        Friend ReadOnly Property penbluedown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("penbluedown")
            End Get
        End Property

        Friend ReadOnly Property pengreen() As System.Drawing.Bitmap
            Get
                Return GetBitmap("pengreen")
            End Get
        End Property

        Friend ReadOnly Property pengreendown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("pengreendown")
            End Get
        End Property

        Friend ReadOnly Property pensilver() As System.Drawing.Bitmap
            Get
                Return GetBitmap("pensilver")
            End Get
        End Property

        Friend ReadOnly Property pensilverdown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("pensilverdown")
            End Get
        End Property

        Friend ReadOnly Property PointerIcon64() As System.Drawing.Bitmap
            Get
                Return GetBitmap("PointerIcon64")
            End Get
        End Property

        Friend ReadOnly Property red() As System.Drawing.Bitmap
            Get
                Return GetBitmap("red")
            End Get
        End Property

        Friend ReadOnly Property RefreshDOWN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("RefreshDOWN")
            End Get
        End Property

        Friend ReadOnly Property RefreshHOVER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("RefreshHOVER")
            End Get
        End Property

        Friend ReadOnly Property RefreshUP() As System.Drawing.Bitmap
            Get
                Return GetBitmap("RefreshUP")
            End Get
        End Property

        Friend ReadOnly Property RenderWait() As System.Drawing.Bitmap
            Get
                Return GetBitmap("RenderWait")
            End Get
        End Property

        Friend ReadOnly Property SilverTheme() As System.Drawing.Bitmap
            Get
                Return GetBitmap("SilverTheme")
            End Get
        End Property

        Friend ReadOnly Property sqrcur() As System.Drawing.Bitmap
            Get
                Return GetBitmap("sqrcur")
            End Get
        End Property

        Friend ReadOnly Property square_lock() As System.Drawing.Bitmap
            Get
                Return GetBitmap("square_lock")
            End Get
        End Property

        Friend ReadOnly Property squareblue() As System.Drawing.Bitmap
            Get
                Return GetBitmap("squareblue")
            End Get
        End Property

        Friend ReadOnly Property squarebluedown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("squarebluedown")
            End Get
        End Property

        Friend ReadOnly Property squaregreen() As System.Drawing.Bitmap
            Get
                Return GetBitmap("squaregreen")
            End Get
        End Property

        Friend ReadOnly Property squaregreendown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("squaregreendown")
            End Get
        End Property

        Friend ReadOnly Property squaresilver() As System.Drawing.Bitmap
            Get
                Return GetBitmap("squaresilver")
            End Get
        End Property

        Friend ReadOnly Property squaresilverdown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("squaresilverdown")
            End Get
        End Property

        Friend ReadOnly Property textblue() As System.Drawing.Bitmap
            Get
                Return GetBitmap("textblue")
            End Get
        End Property

        Friend ReadOnly Property textbluedown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("textbluedown")
            End Get
        End Property

        Friend ReadOnly Property textcur() As System.Drawing.Bitmap
            Get
                Return GetBitmap("textcur")
            End Get
        End Property

        Friend ReadOnly Property textgreen() As System.Drawing.Bitmap
            Get
                Return GetBitmap("textgreen")
            End Get
        End Property

        Friend ReadOnly Property textgreendown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("textgreendown")
            End Get
        End Property

        Friend ReadOnly Property TextPreviewButtonDOWN() As System.Drawing.Bitmap
            Get
                Return GetBitmap("TextPreviewButtonDOWN")
            End Get
        End Property

        Friend ReadOnly Property TextPreviewButtonHOVER() As System.Drawing.Bitmap
            Get
                Return GetBitmap("TextPreviewButtonHOVER")
            End Get
        End Property

        Friend ReadOnly Property TextPreviewButtonUP() As System.Drawing.Bitmap
            Get
                Return GetBitmap("TextPreviewButtonUP")
            End Get
        End Property

        Friend ReadOnly Property textsilver() As System.Drawing.Bitmap
            Get
                Return GetBitmap("textsilver")
            End Get
        End Property

        Friend ReadOnly Property textsilverdown() As System.Drawing.Bitmap
            Get
                Return GetBitmap("textsilverdown")
            End Get
        End Property

        Friend ReadOnly Property ThreeBoard2006About() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ThreeBoard2006About")
            End Get
        End Property

        Friend ReadOnly Property ThreeBoard2006Logo32() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ThreeBoard2006Logo32")
            End Get
        End Property

        Friend ReadOnly Property ThreeBoardFile() As System.Drawing.Icon
            Get
                Return GetIcon("ThreeBoardFile")
            End Get
        End Property

        Friend ReadOnly Property ToolBox_Separator() As System.Drawing.Bitmap
            Get
                Return GetBitmap("ToolBox_Separator")
            End Get
        End Property

        Friend ReadOnly Property up_arrow() As System.Drawing.Bitmap
            Get
                Return GetBitmap("up_arrow")
            End Get
        End Property

        Friend ReadOnly Property up_arrow_hover() As System.Drawing.Bitmap
            Get
                Return GetBitmap("up_arrow_hover")
            End Get
        End Property

        Friend ReadOnly Property Vector_Logo() As System.Drawing.Bitmap
            Get
                Return GetBitmap("Vector_Logo")
            End Get
        End Property

        Friend ReadOnly Property vert_lock() As System.Drawing.Bitmap
            Get
                Return GetBitmap("vert_lock")
            End Get
        End Property

        Friend ReadOnly Property yellow() As System.Drawing.Bitmap
            Get
                Return GetBitmap("yellow")
            End Get
        End Property
    End Module
End Namespace
