''' <summary>
''' Folder of the program, ending with a separator so a relative path can be joined to it.
''' </summary>
Public Module Startup

    Public Function GetAppDir() As String
        Return My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar
    End Function

End Module
