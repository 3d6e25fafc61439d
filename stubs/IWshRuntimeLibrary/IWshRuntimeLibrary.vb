' Stand-in for the Windows Script Host's shortcut maker (COM, not on this machine).
' A shortcut is saved as plain text, one "Name=Value" line for each field, at the link's path.

Public Class IWshShell_ClassClass
    Public Function CreateShortcut(PathLink As String) As Object
        Return New IWshShortcut With {.FullName = PathLink}
    End Function
End Class

Public Class IWshShortcut
    Public Property FullName As String
    Public Property TargetPath As String
    Public Property Arguments As String
    Public Property Description As String
    Public Property WorkingDirectory As String

    ''' <summary>Writes the link file; fails, as the shell does, when its folder does not exist.</summary>
    Public Sub Save()
        System.IO.File.WriteAllLines(FullName, {"TargetPath=" & TargetPath, "Arguments=" & Arguments, "Description=" & Description, "WorkingDirectory=" & WorkingDirectory})
    End Sub
End Class
