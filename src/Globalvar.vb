Public Module Globalvar
    ''' <summary>
    ''' The current version.
    ''' </summary>
    Public ReadOnly ApplicationCoreVersion As String = "3.6.0", ApplicationCoreShortVersion As String = "3.6"
    ''' <summary>
    ''' Used by printing to ensure that the RenderNotificationBox isn't triggered randomly during printing engine calls
    ''' </summary>
    Public SuspendRenderNotificationBox As Boolean = False
    Public clickno As String
    ''' <summary>
    ''' Stores the startup command for iBoard's current instance
    ''' </summary>
    Public CurrentStartupCommand As String = Nothing
    Public drawban As Boolean = False
    Public scaled As Boolean = True
    Public printfull As Boolean = False
    Public printland As Boolean = False
    Public border As Boolean = True
    Public speccur As Boolean = False
    Public exoffset As Integer = 24
    Public exopt As Integer = 1


    ''' <summary>
    ''' Detects if the current instance of iBoard is the result of a message passed from another instance of iBoard.
    ''' </summary>
    Public Function HasOtherStartupCommands() As Boolean
        ' True only when the whole command line is exactly "nosettingsave"; any other or extra
        ' argument gives False.
        If Command() = "nosettingsave" Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Parses a short-form filename (restricted to RestrictToCharNumbers characters) from .FilePath
    ''' </summary>
    ''' <param name="FilePath">The FilePath to parse the Filename from</param>
    ''' <param name="RestrictToCharNumbers">How many characters to restrict to</param>
    Public Function ParseShortFileName(ByVal FilePath As String, ByVal RestrictToCharNumbers As Integer, Optional ByVal IncludeExtention As Boolean = False) As String
        ' Example: a limit of 5 on "C:\docs\report.txt" gives "report", six characters, so the
        ' result is "repor...".
        Dim FN As String = ParseFileName(FilePath, IncludeExtention)

        ' Only a longer name is cut and marked, so the result can be three characters longer than
        ' the limit.
        If FN.Length > RestrictToCharNumbers Then
            Return FN.Substring(0, RestrictToCharNumbers) + "..."
        Else
            Return FN
        End If
    End Function
    ''' <summary>
    ''' Parses a filename from .FilePath
    ''' </summary>
    ''' <param name="FilePath">The FilePath to parse the filename from</param>
    Public Function ParseFileName(ByVal FilePath As String, Optional ByVal IncludeExtention As Boolean = False) As String
        If IncludeExtention Then
            ' With no backslash, LastIndexOf gives -1, so the whole path is returned.
            Return FilePath.Substring(FilePath.LastIndexOf("\") + 1)
        Else
            ' Takes the text between the last backslash and the last dot, so "C:\a\b.txt" gives
            ' "b". A name with no dot after the last backslash is returned whole.
            If FilePath.LastIndexOf(".") < FilePath.LastIndexOf("\") + 1 Then Return FilePath.Substring(FilePath.LastIndexOf("\") + 1)
            Return FilePath.Substring(FilePath.LastIndexOf("\") + 1, FilePath.LastIndexOf(".") - (FilePath.LastIndexOf("\") + 1))
        End If
    End Function
End Module
