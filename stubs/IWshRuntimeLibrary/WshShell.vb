' Stand-in for Windows Script Host (COM, not on this machine): only what Installation.raccourci
' calls. Save writes the shortcut's properties as Name=value lines to the shortcut's path.

Public Class WshShell

    Public Function CreateShortcut(PathLink As String) As Object
        Return New WshShortcut(PathLink)
    End Function

End Class

Public Class WshShortcut

    Private ReadOnly chemin As String

    Friend Sub New(chemin As String)
        Me.chemin = chemin
    End Sub

    Public Property TargetPath As String
    Public Property IconLocation As String
    Public Property Description As String
    Public Property WorkingDirectory As String

    Public Sub Save()
        System.IO.File.WriteAllLines(chemin, {"TargetPath=" & TargetPath, "IconLocation=" & IconLocation,
                                              "Description=" & Description, "WorkingDirectory=" & WorkingDirectory})
    End Sub

End Class
