' Stand-in for Windows Script Host's shell object: only the shortcut members that the program
' calls. A shortcut here is a plain file that holds its target's path. See README.md.
Namespace IWshRuntimeLibrary

    Public Class WshShell
        ''' <summary>A shortcut to be written at path; nothing is written until Save.</summary>
        Public Function CreateShortcut(path As String) As WshShortcut
            Return New WshShortcut(path)
        End Function
    End Class

    Public Class WshShortcut
        Public Sub New(path As String)
            FullName = path
        End Sub

        Public ReadOnly Property FullName As String
        Public Property TargetPath As String

        Public Sub Save()
            System.IO.File.WriteAllText(FullName, TargetPath)
        End Sub
    End Class

End Namespace
