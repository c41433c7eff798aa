' Identifies instrument log files and section-tagged text files, then fills the form's labels and
' panels with a summary of each. VerificaFile reads the header up to the first sample-interval
' line and stores the log type, firmware line and temperature unit in class-level fields. It
' returns a numeric code for the file layout; codes 1 and 2 match the two layouts that
' LetturaCaratteristcheFile parses. For a log, LetturaCaratteristcheFile shows the serial, user,
' sample interval, start, end and duration; for a tagged file, it copies the text between paired
' tags into labels and class fields. LetturaCaratteristcheFile_old does similar work from the
' first 22 lines and a 512-byte tail, using ReadFirstLinesFromFile and ReadLastLinesFromFile, and
' reports missing header lines through its Boolean result.
Imports System.IO
Imports System.Globalization
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Data.DataRow

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 10 when the first collected line starts with "MSCF", and 1 when the second line
    ''' names a known firmware. It returns 2 to 9 for the marker found in the first line, checked in
    ''' that order, and 0 otherwise. As a side effect it sets TipoFileLog, Load_firmware_ver and
    ''' UnitMeasTemp.
    ''' </summary>
    Public Function VerificaFile(ByVal strFile As String) As Integer
        Dim stream_reader As System.IO.StreamReader
        stream_reader = My.Computer.FileSystem.OpenTextFileReader(strFile)
        Dim Riga As String = ""

        Dim Dati_MISURA As New ArrayList

        ' Every trimmed line is collected until the first "sample interval=" line. If none exists,
        ' the whole file is collected.
        Do While stream_reader.EndOfStream = False
            Riga = stream_reader.ReadLine.Trim
            ' The Else below belongs only to the sample-interval test, so the "dump log" and
            ' "firm.ver." lines are still added to Dati_MISURA and can become its first or second
            ' entry.
            If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("dump log n.=") Then
                TipoFileLog = Riga.Trim
            End If
            If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("firm.ver.=") Then
                Load_firmware_ver = Riga.Trim
            End If
            If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("sample interval=") Then
                ' Each ';'-separated field that contains "ta" or "th" picks the unit. If several
                ' fields match, the last one that yields a unit wins, and UnitMeasTemp is left
                ' unchanged when none does.
                Dim Separata() = Riga.Split(";")
                Dim m As Integer
                For m = 0 To Separata.Length - 1
                    If Separata(m).ToLower(CultureInfo.InvariantCulture).Trim.Contains("ta") Or Separata(m).ToLower(CultureInfo.InvariantCulture).Trim.Contains("th") Then
                        ' The letter is looked for first in the field itself, then in the
                        ' following field, testing c before f before k. Example: fields "Ta" and
                        ' "°F" give no letter in "ta", so the next field "°f" sets "F".
                        If Separata(m).Trim.ToLower(CultureInfo.InvariantCulture).Contains("c") Then
                            UnitMeasTemp = "C"
                        ElseIf Separata(m).Trim.ToLower(CultureInfo.InvariantCulture).Contains("f") Then
                            UnitMeasTemp = "F"
                        ElseIf Separata(m).Trim.ToLower(CultureInfo.InvariantCulture).Contains("k") Then
                            UnitMeasTemp = "K"
                        ElseIf m + 1 < Separata.Length AndAlso Separata(m + 1).Trim.ToLower(CultureInfo.InvariantCulture).Contains("c") Then
                            UnitMeasTemp = "C"
                        ElseIf m + 1 < Separata.Length AndAlso Separata(m + 1).Trim.ToLower(CultureInfo.InvariantCulture).Contains("f") Then
                            UnitMeasTemp = "F"
                        ElseIf m + 1 < Separata.Length AndAlso Separata(m + 1).Trim.ToLower(CultureInfo.InvariantCulture).Contains("k") Then
                            UnitMeasTemp = "K"
                        End If
                    End If
                Next


                ' Reading stops here, so the sample-interval line itself is never collected and
                ' later lines are ignored.
                Exit Do
            Else
                Dati_MISURA.Add(Riga.Trim)
            End If
        Loop
        stream_reader.Close()

        ' Requires the first collected line to have at least 4 characters; when it is not "MSCF",
        ' a second collected line must also exist. Otherwise the indexing throws to the caller.
        Dim chars() = CType(Dati_MISURA(0), String).Substring(0, 4).ToCharArray()
        If chars(0) = "M"c AndAlso chars(1) = "S"c AndAlso chars(2) = "C"c AndAlso chars(3) = "F"c Then
            Return 10
        ElseIf CType(Dati_MISURA(1), String).Contains(StringaTesto(51)) Or CType(Dati_MISURA(1), String).Contains(StringaTesto(52)) Or CType(Dati_MISURA(1), String).Contains(StringaTesto(53)) Or CType(Dati_MISURA(1), String).Contains(NomeFirmware3TC) Or CType(Dati_MISURA(1), String).Contains(NomeFirmwareD) Or CType(Dati_MISURA(1), String).Contains(NomeFirmwareE) Or CType(Dati_MISURA(1), String).Contains(NomeFirmwareCO2Compatto) Or CType(Dati_MISURA(1), String).Contains(NomeFirmwareCO2CompattoNoRH) Or CType(Dati_MISURA(1), String).Contains(NomeFirmwareCO2) Then
            Return 1
        ElseIf CType(Dati_MISURA(0), String).Contains("[Abbigliamento]") Then
            Return 2
        ElseIf CType(Dati_MISURA(0), String).Contains("Calc_PSICROMETRO") Then
            Return 3
        ElseIf CType(Dati_MISURA(0), String).Contains("Calc_PMV") Then
            Return 4
        ElseIf CType(Dati_MISURA(0), String).Contains("Calc_Discomfort") Then
            Return 5
        ElseIf CType(Dati_MISURA(0), String).Contains("Calc_FREDDI") Then
            Return 6
        ElseIf CType(Dati_MISURA(0), String).Contains("Calc_WBGT") Then
            Return 7
        ElseIf CType(Dati_MISURA(0), String).Contains("Calc_SEVERICALDI") Then
            Return 8
        ElseIf CType(Dati_MISURA(0), String).Contains("Calc_DISAGIO") Then
            Return 9
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Returns the lines in the last numberOfBytes bytes of the file, or every line if the file is
    ''' that size or smaller.
    ''' </summary>
    Private Function ReadLastLinesFromFile(ByVal filename As String, numberOfBytes As Integer) As IEnumerable(Of String)
        Dim stringList As New List(Of String)()

        Using streamReader As New StreamReader(filename)
            If streamReader.BaseStream.Length > numberOfBytes Then
                ' Example: in a 2000-byte file with 512 requested, reading starts at offset 1488.
                ' That offset can fall mid-line, so the first returned line may be a fragment. The
                ' seek happens before any read, so the reader has no buffered data to discard.
                streamReader.BaseStream.Seek(-numberOfBytes, SeekOrigin.[End])
            End If

            ' read every line within the last x bytes:
            Dim line As String = streamReader.ReadLine()

            Do While line IsNot Nothing
                stringList.Add(line)
                line = streamReader.ReadLine()
            Loop
        End Using

        Return stringList
    End Function

    ''' <summary>
    ''' Returns at most numberOfLines lines from the start of the file, fewer if the file ends
    ''' first; zero or a negative count gives an empty list.
    ''' </summary>
    Private Function ReadFirstLinesFromFile(ByVal filename As String, numberOfLines As Integer) As IEnumerable(Of String)
        Dim stringList As New List(Of String)

        Using streamReader As New StreamReader(filename)
            For i As Integer = 0 To numberOfLines - 1
                ' read the next line:
                Dim line As String = streamReader.ReadLine()

                ' end of file
                If line Is Nothing Then
                    Exit For
                End If

                stringList.Add(line)
            Next
        End Using

        Return stringList
    End Function


    ''' <summary>
    ''' tipo 1 parses a dump-log header and its end-of-session marker; tipo 2 extracts tagged
    ''' sections. Any other tipo does nothing. All exceptions are swallowed, so labels can be left
    ''' partly updated.
    ''' </summary>
    Private Sub LetturaCaratteristcheFile(ByVal strFile As String, ByVal tipo As Integer)

        Dim linea As String = ""

        ' Each header search below reads at most val_Riga + 1 = 101 lines. If the key is not
        ' found, Riga keeps the last line read and is split anyway.
        Dim val_Riga As Integer = 100
        Dim fileinfo As New FileInfo(strFile)

        Dim regs As Integer = 0
        Dim stream_reader As System.IO.StreamReader = Nothing
        Try
            If tipo = 1 Then
                '___________________________________________________________________________________________________________________________________________
                Dim lineNum As Integer = 0
                Dim Riga As String
                stream_reader = My.Computer.FileSystem.OpenTextFileReader(strFile)
                Riga = ""
                ' At end of file ReadLine returns Nothing and .Trim throws, which the outer Catch
                ' handles.
                For lineNum = 0 To val_Riga
                    Riga = stream_reader.ReadLine.Trim()
                    If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("dump log") Then Exit For
                Next
                ' Keeps only the text between the first and second '='; a line without '=' makes
                ' the index throw.
                tipo_log = Riga.Split("=")(1)

                ' The line right after the dump-log header is shown as-is.
                Riga = stream_reader.ReadLine.Trim()
                Label2.Text = Riga.Trim
                ' Any failure in the "D" branch closes the reader and leaves the Sub, so the non-D
                ' parsing below never runs for such a log.
                Try
                    ' The test is case-sensitive and looks for an upper-case D anywhere in the log
                    ' type value.
                    If tipo_log.Contains("D") Then
                        Label12.Text = StringaTesto(1141)
                        Panel2.Visible = True
                        For lineNum = 0 To val_Riga
                            Riga = stream_reader.ReadLine.Trim()
                            If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("sn=") Then Exit For

                        Next
                        Label4.Text = Riga.Split("=")(1)
                        For lineNum = 0 To val_Riga
                            Riga = stream_reader.ReadLine.Trim()
                            If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("user id=") Then Exit For

                        Next
                        Label6.Text = Riga.Split("=")(1)
                        '_______________________________________________________________________________________________________________________
                        For lineNum = 0 To val_Riga
                            Riga = stream_reader.ReadLine.Trim()
                            If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("sample interval=") Then Exit For
                        Next

                        '---------------------------------------------------------------------------------------
                        Riga = stream_reader.ReadLine.Trim()

                        ' The timestamp is the 19 characters starting at index 5 of the line after
                        ' the sample-interval line, so that line needs at least 24 characters.
                        ' This log type shows the same value as both start and end.
                        linea = Riga.Substring(5, 19)
                        Label8.Text = linea
                        Label10.Text = linea

                        '-------------------------------------------------------------------------------------------
                        stream_reader.Close()
                        Exit Sub
                    End If
                Catch ex As Exception
                    stream_reader.Close()
                    Exit Sub
                End Try

                ' The non-D path repeats the serial and user searches but also fills Label28 and
                ' computes the real end time from the file tail.
                Label12.Text = StringaTesto(597)
                Panel2.Visible = True
                For lineNum = 0 To val_Riga
                    Riga = stream_reader.ReadLine.Trim()
                    If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("sn=") Then Exit For

                Next
                Label4.Text = Riga.Split("=")(1)
                For lineNum = 0 To val_Riga
                    Riga = stream_reader.ReadLine.Trim()
                    If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("user id=") Then Exit For

                Next
                Label6.Text = Riga.Split("=")(1)
                '_______________________________________________________________________________________________________________________
                For lineNum = 0 To val_Riga
                    Riga = stream_reader.ReadLine.Trim()
                    If Riga.ToLower(CultureInfo.InvariantCulture).StartsWith("sample interval=") Then Exit For
                Next
                ' Example: "Sample interval=00:01:00;Ta C" splits on ';' to "Sample
                ' interval=00:01:00", then on '=' to "00:01:00".
                Label28.Text = Riga.Split(";")(0).Split("=")(1).Trim
                '---------------------------------------------------------------------------------------
                Riga = stream_reader.ReadLine.Trim()
                linea = Riga.Substring(5, 19)
                Label8.Text = linea
                '---------------------------------------------------------------------------------------------------
                Dim reader1 = New System.IO.StreamReader(strFile)

                ' Files of 1024 bytes or less are scanned from the beginning; otherwise only the
                ' last 1024 bytes are scanned, and the first line there may be partial.
                If reader1.BaseStream.Length > 1024 Then
                    reader1.BaseStream.Seek(-1024, System.IO.SeekOrigin.End)
                End If
                Dim line1 As String = Nothing
                Dim line2 As String = Nothing
                Label10.Text = ""
                Label29.Text = ""
                ' line1 always trails one line behind line2, so when the end marker is reached
                ' line1 holds the last data line before it.
                While (Not reader1.EndOfStream())
                    line2 = reader1.ReadLine().Trim()
                    If line2.ToLower(CultureInfo.InvariantCulture).StartsWith("-->end of log session") Then
                        ' If the marker is the first line read in the tail, line1 is still Nothing
                        ' and the Substring throws into the outer Catch.
                        Label10.Text = line1.Substring(5, 19)
                        Exit While
                    End If
                    line1 = line2
                End While
                reader1.Close()
                '-------------------------------------------------------------------------------------------------------
                Dim MENS_INIZIO As Date = Convert.ToDateTime(Label8.Text)
                Dim MENS_FINE As Date = Convert.ToDateTime(Label10.Text)
                Dim intervallo As TimeSpan = MENS_FINE - MENS_INIZIO
                ' Example: a start of 10:00:00 and an end of 12:30:00 on the same day display as
                ' "02:30:00".
                Label29.Text = intervallo.ToString
                stream_reader.Close()

                '_______________________________________________________________________________________________________________________________________________

            ElseIf tipo = 2 Then
                '_______________________________________________________________________________________________________________________________________________
                Dim righe() As String
                Dim IMMAGINE_PER_ABBIGLIAMENTO As String
                Dim VALORE_PER_ABBIGLIAMENTO As String
                Dim IMMAGINE_PER_METABOLISMO As String
                Dim VALORE_PER_METABOLISMO As String
                Dim VALORE_PER_RENDIMENTO As String
                Dim Start_VESTIARIO As Integer
                Dim End_VESTIARIO As Integer

                Dim Start_IMMAGINE_VESTIARIO As Integer
                Dim End_IMMAGINE_VESTIARIO As Integer

                Dim Start_METABOLISMO As Integer
                Dim End_METABOLISMO As Integer

                Dim Start_IMMAGINE_METABOLISMO As Integer
                Dim End_IMMAGINE_METABOLISMO As Integer

                Dim Start_VALORE_RENDIMENTO As Integer
                Dim End_VALORE_RENDIMENTO As Integer


                Panel3.Visible = True
                ' The whole file is loaded so tag positions can be indexed directly.
                righe = System.IO.File.ReadAllLines(strFile)
                Dim i As Integer
                ' Tags must match a whole line exactly, case-sensitive and untrimmed. A repeated
                ' tag keeps its last position, and a missing tag leaves its index at 0.
                For i = 0 To righe.Length - 1
                    If righe(i) = "[Abbigliamento]" Then
                        Start_VESTIARIO = i
                    End If
                    If righe(i) = "[/Abbigliamento]" Then
                        End_VESTIARIO = i
                    End If
                    If righe(i) = "[ValoreAbbigliamento]" Then
                        Start_IMMAGINE_VESTIARIO = i
                    End If
                    If righe(i) = "[/ValoreAbbigliamento]" Then
                        End_IMMAGINE_VESTIARIO = i
                    End If
                    If righe(i) = "[Metabolismo]" Then
                        Start_METABOLISMO = i
                    End If
                    If righe(i) = "[/Metabolismo]" Then
                        End_METABOLISMO = i
                    End If
                    If righe(i) = "[ValoreMetabolismo]" Then
                        Start_IMMAGINE_METABOLISMO = i
                    End If
                    If righe(i) = "[/ValoreMetabolismo]" Then
                        End_IMMAGINE_METABOLISMO = i
                    End If
                    If righe(i) = "[ValoreRendimento]" Then
                        Start_VALORE_RENDIMENTO = i
                    End If
                    If righe(i) = "[/ValoreRendimento]" Then
                        End_VALORE_RENDIMENTO = i
                    End If

                Next
                '-----------------------------------------------------------------------------------
                IMMAGINE_PER_ABBIGLIAMENTO = ""
                For i = Start_VESTIARIO + 1 To End_VESTIARIO - 1
                    IMMAGINE_PER_ABBIGLIAMENTO = IMMAGINE_PER_ABBIGLIAMENTO + righe(i)
                    IMMAGINE_PER_ABBIGLIAMENTO = IMMAGINE_PER_ABBIGLIAMENTO + Environment.NewLine
                Next
                '------------------------------------------------------------------
                '---------------------------------------------------------------------------------------------
                VALORE_PER_ABBIGLIAMENTO = ""
                For i = Start_IMMAGINE_VESTIARIO + 1 To End_IMMAGINE_VESTIARIO - 1
                    VALORE_PER_ABBIGLIAMENTO = VALORE_PER_ABBIGLIAMENTO + righe(i)
                    VALORE_PER_ABBIGLIAMENTO = VALORE_PER_ABBIGLIAMENTO + Environment.NewLine
                Next
                '------------------------------------------------------------------
                IMMAGINE_PER_METABOLISMO = ""
                For i = Start_METABOLISMO + 1 To End_METABOLISMO - 1
                    IMMAGINE_PER_METABOLISMO = IMMAGINE_PER_METABOLISMO + righe(i)
                    IMMAGINE_PER_METABOLISMO = IMMAGINE_PER_METABOLISMO + Environment.NewLine
                Next
                '-----------------------------------------------------------------
                VALORE_PER_METABOLISMO = ""
                For i = Start_IMMAGINE_METABOLISMO + 1 To End_IMMAGINE_METABOLISMO - 1
                    VALORE_PER_METABOLISMO = VALORE_PER_METABOLISMO + righe(i)
                    VALORE_PER_METABOLISMO = VALORE_PER_METABOLISMO + Environment.NewLine
                Next
                '---------------------------------------------------------------------
                VALORE_PER_RENDIMENTO = ""
                For i = Start_VALORE_RENDIMENTO + 1 To End_VALORE_RENDIMENTO - 1
                    VALORE_PER_RENDIMENTO = VALORE_PER_RENDIMENTO + righe(i)
                    VALORE_PER_RENDIMENTO = VALORE_PER_RENDIMENTO + Environment.NewLine
                Next

                Label19.Text = IMMAGINE_PER_ABBIGLIAMENTO
                Label13.Text = VALORE_PER_ABBIGLIAMENTO
                Label20.Text = IMMAGINE_PER_METABOLISMO
                Label15.Text = VALORE_PER_METABOLISMO
                Label14.Text = VALORE_PER_RENDIMENTO

                ' The extracted text is also kept in class-level fields, so it outlives the labels
                ' being refreshed.
                LoadVest = IMMAGINE_PER_ABBIGLIAMENTO
                LoadVestVal = VALORE_PER_ABBIGLIAMENTO
                LoadActiv = IMMAGINE_PER_METABOLISMO
                LoadActivVal = VALORE_PER_METABOLISMO
                LoadRendVal = VALORE_PER_RENDIMENTO

                ' Section captions come from the localized StringaTesto table.
                Label18.Text = StringaTesto(598)
                Label21.Text = StringaTesto(599) & " " & StringaTesto(363)
                Label16.Text = StringaTesto(361)
                Label17.Text = StringaTesto(362)
                '_________________________________________________________________________________________________________________________________________
            End If
        Catch ex As Exception
            ' The error is swallowed after the header reader is closed; no failure is reported to
            ' the caller.
            If stream_reader IsNot Nothing Then stream_reader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the dump-log header, serial, user, start line or end marker cannot be
    ''' found. It returns True otherwise, including for a tipo other than 1 or 2.
    ''' </summary>
    Private Function LetturaCaratteristcheFile_old(ByVal strFile As String, ByVal tipo As Integer) As Boolean

        ' The IEnumerable result is assigned to a List; this works at run time because
        ' ReadFirstLinesFromFile always returns a List.
        Dim regs As List(Of String) = ReadFirstLinesFromFile(strFile, 22)

        ' Resets four class arrays to two elements each, discarding their contents, before any
        ' check, so this also happens when the method returns False.
        ReDim Misura(1), MisDiscomfort(1), MisuraC1(1), MisuraC(1)
        Dim cmq As Integer = 0
        ' Case-sensitive substring search. When no line matches, cmq ends equal to regs.Count,
        ' which the test below relies on.
        For cmq = 0 To regs.Count - 1
            If regs(cmq).Contains("Dump Log") Then Exit For
        Next

        Dim eleData() As String
        If cmq < regs.Count Then
            eleData = regs(cmq).Split("=")
            tipo_log = eleData(1)

            Label12.Text = StringaTesto(597)
            If tipo_log.Contains("D") Then
                Label12.Text = StringaTesto(1141)
                Panel2.Visible = True
                ' Always shows the file's second line, wherever the "Dump Log" line was found.
                Label2.Text = regs(1)

                For cmq = 0 To regs.Count - 1
                    If regs(cmq).Contains("SN=") Then Exit For

                Next
                ' Shows the whole line including the "SN=" prefix, unlike
                ' LetturaCaratteristcheFile, which shows only the value.
                If cmq < regs.Count Then Label4.Text = regs(cmq) Else Return False
                For cmq = 0 To regs.Count - 1
                    If regs(cmq).Contains("User ID=") Then Exit For

                Next
                If cmq < regs.Count Then Label6.Text = regs(cmq) Else Return False

                For cmq = 0 To regs.Count - 1
                    If regs(cmq).Contains("Sample interval=") Then Exit For
                Next
                ' This branch has no bounds check. A "Sample interval=" line missing from the
                ' first 22 lines, or lacking a following line, makes the index throw to the
                ' caller.
                Label8.Text = regs(cmq + 1).Substring(5, 19)
                Label10.Text = regs(cmq + 1).Substring(5, 19)
                Return True
            End If
        Else
            Return False
        End If
        ' Reached only for non-D logs. Label12 keeps the caption set above whatever tipo is.
        Select Case tipo

            Case 1
                Panel2.Visible = True
                Label2.Text = regs(1)

                For cmq = 0 To regs.Count - 1
                    If regs(cmq).Contains("SN=") Then Exit For

                Next
                If cmq < regs.Count Then Label4.Text = regs(cmq) Else Return False
                For cmq = 0 To regs.Count - 1
                    If regs(cmq).Contains("User ID=") Then Exit For

                Next
                If cmq < regs.Count Then Label6.Text = regs(cmq) Else Return False

                For cmq = 0 To regs.Count - 1
                    If regs(cmq).Contains("Sample interval=") Then Exit For
                Next
                ' Both the start and end timestamps take the 19 characters from index 5, so these
                ' lines need at least 24 characters.
                If cmq + 1 < regs.Count Then Label8.Text = regs(cmq + 1).Substring(5, 19) Else Return False

                ' Only the last 512 bytes are scanned for the end marker, so a longer trailer
                ' hides it and the method returns False.
                regs = ReadLastLinesFromFile(strFile, 512)
                ' Scans backwards so the last marker in the tail is found; with no match the loop
                ' leaves cmq at -1.
                For cmq = regs.Count - 1 To 0 Step -1
                    If regs(cmq).Contains("-->End of Log Session") Then Exit For

                Next
                ' cmq must be above 0 so a preceding line exists. A marker found as the very first
                ' tail line, which may be a fragment, also returns False.
                If cmq > 0 Then Label10.Text = regs(cmq - 1).Substring(5, 19) Else Return False

                Return True
            Case 2
                ' Same tag extraction as the tipo 2 branch of LetturaCaratteristcheFile, including
                ' index 0 for missing tags.
                Panel3.Visible = True
                Dim Start_VESTIARIO As Integer
                Dim End_VESTIARIO As Integer

                Dim Start_IMMAGINE_VESTIARIO As Integer
                Dim End_IMMAGINE_VESTIARIO As Integer

                Dim Start_METABOLISMO As Integer
                Dim End_METABOLISMO As Integer

                Dim Start_IMMAGINE_METABOLISMO As Integer
                Dim End_IMMAGINE_METABOLISMO As Integer

                Dim Start_VALORE_RENDIMENTO As Integer
                Dim End_VALORE_RENDIMENTO As Integer

                Dim righe() As String = System.IO.File.ReadAllLines(strFile)
                Dim i As Integer
                For i = 0 To righe.Length - 1
                    If righe(i) = "[Abbigliamento]" Then
                        Start_VESTIARIO = i
                    End If
                    If righe(i) = "[/Abbigliamento]" Then
                        End_VESTIARIO = i
                    End If
                    If righe(i) = "[ValoreAbbigliamento]" Then
                        Start_IMMAGINE_VESTIARIO = i
                    End If
                    If righe(i) = "[/ValoreAbbigliamento]" Then
                        End_IMMAGINE_VESTIARIO = i
                    End If
                    If righe(i) = "[Metabolismo]" Then
                        Start_METABOLISMO = i
                    End If
                    If righe(i) = "[/Metabolismo]" Then
                        End_METABOLISMO = i
                    End If
                    If righe(i) = "[ValoreMetabolismo]" Then
                        Start_IMMAGINE_METABOLISMO = i
                    End If
                    If righe(i) = "[/ValoreMetabolismo]" Then
                        End_IMMAGINE_METABOLISMO = i
                    End If
                    If righe(i) = "[ValoreRendimento]" Then
                        Start_VALORE_RENDIMENTO = i
                    End If
                    If righe(i) = "[/ValoreRendimento]" Then
                        End_VALORE_RENDIMENTO = i
                    End If

                Next
                '-----------------------------------------------------------------------------------
                Dim IMMAGINE_PER_ABBIGLIAMENTO As String = ""
                For i = Start_VESTIARIO + 1 To End_VESTIARIO - 1
                    IMMAGINE_PER_ABBIGLIAMENTO = IMMAGINE_PER_ABBIGLIAMENTO + righe(i)
                    IMMAGINE_PER_ABBIGLIAMENTO = IMMAGINE_PER_ABBIGLIAMENTO + Environment.NewLine
                Next
                '------------------------------------------------------------------
                '---------------------------------------------------------------------------------------------
                Dim VALORE_PER_ABBIGLIAMENTO As String = ""
                For i = Start_IMMAGINE_VESTIARIO + 1 To End_IMMAGINE_VESTIARIO - 1
                    VALORE_PER_ABBIGLIAMENTO = VALORE_PER_ABBIGLIAMENTO + righe(i)
                    VALORE_PER_ABBIGLIAMENTO = VALORE_PER_ABBIGLIAMENTO + Environment.NewLine
                Next
                '------------------------------------------------------------------
                Dim IMMAGINE_PER_METABOLISMO As String = ""
                For i = Start_METABOLISMO + 1 To End_METABOLISMO - 1
                    IMMAGINE_PER_METABOLISMO = IMMAGINE_PER_METABOLISMO + righe(i)
                    IMMAGINE_PER_METABOLISMO = IMMAGINE_PER_METABOLISMO + Environment.NewLine
                Next
                '-----------------------------------------------------------------
                Dim VALORE_PER_METABOLISMO As String = ""
                For i = Start_IMMAGINE_METABOLISMO + 1 To End_IMMAGINE_METABOLISMO - 1
                    VALORE_PER_METABOLISMO = VALORE_PER_METABOLISMO + righe(i)
                    VALORE_PER_METABOLISMO = VALORE_PER_METABOLISMO + Environment.NewLine
                Next
                '---------------------------------------------------------------------
                Dim VALORE_PER_RENDIMENTO As String = ""
                For i = Start_VALORE_RENDIMENTO + 1 To End_VALORE_RENDIMENTO - 1
                    VALORE_PER_RENDIMENTO = VALORE_PER_RENDIMENTO + righe(i)
                    VALORE_PER_RENDIMENTO = VALORE_PER_RENDIMENTO + Environment.NewLine
                Next

                Label19.Text = IMMAGINE_PER_ABBIGLIAMENTO
                Label13.Text = VALORE_PER_ABBIGLIAMENTO
                Label20.Text = IMMAGINE_PER_METABOLISMO
                Label15.Text = VALORE_PER_METABOLISMO
                Label14.Text = VALORE_PER_RENDIMENTO

                LoadVest = IMMAGINE_PER_ABBIGLIAMENTO
                LoadVestVal = VALORE_PER_ABBIGLIAMENTO
                LoadActiv = IMMAGINE_PER_METABOLISMO
                LoadActivVal = VALORE_PER_METABOLISMO
                LoadRendVal = VALORE_PER_RENDIMENTO

                Label18.Text = StringaTesto(598)
                Label21.Text = StringaTesto(599) & " " & StringaTesto(363)
                Label16.Text = StringaTesto(361)
                Label17.Text = StringaTesto(362)
        End Select
        ' Reached after Case 2 and for any tipo not handled by the Select.
        Return True


    End Function

End Class
