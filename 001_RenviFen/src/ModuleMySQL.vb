Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Globalization
Imports System.Threading
Imports System.ComponentModel
Imports System.Text
Imports System.Collections.Generic
Imports MySql.Data.MySqlClient


Module ModuleMySQL

    ''' <summary>
    ''' Shared measure table, one InfoMeas per channel holding type, resolution, unit code, name and
    ''' display text. Within this module only ParsingDumpMemory resizes and fills it, and ReDim
    ''' discards the earlier content. ScriviInfoNET, ScriviInfoNet_Chart and ScriviInfoChart read it
    ''' without setting it, so they see whatever layout the last import left. It starts with one
    ''' default element.
    ''' </summary>
    Public meas(0) As InfoMeas

    ' aggiorno l'header con le colonne della misura raw
    Private Function CompletaCampi_dump(ByVal campi() As String, ByVal header As Long) As String()
        ' The output holds the header columns plus 64 channel slots of five fields each, so its
        ' size is header + 320. For example, header 4 gives 324 entries, indices 0 to 323.
        Dim campi_out(CType(header + ((16 * 4) * 5), Int32) - 1) As String

        Try

            ' campi(3) carries the active-channel mask as a decimal integer, and
            ' Convert.ToString(..., 2) gives its binary text, so 5 becomes "101". A non-numeric
            ' field throws here; the empty Catch swallows it and the array comes back with every
            ' entry still Nothing.
            Dim binary = System.Convert.ToString(CType(campi(3).Trim, Integer), 2)
            Dim maskBit As String = ""
            ' Left-pads the binary text with zeros to exactly 64 characters. The loop runs 64 -
            ' binary.Length times, so "101" becomes 61 zeros followed by "101".
            For i = binary.Length To 63
                maskBit += "0"
            Next
            maskBit += binary

            Dim maskBinary() As Char = maskBit.ToCharArray
            Dim invertMaskBinary(63) As Char
            Dim counter As Int32 = 63
            ' Reverses the padded text so that index i holds bit i, least significant first. For
            ' mask 5 the reversed array has "1" at indices 0 and 2 and "0" everywhere else.
            For i = 0 To 63
                invertMaskBinary(i) = maskBinary(counter)
                counter = counter - 1
            Next

            ' Header fields are copied unchanged, so campi must contain at least header entries.
            For i = 0 To CType(header - 1, Int32)
                campi_out(i) = campi(i)
            Next
            ' prima pass copia tutti i dati nelle colonne attive della misura
            Dim counter1 As Int32 = 0
            ' The input packs only the active channels back to back, five fields each. counter1
            ' walks those packed groups while i walks all 64 slots. For mask 5, slot 0 takes
            ' packed group 0, slot 1 is blanked and slot 2 takes packed group 1. If campi has
            ' fewer packed groups than set bits, the index error ends the copy and the partly
            ' filled array is returned.
            For i = 0 To 63

                If invertMaskBinary(i) = "1" Then

                    campi_out(i * 5 + header + 0) = campi(counter1 * 5 + header + 0)
                    campi_out(i * 5 + header + 1) = campi(counter1 * 5 + header + 1)
                    campi_out(i * 5 + header + 2) = campi(counter1 * 5 + header + 2)
                    campi_out(i * 5 + header + 3) = campi(counter1 * 5 + header + 3)
                    campi_out(i * 5 + header + 4) = campi(counter1 * 5 + header + 4)

                    counter1 += 1
                Else

                    ' Inactive slots get empty strings, so every channel position in the output is
                    ' defined and the column offsets stay fixed at i * 5 + header.
                    campi_out(i * 5 + header + 0) = ""
                    campi_out(i * 5 + header + 1) = ""
                    campi_out(i * 5 + header + 2) = ""
                    campi_out(i * 5 + header + 3) = ""
                    campi_out(i * 5 + header + 4) = ""
                End If
            Next

        Catch ex As Exception

        End Try
        ' Also reached after a swallowed exception, so callers may receive entries that are still
        ' Nothing.
        Return campi_out
    End Function

    ' accodo un valore alla lista dei parametri e restituisco il nome del parametro
    Private Function AggiungiValore(ByVal valori As List(Of String), ByVal valore As String) As String
        ' Appends the value and returns the placeholder that refers to it by position. On an empty
        ' list the first call returns "@v0" and the next returns "@v1". ParsingDumpMemory writes
        ' these names into its VALUES text and later binds fieldValues(p) to "@v{p}", so the list
        ' order and the placeholder numbers must stay in step.
        valori.Add(valore)
        Return $"@v{valori.Count - 1}"
    End Function

    ' cerco la linea che inizia con valore e restituisco il dato dopo il separatore
    Private Function LeggiValore(ByVal valore As String, ByVal separatore As String, ByVal stream() As String) As String
        Dim risultato As String = ""
        ' Matches on a case-insensitive prefix of each trimmed line, and the first match wins, so
        ' "SN" would also match any earlier line beginning with "sn". The result is the trimmed
        ' text between the first and second separator: "Firm.Ver.=1.02" with "=" gives "1.02".
        ' When no line matches the result stays "". A matching line without the separator raises
        ' an index error to the caller.
        For i = 0 To stream.Length - 1
            If stream(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith(valore.ToLower(System.Globalization.CultureInfo.InvariantCulture)) Then
                risultato = stream(i).Split(System.Convert.ToChar(separatore))(1).Trim
                Exit For
            End If
        Next
        Return risultato
    End Function

    ' converto l'intervallo di campionamento in secondi
    Private Function EstraiSampleRate(ByVal s As String) As Integer
        ' Lowercased so the unit words match in any casing. Tokens are tested in the order "sec",
        ' "min", then "h": "15sec" gives 15, "3min" gives 180 and "1h" gives 3600. Text with none
        ' of them returns the default 1, and a number that does not parse throws from
        ' Convert.ToInt32.
        s = s.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
        Dim rate As Integer = 1
        If s.Contains("sec") Then
            rate = Convert.ToInt32(s.Replace("sec", "").Trim)
        ElseIf s.Contains("min") Then
            rate = Convert.ToInt32(s.Replace("min", "").Trim) * 60
        ElseIf s.Contains("h") Then
            rate = Convert.ToInt32(s.Replace("h", "").Trim) * 3600
        End If
        Return rate
    End Function

    ''' <summary>
    ''' Rewrites the data column header of an HD32.3TC dump whose header has WCI, its unit and CO2
    ''' with no PMV/PPD columns, inserting "PMV;;PPD;%" after the WCI unit. One forward reader
    ''' searches for the model line, then "Firm.Ver.=", then "Sample Interval=". Each line must
    ''' therefore come after the previous one; if one is missing, the later searches hit end of
    ''' stream and nothing changes. Any exception, such as a header with fewer than 22 fields, is
    ''' swallowed and the file is left as it was.
    ''' </summary>
    Public Sub CorreggoErroreIntestazioneTabellaDati(ByVal _path As String)
        Dim header_model As String = ""
        Dim header_Firmver As String = ""
        Dim header_main_def As String = ""
        Dim correct_header_main_def As String = ""
        Dim values() As String
        Dim my_stream_reader As System.IO.StreamReader = New System.IO.StreamReader(_path)
        Try
            ' leggo tutto il file, trovo l'intestazione dati e la sostituisco
            Dim buffer As String
            ' cerco l'intestazione del model header_met_map

            While Not my_stream_reader.EndOfStream
                ' Lowercased so the later comparison with "model hd32.3tc" is case-insensitive.
                buffer = my_stream_reader.ReadLine().Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("model") = True Then
                    header_model = buffer
                    Exit While
                End If
            End While
            ' cerco l'intestazione del firm.ver.
            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine().Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("firm.ver.=") = True Then
                    header_Firmver = buffer
                    Exit While
                End If
            End While
            ' Cerco l'intestazione dati principale.
            While Not my_stream_reader.EndOfStream

                ' Trimmed but not lowercased. This exact text is what ReplaceInFile has to find in
                ' the file, so the original casing must survive.
                buffer = my_stream_reader.ReadLine().Trim
                ' qui ho l'intestazione da cercare e sostituire
                If buffer.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("sample interval=") = True Then
                    header_main_def = buffer
                    ' Fields 19, 20 and 21 are tested below, so the line needs at least 22
                    ' semicolon-separated fields. A shorter line raises an index error, which the
                    ' Catch swallows.
                    values = buffer.Split(";")

                    ' verifico la presenza dell'intestazione standard
                    If values(19).ToLower(System.Globalization.CultureInfo.InvariantCulture) = "wci" AndAlso (values(20).ToLower(System.Globalization.CultureInfo.InvariantCulture) = "c" Or values(20).ToLower(System.Globalization.CultureInfo.InvariantCulture) = "f") _
                        AndAlso values(21).ToLower(System.Globalization.CultureInfo.InvariantCulture) = "co2" Then ' ho l'intestazione sbagliata
                        ' qui controllo che tipo di strumento è

                        If header_model = "model hd32.3tc" Then
                            ' Fields 0 to 20, up to the WCI unit, are kept. The four new fields
                            ' take positions 21 to 24, and the old fields from 21 on (CO2 onward)
                            ' follow. For example "...;WCI;C;CO2;ppm" becomes
                            ' "...;WCI;C;PMV;;PPD;%;CO2;ppm;".
                            Dim collHead As New ArrayList
                            For i = 0 To 20
                                collHead.Add(values(i))
                            Next

                            collHead.Add("PMV") ' 21
                            collHead.Add("")    ' 22
                            collHead.Add("PPD") ' 23
                            collHead.Add("%")   ' 24

                            For i = 21 To values.Length - 1
                                collHead.Add(values(i))
                            Next
                            ' qui ho l'intestazione di tutte le misure
                            ' compilo la stringa
                            correct_header_main_def = ""
                            ' Every field, including the last, is followed by ";", so the rebuilt
                            ' header always ends with a semicolon.
                            For i = 0 To collHead.Count - 1
                                correct_header_main_def += collHead(i).ToString
                                correct_header_main_def += ";"
                            Next
                            ' sostituisco
                            my_stream_reader.Close()
                            ' The reader is closed on the line before because ReplaceInFile
                            ' reopens this same path and then overwrites it with File.Copy. The
                            ' Exit Sub that follows skips the Close at the end, which is already
                            ' done.
                            ReplaceInFile(_path, header_main_def, correct_header_main_def)
                            ' esco
                            Exit Sub

                        End If

                    End If

                    ' Only the first "Sample Interval=" line is examined. A header that fails the
                    ' WCI/CO2 test, or a model other than HD32.3TC, ends the search with the file
                    ' unchanged.
                    Exit While
                End If
            End While

        Catch ex As Exception

        End Try
        ' Reached whenever no rewrite happened, including after a swallowed exception.
        my_stream_reader.Close()
    End Sub


    'FUNZIONE TEMPORANEA
    Public Sub CorreggoErroreIntestazioneTabellaDati_hd32_1(ByVal _path As String)
        ' Replaces the data header of an HD32.1 dump with a fixed column list chosen by the
        ' program letter at the end of the "dump log" line. As in the HD32.3TC variant, one reader
        ' finds the dump log line, then the model line, then the "Sample Interval=" line, in that
        ' order. A model line without "hd32.1" stops at once with no change. Exceptions are
        ' swallowed and leave the file untouched.
        Dim header_dump As String = ""
        Dim header_main_def As String = ""
        Dim correct_header_main_def As String = ""
        Dim values() As String
        Dim my_stream_reader As System.IO.StreamReader = New System.IO.StreamReader(_path)
        Try
            ' leggo tutto il file, trovo l'intestazione dati e la sostituisco
            Dim buffer As String
            ' cerco l'intestazione del dump log

            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine().Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("dump log") = True Then
                    header_dump = buffer
                    Exit While
                End If
            End While

            ' cerco l'intestazione del model

            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine().Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("model") = True Then                   ' qui ho trovato la linea con il modello del strumento.
                    ' Only the first model line decides; later model lines are never checked.
                    If buffer.Contains("hd32.1") = False Then
                        my_stream_reader.Close()
                        Exit Sub
                    Else
                        Exit While
                    End If
                End If
            End While

            ' Cerco l'intestazione dati principale.
            While Not my_stream_reader.EndOfStream

                buffer = my_stream_reader.ReadLine().Trim
                ' qui ho l'intestazione da cercare e sostituire
                If buffer.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("sample interval=") = True Then
                    header_main_def = buffer
                    ' Defaults to the unchanged line. A dump log line ending in neither "a" nor
                    ' "b" therefore still passes through ReplaceInFile, which rewrites the file
                    ' with identical content.
                    correct_header_main_def = buffer

                    ' values(0) is the "Sample Interval=..." text before the first ";". It is the
                    ' only part of the original line kept in the replacement.
                    values = buffer.Split(";")

                    ' qui controllo se è prog_a o prog_b
                    If header_dump.EndsWith("a") Then
                        ' header_dump was lowercased, so a dump log line ending in "A" or "a"
                        ' selects this program A list, which ends with a semicolon.
                        correct_header_main_def = values(0) + ";Tw; C;Tg; C;Ta; C;Pr;hPa;RH;%;Va;m/s;Tr; C;WBGT(i); C;WBGT(o); C;WCI; C;"
                    End If

                    If header_dump.EndsWith("b") Then
                        ' The program B list has no trailing semicolon, unlike the A list.
                        correct_header_main_def = values(0) + ";Th; C;Tb; C;Tn; C;Tf; C;Tk; C;P;W/m2;DT; C"
                    End If

                    ' sostituisco
                    my_stream_reader.Close()
                    ' The reader was closed just before because ReplaceInFile overwrites this same
                    ' file.
                    ReplaceInFile(_path, header_main_def, correct_header_main_def)
                    ' esco
                    Exit Sub
                End If
            End While

        Catch ex As Exception

        End Try
        my_stream_reader.Close()
    End Sub

    ''' <summary>
    ''' Replaces every line equal to searchText with replaceText by streaming the file into a
    ''' temporary copy, then copying the copy over the original. The comparison is exact and covers
    ''' the whole line, so callers must pass the line text as it appears in the file. Every output
    ''' line is written with WriteLine, so each line, the last included, ends with the platform
    ''' newline.
    ''' </summary>
    Public Sub ReplaceInFile(ByVal filePath As String, ByVal searchText As String, ByVal replaceText As String)

        ' The temporary name is fixed inside DirectFiles, so each call reuses the same file,
        ' deletes any leftover from before and deletes it again at the end.
        Dim newFile As String = DirectFiles + "\" + "output_tempfile.txt"
        If File.Exists(newFile) = True Then
            File.Delete(newFile)
        End If
        Dim reader As New StreamReader(filePath)
        Dim writer As New StreamWriter(newFile)

        Dim d As FileInfo = New FileInfo(filePath)
        ' Captured before the rewrite so the original last-write time can be restored after the
        ' copy. The file then keeps its old timestamp even though its content changed.
        Dim oldTime As DateTime = d.LastWriteTimeUtc

        While Not reader.EndOfStream
            Dim buffer As String = reader.ReadLine
            ' Lines that differ in any character, including surrounding spaces, are copied through
            ' unchanged.
            If buffer = searchText Then
                writer.WriteLine(replaceText)
            Else
                writer.WriteLine(buffer)
            End If
        End While
        ' Both streams are closed before File.Copy, so the temporary file is flushed and the
        ' original is free to be overwritten.
        reader.Close()
        writer.Close()

        ' qui sostituisco
        File.Copy(newFile, filePath, True)
        ' qui ripristino la data di modificato
        File.SetLastWriteTimeUtc(filePath, oldTime)
        ' qui cancello il file temporaneo
        File.Delete(newFile)

    End Sub

    ' qui controllo che il il file dati non sia corrotto
    ' un file dati è corrotto se inizia con Dump log N.= senza NULL o altri caratteri;
    ' model seguito da NULL o altri caratteri
    ' firm.ver.= seguito da NULL o altri caratteri
    ' firm.date= seguito da NULL o altri caratteri
    ' Sn= seguito da NULL o altri caratteri;
    ' user id= seguito da NULL o altri caratteri
    ' cal.= seguito da NULL o altri caratteri
    ' sample interval= seguito da NULL o altri caratteri
    ' se il file è corrotto ritoro false altrimenti true
    ' il nome del file viene studiato nella funzione chiamante
    ' la funzione controlla se esiste il termine ("-->end of log session");
    ' se non enste lo anche aggiunto per far funzionare le routine di copia del file 

    Public Function ControlloIntegritaFile(ByVal _path As String) As Boolean
        ' Checks that these header lines appear in this order: "Dump log N.=", "Model",
        ' "Firm.Ver.=", "Firm.Date=", "SN=", "User ID=", "Cal.=", "Sample Interval=". Each search
        ' resumes where the previous one stopped, so a line out of order counts as missing and the
        ' function returns False. It then scans the end of the file for the end-of-session marker
        ' and appends one when it is absent.
        Dim my_stream_reader As System.IO.StreamReader = New System.IO.StreamReader(_path)
        Dim file_end As System.IO.StreamReader
        Dim nDumpLog As String = ""
        Dim buffer As String
        Dim fg_exist As Boolean
        Try
            fg_exist = False
            ' controllo che esista DumpLog N.=
            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("dump log n.=") = True Then
                    ' prendo il dato dump log dopo il =
                    nDumpLog = buffer.Split(System.Convert.ToChar("="))(1).Trim
                    fg_exist = True
                    Exit While
                End If
            End While
            If fg_exist = False Then
                my_stream_reader.Close()
                Return False
            End If
            ' controllo che esista Model
            fg_exist = False
            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("model") = True Then
                    fg_exist = True
                    Exit While
                End If
            End While
            If fg_exist = False Then
                my_stream_reader.Close()
                Return False
            End If

            ' controllo che esista firm.ver.=
            fg_exist = False
            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("firm.ver.=") = True Then
                    fg_exist = True
                    Exit While
                End If
            End While
            If fg_exist = False Then
                my_stream_reader.Close()
                Return False
            End If
            ' controllo che esista firm.date=
            fg_exist = False
            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("firm.date=") = True Then
                    fg_exist = True
                    Exit While
                End If
            End While
            If fg_exist = False Then
                my_stream_reader.Close()
                Return False
            End If
            ' controllo che esista sn=
            fg_exist = False
            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("sn=") = True Then
                    fg_exist = True
                    Exit While
                End If
            End While
            If fg_exist = False Then
                my_stream_reader.Close()
                Return False
            End If

            ' controllo che esista user id=
            fg_exist = False
            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("user id=") = True Then
                    fg_exist = True
                    Exit While
                End If
            End While
            If fg_exist = False Then
                my_stream_reader.Close()
                Return False
            End If

            ' controllo che esista cal.=
            fg_exist = False
            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("cal.=") = True Then
                    fg_exist = True
                    Exit While
                End If
            End While
            If fg_exist = False Then
                my_stream_reader.Close()
                Return False
            End If

            ' controllo che esista sample interval=
            fg_exist = False
            While Not my_stream_reader.EndOfStream
                buffer = my_stream_reader.ReadLine.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                If buffer.StartsWith("sample interval=") = True Then
                    fg_exist = True
                    Exit While
                End If
            End While
            If fg_exist = False Then
                my_stream_reader.Close()
                Return False
            End If
        Catch ex As Exception
            ' Any read error, such as a file that cannot be opened or decoded, counts as a corrupt
            ' file.
            my_stream_reader.Close()
            Return False
        End Try
        ' The header reader is closed before a second reader opens the same file for the tail
        ' check.
        my_stream_reader.Close()

        ' qui se il file è quasi integro devo controllare che termini con 
        file_end = New System.IO.StreamReader(_path)
        Try
            fg_exist = False
            ' qui devo agire diversamente se il file è lungo

            ' Set stream position 1024 bytes from end of StreamReader . 
            If file_end.BaseStream.Length > 1024 Then
                file_end.BaseStream.Seek(-1024, SeekOrigin.End)
            End If

            ' qui passo dappertutto e controllo se termina il file con la parola -->End of log session 
            While Not file_end.EndOfStream
                buffer = file_end.ReadLine.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture)
                ' The marker test is a lowercase prefix test, so "-->End of Log Session 12<--" and
                ' any other casing of it match.
                If buffer.StartsWith("-->end of log session") = True Then
                    fg_exist = True
                    Exit While
                End If
            End While
            ' Closed before File.AppendText, which opens the same path for writing.
            file_end.Close()
            ' se non esiste aggiungo
            If fg_exist = False Then
                ' For dump number 12 this appends "-->End of Log Session 12<--". fg_exist stays
                ' False, so this call returns False even though the marker was added. A later call
                ' on the same file finds the marker and returns True, provided the header checks
                ' pass.
                Dim sw As StreamWriter = File.AppendText(_path)
                sw.WriteLine($"-->End of Log Session {nDumpLog}<--")
                sw.Close()
            End If

        Catch ex As Exception
            file_end.Close()
            Return False
        End Try
        ' True only when all header lines were found in order and the end marker was already in
        ' the tail.
        Return fg_exist
    End Function


    ''' <summary>
    ''' Takes a record timestamp of the form "Date=YYYY/MM/DD hh:mm:ss" and returns two forms of it.
    ''' The return value drops the first seven characters ("Date=" plus the century digits) and all
    ''' spaces, slashes and colons, giving yyMMddhhmmss: "Date=2021/03/15 10:20:30" returns
    ''' "210315102030". dataOra receives the same instant as an OLE Automation date number written
    ''' with "." as the decimal separator.
    ''' </summary>
    Private Function ConvertTimestamp(ByVal timestamp As String, ByRef dataOra As String) As String
        Dim str_date As String = timestamp
        Dim value As String
        Dim dateValue As Date
        Dim _year As Integer
        Dim _month As Integer
        Dim _day As Integer
        Dim _hour As Integer
        Dim _minute As Integer
        Dim _second As Integer

        Try
            ' qui ho la stringa 
            ' rimuovo eventuali spozi e le barre
            value = timestamp.Trim.Substring(7).Trim()
            ' Removing spaces, slashes and colons leaves only the digits.
            value = value.Replace(" ", "")
            value = value.Replace("/", "")
            value = value.Replace(":", "")

            timestamp = value.Trim()

            ' The date parts are read at fixed offsets of the original text: year 5 to 8, month 10
            ' to 11, day 13 to 14, hour 16 to 17, minute 19 to 20, second 22 to 23. These offsets
            ' hold only when the text begins exactly with "Date=" and uses two-digit fields.
            ' ParsingDumpMemory guarantees the prefix by rebuilding it before the call.
            _year = Convert.ToInt32(str_date.Substring(5, 4))
            _month = Convert.ToInt32(str_date.Substring(10, 2))
            _day = Convert.ToInt32(str_date.Substring(13, 2))
            _hour = Convert.ToInt32(str_date.Substring(16, 2))
            _minute = Convert.ToInt32(str_date.Substring(19, 2))
            _second = Convert.ToInt32(str_date.Substring(22, 2))
            dateValue = New Date(_year, _month, _day, _hour, _minute, _second)
            Dim oaDate As Double

            ' ToOADate counts days from 30 December 1899 and stores the time of day as a fraction,
            ' so 2021/03/15 12:00:00 gives 44270.5.
            oaDate = dateValue.ToOADate
            dataOra = oaDate.ToString

            ' Double.ToString follows the current culture. When SeparatoreDecimale is not ".", it
            ' is replaced so the DATE_DOUBLE value always uses a point.
            If SeparatoreDecimale <> "." Then dataOra = dataOra.Replace(SeparatoreDecimale, ".")

        Catch ex As Exception
            ' On any parse failure the record still gets a fixed 12-digit value. dataOra keeps
            ' whatever the caller passed in, which is "" when called from ParsingDumpMemory.
            Return "000101000000"
        End Try

        ' The compact 12-digit form becomes the DATE_TIME value, the primary key of the data
        ' table.
        Return timestamp

    End Function

    ''' <summary>
    ''' Builds the CREATE TABLE text for a data table: eight fixed columns, then _numMeas + 1 groups
    ''' of twelve columns (TEXT, STAT, TYPE, MEAS, UM, RES and six BIT flags). ParsingDumpMemory
    ''' passes 63, giving 64 groups and 8 + 64 × 12 = 776 columns. header must already hold the
    ''' "CREATE TABLE ... name" part.
    ''' </summary>
    Private Function CreaQuery_ED(ByVal header As String, ByVal _numMeas As Integer) As String
        Dim query As String
        query = $"{header} ("
        query += $"DATE_TIME DATETIME,{vbNewLine}"
        query += $"DATE_DOUBLE DOUBLE,{vbNewLine}"
        query += $"NET_ID INT,{vbNewLine}"
        query += $"ADDR_ID INT,{vbNewLine}"
        query += $"SN_ID VARCHAR(8),{vbNewLine}"
        query += $"MAC_ID VARCHAR(50),{vbNewLine}"
        query += $"BIT_MASK VARCHAR(50),{vbNewLine}"
        query += $"TYPE VARCHAR(1),{vbNewLine}"
        ' Group numbers start at 1, so with 63 the groups run from TEXT_1 to TEXT_64.
        For i = 1 To _numMeas + 1
            query = query + $"TEXT_{i} VARCHAR(50) NULL DEFAULT '0',{vbNewLine}"
            query = query + $"STAT_{i} INT NULL DEFAULT '0',{vbNewLine}"
            query = query + $"TYPE_{i} INT NULL DEFAULT '255',{vbNewLine}"
            query = query + $"MEAS_{i} DOUBLE NULL DEFAULT '0',{vbNewLine}"
            query = query + $"UM_{i} INT NULL DEFAULT '255',{vbNewLine}"
            query = query + $"RES_{i} INT NULL DEFAULT '0',{vbNewLine}"
            ' Flag names are zero-padded below 10 (E05_1) and not from 10 on (E12_1).
            ' CreaColumns_ED and ScriviInfoChart build the same names, so all three must change
            ' together.
            If i < 10 Then
                query = query + $"E0{i}_1 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E0{i}_2 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E0{i}_3 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E0{i}_4 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E0{i}_5 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E0{i}_6 BIT NULL DEFAULT b'0',{vbNewLine}"
            Else
                query = query + $"E{i}_1 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E{i}_2 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E{i}_3 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E{i}_4 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E{i}_5 BIT NULL DEFAULT b'0',{vbNewLine}"
                query = query + $"E{i}_6 BIT NULL DEFAULT b'0',{vbNewLine}"
            End If
        Next
        ' DATE_TIME is the primary key, so the table holds one row per timestamp.
        ' ParsingDumpMemory's REPLACE INTO therefore overwrites a row with the same time instead
        ' of failing when a file is imported again.
        query += $"PRIMARY KEY (DATE_TIME), {vbNewLine}"
        query += $"KEY DATE_DOUBLE (DATE_DOUBLE), {vbNewLine}"
        query += $"KEY NET_ID (NET_ID)) {vbNewLine}"
        ' Each group line ends with a comma, so the key definitions must follow directly to close
        ' the list.
        query += $"ENGINE = MyISAM;"
        Return query
    End Function

    ''' <summary>
    ''' Builds the parenthesised column list for ParsingDumpMemory's REPLACE, matching
    ''' CreaQuery_ED(_numMeas) column for column. The loop writes groups 1 to _numMeas, each
    ''' followed by a comma. The last group, _numMeas + 1, is written separately so the list ends
    ''' without a comma.
    ''' </summary>
    Private Function CreaColumns_ED(ByVal _numMeas As Integer) As String
        Dim query As String
        query = $" ("
        query += $"DATE_TIME,"
        query += $"DATE_DOUBLE,"
        query += $"NET_ID,"
        query += $"ADDR_ID,"
        query += $"SN_ID,"
        query += $"MAC_ID,"
        query += $"BIT_MASK,"
        query += $"TYPE,"
        Dim i As Integer
        For i = 1 To _numMeas
            query += $"TEXT_{i},"
            query += $"STAT_{i},"
            query += $"TYPE_{i},"
            query += $"MEAS_{i},"
            query += $"UM_{i},"
            query += $"RES_{i},"
            If i < 10 Then
                query += $"E0{i}_1,"
                query += $"E0{i}_2,"
                query += $"E0{i}_3,"
                query += $"E0{i}_4,"
                query += $"E0{i}_5,"
                query += $"E0{i}_6,"
            Else
                query += $"E{i}_1,"
                query += $"E{i}_2,"
                query += $"E{i}_3,"
                query += $"E{i}_4,"
                query += $"E{i}_5,"
                query += $"E{i}_6,"
            End If
        Next
        ' With _numMeas = 63 this separate group is 64, whose flag names need no zero padding, so
        ' the unpadded E{i} form matches the table.
        i = _numMeas + 1
        query += $"TEXT_{i},"
        query += $"STAT_{i},"
        query += $"TYPE_{i},"
        query += $"MEAS_{i},"
        query += $"UM_{i},"
        query += $"RES_{i},"
        query += $"E{i}_1,"
        query += $"E{i}_2,"
        query += $"E{i}_3,"
        query += $"E{i}_4,"
        query += $"E{i}_5,"
        query += $"E{i}_6"
        query += $") "
        Return query
    End Function

    ''' <summary>
    ''' Expands the low six bits of err_byte into six ",true"/",false" literals, bit value 1 first.
    ''' Each literal has a leading comma so it can be appended straight after the previous value in
    ''' a VALUES list. For example, 32 gives ",false,false,false,false,false,true" and 5 gives
    ''' ",true,false,true,false,false,false". Bits 64 and 128 are ignored.
    ''' </summary>
    Private Function Converti_err_byte(ByVal err_byte As Byte) As String
        Dim err_str As String = ""
        ' qui analizzo una misura e determino lo stato 
        If Convert.ToBoolean(err_byte And 1) Then
            err_str += ",true"
        Else
            err_str += ",false"
        End If
        If Convert.ToBoolean(err_byte And 2) Then
            err_str += ",true"
        Else
            err_str += ",false"
        End If
        If Convert.ToBoolean(err_byte And 4) Then
            err_str += ",true"
        Else
            err_str += ",false"
        End If
        If Convert.ToBoolean(err_byte And 8) Then
            err_str += ",true"
        Else
            err_str += ",false"
        End If
        If Convert.ToBoolean(err_byte And 16) Then
            err_str += ",true"
        Else
            err_str += ",false"
        End If
        If Convert.ToBoolean(err_byte And 32) Then
            err_str += ",true"
        Else
            err_str += ",false"
        End If
        Return err_str
    End Function


    ''' <summary>
    ''' Maps a one-letter status to its numeric code: L gives 1, H gives 2, U gives 4, O gives 16, E
    ''' gives 32 and N gives 0. The match is case-sensitive, and any other text, including Nothing
    ''' and lowercase letters, gives 32.
    ''' </summary>
    Private Function ConvertStatus(ByVal val As String) As String
        Dim value As String
        Try
            value = val
            Select Case value
                Case "E"
                    val = "32"
                Case "U"
                    val = "4"
                Case "O"
                    val = "16"
                Case "N"
                    val = "0"
                Case "H"
                    val = "2"
                Case "L"
                    val = "1"
                Case Else
                    val = "32"
            End Select
        Catch ex As Exception
            Return "32"
        End Try
        Return val
    End Function

    ''' <summary>
    ''' Deletes the directory with all its contents when it exists, then recreates it empty. The
    ''' result is an empty directory whatever was there before.
    ''' </summary>
    Public Function DeleteAllFileInFolder(ByVal path As String) As Boolean
        ' qui se esiste lo elimino e poi lo ricreo
        If Directory.Exists(path) Then
            Directory.Delete(path, True)
        End If
        Directory.CreateDirectory(path)
        Dim dinfo As DirectorySecurity = Directory.GetAccessControl(path)
        ' Adds an allow rule giving the Everyone well-known SID full control of the new directory.
        ' The method always returns True; failures surface as exceptions to the caller, not as
        ' False.
        dinfo.AddAccessRule(New FileSystemAccessRule(New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing), FileSystemRights.FullControl, AccessControlType.Allow))
        Directory.SetAccessControl(path, dinfo)
        Return True
    End Function

    ' qui inizio a accodare ogni dato ricevuto
    ' suppongo che il dato sia in ordine ma non assolutamente in ordine

    Public Function ParsingDumpMemory(ByVal handle As Int32, _
                                      ByVal curdir As String, _
                                      ByVal nameFile As String, _
                                      ByVal nameFileDB As String) As Int32
        ' Imports one HD32 dump-log text file into table nameFileDB of db_renvifen. It returns 0
        ' on success, -1 when MySQL is not connected or any step fails, and -3 when the background
        ' worker BackWorkers(handle) is cancelled. The file is read three times: the first 51
        ' lines for the header, the last 1024 bytes for the final record and end time, then from
        ' the first data line up to the end-of-session marker to write rows.
        If fg_MySQL_Connect = False Then
            Return -1
        End If
        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                      $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"

        ' conn.Open is outside the outer Try, so a connection failure propagates as an exception,
        ' not as -1.
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()
        Try

        ' The database name is fixed here; only the table name comes from the caller.
        Dim dbName As String = "db_renvifen"

        ' creo un database se non esiste
        Try
            Dim cmdText = $"create database if not exists {dbName};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdText, conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return -1
        End Try

        ' FileInfo supplies the size and last-write time stored in the device record.
        Dim info_file As FileInfo = New FileInfo($"{curdir}{Path.DirectorySeparatorChar}{nameFile}")
        Dim statistics As ULong = 0
        nID = "1"
        ' 2 passaggi. In un primo passaggio leggo tutto il file
        ' in un secondo passaggio scrivo tutto il file
        ' rilevo il tipo di strumento da prima intestazione (2 o 3).
        Dim my_stream_reader As System.IO.StreamReader = New System.IO.StreamReader($"{curdir}{Path.DirectorySeparatorChar}{nameFile}")
        ' Holds the first 51 lines, indices 0 to 50. Entries past the end of the file stay "", so
        ' the prefix searches below never meet Nothing. Every header line, including the column
        ' header, must fall within these 51 lines.
        Dim curCampi(50) As String
        For i = 0 To curCampi.Length - 1
            curCampi(i) = ""
        Next
        Dim counter_Head As Int32 = 0
        While my_stream_reader.EndOfStream = False
            ' Stops after 51 lines even when the file is longer; data lines are read later by a
            ' separate reader.
            If counter_Head < curCampi.Length Then
                curCampi(counter_Head) = my_stream_reader.ReadLine()
            Else
                Exit While
            End If
            counter_Head += 1
        End While
        my_stream_reader.Close()

        ' qui ho tutte le linee del file
        ' leggo le informazioni globali
        Dim infodev As New Struct_info_DEVICE

        infodev.TableText = nameFile
        infodev.Size = info_file.Length.ToString
        infodev.Modified = info_file.LastWriteTime.ToString
        infodev.FileType = "File"
        infodev.InstrType = "HD32"
        infodev.Header = ""
        infodev.Ch_probe = New Ch_PROBE(63) {}
        infodev.Type = New String(63) {}
        ' qui codice standard

        For i = 0 To curCampi.Length - 1
            ' Each header field is taken from the first line with its prefix. A missing line
            ' leaves the field at its default.
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("dump log n.=") = True Then
                ' uso il nome del file
                infodev.DumpLog = curCampi(i).Trim
                Exit For
            End If
        Next
        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("/*") = True Then
                infodev.InstrSubModel = curCampi(i + 1).Trim
                Exit For
            End If
        Next
        infodev.Met = 0
        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("met=") = True Then
                ' Met and Clo keep only the trimmed text after "=", with "." swapped for
                ' SeparatoreDecimale, so a value like "1.2" reads correctly under the current
                ' decimal separator. A missing line leaves the preset 0.
                infodev.Met = curCampi(i).Trim.Split("="c)(1).Trim.Replace(".", SeparatoreDecimale)
                Exit For
            End If
        Next
        infodev.Clo = 0
        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("clo=") = True Then
                infodev.Clo = curCampi(i).Trim.Split("="c)(1).Trim.Replace(".", SeparatoreDecimale)
                Exit For
            End If
        Next
        infodev.Turb = 0
        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("turbulence=") = True Then
                ' Turbulence keeps the whole trimmed line, prefix included.
                infodev.Turb = curCampi(i).Trim
                Exit For
            End If
        Next
        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("model") = True Then
                ' "Model" is removed only in this exact casing. The remaining text is later
                ' compared in lowercase with "hd32.1 prog.a", so "Model HD32.1 Prog.A" selects the
                ' PMV/PPD branch.
                infodev.InstrModel = curCampi(i).Replace("Model", "").Trim
                Exit For
            End If
        Next

        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("cal.=") = True Then
                infodev.Cal = curCampi(i).Trim
                Exit For
            End If
        Next
        ' Probe lines have the form "Ch.N;type;cal;sn". For each channel number from 1 to 64, a
        ' matching line fills Ch_probe(N - 1) with its type, calibration and serial number.
        For i = 1 To 64
            For j = 0 To curCampi.Length - 1
                If curCampi(j).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith($"ch.{i};") = True Then
                    Dim campo As String()
                    campo = curCampi(j).Trim.Split(";")
                    infodev.Ch_probe(i - 1).type = campo(1).Trim
                    infodev.Ch_probe(i - 1).cal = campo(2).Trim
                    infodev.Ch_probe(i - 1).sn = campo(3).Trim
                    i += 1
                End If
            Next

        Next
        ' Read through LeggiValore, which returns the text after the first "=" of the first
        ' matching line. The serial number is kept in a local because every data row stores it in
        ' both SN_ID and MAC_ID.
        infodev.InstrFirmVer = LeggiValore("Firm.Ver.", "=", curCampi)
        infodev.InstrFirmDate = LeggiValore("Firm.Date", "=", curCampi)
        Dim __serNumber As String = LeggiValore("SN", "=", curCampi)
        infodev.InstrSN = __serNumber
        infodev.UserCode = LeggiValore("User ID", "=", curCampi)

        ' Backslashes are doubled here. ScriviInfoNET turns "\\" back into "\" before storing
        ' ProjectName, so the stored path has single backslashes.
        infodev.ProjectName = curdir.Replace("\", "\\")

        ' Column-header index used when no "Sample Interval" line is found among the 51 lines.
        Dim num_head As Int32 = 20
        Dim logInterval As Int32
        For i = 0 To curCampi.Length - 1

            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("sample interval") = True Then
                ' infodev.Header collects every line from the first one through the Sample
                ' Interval line, each ended with CR LF.
                For m = 0 To i
                    infodev.Header += curCampi(m) + vbCrLf
                Next
                ' controllo l'intervallo
                Dim interval As String
                'Sample Interval = 2sec; time: 3min; temp.: 1sec; other: 3min; date: 1h
                'Sample Interval = 15sec, time: 3min; temp.: 1sec; other: 3min; date: 1h
                interval = curCampi(i).Trim.Split(";"c)(0).Trim.Split("="c)(1).Trim
                ' The interval is the text between "=" and the first ";" of that line: "Sample
                ' Interval = 15sec; time: 3min" gives "15sec", which is 15 seconds. A result of 0
                ' falls back to 15, so the record-count division below never divides by zero.
                logInterval = EstraiSampleRate(interval)
                If logInterval = 0 Then logInterval = 15
                ' The Sample Interval line is itself the column header; data starts on the next
                ' line, num_data.
                num_head = i
                Exit For
            End If
        Next


        ' Copy of the column header that may get extra fields below; curCampi keeps the original.
        Dim header = curCampi(num_head)
        ' For HD32.1 program A dumps whose dump log line contains no "b", PMV and PPD are appended
        ' to every data row below. The header therefore gets matching "PMV;;PPD;%" fields.
        If infodev.InstrModel.ToLower(System.Globalization.CultureInfo.InvariantCulture) = "hd32.1 prog.a" Then
            If infodev.DumpLog.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("b") = False Then
                header += "PMV;;PPD;%"
            End If
        End If
        Dim num_data As Int32 = num_head + 1

        ' qui ho una stringa che mi conviene sdoppiare in due
        Dim stra_meas As New StringBuilder
        Dim stra_meas_id As New StringBuilder

        Dim num_meas As Int32 = 0
        Dim values() As String

        ' qui inizio a leggere le righe dei dati e a studiare le misure. 
        Dim my_stream_reader_MT As System.IO.StreamReader = New System.IO.StreamReader($"{curdir}{Path.DirectorySeparatorChar}{nameFile}")
        ' Only the last 1024 bytes are scanned for the end marker. previousLog ends up as the line
        ' just before the marker, which is the last data record.
        If my_stream_reader_MT.BaseStream.Length > 1024 Then
            my_stream_reader_MT.BaseStream.Seek(-1024, SeekOrigin.End)
        End If
        Dim previousLog As String = Nothing
        Dim actualLog As String = Nothing
        Dim dataFineMemoria As DateTime
        While Not my_stream_reader_MT.EndOfStream
            actualLog = my_stream_reader_MT.ReadLine.Trim
            If actualLog.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("-->end of log session") Then
                ' Characters 5 to 23 of that record are the "YYYY/MM/DD hh:mm:ss" after "Date=",
                ' and Convert.ToDateTime parses them with the current culture.
                dataFineMemoria = Convert.ToDateTime(previousLog.Substring(5, 19))
                Exit While
            Else
                previousLog = actualLog
            End If
        End While
        my_stream_reader_MT.Close()

        ' Start time from the first data line, at the same offsets.
        Dim dataInizioMemoria As DateTime = Convert.ToDateTime(curCampi(num_data).Substring(5, 19))

        Dim dayMemory As TimeSpan = dataFineMemoria - dataInizioMemoria
        ' Estimated number of records, used only as the progress denominator. From 10:00:00 to
        ' 10:10:00 at 15 s this gives 600 / 15 + 1 = 41. CType rounds a fractional quotient to the
        ' nearest integer, and an end time before the start makes the conversion overflow, which
        ' the outer Catch turns into -1.
        statistics = CType(dayMemory.TotalSeconds / logInterval, UInt64) + CType(1, UInt64)

        ' ultima riga per determina quali campi devo cominciare a studiare e il numero esatto delle misure

        If statistics > 0 Then
            ' statistics is at least 1 once computed, so this block always runs. It derives the
            ' exact measure count from the last record.
            previousLog = previousLog.Trim
            If previousLog.EndsWith(";") = True Then
                previousLog = previousLog.Substring(0, previousLog.Length - 1)
            End If

            ' Removes any "Date=" or "date=" and puts one "Date=" in front, so values(0) always
            ' begins with the prefix ConvertTimestamp expects.
            previousLog = "Date=" + previousLog.Replace("Date=", "").Replace("date=", "").Trim

            If infodev.InstrModel.ToLower(System.Globalization.CultureInfo.InvariantCulture) = "hd32.1 prog.a" Then
                If infodev.DumpLog.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("b") = False Then

                    ' The PMV inputs come from fixed positions in the record: values(5) is Ta,
                    ' values(3) is UR, values(7) is Va and values(6) is Tr, with values(0) holding
                    ' the date. Clo and Met of 0 or Nothing take clo_default and met_default.
                    values = previousLog.Trim.Split(";"c)
                    If infodev.Clo = 0 Or infodev.Clo = Nothing Then infodev.Clo = clo_default
                    If infodev.Met = 0 Or infodev.Met = Nothing Then infodev.Met = met_default

                    Dim Ta As Double
                    Dim UR As Double
                    Dim Va As Double
                    Dim Tr As Double

                    ' If any of the four fields holds "err", or Clo or Met is 0, the row gets
                    ' "ERR." for both PMV and PPD. Its field count then matches a row with
                    ' computed values.
                    If values(5).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("err") Or
                      values(3).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("err") Or
                      values(7).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("err") Or
                      values(6).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("err") Or
                      infodev.Clo = 0 Or infodev.Met = 0 Then
                        previousLog += $"; ERR.; ERR."
                    Else
                        Ta = Convert.ToDouble(values(5).Trim.ToString.Replace(".", SeparatoreDecimale))
                        UR = Convert.ToDouble(values(3).Trim.ToString.Replace(".", SeparatoreDecimale))
                        Va = Convert.ToDouble(values(7).Trim.ToString.Replace(".", SeparatoreDecimale))
                        Tr = Convert.ToDouble(values(6).Trim.ToString.Replace(".", SeparatoreDecimale))
                        ' Met is multiplied by 58.15 before the call. The results are read from
                        ' PMV and PPD afterwards and written with "." as the decimal separator.
                        Calcolo_PMV(Ta, UR, Va, Tr, infodev.Clo, infodev.Met * 58.15, 0)
                        previousLog += $"; {PMV.ToString.Replace(SeparatoreDecimale, ".")}; {PPD.ToString.Replace(SeparatoreDecimale, ".")}"
                    End If
                End If
            End If

            values = previousLog.Trim.Split(";"c)
            ' The measure count is the number of fields minus the date: "Date=...;21.5;45.0" gives
            ' 2.
            num_meas = values.Length - 1
            ' ReDim replaces the shared meas array with num_meas fresh elements, dropping anything
            ' from an earlier import.
            If num_meas > 0 Then ReDim meas(num_meas - 1)

        End If

        ' qui ho l'header e esatto numero di misure 
        ' inizio a leggere la linea per linea
        If header.Contains(",") Then
            '       if the data header has commas it is new format
            ' qui ho la nuova struttura header e data
            values = header.Split(";"c)
            ' The count derived from the last record takes priority; the header count is used only
            ' when it is still zero. A header containing commas has one "type,unit" field per
            ' measure.
            If num_meas = 0 Then
                num_meas = values.Length - 1
                If num_meas > 0 Then ReDim meas(num_meas - 1)
            End If

            ' devo scomporre la struttura 
            Dim cnt_meas As Int32 = 0
            ' Each field after the first is split at ",": word(0) yields type and resolution
            ' through EstraiTypeMeasRes, and word(1) yields the unit code through EstraiUnitMeas.
            ' A field without a comma raises an index error, and the import returns -1.
            For j = 1 To values.Length - 1

                Dim word As String() = values(j).Split(","c)
                EstraiTypeMeasRes(word(0).Trim, meas(cnt_meas).meas_type, meas(cnt_meas).resolution)
                meas(cnt_meas).unit_meas = EstraiUnitMeas(word(1).Trim)
                cnt_meas += 1
            Next

        Else
            ' A trailing ";" is removed first, so the name/unit pairs divide evenly.
            header = header.Trim
            If header.EndsWith(";") = True Then
                header = header.Substring(0, header.Length - 1).Trim
            End If
            ' qui non uso la virgola
            values = header.Split(";"c)
            If num_meas = 0 Then
                ' In pair format "Sample Interval=15sec;Ta; C;RH;%" has five fields, giving (5 -
                ' 1) / 2 = 2 measures.
                num_meas = CType((values.Length - 1) / 2, Int16)
                If num_meas > 0 Then ReDim meas(num_meas - 1)
            End If

            ' qui ho sul w il valore di tutte le misure
            Dim word As String

            Dim cnt_meas As Int32 = 0
            ' Steps through the name/unit pairs with j = 1, 3, 5 and so on. Both meas_name and
            ' meas_text start as the trimmed name; the unit code comes from the following field.
            For j = 1 To values.Length - 2 Step 2
                word = values(j)
                EstraiTypeMeasRes(word.Trim, meas(cnt_meas).meas_type, meas(cnt_meas).resolution)
                meas(cnt_meas).meas_text = word.Trim
                meas(cnt_meas).meas_name = word.Trim
                word = values(j + 1)
                meas(cnt_meas).unit_meas = EstraiUnitMeas(word.Trim)
                ' meas_text becomes the name followed by the unitMeas label of its unit code in
                ' parentheses, the text later shown for the curve.
                meas(cnt_meas).meas_text += $" ({unitMeas(meas(cnt_meas).unit_meas)})"
                meas(cnt_meas).err_code = ""
                meas(cnt_meas).value = 0
                cnt_meas += 1
            Next
        End If
        If infodev.InstrModel.ToLower(System.Globalization.CultureInfo.InvariantCulture) = "hd32.1 prog.a" Then
            Dim pippo As String = ""
        End If
        Dim stat_id As String = ""
        Dim meas_id As String
        Dim map_meas As String = ""
        ' meas_id is the active-channel mask as a decimal string: 3 measures give 2^3 - 1 = 7. It
        ' is stored in BIT_MASK of every row.
        Dim mm As Double = Math.Pow(2, num_meas) - 1
        meas_id = mm.ToString
        Dim mask_meas As String = ""

        stat_id = ""
        ' Same padding-and-reverse scheme as CompletaCampi_dump: meas.Length ones, padded to 64
        ' characters and reversed so index i stands for channel i.
        For i = 0 To meas.Length - 1
            stat_id += "1"
        Next
        Dim maskBinary() As Char = stat_id.ToCharArray
        For i = maskBinary.Length To 63
            mask_meas += "0"
        Next
        mask_meas += stat_id


        maskBinary = mask_meas.ToCharArray
        Dim invertMaskBinary(63) As Char
        Dim counter As Int32 = 63
        For i = 0 To 63
            invertMaskBinary(i) = maskBinary(counter)
            counter = counter - 1
        Next

        ' Builds 64 semicolon-separated type codes: the measure type for active channels and 255
        ' for the rest.
        For i = 0 To 63
            If i > 0 Then map_meas += ";"
            If invertMaskBinary(i) = "1" Then
                map_meas += meas(i).meas_type
            Else
                map_meas += "255"
            End If
        Next

        ' qui inizio a creare il file giusto e gli header giusti
        ' inserisco l'intestazione
        ' N.B. il campo trim sarà eliminato nel campo definito.
        ' qui inizio a cerare il riferimento al file dei dati

        Dim objReader = My.Computer.FileSystem.OpenTextFileReader($"{curdir}{Path.DirectorySeparatorChar}{nameFile}")

        ' Skips the header lines and the column header, so the first ReadLine in the loop returns
        ' the first data record.
        For i As Int32 = 0 To num_data - 1
            objReader.ReadLine()
        Next

        Dim numRecord As ULong = 0
        Dim addr_exp As String
        Dim Iscrizione As String
        Dim cmd_text As String

        addr_exp = "1"
        Iscrizione = "1"
        cmd_text = "d"

        ' qui controllo se nel database esiste la tabella se non esiste la creo
        Dim cmdDb As String = ""
        Dim create_query As String = ""
        ' The table is created only if absent. An existing table keeps its rows, and REPLACE INTO
        ' overwrites those with matching timestamps.
        cmdDb = $"CREATE TABLE IF NOT EXISTS {dbName}.{nameFileDB}"
        create_query = CreaQuery_ED(cmdDb, 63)
        ' Built with the same 63 as the CREATE text, so the column list and the table agree.
        Dim cmdColumns As String = CreaColumns_ED(63)
        '           qui devo creare la tabella
        Dim oCommand As MySqlCommand = New MySqlCommand(create_query, conn)
        Try
            ' A failed CREATE closes both the reader and the connection and returns -1 before any
            ' row is written.
            oCommand.ExecuteNonQuery()
        Catch ex As Exception
            objReader.Close()
            conn.Close()
            Return -1
        End Try

        While Not objReader.EndOfStream
            Try
                Dim buffer As String = objReader.ReadLine
                'qui ricevo tutto il buffer
                ' evetualmente analizzo caso per caso
                If buffer = "" Then
                    ' Blank lines are skipped without counting toward progress.
                    Continue While
                End If
                buffer = buffer.Trim
                ' The end-of-session marker stops the loop, so anything after it is never
                ' imported.
                If buffer.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("-->end of log session") = True Then
                    objReader.Close()
                    Exit While
                End If
                ' A trailing ";" would add an empty field; an empty value counts as an error
                ' below, so it is removed first.
                If buffer.EndsWith(";") = True Then
                    buffer = buffer.Substring(0, buffer.Length - 1)
                End If
                If infodev.InstrModel.ToLower(System.Globalization.CultureInfo.InvariantCulture) = "hd32.1 prog.a" Then
                    If infodev.DumpLog.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("b") = False Then

                        values = buffer.Trim.Split(";"c)
                        ' Per-row PMV/PPD, computed as for the last record. Here Clo and Met of 0
                        ' or Nothing become 1 before the error check.
                        If infodev.Clo = 0 Or infodev.Clo = Nothing Then infodev.Clo = 1
                        If infodev.Met = 0 Or infodev.Met = Nothing Then infodev.Met = 1

                        Dim Ta As Double
                        Dim UR As Double
                        Dim Va As Double
                        Dim Tr As Double

                        If values(5).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("err") Or
                          values(3).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("err") Or
                          values(7).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("err") Or
                          values(6).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("err") Or
                          infodev.Clo = 0 Or infodev.Met = 0 Then
                            buffer += $"; ERR.; ERR."
                        Else
                            Ta = Convert.ToDouble(values(5).Trim.ToString.Replace(".", SeparatoreDecimale))
                            UR = Convert.ToDouble(values(3).Trim.ToString.Replace(".", SeparatoreDecimale))
                            Va = Convert.ToDouble(values(7).Trim.ToString.Replace(".", SeparatoreDecimale))
                            Tr = Convert.ToDouble(values(6).Trim.ToString.Replace(".", SeparatoreDecimale))
                            Calcolo_PMV(Ta, UR, Va, Tr, infodev.Clo, infodev.Met * 58.15, 0)
                            buffer += $"; {PMV.ToString.Replace(SeparatoreDecimale, ".")}; {PPD.ToString.Replace(SeparatoreDecimale, ".")}"
                        End If
                    End If
                End If
                ' Normalises the prefix so values(0) begins with "Date=" for ConvertTimestamp's
                ' fixed offsets.
                buffer = "Date=" + buffer.Replace("Date=", "").Replace("date=", "").Trim

                ' values(0) is the date and values(1) to values(num_meas) are the measures. A row
                ' with fewer fields raises an index error, and the import returns -1.
                values = buffer.Split(";"c)

                Dim fieldQuery As New StringBuilder
                Dim fieldValues As New List(Of String)
                ' qui ho tutti i miei valori

                Dim timeStamp_str As String = ""
                'qui deve convertire il timestamp in data
                Dim linea = ConvertTimestamp(values(0), timeStamp_str)
                ' Writes the eight fixed columns: DATE_TIME from the compact timestamp,
                ' DATE_DOUBLE from the OLE date, NET_ID and ADDR_ID '1', SN_ID and MAC_ID both the
                ' serial number, BIT_MASK the channel mask and TYPE '1'. Values taken from the
                ' file go through AggiungiValore placeholders, while constants are written inline.
                fieldQuery.Append($"({AggiungiValore(fieldValues, linea)},{AggiungiValore(fieldValues, timeStamp_str)},'1','1',{AggiungiValore(fieldValues, __serNumber)},{AggiungiValore(fieldValues, __serNumber)},{AggiungiValore(fieldValues, meas_id)},'1'")

                Dim err_str As String
                For m = 0 To num_meas - 1
                    ' anzitutto definisco se c'è un errore nella misura.
                    err_str = "0"
                    ' Type, unit and resolution come from the shared meas array filled from the
                    ' column header.
                    Dim tipoMisura As String = $"{meas(m).meas_type}"
                    Dim unitaMisura As String = $"{meas(m).unit_meas}"
                    Dim risoluzione As String = $"{meas(m).resolution}"

                    ' A field containing "err" or an empty field counts as failed. It is stored
                    ' with STAT 32, MEAS 0 and flag 6 set by Converti_err_byte(32); the raw text
                    ' still goes into TEXT.
                    If values(m + 1).ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("err") = True _
                        Or values(m + 1) = "" Then
                        err_str = Converti_err_byte(32)
                        ' qui scrivo l'errore intanto
                        fieldQuery.Append($",{AggiungiValore(fieldValues, values(m + 1))},'32',{AggiungiValore(fieldValues, tipoMisura)},'0',{AggiungiValore(fieldValues, unitaMisura)},{AggiungiValore(fieldValues, risoluzione)}")
                        fieldQuery.Append(err_str)
                    Else
                        ' A good value goes into both TEXT and MEAS as the same trimmed text, with
                        ' STAT '0' and all six flags false.
                        fieldQuery.Append($",{AggiungiValore(fieldValues, (values(m + 1)).Trim)},'{err_str}',{AggiungiValore(fieldValues, tipoMisura)},{AggiungiValore(fieldValues, values(m + 1).Trim)},{AggiungiValore(fieldValues, unitaMisura)},{AggiungiValore(fieldValues, risoluzione)}")
                        fieldQuery.Append($",false,false,false,false,false,false")
                    End If
                Next
                ' qui completo fino ad ottenere 64 letture
                For m = num_meas To 63
                    ' Fills channels num_meas to 63 with defaults, so every row supplies all 64
                    ' groups named in cmdColumns. With 3 measures that is 61 padding groups.
                    fieldQuery.Append($",'0','0','255','0','255','0',false,false,false,false,false,false")
                Next
                ' qui ho tutti i valori nei campi opportuni
                ' qui inizio a cerare il comando che contiene il dato letto e lo scrive nella tabella definita
                Try
                    Dim rec As String = fieldQuery.ToString()
                    If infodev.InstrModel.ToLower(System.Globalization.CultureInfo.InvariantCulture) = "hd32.1 prog.a" Then
                    End If
                    Dim islamabad = fieldQuery.ToString
                    If islamabad <> "" Then
                        ' The closing ")" matches the "(" opened by the first Append. Each data
                        ' line becomes one REPLACE statement.
                        Dim query = $"REPLACE INTO {dbName}.{nameFileDB}{cmdColumns} VALUES {islamabad});"
                        Dim command As MySqlCommand = New MySqlCommand(query, conn)
                        ' Binds @v0 to @vN in the order AggiungiValore appended them.
                        For p = 0 To fieldValues.Count - 1
                            command.Parameters.AddWithValue($"@v{p}", fieldValues(p))
                        Next
                        command.ExecuteNonQuery()
                        numRecord += CType(1, UInt64)
                        ' Progress is reported in thousandths: 10 of 41 records gives 1000 × 10 /
                        ' 41 ≈ 243.9, reported as 244. Rows beyond the estimate push the value
                        ' past 1000.
                        Dim report As Double = CType(1000 * numRecord, Double) / CType(statistics, Double)
                        BackWorkers(handle).ReportProgress(Convert.ToInt32(report))
                        ' Cancellation is checked only after a row is written. Returning -3 stops
                        ' the import and keeps the rows already written.
                        If BackWorkers(handle).CancellationPending Then
                            objReader.Close()
                            conn.Close()
                            Return -3
                        End If
                    End If
                Catch ex As Exception
                    ' A failed statement stops the whole import with -1; earlier rows stay in the
                    ' table.
                    objReader.Close()
                    conn.Close()
                    Return -1
                End Try
            Catch ex As Exception
                ' Errors while preparing a row, such as a bad timestamp or too few fields, end the
                ' import the same way.
                objReader.Close()
                conn.Close()
                Return -1
            End Try
        End While

        ' Also reached after the end marker, where the reader was already closed.
        objReader.Close()

        conn.Close()
        Return 0
        Catch ex As Exception
            ' Catches failures before the row loop, such as unreadable header dates or a malformed
            ' column header.
            conn.Close()
            Return -1
        End Try
    End Function

    Private Sub WorkerDoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' DoWork handler that unpacks WorkerArgs and passes ParsingDumpMemory's code (0, -1 or -3)
        ' to the completion handler through e.Result.
        Dim args As WorkerArgs = CType(e.Argument, WorkerArgs)
        e.Result = ParsingDumpMemory(args.handle, args.dirpath, args.filename, args.nameFileDB)
    End Sub

    ''' <summary>
    ''' Returns True when a base table named nomeFileDB exists in any schema, found by filtering
    ''' information_schema.tables by name. It returns False when MySQL is not connected or on any
    ''' error.
    ''' </summary>
    Public Function FindFileOnDB(ByVal nomeFileDB As String) As Boolean

        If fg_MySQL_Connect = False Then Return False
        Dim fg_exist As Boolean = False

        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        Try

            Dim cmd = "select table_schema as database_name,table_name from information_schema.tables where " &
            "table_type = 'BASE TABLE' and table_name = @tableName order by table_schema,table_name;"

            Dim dt As New DataTable
            ' The adapter runs on the module-level MySQL_Connection; the local conn is only opened
            ' and closed around it.
            Dim MySqlDA As New MySqlDataAdapter(cmd, MySQL_Connection)
            MySqlDA.SelectCommand.Parameters.AddWithValue("@tableName", nomeFileDB)
            Dim MySqlB As New MySqlCommandBuilder(MySqlDA)
            Dim dt1 As New DataTable
            MySqlDA.Fill(dt1)

            ' Any matching row, in any database, counts as found.
            If dt1.Rows.Count = 0 Then
                fg_exist = False
            Else
                fg_exist = True
            End If

        Catch ex As Exception

        End Try

        conn.Close()

        Return fg_exist

    End Function

    ''' <summary>
    ''' Creates the named database if it is absent and then issues USE on this local connection,
    ''' which is closed right after. It returns False when not connected or when either command
    ''' fails; a failure in conn.Open propagates as an exception.
    ''' </summary>
    Public Function CreateRootDataBase(ByVal dbName As String) As Boolean

        If fg_MySQL_Connect = False Then Return False

        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        ' qui creo un db_name
        Try
            Dim root_dbName As String = dbName
            Dim cmdTextdb = $"create database if not exists {root_dbName};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdTextdb, conn)
            dbCmd.ExecuteNonQuery()
            ' USE applies only to this connection, so it does not change the database of other
            ' connections.
            cmdTextdb = $"use {root_dbName};"
            dbCmd = New MySqlCommand(cmdTextdb, conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        conn.Close()

        Return True

    End Function

    ''' <summary>
    ''' Creates a database named after the instrument model and serial number.
    ''' </summary>
    Public Function CreateDataBase(ByVal _model As String, ByVal _sernum As String) As Boolean

        If fg_MySQL_Connect = False Then Return False

        ' Maps the model text to a name prefix, testing "hd32.3tc" before "hd32.3" because the
        ' first contains the second. Other models are used as passed. The name is prefix_serial,
        ' so "HD32.3TC" with serial 123 gives hd32_3tc_123.
        If _model.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("hd32.3tc") Then
            _model = "hd32_3tc"
        ElseIf _model.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("hd32.3") Then
            _model = "hd32_3"
        ElseIf _model.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("hd32.1") Then
            _model = "hd32_1"
        End If

        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        '// qui creo un db_name
        Try
            ' Model and serial number are placed straight into the statement text, so they must
            ' form a valid database name.
            Dim subdb_name As String = $"{_model}_{_sernum}"
            Dim cmdTextdb = $"create database if not exists {subdb_name};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdTextdb, conn)
            dbCmd.ExecuteNonQuery()

            cmdTextdb = $"use {subdb_name};"
            dbCmd = New MySqlCommand(cmdTextdb, conn)
            dbCmd.ExecuteNonQuery()

        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        conn.Close()

        Return True
    End Function

    ''' <summary>
    ''' Ensures db_renvifen exists with its infonet and address-book tables, built from
    ''' Template_Infonet and Template_Address. Unlike the other helpers it does not check
    ''' fg_MySQL_Connect and rethrows errors after closing the connection, so callers must handle
    ''' exceptions.
    ''' </summary>
    Public Sub CreaInfonet_MySQL()

        Dim root_dbName As String = "db_renvifen".ToLower(System.Globalization.CultureInfo.InvariantCulture)
        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        '// qui creo un db_name
        Try

            Dim cmdTextdb = $"create database if not exists {root_dbName};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdTextdb, conn)
            dbCmd.ExecuteNonQuery()

            cmdTextdb = $"use {root_dbName};"
            dbCmd = New MySqlCommand(cmdTextdb, conn)
            dbCmd.ExecuteNonQuery()

        Catch ex As Exception
            conn.Close()
            Throw
        End Try

        ' qui creo infonet se non esiste
        Try
            ' infonet is the registry of imported tables that ScriviInfoNET writes and the lookup
            ' and delete helpers query.
            Dim sqlcommand As String = Template_Infonet(root_dbName)
            Dim cmd As MySqlCommand = New MySqlCommand(sqlcommand, conn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Throw
        End Try


        '// qui creo la rubrica
        Try
            ' The address-book table name comes from tb_addressbook.
            Dim sqlcommand As String = Template_Address(root_dbName, tb_addressbook)
            Dim cmd As MySqlCommand = New MySqlCommand(sqlcommand, conn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Throw
        End Try

        conn.Close()

    End Sub

    ''' <summary>
    ''' Removes every import registered under a project. Each infonet row whose projectname equals
    ''' tb_name gives a TableName, and its data_, chart_, statistics_ and yaxis_ tables are dropped
    ''' before the infonet rows are deleted. It returns True with nothing done when no row matches.
    ''' The first failure returns False and keeps the drops already done.
    ''' </summary>
    Private Function DeleteDirFrom_MySQL(ByVal db_name As String, ByVal tb_name As String) As Boolean
        If fg_MySQL_Connect = False Then Return False

        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        ' qui creo un db_name
        Try

            Dim cmdText = $"create database if not exists {db_name};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdText, conn)
            dbCmd.ExecuteNonQuery()

        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        Dim dt As New DataTable
        Try
            ' The lookup runs on MySQL_Connection, while the drops and the delete use the local
            ' conn.
            Dim cmd = $"select * from {db_name}.infonet where projectname=@projectName;"
            Dim MySqlDA As New MySqlDataAdapter(cmd, MySQL_Connection)
            MySqlDA.SelectCommand.Parameters.AddWithValue("@projectName", tb_name)
            Dim MySqlB As New MySqlCommandBuilder(MySqlDA)
            MySqlDA.Fill(dt)

        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        If dt.Rows.Count > 0 Then
            For k = 0 To CType(dt.Rows.Count - 1, Int32)
                ' qui elimino le tabelle Data, Statistiscs, Yaxis e Chart
                Try
                    ' IF EXISTS lets a project with only some of the four tables be cleared
                    ' without error.
                    Dim cmd = $"DROP TABLE IF EXISTS {db_name}.data_{ dt.Rows(k)("TableName")};"
                    Dim dbCmd As MySqlCommand = New MySqlCommand(cmd, conn)
                    dbCmd.ExecuteNonQuery()
                Catch ex As Exception
                    conn.Close()
                    Return False
                End Try
                Try
                    Dim cmd = $"DROP TABLE IF EXISTS {db_name}.chart_{ dt.Rows(k)("TableName")};"
                    Dim dbCmd As MySqlCommand = New MySqlCommand(cmd, conn)
                    dbCmd.ExecuteNonQuery()
                Catch ex As Exception
                    conn.Close()
                    Return False
                End Try
                Try
                    Dim cmd = $"DROP TABLE IF EXISTS {db_name}.statistics_{ dt.Rows(k)("TableName")};"
                    Dim dbCmd As MySqlCommand = New MySqlCommand(cmd, conn)
                    dbCmd.ExecuteNonQuery()
                Catch ex As Exception
                    conn.Close()
                    Return False
                End Try
                Try
                    Dim cmd = $"DROP TABLE IF EXISTS {db_name}.yaxis_{ dt.Rows(k)("TableName")};"
                    Dim dbCmd As MySqlCommand = New MySqlCommand(cmd, conn)
                    dbCmd.ExecuteNonQuery()
                Catch ex As Exception
                    conn.Close()
                    Return False
                End Try
            Next
            ' infonet rows are deleted only after all their tables are dropped, so a failed drop
            ' leaves the registration in place for another attempt.
            Try
                ' Delete infonet register if exist
                Dim cmd_d = $"DELETE FROM {db_name}.infonet WHERE  ProjectName=@projectName;"

                Dim dbCmd_t As MySqlCommand = New MySqlCommand(cmd_d, conn)
                dbCmd_t.Parameters.AddWithValue("@projectName", tb_name)
                dbCmd_t.ExecuteNonQuery()
            Catch ex As Exception
                conn.Close()
                Return False
            End Try
        Else
            conn.Close()
            Return True
        End If

        conn.Close()

        Return True

    End Function


    ''' <summary>
    ''' Finds the table name registered for a data file: the infonet row whose projectname is the
    ''' file's directory and whose tabletext is its file name. It returns "" when nothing is found
    ''' or on any error. ScriviInfoNET stores ProjectName with single backslashes, matching
    ''' FileInfo.DirectoryName.
    ''' </summary>
    Public Function TablenameFromPath_MySQL(ByVal path As String) As String
        Dim file As New FileInfo(path)
        Dim tableName = ""
        Dim dbName As String = "db_renvifen".ToLower(System.Globalization.CultureInfo.InvariantCulture)

        ' qui dichiaro uan connessione server
        Dim dt As DataTable
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True; Charset=utf8"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        ' qui creo un db_name
        Try

            Dim cmdText = $"create database if not exists {dbName};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdText, conn)
            dbCmd.ExecuteNonQuery()

        Catch ex As Exception
            conn.Close()
            Return tableName
        End Try

        Try
            ' Only the first matching row is used when several exist.
            Dim cmd = $"select tablename from {dbName}.infonet where projectname=@projectName and tabletext=@tableText;"
            Dim MySqlDA As New MySqlDataAdapter(cmd, MySQL_Connection)
            MySqlDA.SelectCommand.Parameters.AddWithValue("@projectName", file.DirectoryName)
            MySqlDA.SelectCommand.Parameters.AddWithValue("@tableText", file.Name)
            Dim MySqlB As New MySqlCommandBuilder(MySqlDA)
            dt = New DataTable
            MySqlDA.Fill(dt)

        Catch ex As Exception
            conn.Close()
            Return tableName
        End Try

        If dt.Rows.Count > 0 Then
            ' TableName is read by name from the result; the query selects tablename, and
            ' DataTable column lookup ignores case.
            tableName = CType(dt.Rows(0)("TableName"), String)
        End If

        conn.Close()
        Return tableName

    End Function

    ''' <summary>
    ''' Deletes one import by table name: its infonet row, its data table and its chart table.
    ''' </summary>
    Public Function DeleteRowFrom_MySQL(ByVal db_name As String, ByVal tb_name As String) As Boolean
        If fg_MySQL_Connect = False Then Return False

        ' Strips an optional leading "chart_" and then an optional "data_", so "chart_data_abc"
        ' and "data_abc" both become "abc". The infonet row "data_abc" and the tables data_abc and
        ' chart_data_abc are then removed in that order.
        tb_name = System.Text.RegularExpressions.Regex.Replace(tb_name, "^(chart_)?(data_)?", "")
        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True; Charset=utf8"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        ' qui creo un db_name
        Try

            Dim cmdText = $"create database if not exists {db_name};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdText, conn)
            dbCmd.ExecuteNonQuery()

        Catch ex As Exception
            conn.Close()
            Return False
        End Try


        ' qui elimino la riga di infonet
        Try
            ' The infonet row is deleted first, so a later failed DROP leaves the tables without a
            ' registration.
            Dim cmd = $"delete from {db_name}.infonet where  tablename=@tableName;"

            Dim dbCmd As MySqlCommand = New MySqlCommand(cmd, conn)
            dbCmd.Parameters.AddWithValue("@tableName", $"data_{tb_name}")
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try
        ' qui elimino le tabelle Data e Chart
        Try
            ' DROP TABLE here has no IF EXISTS, so a missing table raises and the function returns
            ' False.
            Dim cmd = $"drop table {db_name}.data_{tb_name};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmd, conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try
        Try
            Dim cmd = $"drop table {db_name}.chart_data_{tb_name};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmd, conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try
        conn.Close()

        Return True

    End Function


    ' qui riscrivo il file dumplog
    Private Function ScriviInfoNET(ByVal tb_name As String,
                                   ByVal db_name As String,
                                   ByVal recStruct As String,
                                   ByVal dato As String,
                                   ByVal _Info_Device As Struct_info_DEVICE) As Boolean

        ' Writes or replaces the infonet row for one imported table: header fields from
        ' _Info_Device, 64 measure slots from meas and 64 probe slots. The column order comes from
        ' Template_Infonet_Col, and the VALUES list built below must follow it. recStruct is
        ' stored as RecStruct.
        If fg_MySQL_Connect = False Then Return False

        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        ' creo un database se non esiste
        Try
            ' USE targets this connection so that the template statements run against db_name.
            Dim dbCmd As MySqlCommand = New MySqlCommand($"CREATE DATABASE IF NOT EXISTS {db_name};", conn)
            dbCmd.ExecuteNonQuery()
            dbCmd = New MySqlCommand($"USE {db_name};", conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try


        ' qui creo infonet
        Try
            ' Template_Infonet creates the infonet table in db_name.
            Dim sqlcommand As String = Template_Infonet(db_name)
            Dim cmd As MySqlCommand = New MySqlCommand(sqlcommand, conn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try


        ' qui inserisco la prima riga di infonet relativa alla misura corrente
        _Info_Device.TableName = tb_name
        Dim vet_dato = dato.Split(";"c)
        Dim smodel As String = tb_name.Split(System.Convert.ToChar("_"))(0)
        _Info_Device.InstrType = "HD32"
        _Info_Device.RecStruct = recStruct
        ' Template_Infonet_Col supplies the column list; the placeholders that follow must keep
        ' its order.
        Dim query = Template_Infonet_Col()
        query += "VALUES ("
        query += "@TableName,"
        query += "@TableText,"
        query += "@ProjectName,"
        query += "@Header,"
        query += "@FileType,"
        query += "@Modified,"
        query += "@Size,"
        query += "@DumpLog,"
        query += "@InstrType,"
        query += "@InstrModel,"
        query += "@InstrSubModel,"
        query += "@InstrFirmVer,"
        query += "@InstrFirmDate,"
        query += "@InstrSN,"
        query += "@UserCode,"
        query += "@Met,"
        query += "@Clo,"
        query += "@Turb,"
        query += "@Cal,"
        query += "@RecStruct,"
        query += "@LogInterval,"
        ' Active measures contribute type and text as parameters and the unit code inline as a
        ' number. Slots from meas.Length to 63 get type '255', text ' ' and unit 255, giving 64
        ' measure triples when meas has at most 64 entries.
        For i = 0 To meas.Length - 1
            query += $"@measType_{i},"
            query += $"@measText_{i},"
            query += $"{meas(i).unit_meas},"
        Next
        For i = meas.Length To 63
            query += $"'255',"
            query += $"' ',"
            query += $"255,"
        Next
        ' The 64 probe triples come last, and the final one closes the VALUES list with ");".
        For i = 0 To 63
            query += $"@probeType_{i},"
            query += $"@probeCal_{i},"
            query += $"@probeSn_{i}"
            If i < 63 Then
                query += $","
            Else
                query += $");"
            End If
        Next
        ' qui posso scrivere l'infonet
        Try
            ' REPLACE overwrites an existing infonet row with the same key, so registering a file
            ' again updates it.
            Dim cmd_d As String = $"replace into {db_name}.infonet" & query

            Dim dbCmd As MySqlCommand = New MySqlCommand(cmd_d, conn)
            dbCmd.Parameters.AddWithValue("@TableName", $"{_Info_Device.TableName}")
            dbCmd.Parameters.AddWithValue("@TableText", $"{_Info_Device.TableText}")
            ' Undoes the doubling applied when ProjectName was built, so the stored path has
            ' single backslashes.
            dbCmd.Parameters.AddWithValue("@ProjectName", $"{_Info_Device.ProjectName}".Replace("\\", "\"))
            dbCmd.Parameters.AddWithValue("@Header", $"{_Info_Device.Header}")
            dbCmd.Parameters.AddWithValue("@FileType", $"{_Info_Device.FileType}")
            dbCmd.Parameters.AddWithValue("@Modified", $"{_Info_Device.Modified}")
            dbCmd.Parameters.AddWithValue("@Size", $"{_Info_Device.Size}")
            dbCmd.Parameters.AddWithValue("@DumpLog", $"{_Info_Device.DumpLog}")
            dbCmd.Parameters.AddWithValue("@InstrType", $"{_Info_Device.InstrType}")
            dbCmd.Parameters.AddWithValue("@InstrModel", $"{_Info_Device.InstrModel}")
            dbCmd.Parameters.AddWithValue("@InstrSubModel", $"{_Info_Device.InstrSubModel}")
            dbCmd.Parameters.AddWithValue("@InstrFirmVer", $"{_Info_Device.InstrFirmVer}")
            dbCmd.Parameters.AddWithValue("@InstrFirmDate", $"{_Info_Device.InstrFirmDate}")
            dbCmd.Parameters.AddWithValue("@InstrSN", $"{_Info_Device.InstrSN}")
            dbCmd.Parameters.AddWithValue("@UserCode", $"{_Info_Device.UserCode}")
            dbCmd.Parameters.AddWithValue("@Met", $"{_Info_Device.Met}")
            dbCmd.Parameters.AddWithValue("@Clo", $"{_Info_Device.Clo}")
            dbCmd.Parameters.AddWithValue("@Turb", $"{_Info_Device.Turb}")
            dbCmd.Parameters.AddWithValue("@Cal", $"{_Info_Device.Cal}")
            dbCmd.Parameters.AddWithValue("@RecStruct", $"{_Info_Device.RecStruct}")
            dbCmd.Parameters.AddWithValue("@LogInterval", $"{_Info_Device.LogInterval}")
            ' Names follow the placeholders above: @measType_i and @measText_i for each active
            ' measure.
            For i = 0 To meas.Length - 1
                dbCmd.Parameters.AddWithValue($"@measType_{i}", $"{meas(i).meas_type}")
                dbCmd.Parameters.AddWithValue($"@measText_{i}", $"{meas(i).meas_text}")
            Next
            For i = 0 To 63
                dbCmd.Parameters.AddWithValue($"@probeType_{i}", $"{_Info_Device.Ch_probe(i).type}")
                dbCmd.Parameters.AddWithValue($"@probeCal_{i}", $"{_Info_Device.Ch_probe(i).cal}")
                dbCmd.Parameters.AddWithValue($"@probeSn_{i}", $"{_Info_Device.Ch_probe(i).sn}")
            Next
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        conn.Close()
        Return True
    End Function

    ' qui analizzo il file e creo anche un file chart per l'utilizzo con RDview.
    Public Function ScriviInfoNet_Chart(ByVal handle As Int32, ByVal namefileDB As String, ByVal curdir As String, ByVal pathfile As String) As Int32
        ' Registers an imported file for display. It re-reads the first 51 header lines into a
        ' device record, builds the mask and type list from the shared meas array, then writes the
        ' infonet row through ScriviInfoNET and default chart rows through ScriviInfoChart. It
        ' returns 0 on success, or -1 when not connected or when a step fails.
        Dim dbName As String = "db_renvifen"
        If fg_MySQL_Connect = False Then Return -1
        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"

        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        ' creo un database se non esiste
        Try
            Dim dbCmd As MySqlCommand = New MySqlCommand($"create database if not exists {dbName};", conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return -1
        End Try

        ' leggo intere righe del file da convertire.
        ' i primi 28 campi sono descritti e si evita la duplice linea
        ' legge tutte le righe e individua una misura.
        Dim info_file As FileInfo = New FileInfo($"{curdir}{Path.DirectorySeparatorChar}{pathfile}")

        nID = "1"
        ' qui leggo tutto il file dei dati
        Dim my_stream_reader As System.IO.StreamReader = New System.IO.StreamReader($"{curdir}{Path.DirectorySeparatorChar}{pathfile}")
        Dim curCampi(50) As String
        For i = 0 To curCampi.Length - 1
            curCampi(i) = ""
        Next
        ' Reads up to 51 lines; lines past the end of the file stay "".
        For i = 0 To curCampi.Length - 1
            If my_stream_reader.EndOfStream = False Then
                curCampi(i) = my_stream_reader.ReadLine()
            End If
        Next
        my_stream_reader.Close()

        ' qui ho tutte le linee del file
        ' leggo le informazioni globali
        Dim infodev As New Struct_info_DEVICE

        infodev.TableText = pathfile
        infodev.Size = info_file.Length.ToString
        infodev.Modified = info_file.LastWriteTime.ToString
        infodev.FileType = "File"
        infodev.InstrType = "HD32"
        infodev.Header = ""
        infodev.Ch_probe = New Ch_PROBE(63) {}
        infodev.Type = New String(63) {}
        ' qui codice standard

        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("dump log n.=") = True Then
                ' uso il nome del file
                infodev.DumpLog = curCampi(i).Trim
                Exit For
            End If
        Next
        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("/*") = True Then
                infodev.InstrSubModel = curCampi(i + 1).Trim
                Exit For
            End If
        Next

        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("met=") = True Then
                ' Unlike ParsingDumpMemory, Met and Clo keep the whole trimmed line. These strings
                ' go to ScriviInfoChart for the PMV curve label.
                infodev.Met = curCampi(i).Trim
                Exit For
            End If
        Next

        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("clo=") = True Then
                infodev.Clo = curCampi(i).Trim
                Exit For
            End If
        Next

        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("turbulence=") = True Then
                infodev.Turb = curCampi(i).Trim
                Exit For
            End If
        Next

        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("model") = True Then
                infodev.InstrModel = curCampi(i).Replace("Model", "").Trim
                Exit For
            End If
        Next

        For i = 0 To curCampi.Length - 1
            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("cal.=") = True Then
                infodev.Cal = curCampi(i).Trim
                Exit For
            End If
        Next
        ' Probe lines "Ch.N;type;cal;sn" fill Ch_probe(N - 1) as in ParsingDumpMemory.
        For i = 1 To 64
            For j = 0 To curCampi.Length - 1
                If curCampi(j).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith($"ch.{i};") = True Then
                    Dim campo As String()
                    campo = curCampi(j).Trim.Split(";")
                    infodev.Ch_probe(i - 1).type = campo(1).Trim
                    infodev.Ch_probe(i - 1).cal = campo(2).Trim
                    infodev.Ch_probe(i - 1).sn = campo(3).Trim
                    i += 1
                End If
            Next

        Next
        infodev.InstrFirmVer = LeggiValore("Firm.Ver.", "=", curCampi)
        infodev.InstrFirmDate = LeggiValore("Firm.Date", "=", curCampi)
        Dim __serNumber As String = LeggiValore("SN", "=", curCampi)
        infodev.InstrSN = __serNumber
        infodev.UserCode = LeggiValore("User ID", "=", curCampi)

        ' Doubled backslashes, undone again by ScriviInfoNET.
        infodev.ProjectName = curdir.Replace("\", "\\")

        Dim num_head As Int32 = 20
        Dim logInterval As Int32
        For i = 0 To curCampi.Length - 1

            If curCampi(i).Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("sample interval") = True Then
                For m = 0 To i
                    infodev.Header += curCampi(m) + vbCrLf
                Next
                ' controllo l'intervallo
                Dim interval As String
                interval = curCampi(i).Trim.Split(";"c)(0).Trim.Split("="c)(1).Trim
                ' There is no fallback for a zero interval here; the value is stored as
                ' LogInterval.
                logInterval = EstraiSampleRate(interval)
                num_head = i
                Exit For
            End If
        Next
        ' LogInterval is set only on this path, so it reaches the infonet row.
        infodev.LogInterval = logInterval

        Dim header = curCampi(num_head)
        Dim num_data As Int32 = num_head + 1

        ' qui ho una stringa che mi conviene sdoppiare in due
        Dim stra_meas As New StringBuilder
        Dim stra_meas_id As New StringBuilder

        ' qui inizio a leggere le righe dei dati e a studiare le misure. 
        Dim my_stream_reader_MT As System.IO.StreamReader = New System.IO.StreamReader($"{curdir}{Path.DirectorySeparatorChar}{pathfile}")
        ' Same tail scan as the import, locating the last record before the end marker.
        If my_stream_reader_MT.BaseStream.Length > 1024 Then
            my_stream_reader_MT.BaseStream.Seek(-1024, SeekOrigin.End)
        End If
        Dim previousLog As String = Nothing
        Dim dataFineMemoria As DateTime
        While Not my_stream_reader_MT.EndOfStream
            Dim actualLog As String = my_stream_reader_MT.ReadLine().Trim
            If actualLog.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("-->end of log session") Then
                dataFineMemoria = Convert.ToDateTime(previousLog.Substring(5, 19))
                Exit While
            Else
                previousLog = actualLog
            End If
        End While
        my_stream_reader_MT.Close()
        ' qui ho l'header e esatto numero di misure 
        Dim types_id As String
        Dim stat_id As String
        Dim meas_id As String
        Dim map_meas As String
        types_id = ""
        ' Same mask rule as the import: 2^n - 1, so 4 measures give "15". It is stored in infonet
        ' as RecStruct.
        meas_id = (Math.Pow(2, meas.Length) - 1).ToString
        map_meas = ""
        stat_id = ""
        For i = 0 To meas.Length - 1
            stat_id += "1"
        Next
        Dim maskBinary() As Char = stat_id.ToCharArray
        For i = maskBinary.Length To 63
            map_meas += "0"
        Next
        map_meas += stat_id

        maskBinary = map_meas.ToCharArray
        Dim invertMaskBinary(63) As Char
        Dim counter As Int32 = 63
        For i = 0 To 63
            invertMaskBinary(i) = maskBinary(counter)
            counter = counter - 1
        Next

        ' types_id holds 64 semicolon-separated codes: the measure types first, then 255 for
        ' unused slots. It is passed to ScriviInfoNET as dato.
        For i = 0 To 63
            If i > 0 Then types_id += ";"
            If invertMaskBinary(i) = "1" Then
                types_id += meas(i).meas_type
            Else
                types_id += "255"
            End If
        Next

        ' qui scrivo InfoNet
        If ScriviInfoNET(namefileDB, "db_renvifen", meas_id, types_id, infodev) = False Then
            ' The chart is written only after the infonet row exists, because ScriviInfoChart
            ' reads that row to pick its channels.
            conn.Close()
            Return -1
        Else
            ' qui scrivo il file Chart 
            ' LO dichiaro nel DB_MySQL
            If ScriviInfoChart(dbName, namefileDB, infodev.Met, infodev.Clo) = False Then
                ' A failed chart write returns -1 with the infonet row already stored.
                conn.Close()
                Return -1
            End If
        End If
        conn.Close()
        Return 0
    End Function

    ''' <summary>
    ''' Creates chart_&lt;tb_name&gt;. Only when that table has no rows yet does it add one default
    ''' row per active channel; existing chart rows are left untouched. Active channels are those
    ''' whose type_N column in the infonet row is not "255", and their type and unit come from the
    ''' newest row of the data table tb_name.
    ''' </summary>
    Private Function ScriviInfoChart(ByVal db_name As String,
                                     ByVal tb_name As String,
                                     ByVal met As String,
                                     ByVal clo As String) As Boolean
        If fg_MySQL_Connect = False Then Return False

        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()
        ' creo un database se non esiste
        Try
            Dim dbCmd As MySqlCommand = New MySqlCommand($"create database if not exists {db_name};", conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try


        ' qui creo il chart

        Try
            ' Template_Chart creates the chart table.
            Dim sqlcommand As String = Template_Chart(db_name, tb_name)
            Dim cmd As MySqlCommand = New MySqlCommand(sqlcommand, conn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        ' qui creo il chart item del file dei dati
        Try
            ' Counts existing curves, and any existing row skips the defaults entirely.
            Dim cmdText = $"select count(col_curvename) as numberofrows from {db_name}.chart_{tb_name};"
            Dim MySqlDA As New MySqlDataAdapter(cmdText, MySQL_Connection)
            Dim MySqlB As New MySqlCommandBuilder(MySqlDA)
            Dim dtNumeroCurveOnChart As New DataTable
            MySqlDA.Fill(dtNumeroCurveOnChart)
            If CType(dtNumeroCurveOnChart.Rows(0)("numberofrows"), Int64) = 0 Then
                Dim dt As New DataTable
                ' qui vado a prendermi le informazioni relatime ai canali che posso aggiungere nel chart
                MySqlDA = New MySqlDataAdapter($"select * from {db_name}.infonet where tablename=@tableName;", MySQL_Connection)
                MySqlDA.SelectCommand.Parameters.AddWithValue("@tableName", tb_name)
                MySqlB = New MySqlCommandBuilder(MySqlDA)
                MySqlDA.Fill(dt)
                Dim str_append As New StringBuilder
                If dt.Rows.Count > 0 Then

                    For i = 0 To dt.Columns.Count - 1
                        If dt.Columns(i).ToString.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).StartsWith("type_") Then
                            If dt.Rows(0)(i).ToString <> "255" Then
                                ' N comes from the column name "type_N". The matching data columns
                                ' use zero-padded flag names below 10, so type_3 selects text_3 to
                                ' res_3 plus e03_1 to e03_6, the names CreaQuery_ED created.
                                Dim index As Int16 = dt.Columns(i).ToString.Trim.ToLower(System.Globalization.CultureInfo.InvariantCulture).Replace("type_", "")
                                If index < 10 Then
                                    str_append.Append($",text_{index},stat_{index},type_{index},meas_{index},um_{index},res_{index}," _
                                                     + $"e0{index}_1,e0{index}_2,e0{index}_3,e0{index}_4,e0{index}_5,e0{index}_6")
                                Else
                                    str_append.Append($",text_{index},stat_{index},type_{index},meas_{index},um_{index},res_{index}," _
                                                     + $"e{index}_1,e{index}_2,e{index}_3,e{index}_4,e{index}_5,e{index}_6")
                                End If
                            End If
                        End If
                    Next
                Else
                    ' Returns False when there is no infonet row for this table.
                    conn.Close()
                    Return False
                End If

                ' Only the latest row by date_time is read, to obtain each channel's type and unit
                ' code.
                Dim cmdTextd As String = $"select date_time,date_double{str_append} from {db_name}.{tb_name} order by date_time desc limit 1;"
                MySqlDA = New MySqlDataAdapter(cmdTextd, MySQL_Connection)
                MySqlB = New MySqlCommandBuilder(MySqlDA)
                dtNumeroCurveOnChart = New DataTable
                MySqlDA.Fill(dtNumeroCurveOnChart)

                ' conto le curve.
                Dim numeroCurve As Int32 = 0
                For i = 0 To dtNumeroCurveOnChart.Columns.Count - 1
                    If dtNumeroCurveOnChart.Columns(i).ColumnName.StartsWith("stat_") Then numeroCurve += 1
                Next

                Dim query As String = Template_Chart_col()
                ' When the data table is empty no chart rows are written and the function still
                ' returns True.
                If dtNumeroCurveOnChart.Rows.Count > 0 Then
                    cmdTextd = ""
                    Dim color As Int32 = 0
                    For i = 0 To dtNumeroCurveOnChart.Columns.Count - 1
                        If dtNumeroCurveOnChart.Columns(i).ColumnName.StartsWith("stat_") Then
                            Dim index As String = dtNumeroCurveOnChart.Columns(i).ColumnName.ToLower(System.Globalization.CultureInfo.InvariantCulture).Replace("stat_", "")
                            ' index is the text after "stat_", so type_ and um_ of the same
                            ' channel are read from that row.
                            Dim type As String = dtNumeroCurveOnChart.Rows(0)($"type_{index}").ToString
                            Dim um As Int32 = CType(dtNumeroCurveOnChart.Rows(0)($"um_{index}").ToString, Int32)
                            ' qui ho type e um e posso iniziare a scrivere il file
                            cmdTextd = $"replace into {db_name}.chart_{tb_name} {query} values("

                            ' qui scrivo il pri,o campo curvename
                            cmdTextd += $"'meas_{index}',"
                            ' qui devo scrivere il nome della curva in col_curvetext
                            ' se misura è un pmv scrivo PMV ma dopo aver analizzato quale tipo di misura è
                            Dim testoCurva As String
                            ' meas is indexed at N - 1 because data column numbers start at 1. A
                            ' measure text containing "pmv" is labelled "PMV (met,clo)" from the
                            ' passed strings, while other curves use the measure text.
                            If meas(CType(index, Int32) - 1).meas_text.ToLower(System.Globalization.CultureInfo.InvariantCulture).Contains("pmv") Then
                                testoCurva = $"PMV ({met},{clo})"
                            Else
                                testoCurva = $"{meas(CType(index, Int32) - 1).meas_text}"
                            End If
                            cmdTextd += "@curveText,"
                            ' Defaults: curve shown, colours taken in order from ListColor
                            ' starting at ListColor(0), width 1, no marker, first axis with
                            ' autoscale and range 0 to 100, other axes and multichart off.
                            cmdTextd += $"b'1',"
                            ' qui scrivo l'assegnazione dei colori.
                            cmdTextd += $"{ListColor(color).ToArgb},"
                            ' qui scrivo col_curvewidth
                            cmdTextd += $"1,"
                            ' qui scrivo showmarker
                            cmdTextd += $"b'0',"
                            ' qui scrivo col_collection
                            cmdTextd += $"'',"
                            ' qui scrivo col_firstaxis
                            cmdTextd += $"b'1',"
                            ' qui scrivo autoscale del y primario
                            cmdTextd += $"b'1',"
                            ' qui scrivo min value del y prima asse
                            cmdTextd += $"0,"
                            ' qui scrivo max value del y prima asse
                            cmdTextd += $"100,"
                            ' qui scrivo il secondo asse e tutto il resto a zero visto che non esiste
                            cmdTextd += $"b'0',"

                            ' qui scrivo autoscale del y secondario
                            cmdTextd += $"b'1',"
                            ' qui scrivo min value del y secondo asse
                            cmdTextd += $"0,"
                            ' qui scrivo max value del y secondo asse
                            cmdTextd += $"100,"
                            ' qui scrivo il terzo asse e tutto il resto a zero visto che non esiste
                            cmdTextd += $"b'0',"
                            ' qui scrivo autoscale del y terzo asse
                            cmdTextd += $"b'1',"
                            ' qui scrivo min value del terzo asse
                            cmdTextd += $"0,"
                            ' qui scrivo max value del terzo asse
                            cmdTextd += $"100,"

                            ' qui scrivo enable multichart 
                            cmdTextd += $"b'0',"
                            ' qui scrivo il typemeas
                            cmdTextd += $"{CType(type, Int32)},"
                            ' qui scrivo il tipo di unità dio misura
                            cmdTextd += $"{um},"
                            ' parametri per gli allarmi  A
                            cmdTextd += $"0,"
                            ' Alarm A: shown flag, value and shadow are all 0.
                            cmdTextd += $"0,"
                            cmdTextd += $"0,"
                            ' parametri per gli allarmi B
                            cmdTextd += $"0,"
                            cmdTextd += $"0,"
                            cmdTextd += $"0"
                            cmdTextd += $")"

                            ' qui scivo nuovamente nel database il file che interessa nello statistics
                            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdTextd, conn)
                            dbCmd.Parameters.AddWithValue("@curveText", testoCurva)
                            ' One REPLACE per channel. The colour index advances only for channels
                            ' actually written.
                            dbCmd.ExecuteNonQuery()
                            color += 1
                        End If
                    Next
                End If

            End If
        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        conn.Close()
        Return True
    End Function

    ''' <summary>
    ''' Saves the chart settings held in the module arrays into chart_&lt;tb_name&gt;, one row for
    ''' each index from 0 to NumeroMisure - 1, creating the table if needed. Flags are written as
    ''' b'1'/b'0' and colours as ARGB integers, the forms Leggi_InfoChart reads back. It stops at
    ''' the first failed row and returns False.
    ''' </summary>
    Public Function Scrivi_InfoChart(ByVal db_name As String, ByVal tb_name As String) As Boolean

        If fg_MySQL_Connect = False Then Return False

        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                      $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()


        '// qui creo un db_name
        Try

            Dim cmdText = $"create database if not exists {db_name};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdText, conn)
            dbCmd.ExecuteNonQuery()

            cmdText = $"use {db_name};"
            dbCmd = New MySqlCommand(cmdText, conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        ' qui creo il chart se non esiste
        Try
            ' Template_Chart creates the table when absent.
            Dim cmd_d As String = Template_Chart(db_name, tb_name)

            Dim dbCmd As MySqlCommand = New MySqlCommand(cmd_d, conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        Dim query As String
        query = Template_Chart_col()

        Dim cmd As String
        ' qui scrivo le informazioni delle curve
        Try
            ' qui scrivo tutte le curve presenti nel chart
            For k = 0 To NumeroMisure - 1

                ' REPLACE overwrites a stored row with the same key as this curve instead of
                ' adding a duplicate.
                cmd = $"replace into {db_name}.chart_{tb_name} {query} values("
                ' qui scrivo il pri,o campo curvename
                cmd += "@curveName,"
                ' qui scrivo il secondo campo curvetext
                cmd += "@curveText,"
                ' qui scrivo showcurve 
                If fg_ShowCurve(k) = True Then
                    cmd += $"b'1',"
                Else
                    cmd += $"b'0',"  ' 3
                End If
                ' qui scrivo il quarto campo col_curvecolor
                cmd += $"{colorCurve(k).ToArgb},"
                ' qui scrivo col_curvewidth
                cmd += $"{curveWidth(k)},"
                ' qui scrivo showmarker
                If fg_ShowMarker(k) = True Then
                    cmd += $"b'1',"
                Else
                    cmd += $"b'0',"
                End If
                ' qui scrivo col_collection
                cmd += "@curveCollection,"
                ' qui scrivo col_firstaxis
                If fg_FirstAxis(k) = True Then
                    cmd += $"b'1',"
                Else
                    cmd += $"b'0',"
                End If
                ' qui scrivo autoscale del y primario
                If fg_FirstAxis_AutoScale(k) = True Then
                    cmd += $"b'1',"
                Else
                    cmd += $"b'0',"
                End If
                ' qui scrivo min value del y prima asse
                cmd += $"{valMin_FirstAxis(k)},"
                ' qui scrivo max value del y prima asse
                cmd += $"{valMax_FirstAxis(k)},"
                ' qui scrivo il secondo asse
                If fg_SecondAxis(k) = True Then
                    cmd += $"b'1',"
                Else
                    cmd += $"b'0',"
                End If
                ' qui scrivo autoscale del y secondario
                If fg_SecondAxis_AutoScale(k) = True Then
                    cmd += $"b'1',"
                Else
                    cmd += $"b'0',"
                End If
                ' qui scrivo min value del y secondo asse
                cmd += $"{valMin_SecondAxis(k)},"
                ' qui scrivo max value del y secondo asse
                cmd += $"{valMax_SecondAxis(k)},"
                ' qui scrivo il terzo asse
                If fg_NewAxis(k) = True Then
                    cmd += $"b'1',"
                Else
                    cmd += $"b'0',"
                End If
                ' qui scrivo autoscale del y terzo asse
                If fg_NewAxis_AutoScale(k) = True Then
                    cmd += $"b'1',"
                Else
                    cmd += $"b'0',"
                End If
                ' qui scrivo min value del terzo asse
                cmd += $"{valMin_NewAxis(k)},"
                ' qui scrivo max value del terzo asse
                cmd += $"{valMax_NewAxis(k)},"
                ' qui scrivo enable multichart 
                If fg_MultiChart(k) = True Then
                    cmd += $"b'1',"
                Else
                    cmd += $"b'0',"
                End If
                ' qui scrivo comboBox_type_channel e um
                cmd += $"{type_meas(k)},"

                cmd += $"{unit_meas(k)},"

                ' qui aggiungo le parti relative agli allarmi.
                ' parametri per gli allarmi A
                If fg_alarm_a_show(k) = True Then
                    ' The alarm shown flags are written as plain 1/0, not BIT literals.
                    cmd += "1,"
                Else
                    cmd += "0,"
                End If
                cmd += $"{val_alarm_a(k)},"
                cmd += $"{fg_shadow_alarm_a(k)},"
                ' parametri per gli allarmi B
                If fg_alarm_b_show(k) = True Then
                    cmd += "1,"
                Else
                    cmd += "0,"
                End If
                cmd += $"{val_alarm_b(k)},"
                cmd += $"{fg_shadow_alarm_b(k)}"

                cmd += $")"
                ' qui scivo nuovamente nel database il file che interessa nello statistics

                Dim dbCmd As MySqlCommand = New MySqlCommand(cmd, conn)
                ' Only the three text fields are parameters; the numeric and flag values are
                ' placed inline in the statement.
                dbCmd.Parameters.AddWithValue("@curveName", $"{curveName(k)}")
                dbCmd.Parameters.AddWithValue("@curveText", $"{curveText(k)}")
                dbCmd.Parameters.AddWithValue("@curveCollection", $"{curveCollection(k)}")
                dbCmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            conn.Close()
            Return False
        End Try

        conn.Close()
        Return True
    End Function


    ''' <summary>
    ''' Loads chart_&lt;tb_name&gt; through LeggiInfoChart_FromMySQL into the module arrays that
    ''' Scrivi_InfoChart writes from. Per-curve arrays are sized to the row count, while type, unit
    ''' and alarm arrays are always 64 entries. It returns False when the read fails or a value does
    ''' not convert.
    ''' </summary>
    Public Function Leggi_InfoChart(ByVal db_name As String, ByVal tb_name As String) As Boolean
        ' qui creo una tabella 
        Dim valore As Boolean = False
        Dim dt_new As DataTable = LeggiInfoChart_FromMySQL(db_name, tb_name, valore)

        ' LeggiInfoChart_FromMySQL signals success through valore, not through the returned table.
        If valore = False Then Return False

        ' qui ho tutto sul dt_new
        ' qui aggiorno le varie variabili globali
        Try
            NumeroMisure = dt_new.Rows.Count
            ' With zero rows NumeroMisure is 0, and ReDim to -1 gives empty arrays, so loops over
            ' the curves run zero times.
            ReDim curveName(NumeroMisure - 1)
            ReDim curveText(NumeroMisure - 1)
            ReDim fg_ShowCurve(NumeroMisure - 1)
            ReDim colorCurve(NumeroMisure - 1)
            ReDim curveWidth(NumeroMisure - 1)
            ReDim fg_ShowMarker(NumeroMisure - 1)
            ReDim curveCollection(NumeroMisure - 1)
            ReDim fg_FirstAxis(NumeroMisure - 1)

            ReDim fg_FirstAxis_AutoScale(NumeroMisure - 1)
            ReDim valMin_FirstAxis(NumeroMisure - 1)
            ReDim valMax_FirstAxis(NumeroMisure - 1)

            ReDim fg_SecondAxis(NumeroMisure - 1)
            ReDim fg_SecondAxis_AutoScale(NumeroMisure - 1)
            ReDim valMin_SecondAxis(NumeroMisure - 1)
            ReDim valMax_SecondAxis(NumeroMisure - 1)

            ReDim fg_NewAxis(NumeroMisure - 1)
            ReDim fg_NewAxis_AutoScale(NumeroMisure - 1)
            ReDim valMin_NewAxis(NumeroMisure - 1)
            ReDim valMax_NewAxis(NumeroMisure - 1)
            ReDim fg_MultiChart(NumeroMisure - 1)
            ' These arrays always have 64 entries. A chart table with more than 64 rows raises an
            ' index error in the loop and returns False.
            ReDim type_meas(63)
            ReDim unit_meas(63)
            ReDim fg_alarm_a_show(63)
            ReDim val_alarm_a(63)
            ReDim fg_shadow_alarm_a(63)
            ReDim fg_alarm_b_show(63)
            ReDim val_alarm_b(63)
            ReDim fg_shadow_alarm_b(63)


            Dim name_1 As String = ""
            Dim name_2 As String = ""
            Dim nMisura As Int32 = 0
            For i = 0 To dt_new.Rows.Count - 1
                ' do il primo valore sul chart  
                curveName(i) = dt_new.Rows(i)("col_curvename").ToString
                curveText(i) = dt_new.Rows(i)("col_curvetext").ToString
                'qui analizzo 
                fg_MultiChart(i) = False
                ' BIT columns are compared as text with "1"; any other text leaves the flag False.
                If dt_new.Rows(i)("col_multichart").ToString = "1" Then fg_MultiChart(i) = True

                fg_ShowCurve(i) = False
                If dt_new.Rows(i)("col_showcurve").ToString = "1" Then fg_ShowCurve(i) = True
                ' Restores the ARGB integer written by ToArgb in Scrivi_InfoChart or
                ' ScriviInfoChart as the same colour.
                colorCurve(i) = Color.FromArgb(CType((dt_new.Rows(i)("col_curvecolor")), Int32))
                curveWidth(i) = CType(dt_new.Rows(i)("col_curvewidth"), UInt32)
                fg_ShowMarker(i) = False
                If dt_new.Rows(i)("col_showmarker").ToString = "1" Then fg_ShowMarker(i) = True
                curveCollection(i) = dt_new.Rows(i)("col_collection").ToString
                fg_FirstAxis(i) = False
                If dt_new.Rows(i)("col_firstaxis").ToString = "1" Then fg_FirstAxis(i) = True

                fg_FirstAxis_AutoScale(i) = False
                If dt_new.Rows(i)("col_firstaxis_autoscale").ToString = "1" Then fg_FirstAxis_AutoScale(i) = True
                valMin_FirstAxis(i) = CType((dt_new.Rows(i)("col_firstaxis_min")), Int32)
                valMax_FirstAxis(i) = CType((dt_new.Rows(i)("col_firstaxis_max")), Int32)
                fg_SecondAxis(i) = False
                If dt_new.Rows(i)("col_secondaxis").ToString = "1" Then fg_SecondAxis(i) = True
                fg_SecondAxis_AutoScale(i) = False
                If dt_new.Rows(i)("col_secondaxis_autoscale").ToString = "1" Then fg_SecondAxis_AutoScale(i) = True
                valMin_SecondAxis(i) = CType((dt_new.Rows(i)("col_secondaxis_min")), Int32)
                valMax_SecondAxis(i) = CType((dt_new.Rows(i)("col_secondaxis_max")), Int32)
                fg_NewAxis(i) = False
                If dt_new.Rows(i)("col_newaxis").ToString = "1" Then fg_NewAxis(i) = True
                fg_NewAxis_AutoScale(i) = False
                If dt_new.Rows(i)("col_newaxis_autoscale").ToString = "1" Then fg_NewAxis_AutoScale(i) = True
                valMin_NewAxis(i) = CType((dt_new.Rows(i)("col_newaxis_min")), Int32)
                valMax_NewAxis(i) = CType((dt_new.Rows(i)("col_newaxis_max")), Int32)
                type_meas(i) = CType((dt_new.Rows(i)("col_typemeas")), Int32)
                unit_meas(i) = CType((dt_new.Rows(i)("col_unitmeas")), Int32)
                ' ho aggiornato i valori delle variabili legate al chart.
                'qui leggo i parametri degli allarmi

                fg_alarm_a_show(i) = False
                If dt_new.Rows(i)("col_alarm_a_show").ToString = "1" Then fg_alarm_a_show(i) = True
                val_alarm_a(i) = CType((dt_new.Rows(i)("col_alarm_a_value")), Int32)
                ' The shadow settings are kept as integers, as read from the table.
                fg_shadow_alarm_a(i) = CType((dt_new.Rows(i)("col_shadow_a_show")), Int32)
                fg_alarm_b_show(i) = False
                If dt_new.Rows(i)("col_alarm_b_show").ToString = "1" Then fg_alarm_b_show(i) = True
                val_alarm_b(i) = CType((dt_new.Rows(i)("col_alarm_b_value")), Int32)
                fg_shadow_alarm_b(i) = CType((dt_new.Rows(i)("col_shadow_b_show")), Int32)
            Next
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Returns the whole chart_&lt;tb_name&gt; table, creating the database and the table first. A
    ''' chart never saved therefore comes back empty with result True. result is True only when
    ''' every step succeeds; on failure an empty table is returned with result False.
    ''' </summary>
    Public Function LeggiInfoChart_FromMySQL(ByVal db_name As String, ByVal tb_name As String, ByRef result As Boolean) As DataTable
        Dim dtout As New DataTable
        result = False
        If fg_MySQL_Connect = False Then Return dtout

        ' qui dichiaro uan connessione server
        Dim connstr = $"server={Server_MySQL_Text};port={Port_MySQL_Text};user id={UserId_MySQL_Text}; " +
                   $"password={Password_MySQL_Text};Allow User Variables=True; convert zero datetime=True"
        Dim conn = New MySql.Data.MySqlClient.MySqlConnection(connstr)
        conn.Open()

        ' qui creo un db_name
        Try
            Dim cmdText = $"create database if not exists {db_name};"
            Dim dbCmd As MySqlCommand = New MySqlCommand(cmdText, conn)
            dbCmd.ExecuteNonQuery()

            cmdText = $"use {db_name};"
            dbCmd = New MySqlCommand(cmdText, conn)
            dbCmd.ExecuteNonQuery()
        Catch ex As Exception
            conn.Close()
            Return dtout
        End Try

        Try
            ' Creating the table before the select keeps the query from failing on a table that is
            ' not there yet.
            Dim cmd_d As String = Template_Chart(db_name, tb_name)

            Dim dbCmd As MySqlCommand = New MySqlCommand(cmd_d, conn)
            dbCmd.ExecuteNonQuery()

        Catch ex As Exception
            conn.Close()
            Return dtout
        End Try

        Try

            Dim cmd = $"select * from {db_name}.chart_{tb_name};"
            ' The select runs on MySQL_Connection, not on the local conn opened above.
            Dim MySqlDA As New MySqlDataAdapter(cmd, MySQL_Connection)
            Dim MySqlB As New MySqlCommandBuilder(MySqlDA)

            Dim dt As New DataTable
            MySqlDA.Fill(dt)

            dtout = dt

        Catch ex As Exception
            conn.Close()
            Return dtout
        End Try

        conn.Close()

        ' Set only after the fill succeeded, so an empty table with True means a chart with no
        ' curves.
        result = True

        Return dtout


    End Function

End Module
