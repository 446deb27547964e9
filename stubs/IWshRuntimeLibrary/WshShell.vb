' Stand-in for the Windows Script Host's COM library (IWshRuntimeLibrary), which the installers
' use to make shortcuts. There is no COM here: a shortcut is saved as a plain text file at its
' path, one "Name=value" line for each of its values.
Namespace IWshRuntimeLibrary

    Public Class WshShell
        Public Function CreateShortcut(path As String) As WshShortcut
            Return New WshShortcut With {.FullName = path}
        End Function
    End Class

    Public Class IWshShortcut
        Public FullName As String
        Public TargetPath As String
        Public Arguments As String
        Public IconLocation As String
        Public Description As String

        Public Sub Save()
            IO.File.WriteAllLines(FullName, {"TargetPath=" & TargetPath, "Arguments=" & Arguments,
                                             "IconLocation=" & IconLocation, "Description=" & Description})
        End Sub
    End Class

    ''' <summary>
    ''' The name one installer gives the shortcut; the other names it IWshShortcut.
    ''' </summary>
    Public Class WshShortcut
        Inherits IWshShortcut
    End Class
End Namespace
