Public Module GetGUIVars
    ''' <summary>
    ''' Starts as blue. WorkOutGUIVars only overwrites it when the saved setting is "blue", "green"
    ''' or "silver", so any other value keeps the current theme.
    ''' </summary>
    Public GUITheme As String = "blue"

    ''' <summary>
    ''' Sets the variables for the GUI.
    ''' </summary>
    Public Sub WorkOutGUIVars()
        ' Does the user want a blue theme?
        '
        If SelectGUIColour() = "blue" Then
            GUITheme = "blue"
        End If

        ' Does the user want a green theme?
        '
        If SelectGUIColour() = "green" Then
            GUITheme = "green"
        End If

        ' Does the user want a silver theme?
        '
        If SelectGUIColour() = "silver" Then
            GUITheme = "silver"
        End If
    End Sub

    ''' <summary>
    ''' Selects the required colour of the UI
    ''' </summary>
    Public Function SelectGUIColour() As String
        Return My.Settings.GUI_Theme
    End Function
End Module
