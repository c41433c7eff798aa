' Stand-in for the Zip helper class AutoUpdate uses (Zip.Unzip): extracts a .zip archive with System.IO.Compression.
Imports System.IO.Compression

Public Class Zip

    ''' <summary>Extracts every entry under destFolder, keeping the archive's folders and replacing files that exist.</summary>
    Public Sub Unzip(zipFile As String, destFolder As String)
        Using archive As ZipArchive = System.IO.Compression.ZipFile.OpenRead(zipFile)
            For Each entry As ZipArchiveEntry In archive.Entries
                Dim dest As String = Path.Combine(destFolder, entry.FullName)
                If entry.Name = "" Then
                    Directory.CreateDirectory(dest)
                Else
                    Directory.CreateDirectory(Path.GetDirectoryName(dest))
                    entry.ExtractToFile(dest, True)
                End If
            Next
        End Using
    End Sub

End Class
