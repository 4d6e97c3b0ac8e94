''' <summary>
''' Registers a file type under HKEY_CLASSES_ROOT: the extension names a type key that holds the
''' description, content type, icon and shell commands.
''' </summary>
Public Class FileAssociation

    Public Extension As String
    Public ContentType As String
    Public FullName As String
    Public ProperName As String
    Public IconPath As String
    Public IconIndex As Integer
    Private Commands As New Dictionary(Of String, String)

    Public Sub AddCommand(ByVal verb As String, ByVal command As String)
        Commands(verb) = command
    End Sub

    Public Sub Create()
        Dim root As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot
        Dim ext As Microsoft.Win32.RegistryKey = root.CreateSubKey("." & Extension)
        ext.SetValue("", ProperName)
        ext.SetValue("Content Type", ContentType)
        ext.Close()

        Dim type As Microsoft.Win32.RegistryKey = root.CreateSubKey(ProperName)
        type.SetValue("", FullName)
        type.CreateSubKey("DefaultIcon").SetValue("", IconPath & "," & IconIndex)
        For Each verb As String In Commands.Keys
            type.CreateSubKey("shell\" & verb & "\command").SetValue("", Commands(verb))
        Next
        type.Close()
    End Sub

End Class
