Imports System.IO
Imports System.Globalization

''' <summary>
''' Checks a remote list of files against the local install and updates those files. Both update
''' methods return True only when nothing was changed or an error was caught. UpdateFiles downloads
''' over the web, while updateProgram reads from a folder path.
''' </summary>
Public Module AutoUpdate
    Dim zip As New Zip
    ''' <summary>
    ''' Filled by a non-empty RemotePath argument to either update method, so later calls made
    ''' without an argument reuse the last location.
    ''' </summary>
    Dim m_RemotePath As String = ""
    Dim m_UpdateFileName As String = "Update.txt"
    ''' <summary>
    ''' The text shown when an update step throws; it can be replaced through ErrorMessage.
    ''' </summary>
    Dim m_ErrorMessage As String = StringaTesto(1113)
    ''' <summary>
    ''' Returns False only after the user accepted the update and the entries were processed (or the
    ''' updater was launched). It returns True when there is no newer version, the user declines, or
    ''' any step fails.
    ''' </summary>
    Public Function UpdateFiles(Optional RemotePath As String = "") As Boolean
        If RemotePath = "" Then
            RemotePath = m_RemotePath
        Else
            m_RemotePath = RemotePath
        End If
        Dim Result As Boolean = False
        Dim MyAssembly As String = System.Reflection.Assembly.GetEntryAssembly.GetName.Name
        Dim ToDeleteEx As String = ".ToDelete"
        ' The list name and each entry name are appended directly, so RemotePath must already end
        ' with a separator.
        Dim IndirizzoWebUpdateFile As String = RemotePath
        Dim WebClient As New Net.WebClient


        Try
            ' The Update staging folder is emptied by deleting and recreating it on every call, so
            ' downloads never mix with an earlier run's files.
            If Directory.Exists(Application.StartupPath & "\Update") Then Directory.Delete(Application.StartupPath & "\Update", True)
            If Not Directory.Exists(Application.StartupPath & "\Update") Then Directory.CreateDirectory(Application.StartupPath & "\Update")

            ' Removes files that an earlier run renamed aside with the .ToDelete suffix. Failures
            ' are ignored, so a file still in use stays until a later run. Dir() with no argument
            ' continues the same pattern search.
            Dim File As String = Dir(Application.StartupPath & "\*" & ToDeleteEx, FileAttribute.Normal)
            While File <> ""
                Try
                    IO.File.Delete(Application.StartupPath & "\" & File)
                Catch ex As Exception

                End Try
                File = Dir()
            End While
            ' Probe download: if the list cannot be fetched or parsed, the Catch below returns
            ' True without showing any message.
            Dim UpdateItems As String = WebClient.DownloadString(IndirizzoWebUpdateFile & UpdateFileName)
            ' Line feeds are dropped and lines are split on carriage returns, so the list must use
            ' CR or CRLF endings; with LF-only endings it becomes one line.
            UpdateItems = Replace(UpdateItems, vbLf, "", , , vbBinaryCompare)
            Dim FilesUp() As String = Split(UpdateItems, vbCr, , vbBinaryCompare)
            UpdateItems = ""
            For Each line As String In FilesUp
                ' An apostrophe starts a comment, and everything from it to the end of the line is
                ' cut off. Blank lines are skipped, and kept lines are trimmed.
                If InStr(line, "'", CompareMethod.Binary) <> 0 Then
                    line = Left(line, InStr(line, "'", CompareMethod.Binary) - 1)
                End If
                If line.Trim <> "" Then
                    If UpdateItems <> "" Then UpdateItems = UpdateItems & vbCr
                    UpdateItems = UpdateItems & line.Trim
                End If
            Next

        Catch ex As Exception
            WebClient.Dispose()
            Result = True
            Return Result
        End Try
        Try
            Dim File As String = Dir(Application.StartupPath & "\Update\*" & ToDeleteEx, FileAttribute.Normal)
            While File <> ""
                Try
                    IO.File.Delete(Application.StartupPath & "\Update\" & File)
                Catch ex As Exception

                End Try
                File = Dir()
            End While
            Dim ListDownload As String = WebClient.DownloadString(IndirizzoWebUpdateFile & UpdateFileName)
            ListDownload = Replace(ListDownload, vbLf, "", , , vbBinaryCompare)
            Dim FilesUp() As String = Split(ListDownload, vbCr, , vbBinaryCompare)
            ListDownload = ""
            For Each line As String In FilesUp
                If InStr(line, "'", CompareMethod.Binary) <> 0 Then
                    line = Left(line, InStr(line, "'", CompareMethod.Binary) - 1)
                End If
                If line.Trim <> "" Then
                    If ListDownload <> "" Then ListDownload = ListDownload & vbCr
                    ListDownload = ListDownload & line.Trim
                End If
            Next
            FilesUp = Split(ListDownload, vbCr, , vbBinaryCompare)
            ' The first non-blank line must be "name;version". Its version is the one compared
            ' with the running program's ProductVersion; a missing field throws and shows the
            ' error message.
            Dim datafiles() As String = Split(FilesUp(0), ";", , vbBinaryCompare)
            Dim VA As String = GetVersion(datafiles(1))
            Dim VC As String = GetVersion(Application.ProductVersion)
            If VA > VC Then
                Dim SWUpdate As DialogResult = MessageBox.Show(StringaTesto(1114) + "RenviFen" + StringaTesto(1115),
                                                               "RenviFen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If SWUpdate = DialogResult.Yes Then
                    ' Each entry reads "name", "name;delete", "name;?" or "name;version". The
                    ' first line is handled like any other entry.
                    For Each line In FilesUp
                        datafiles = Split(line, ";", , vbBinaryCompare)
                        Dim toDelete As Boolean = False
                        Dim toInstall As Boolean = False
                        ' The temporary name is the current time of day in milliseconds, placed
                        ' inside the staging folder.
                        Dim UpFile As String = Application.StartupPath & "\Update\" & Now.TimeOfDay.TotalMilliseconds
                        Dim DwFile As String = Application.StartupPath & "\Update\" & datafiles(0).Trim
                        ' Skips entries whose name resolves outside the target folder, such as
                        ' "..\x.exe".
                        If Not IsInsideFolder(Application.StartupPath & "\Update", DwFile) Then Continue For
                        Dim DFExist As Boolean = IO.File.Exists(DwFile)
                        ' With a bare name the file is always downloaded, and any existing copy is
                        ' moved aside.
                        If datafiles.Length = 1 Then
                            toInstall = True
                            toDelete = DFExist
                        Else
                            If datafiles(1).Trim = "delete" Then
                                toDelete = DFExist
                            ElseIf datafiles(1).Trim = "?" Then
                                ' "?" installs the file only when it is missing.
                                toInstall = Not DFExist
                            ElseIf DFExist Then
                                Dim versionInfo As FileVersionInfo
                                versionInfo = FileVersionInfo.GetVersionInfo(DwFile)
                                ' The listed version is compared with the existing file's version
                                ' resource; a file without one reads as 0.0.0.0. The old file is
                                ' moved aside only when it will be replaced.
                                toInstall = GetVersion(datafiles(1).Trim) > GetVersion(CStr(versionInfo.FileMajorPart) & "." &
                                                                                       CStr(versionInfo.FileMinorPart) & "." &
                                                                                       CStr(versionInfo.FileBuildPart) & "." &
                                                                                       CStr(versionInfo.FilePrivatePart))
                                toDelete = toInstall
                            Else
                                toInstall = True
                            End If
                        End If
                        If toInstall Then WebClient.DownloadFile(IndirizzoWebUpdateFile & datafiles(0).Trim, UpFile)
                        ' The old file is renamed rather than deleted, so the .ToDelete sweep at
                        ' the start of a later call removes it.
                        If toDelete Then IO.File.Move(DwFile, UpFile & ToDeleteEx)
                        If toInstall Then IO.File.Move(UpFile, DwFile)
                        ' Case-sensitive substring test on the whole target path, made for every
                        ' entry whether or not it was downloaded. The first match extracts the
                        ' archive into the staging folder. It then copies AutoUpdateSW.exe to the
                        ' program folder, starts it with this process's command line, and returns
                        ' False; entries after it are not processed.
                        If DwFile.Contains(".zip") Then
                            zip.Unzip(DwFile, Application.StartupPath.ToString & "\Update")
                            WebClient.Dispose()

                            IO.File.Copy(Application.StartupPath.ToString & "\Update\AutoUpdateSW.exe", Application.StartupPath.ToString & "\AutoUpdateSW.exe", True)
                            Process.Start(Application.StartupPath.ToString & "\AutoUpdateSW.exe", Command)
                            Result = False
                            Return Result
                        End If
                    Next
                Else
                    Result = True
                    Return Result
                End If
            Else
                Result = True
                Return Result
            End If
        Catch ex As Exception
            MessageBox.Show(m_ErrorMessage, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Result = True
            Return Result
        Finally
            WebClient.Dispose()
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Installs straight into the program folder from a file-system location. It returns True only
    ''' when an exception was caught; if no update applies, it also returns False.
    ''' </summary>
    Public Function updateProgram(Optional RemotePath As String = "") As Boolean
        If RemotePath = "" Then
            RemotePath = m_RemotePath
        Else
            m_RemotePath = RemotePath
        End If

        Dim Result As Boolean = False
        Dim MyAssembly As String = System.Reflection.Assembly.GetEntryAssembly.GetName.Name
        Dim ToDeleteEx As String = ".ToDelete"
        ' A separator is added here, so RemotePath is given without a trailing one.
        Dim IndirizzoWebUpdateFile As String = RemotePath & "\"
        Try
            Dim File As String = Dir(Application.StartupPath & "\Update\*" & ToDeleteEx, FileAttribute.Normal)
            While File <> ""
                Try
                    IO.File.Delete(Application.StartupPath & "\Update\" & File)
                Catch ex As Exception

                End Try
                File = Dir()
            End While

            ' Reads the list with file I/O, so RemotePath must be a local or network folder path,
            ' not a URL.
            Dim ListDownload As String = IO.File.ReadAllText(IndirizzoWebUpdateFile & UpdateFileName)
            ListDownload = Replace(ListDownload, vbLf, "", , , vbBinaryCompare)
            Dim FilesUp() As String = Split(ListDownload, vbCr, , vbBinaryCompare)
            ListDownload = ""
            For Each line As String In FilesUp
                If InStr(line, "'", CompareMethod.Binary) <> 0 Then
                    line = Left(line, InStr(line, "'", CompareMethod.Binary) - 1)
                End If
                If line.Trim <> "" Then
                    If ListDownload <> "" Then ListDownload = ListDownload & vbCr
                    ListDownload = ListDownload & line.Trim
                End If
            Next
            FilesUp = Split(ListDownload, vbCr, , vbBinaryCompare)
            Dim datafiles() As String = Split(FilesUp(0), ";", , vbBinaryCompare)
            If Application.StartupPath.ToLower(CultureInfo.InvariantCulture) & "\" & datafiles(0).ToLower(CultureInfo.InvariantCulture) = Application.ExecutablePath.ToLower(CultureInfo.InvariantCulture) Then
                Dim VA As String = GetVersion(datafiles(1))
                Dim VC As String = GetVersion(Application.ProductVersion)
                If VA > VC Then
                    For Each line In FilesUp
                        datafiles = Split(line, ";", , vbBinaryCompare)
                        Dim toDelete As Boolean = False
                        Dim toInstall As Boolean = False
                        ' Downloads stage directly in the program folder under a time-of-day
                        ' millisecond name, then are renamed into place.
                        Dim UpFile As String = Application.StartupPath & "\" & Now.TimeOfDay.TotalMilliseconds
                        Dim DwFile As String = Application.StartupPath & "\" & datafiles(0).Trim
                        If Not IsInsideFolder(Application.StartupPath, DwFile) Then Continue For
                        Dim DFExist As Boolean = IO.File.Exists(DwFile)
                        If datafiles.Length = 1 Then
                            toInstall = True
                            toDelete = DFExist
                        Else
                            If datafiles(1).Trim = "delete" Then
                                toDelete = DFExist
                            ElseIf datafiles(1).Trim = "?" Then
                                toInstall = Not DFExist
                            ElseIf DFExist Then
                                Dim versionInfo As FileVersionInfo
                                versionInfo = FileVersionInfo.GetVersionInfo(DwFile)
                                toInstall = GetVersion(datafiles(1).Trim) > GetVersion(CStr(versionInfo.FileMajorPart) & "." &
                                                                                     CStr(versionInfo.FileMinorPart) & "." &
                                                                                     CStr(versionInfo.FileBuildPart) & "." &
                                                                                     CStr(versionInfo.FilePrivatePart))
                                toDelete = toInstall
                            Else
                                toInstall = True
                            End If
                        End If
                        If toInstall Then IO.File.Copy(IndirizzoWebUpdateFile & datafiles(0).Trim, UpFile)
                        If toDelete Then IO.File.Move(DwFile, UpFile & ToDeleteEx)
                        If toInstall Then IO.File.Move(UpFile, DwFile)
                    Next
                    ' After installing, tries to delete the renamed-aside files at once. Any that
                    ' are still locked remain until a later sweep.
                    Dim MyFiles As String = Dir(Application.StartupPath & "\*" & ToDeleteEx, FileAttribute.Normal)
                    While MyFiles <> ""
                        Try
                            IO.File.Delete(Application.StartupPath & "\" & MyFiles)
                        Catch ex As Exception

                        End Try
                        MyFiles = Dir()
                    End While
                    MessageBox.Show(StringaTesto(1125), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Sets Agg_SW_Eseguito before returning False.
                    Agg_SW_Eseguito = True
                    Result = False
                    Return Result
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(m_ErrorMessage, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Result = True
            Return Result
        End Try
        Return Result
    End Function

    Public Property RemotePath() As String
        Get
            Return m_RemotePath
        End Get
        Set(ByVal value As String)
            m_RemotePath = value
        End Set
    End Property
    Public Property UpdateFileName() As String
        Get
            Return m_UpdateFileName
        End Get
        Set(ByVal value As String)
            m_UpdateFileName = value
        End Set
    End Property
    Public Property ErrorMessage() As String
        Get
            Return m_ErrorMessage
        End Get
        Set(ByVal value As String)
            m_ErrorMessage = value
        End Set
    End Property
    ''' <summary>
    ''' Turns "a.b.c.d" into four zero-padded five-digit groups so versions compare as strings. It
    ''' needs at least four numeric parts, or it throws; extra parts are ignored. A part above 99999
    ''' widens its group and breaks the alignment.
    ''' </summary>
    Private Function GetVersion(Version As String) As String
        Dim x() As String = Split(Version, ".")
        Return String.Format("{0:00000}{1:00000}{2:00000}{3:00000}", Int(x(0)), Int(x(1)), Int(x(2)), Int(x(3)))
    End Function
    Private Function IsInsideFolder(BaseFolder As String, FilePath As String) As Boolean
        ' The trailing separator is forced, so a sibling such as C:\App\UpdateX does not count as
        ' inside C:\App\Update. Both paths are made absolute first, which resolves any ".."
        ' segments.
        Dim BaseFull As String = Path.GetFullPath(BaseFolder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return Path.GetFullPath(FilePath).StartsWith(BaseFull, StringComparison.OrdinalIgnoreCase)
    End Function
End Module
