' Drives the file browser and instrument-connection side of the main MDI window. Clicking a file
' in the list view classifies it with VerificaFile. Instrument logs are then normalised on disk,
' given a database table name and handed to one BackgroundWorker that parses them into MySQL. The
' worker reports progress on a 0 to 1000 scale and returns an integer result code. Menu commands
' then open the viewer or calculator form for the classified type, reading shared state left by
' the last click (Name_DataFileDB, csiPathFile). A timer refreshes the clock, the MySQL ping, the
' license lock and the serial-dependent commands, and InviaComando sends text commands to the
' instrument with retries.
Imports System.ComponentModel
Imports System.Threading

Imports ExpTreeLib

Imports System.Data.SqlClient

Imports System.IO   'per gestione files
Imports System.IO.Ports

Imports Microsoft.Deployment.Compression    'apertura file .clo aggiornamenti sw/fw

Imports RenviFen.ModuleMySQL
Imports MySql.Data.MySqlClient


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites a log file in place so that every data row between the header and the
    ''' end-of-session marker starts with the key Date=. Lines before the data block and lines from
    ''' the end marker onward are copied through with only trimming. Both marker indexes default to
    ''' 0 when a marker is missing, so a file without markers has only its first line rewritten.
    ''' </summary>
    Private Sub RicostruiscofileDati(ByVal csi_path As Object)
        Dim StartHeaderIndex As Integer = 0
        Dim StartCommentIndex As Integer = 0
        ' Each piece is trimmed later, which strips spaces and any leftover line-break characters
        ' around the lines.
        Dim nuovo_contenuto() As String = File.ReadAllText(csi_path).Trim().Split(vbCrLf)
        Dim new_contenuto_file As List(Of String)
        Dim totale_contenuto_nuovo As String
        Dim dirInfo As IO.FileInfo
        Dim modTime As DateTime

        'identifichiamo gli inizio e fine della sessione di log
        For i As Integer = 0 To nuovo_contenuto.Length - 1
            nuovo_contenuto(i) = nuovo_contenuto(i).Trim()
            ' The data block starts on the line right after the first "sample interval=" line, so
            ' that header line itself is copied unchanged by the loop at 49.
            If nuovo_contenuto(i).ToLower(Globalization.CultureInfo.InvariantCulture).StartsWith("sample interval=") Then                                               'il file inizia con questa stringa
                StartHeaderIndex = i + 1
                Exit For
            End If
        Next

        ' Scans from the end so the last end-of-log marker is used. The data block stops one line
        ' above it, and the marker line is copied by the loop after the data block.
        For i As Integer = nuovo_contenuto.Length - 1 To 0 Step -1
            nuovo_contenuto(i) = nuovo_contenuto(i).Trim()
            If nuovo_contenuto(i).ToLower(Globalization.CultureInfo.InvariantCulture).StartsWith("-->end of log session") Then                                           'il file finisce con questa stringa
                StartCommentIndex = i - 1
                Exit For
            End If
        Next
        new_contenuto_file = New List(Of String)


        For i As Integer = 0 To StartHeaderIndex - 1
            new_contenuto_file.Add(nuovo_contenuto(i))
        Next

        ' The range is inclusive. Example: trimmed row "a;b;c;" loses its trailing ';', splits
        ' into a, b, c, and because k starts at 1 it becomes "Date=b;c". Rows already starting
        ' with date= (any case) are kept as they are.
        For i As Integer = StartHeaderIndex To StartCommentIndex
            nuovo_contenuto(i) = nuovo_contenuto(i).Trim()
            If nuovo_contenuto(i).EndsWith(";") Then
                nuovo_contenuto(i) = nuovo_contenuto(i).Substring(0, nuovo_contenuto(i).Length - 1)
            End If
            If Not nuovo_contenuto(i).ToLower(Globalization.CultureInfo.InvariantCulture).StartsWith("date=") Then
                Dim NewStr() As String
                NewStr = nuovo_contenuto(i).Split(";")
                Dim str_new_record As String
                str_new_record = "Date="
                For k As Integer = 1 To NewStr.Length - 1
                    str_new_record += NewStr(k)
                    If k < (NewStr.Length - 1) Then
                        str_new_record += ";"
                    End If
                Next
                new_contenuto_file.Add(str_new_record)
            Else
                new_contenuto_file.Add(nuovo_contenuto(i))
            End If
        Next


        'registriamo tutto il resto nel nuovo file
        For i As Integer = StartCommentIndex + 1 To nuovo_contenuto.Length - 1
            new_contenuto_file.Add(nuovo_contenuto(i).Trim)
        Next

        ' Every line, including the last, is followed by CrLf, so the rewritten file ends with a
        ' line break.
        totale_contenuto_nuovo = ""
        For i As Integer = 0 To new_contenuto_file.Count - 1
            totale_contenuto_nuovo += new_contenuto_file(i) + vbCrLf
        Next

        ' The write time is captured before the delete, because File.Delete and WriteAllText would
        ' otherwise leave the file with the time of this rewrite.
        dirInfo = New IO.FileInfo(csi_path)
        modTime = dirInfo.LastWriteTimeUtc

        File.Delete(csi_path)
        ' The whole file is rewritten as UTF-8 and the captured time is then reapplied, so the
        ' listing's date column stays close to the original.
        File.WriteAllText(csi_path, totale_contenuto_nuovo, System.Text.Encoding.UTF8)
        File.SetLastWriteTime(csi_path, modTime)

    End Sub

    ''' <summary>
    ''' Reads the file line by line, lowercased. It continues only when the first line starting with
    ''' "model" names an hd21ab or hd37ab instrument. It then checks the first "sample interval="
    ''' header. If that header has exactly 27 ';' fields and the following row has 16 fields without
    ''' a leading date=, the file is passed to RicostruiscofileDati. Any exception just closes the
    ''' reader, leaving the file untouched.
    ''' </summary>
    Private Sub ModificoFile21AB17(ByVal csi_Path As String)           'funzione che modifica il file dalla versione 5.x alla versione 5.5 esatta,inserendo arbitrariamente la chiave Date=

        Dim reader As New IO.StreamReader(csi_Path)

        Try
            Dim str_model As String
            Dim str_line As String

            ' If no model line exists, this loop consumes the whole stream, so the second loop
            ' never runs and the file is left as is.
            While Not reader.EndOfStream
                str_line = reader.ReadLine.Trim.ToLower(Globalization.CultureInfo.InvariantCulture)

                If str_line.StartsWith("model") Then
                    str_model = str_line
                    If Not (str_model.StartsWith("model hd21ab") Or str_model.StartsWith("model hd37ab")) Then
                        reader.Close()
                        Exit Sub
                    Else
                        Exit While
                    End If
                End If
            End While

            ' Only the first header line is examined; Exit While at 146 stops the scan whether or
            ' not a rebuild happened.
            While Not reader.EndOfStream
                str_line = reader.ReadLine.Trim.ToLower(Globalization.CultureInfo.InvariantCulture)
                If str_line.StartsWith("sample interval=") Then
                    Dim contenuto_header() As String

                    contenuto_header = str_line.Split(";")

                    If str_line.StartsWith("-->end of log session") Then
                        Exit Sub
                    End If

                    Dim contenuto_dati() As String
                    Dim str_line_dati As String

                    ' The 27 and 16 field counts include the empty piece produced by a trailing
                    ' ';', so a row ending in ';' counts one field more than its values.
                    If contenuto_header.Length = 27 Then
                        str_line_dati = reader.ReadLine
                        str_line_dati = str_line_dati.Trim.ToLower(Globalization.CultureInfo.InvariantCulture)
                        contenuto_dati = str_line_dati.Split(";")

                        If contenuto_dati.Length = 16 Then
                            ' di solito una volta hr puntuali il logger per un attimo carica la stringa dati 
                            'con un sample di troppo (tipo 30 dati invece che i 29 attuali di hr_r44) come da hystorylog
                            'modificato da noi nel log 5.2 in file RenviFen dopo le ottimizzazioni x ridurre dimensione file 
                            If Not contenuto_dati.First.StartsWith(("Date=").ToLower(Globalization.CultureInfo.InvariantCulture)) Then
                                ' The reader must be closed before the rebuild, because
                                ' RicostruiscofileDati deletes and recreates the same path and an
                                ' open handle would make that fail.
                                reader.Close()
                                RicostruiscofileDati(csi_Path)
                            End If
                        End If
                    End If
                    Exit While
                End If
            End While
            reader.Close()

        Catch ex As Exception
            reader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Single click on a list item. It refuses to act while a dump worker runs, hides the three
    ''' info panels, then either expands a folder in the tree or classifies the file. The file type,
    ''' path and name go into Variabili, and later menu commands rely on them.
    ''' </summary>
    Private Sub Lv1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.Click

        Dim csi As CShItem

        If BackWorkers_Busy() Then
            Exit Sub
        End If

        Panel2.Visible = False              'pannello info file .clo MDI PArent di TAU400
        Panel3.Visible = False              'pannello flash rh06
        Panel4.Visible = False              'pannello PSICROMETRO ,BGP_CAM ETC ETC
        ' With nothing selected, SelectedItems(0) throws and the click is ignored.
        Try
            csi = Lv1.SelectedItems(0).Tag
        Catch ex As Exception
            Exit Sub
        End Try

        If csi.IsFolder Then
            ' Folders stored in the item Tag are opened in the tree, which in turn repopulates the
            ' list through AfterNodeSelect.
            ExpTree1.ExpandANode(csi, True)
        Else
            Try
                ' The type code chosen here decides the branch below and is kept in
                ' Variabili.TipoFile for the other handlers.
                Variabili.TipoFile = VerificaFile(csi.Path)
                Variabili.csiPathFile = csi.Path
                Variabili.csiNameFile = csi.GetFileName
                TSSL_filePath.Text = Variabili.csiPathFile
                Select Case Variabili.TipoFile
                    Case 10 'abbigliamento
                        ' Type 10: the temp folder is emptied and the selected file is copied
                        ' there and opened as a cabinet. Each .dlg entry inside is extracted to
                        ' temp.dlg and copied over the selected file with overwrite on, so with
                        ' several .dlg entries the last one is what remains. The temporary copy is
                        ' then deleted.
                        DeleteAllFileInFolder(DirectTemp)
                        System.IO.File.Copy(Variabili.csiPathFile, Variabili.DirectTemp + "\" + Variabili.csiNameFile)
                        Dim cabinfo As Cab.CabInfo = New Cab.CabInfo(DirectTemp + "\" + Variabili.csiNameFile)

                        Dim Files As System.Collections.Generic.IList(Of Cab.CabFileInfo) = cabinfo.GetFiles
                        For k As Integer = 0 To Files.Count - 1
                            If Files(k).Name.ToLower(Globalization.CultureInfo.InvariantCulture).EndsWith(".dlg") Then
                                cabinfo.UnpackFile(Files(k).Name, DirectTemp + "\" + "temp.dlg")
                                System.IO.File.Copy(Variabili.DirectTemp + "\" + "temp.dlg", Variabili.csiPathFile, True)
                            End If
                        Next
                        System.IO.File.Delete(DirectTemp + "\" + Variabili.csiNameFile)

                    ' Type 0 is an unrecognised file; only the characteristic labels are blanked.
                    Case 0
                        ' stampo vuoto nelle label caratteristiche 
                        Label2.Text = ""
                        Label4.Text = ""
                        Label6.Text = ""
                        Label8.Text = ""
                        Label10.Text = ""
                        Exit Sub

                    Case 1
                        ' Type 1 is an instrument log. Files failing the integrity check stop
                        ' here, before any correction or database work touches them.
                        If Not ModuleMySQL.ControlloIntegritaFile(csi.Path) Then
                            Dim str As String
                            str = String.Format("{0} {1}", csi.Path, Dizionario.StringaTesto(3261))
                            MessageBox.Show(str, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' The header corrections and the 21AB/37AB conversion run in this order
                        ' before the table name is built and the data is parsed.
                        ModuleMySQL.CorreggoErroreIntestazioneTabellaDati(csi.Path)
                        ModuleMySQL.CorreggoErroreIntestazioneTabellaDati_hd32_1(csi.Path)
                        'Aggiustiamo i files della 5.x nella versione corretta 5.5 esatta(o perlomeno piu precisa)
                        ModificoFile21AB17(csi.Path)

                        '------------------------------------------------------------------------------------------
                        'tabella dati
                        Name_DataFileDB = "data_" + csi.Parent.Name.Trim.Replace(" ", "_").Replace(".", "_") + "_" + csi.Name.Trim.Replace(" ", "_").Replace(".", "_").Replace("-", "")
                        'inserisce file nel db o meno 
                        SaveDataToMySQL(Variabili.Name_DataFileDB, Variabili.csiPathFile, False)
                    Case 2 'programma .set di hd32.1 /hd21.1 /hd37.1 /hd35
                        LetturaCaratteristcheFile(Variabili.csiPathFile, 2)
                    ' Types 3 to 9 all show Panel4 with the same text; the matching calculator
                    ' form opens only from Lv1_DoubleClick.
                    Case 3 'Psicrometro  -  febbraio2015
                        Panel4.Visible = True
                        Label27.Text = Dizionario.StringaTesto(607)
                    Case 4 'BGP -  CAM Deko  -  febbraio2015
                        Panel4.Visible = True
                        Label27.Text = Dizionario.StringaTesto(607)

                    Case 5
                        Panel4.Visible = True
                        Label27.Text = Dizionario.StringaTesto(607)

                    Case 6
                        Panel4.Visible = True
                        Label27.Text = Dizionario.StringaTesto(607)

                    Case 7
                        Panel4.Visible = True
                        Label27.Text = Dizionario.StringaTesto(607)

                    Case 8
                        Panel4.Visible = True
                        Label27.Text = Dizionario.StringaTesto(607)

                    Case 9
                        Panel4.Visible = True
                        Label27.Text = Dizionario.StringaTesto(607)


                End Select
            Catch ex As Exception
                'modificato in data 03-05-2018
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error in starting application")
            End Try
        End If
    End Sub

    'funzione che salva nel database i dump provenienti dallo strumento
    Public Sub SaveDataToMySQL(ByVal name_datafiledb As String, ByVal csiPathFile As String, ByVal fg_overwrite As Boolean)
        'Salvavataggio in tabella DB -diversamente chiama la funzione che fa il dump
        LetturaCaratteristcheFile(csiPathFile, 1) ' - chiama la funzione che aggiorna le caratteristiche dello strumento
        If fg_overwrite = False Then
            If Not FindFileOnDB(name_datafiledb) Then
                ProgressBar_MySQL.Value = 0
                Lb_MySQL_dumpOK.Text = ""
                'BacK
                ReDim BackWorkers(1)
                ReDim myWrapper(1)
                Dim handle As Integer

                handle = 0
                ' Directory, file name and table name are packed into WorkerArgs because DoWork
                ' runs on a pool thread and receives only e.Argument.
                myWrapper(handle) = New Variabili.WorkerArgs With {.handle = handle, .dirpath = (New IO.FileInfo(csiPathFile)).DirectoryName, .filename = (New IO.FileInfo(csiPathFile)).Name, .nameFileDB = name_datafiledb}
                BackWorkers(handle) = New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
                AddHandler BackWorkers(handle).DoWork, AddressOf WorkerDoWork
                AddHandler BackWorkers(handle).ProgressChanged, AddressOf WorkerProgressChanged
                AddHandler BackWorkers(handle).RunWorkerCompleted, AddressOf WorkerCompleted
                NumBackWorkers += 1
                BackWorkers(handle).RunWorkerAsync(myWrapper(handle))
            Else
                ' The bar is set to its full 1000 value to show that nothing remains to load for
                ' this table.
                ProgressBar_MySQL.Value = 1000
                Lb_MySQL_dumpOK.Text = Dizionario.StringaTesto(3259)   '"La tabella è già presente"
            End If
        Else 

            ProgressBar_MySQL.Value = 0
            Lb_MySQL_dumpOK.Text = ""
            'BacK
            ReDim BackWorkers(1)
            ReDim myWrapper(1)
            Dim handle As Integer

            handle = 0
            myWrapper(handle) = New Variabili.WorkerArgs With {.handle = handle, .dirpath = (New IO.FileInfo(csiPathFile)).DirectoryName, .filename = (New IO.FileInfo(csiPathFile)).Name, .nameFileDB = name_datafiledb}
            BackWorkers(handle) = New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
            AddHandler BackWorkers(handle).DoWork, AddressOf WorkerDoWork
            AddHandler BackWorkers(handle).ProgressChanged, AddressOf WorkerProgressChanged
            AddHandler BackWorkers(handle).RunWorkerCompleted, AddressOf WorkerCompleted
            NumBackWorkers += 1
            BackWorkers(handle).RunWorkerAsync(myWrapper(handle))
        End If

    End Sub

    ''' <summary>
    ''' Returns True at the first busy worker after showing a warning, and False when the array is
    ''' Nothing, all slots are empty or none are running. It guards every handler that would start a
    ''' new dump or reuse the selection.
    ''' </summary>
    Public Function BackWorkers_Busy() As Boolean
        If BackWorkers IsNot Nothing Then
            For i As Integer = 0 To BackWorkers.Length - 1
                If BackWorkers(i) IsNot Nothing Then
                    If BackWorkers(i).IsBusy Then        'Thread busy
                        MessageBox.Show(Dizionario.StringaTesto(3258), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return True             'avvio backworker
                    End If
                End If
            Next
        End If
        Return False

    End Function

    ''' <summary>
    ''' Returns True whenever the worker in the given slot is busy, whether or not the user
    ''' confirms. Only a Yes answer calls CancelAsync and sets isCancelRequested. It returns False
    ''' for an empty or idle slot.
    ''' </summary>
    Private Function BackWorkers_CancelAsinc(ByVal handle As Integer) As Boolean
        If BackWorkers(handle) IsNot Nothing Then
            If BackWorkers(handle).IsBusy Then        'Thread busy
                Dim dialog_R As DialogResult = MessageBox.Show(Dizionario.StringaTesto(3263), "RenviFen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If dialog_R = Windows.Forms.DialogResult.Yes Then
                    BackWorkers(handle).CancelAsync()
                    isCancelRequested = True
                End If
                Return True             'avvio backworker
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Runs on the worker thread, so the cancel button is enabled through Invoke on the UI thread.
    ''' The integer returned by ParsingDumpMemory becomes e.Result and is decoded in
    ''' WorkerCompleted.
    ''' </summary>
    Private Sub WorkerDoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Dim arguments As Variabili.WorkerArgs
        Me.Invoke(New MethodInvoker(Sub() Button4.Enabled = True))          'enabled tasto cancel operation
        arguments = e.Argument
        e.Result = ParsingDumpMemory(arguments.handle, arguments.dirpath, arguments.filename, arguments.nameFileDB)

    End Sub

    ''' <summary>
    ''' Progress is reported in tenths of a percent. Example: 456 shows "45.6 %" and 5 shows "00.5
    ''' %". Any value at or above the bar's Maximum is shown as "100.0 %" with the bar set to 1000.
    ''' Only reports from a worker held in BackWorkers are applied.
    ''' </summary>
    Private Sub WorkerProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        Dim pos As Integer = 0
        For Each backW As BackgroundWorker In Variabili.BackWorkers
            If sender.Equals(backW) Then
                If e.ProgressPercentage < ProgressBar_MySQL.Maximum Then
                    Lb_MySQL_dumpOK.Text = String.Format("{0} %", String.Format("{0:00.0}", Convert.ToDouble(e.ProgressPercentage) / 10))
                    ProgressBar_MySQL.Value = e.ProgressPercentage
                Else
                    Lb_MySQL_dumpOK.Text = String.Format("{0} %", String.Format("{0:00.0}", Convert.ToDouble(100)))
                    ProgressBar_MySQL.Value = 1000
                End If
                Exit Sub
            End If
            pos += 1
        Next
    End Sub

    ''' <summary>
    ''' Maps the worker's result code: -1, -2 and -3 are database errors and 0 is success. Any other
    ''' value leaves the label as it was.
    ''' </summary>
    Private Sub WorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)
        Dim pos As Integer = 0
        Dim funzione_result As Integer
        For Each backW As BackgroundWorker In Variabili.BackWorkers
            If sender.Equals(backW) Then
                Exit For
            End If
            pos = pos + 1
        Next

        funzione_result = Convert.ToInt32(e.Result)

        Select Case funzione_result
            Case -1
                Lb_MySQL_dumpOK.Text = Dizionario.StringaTesto(3264)   '"Errore connessione DB")
            Case -2
                Lb_MySQL_dumpOK.Text = Dizionario.StringaTesto(3265)   '"Errore creazione tabella DB")
            Case -3
                Lb_MySQL_dumpOK.Text = Dizionario.StringaTesto(3266)   '"Errore inseriemento dati DB")
            Case 0
                Lb_MySQL_dumpOK.Text = Dizionario.StringaTesto(3259)   '"Inserimento riuscito")
                'inseriamo nella info3 di net_chart il path del file che abbiamo effettuato il dump
                'il path è quello in csi.text
                Dim csifileinfo As IO.FileInfo = New IO.FileInfo(TSSL_filePath.Text)
                ' On success the lowercased table name and the folder and name of the file shown
                ' in the status bar are registered through ScriviInfoNet_Chart. A nonzero return
                ' is shown as a connection error and resets the bar.
                If ScriviInfoNet_Chart(0, myWrapper(0).nameFileDB.ToLower(Globalization.CultureInfo.InvariantCulture), csifileinfo.DirectoryName, csifileinfo.Name) <> 0 Then
                    'Inserimento non riuscito
                    Lb_MySQL_dumpOK.Text = Dizionario.StringaTesto(3264)   '"Errore connessione DB")
                    ProgressBar_MySQL.Value = 0
                Else
                    'Inserimento riuscito
                    ProgressBar_MySQL.Value = 1000
                End If

        End Select

        ' Runs on the UI thread, so the cancel button is disabled directly once the worker
        ' finishes by success, error or cancellation.
        Button4.Enabled = False
        NumBackWorkersDone -= 1
    End Sub


    ''' <summary>
    ''' Opens the selected item from the menu and toolbar commands rather than from a list event.
    ''' Type 1 relies on Name_DataFileDB and type 10 on Variabili.csiPathFile, both set by the last
    ''' Lv1_Click. It therefore assumes the item was clicked first.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click, TSB_ViewData.Click, ToolStripMenuItem2.Click

        If BackWorkers_Busy() Then
            Exit Sub
        End If

        If Lv1.SelectedItems.Count = 0 Then
            MessageBox.Show(Dizionario.StringaTesto(3339), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 'è necessario selezionare un file
            Exit Sub
        End If

        If Lv1.SelectedItems.Count > 0 Then
            Dim csi As CShItem
            Dim strEstension As String

            csi = Lv1.SelectedItems(0).Tag
            If csi.IsFolder Then
                Try
                    ExpTree1.ExpandANode(csi, True)
                Catch ex As Exception
                    Exit Sub
                End Try
            Else
                Try
                    strEstension = csi.GetFileName

                    ' Extensions are matched by substring on the file name, so a name containing
                    ' ".clt" or ".txt" anywhere counts. The .clt check is not exclusive and the
                    ' checks below still run.
                    If strEstension.Contains(".clt") Then
                        fg_AutoLoad_Met_Clo = True
                        FormActivity_Clothing.Show()
                    End If

                    If strEstension.Contains(".rpt") Then       'file report layout da aprire.
                        Variabili.FileNomeReportVisualizza = csi.Path
                        FormVisualizzaReport.Text = Dizionario.StringaTesto(272)    'titolo form
                        FormVisualizzaReport.Show()
                    Else
                        If strEstension.Contains(".rtf") Or strEstension.Contains(".doc") Or strEstension.Contains(".xls") Or strEstension.Contains(".pdf") Or strEstension.Contains(".txt") Or strEstension.Contains(".xml") Then
                            'habbiamo selezionato dei files di documenti e/o presentazione , quindi li apriamo con il programma associato che in Win è di default
                            Process.Start(csi.Path)
                        Else
                            Select Case VerificaFile(csi.Path)
                                Case 10

                                    'modificato in data 03-05-2018
                                    AperturaAutomaticaFile = True
                                    ' Uses the path stored by the last selection click, not
                                    ' csi.Path.
                                    FileDiLavoro = csiPathFile
                                Case 0
                                    MessageBox.Show(Dizionario.StringaTesto(586), Dizionario.StringaTesto(587), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                Case 1 ' verifichiamo se ancora il file è aperto , se no lo apriamo , e associamo ad una tabella di DB
                                    VisualizzaFileSelezionato(Name_DataFileDB)
                                Case 2
                                    ' Viene gestita sopra nel click already implemented

                                Case 3

                                    ' Each calculator case sets the auto-open flag and working
                                    ' file before Show, so the form can load that file when it
                                    ' opens.
                                    AperturaAutomaticaFile = True
                                    FileDiLavoro = csi.Path
                                    FormCalcolatricePsicrometro.Show()

                                Case 4
                                    AperturaAutomaticaFile = True
                                    FileDiLavoro = csi.Path
                                    FormCalcolatriceModerati.Show()
                                Case 5
                                    AperturaAutomaticaFile = True
                                    FileDiLavoro = csi.Path
                                    FormCalcolatriceDiscomfort.Show()
                                Case 6
                                    AperturaAutomaticaFile = True
                                    FileDiLavoro = csi.Path
                                    FormCalcolatriceFreddi.Show()
                                Case 7
                                    AperturaAutomaticaFile = True
                                    FileDiLavoro = csi.Path
                                    FormCalcolatriceCaldi.Show()
                                Case 8
                                    AperturaAutomaticaFile = True
                                    FileDiLavoro = csi.Path
                                    FormCalcolatriceSeveriCaldi.Show()
                                Case 9
                                    AperturaAutomaticaFile = True
                                    FileDiLavoro = csi.Path
                                    FormCalcolatriceDisagio.Show()
                            End Select


                        End If

                    End If


                Catch ex As Exception
                    'modificato in data 03-05-2018
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error in starting application")
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Passes the database table name to the viewer form through its Tag before showing it.
    ''' </summary>
    Private Sub VisualizzaFileSelezionato(ByVal nome As String)
        'Apre gli strumenti per la scelta della maschera dati da visualizzare se esiste
        Form_VisualizzaDati.Tag = nome
        Form_VisualizzaDati.Show()
    End Sub


    ''' <summary>
    ''' Rebuilds the list view when a tree node is selected. My Computer lists only its drives and
    ''' folders; other nodes add their files. Folders are sorted before files and each group is
    ''' sorted separately. Each row keeps its CShItem in Tag, which the click handlers read back.
    ''' </summary>
    Private Sub AfterNodeSelect(ByVal pathName As String, ByVal CSI As ExpTreeLib.CShItem) Handles ExpTree1.ExpTreeNodeSelected
        Dim recurseSearch As Boolean = True ' recurse dirs
        Dim AL, ALDirs As ArrayList                 ' store & sort        
        ALDirs = New ArrayList
        AL = New ArrayList
        LastSelectedCSI = CSI
        Panel2.Visible = False              'pannello info file .clo MDI PArent di TAU400
        Panel3.Visible = False              'pannello flash rh06
        Panel4.Visible = False              'pannello PSICROMETRO ,BGP_CAM ETC ETC
        If CSI.DisplayName.Equals(ExpTreeLib.CShItem.StrMyComputer) Then
            ALDirs = CSI.GetDirectories
        Else
            ALDirs = CSI.GetDirectories
            AL = CSI.GetFiles
        End If
        ' Start Caching
        Event1.WaitOne()        '  wait for background store thread to be ready
        Dim curCSI As CShItem
        Dim AllCount As Integer = ALDirs.Count + AL.Count

        If AllCount > 0 Then
            ALDirs.Sort()
            AL.Sort()
            Dim AllArray As New ArrayList(AllCount)        ' Temporary Array of all items in d/f
            AllArray.AddRange(ALDirs)
            AllArray.AddRange(AL)
            Lv1.BeginUpdate()
            Lv1.Items.Clear()
            Lv1.Refresh()
            Lv1.View = View.LargeIcon

            Lv1.View = View.Details
            For Each curCSI In AllArray
                Dim LItem As New ListViewItem(curCSI.DisplayName)
                With LItem
                    If (Not curCSI.IsDisk() And (curCSI.IsFileSystem) And Not (curCSI.IsFolder)) Then
                        ' Sizes above 1024 bytes are shown in KB. Example: 5120 bytes gives
                        ' 5120/1024 = 5, shown as "5 KB", while 512 bytes shows "512 Bytes". Disks
                        ' and folders get an empty size column.
                        If curCSI.Length > 1024 Then
                            .SubItems.Add(Format(curCSI.Length / 1024, "#,### KB"))
                        Else
                            .SubItems.Add(Format(curCSI.Length, "##0 Bytes"))
                        End If
                    Else
                        .SubItems.Add("")
                    End If
                    .SubItems.Add(curCSI.TypeName)
                    If curCSI.IsDisk Then
                        .SubItems.Add("")
                    Else
                        ' Items whose write time equals testTime get an empty date cell instead of
                        ' that value.
                        If (curCSI.LastWriteTime = testTime) Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(curCSI.LastWriteTime)
                        End If
                    End If
                    .Tag = (curCSI)		            ' Store CSI info
                End With
                Lv1.Items.Add(LItem)
            Next
            Lv1.EndUpdate()
            ' Icons are loaded after EndUpdate, once every item is in the list.
            LoadLV1Images()
        Else
            Lv1.Items.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Each call flips fg_button1, so successive clicks alternate between rooting the tree at the
    ''' Desktop and calling CaricaDirectory.
    ''' </summary>
    Private Sub Explore()
        If fg_button1 Then
            fg_button1 = False
            ExpTree1.StartUpDirectory = ExpTreeLib.ExpTree.StartDir.Desktop
        Else
            fg_button1 = True
            CaricaDirectory()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Explore()
    End Sub

    ''' <summary>
    ''' The connected state of the toolbar and menus. It enables instrument commands, disables
    ''' connection setup and software update, and turns the connect command into its disconnect
    ''' form.
    ''' </summary>
    Private Sub ConfiguraTasti_Enable()
        TSB_DateTime.Enabled = True
        InfoStrumentoToolStripMenuItem.Enabled = True
        MonitorToolStripMenuItem.Enabled = True
        TSM_Dump.Enabled = True
        TSM_ConnectionSetup.Enabled = False
        ClockToolStripMenuItem1.Enabled = True
        AggFirmwToolStripMenuItem.Enabled = True
        AggSoftwToolStripMenuItem.Enabled = False
        TSB_Dump.Enabled = True
        TSB_Monitor.Enabled = True


        'imposto tasto connessione
        TSB_Connect.Image = My.Resources.icons8_collegato_48
        TSM_Connect.Image = My.Resources.icons8_collegato_48
        TSM_Connect.Text = Dizionario.StringaTesto(10)          'Scollega
        TSM_Connect.ToolTipText = Dizionario.StringaTesto(10)   'Scollega
        TSB_Connect.Text = Dizionario.StringaTesto(10)          'Scollega
        TSB_Connect.ToolTipText = Dizionario.StringaTesto(10)   'Scollega
    End Sub

    ''' <summary>
    ''' The disconnected state, the mirror of ConfiguraTasti_Enable, except that software update
    ''' stays disabled in both. Timer1_Tick picks one of the two on every tick.
    ''' </summary>
    Private Sub ConfiguraTasti_Disable()
        TSB_DateTime.Enabled = False
        InfoStrumentoToolStripMenuItem.Enabled = False
        MonitorToolStripMenuItem.Enabled = False
        TSM_ConnectionSetup.Enabled = True
        ClockToolStripMenuItem1.Enabled = False
        AggFirmwToolStripMenuItem.Enabled = False
        AggSoftwToolStripMenuItem.Enabled = False
        TSB_Dump.Enabled = False
        TSM_Dump.Enabled = False
        TSB_Monitor.Enabled = False

        'imposto tasto connessione
        TSB_Connect.Image = My.Resources.icons8_scollegato_48
        TSM_Connect.Image = My.Resources.icons8_scollegato_48
        TSM_Connect.Text = Dizionario.StringaTesto(9)           'Collega
        TSM_Connect.ToolTipText = Dizionario.StringaTesto(9)    'Collega
        TSB_Connect.Text = Dizionario.StringaTesto(9)           'Collega
        TSB_Connect.ToolTipText = Dizionario.StringaTesto(9)    'Collega

    End Sub

    ''' <summary>
    ''' On every tick it pings MySQL, refreshes the clock label and reapplies the connected or
    ''' disconnected command state. That state is chosen by whether SerialON is above 1, and the
    ''' port settings are shown while disconnected.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Ping_MySQL()


        If Not LicenzaValida Then
            ' visualizzaLic is cleared after the first time, so with an invalid license the UI is
            ' locked and the license form opened only once, not on every tick.
            If visualizzaLic Then

                ToolStrip1.Enabled = False
                Lv1.Enabled = False
                FileMenu.Enabled = False
                TSM_Connection.Enabled = False
                Attivita_AbbigliamentoToolMenu.Enabled = False

                ToolsMenu.Enabled = False
                ViewMenu.Enabled = False

                'apre il form per inserire nuova licenza e approva utente 
                FormRichiestaLicenza.Show()
                visualizzaLic = False
            End If
        End If


        ToolStripStatusLabel4.Text = My.Computer.Clock.LocalTime.ToShortDateString + " " + My.Computer.Clock.LocalTime.ToShortTimeString
        If (SerialON > 1) Then      'serialPort richieste 2 prima
            ConfiguraTasti_Enable()
        Else
            ToolStripStatusLabel1.Text = PortCom + " - " + BaudRate + " - 8N1"
            ConfiguraTasti_Disable()

        End If

    End Sub

    ''' <summary>
    ''' For the Prog_IAQ program it first queries the instrument state over serial. A reply
    ''' containing "L" shows a warning and ends without opening the clock form. In every other case
    ''' the port is closed and FormClock opens modally. Opening and query exceptions are swallowed,
    ''' so a failed check still leads to the clock form.
    ''' </summary>
    Private Sub ClockToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClockToolStripMenuItem1.Click, TSB_DateTime.Click
        Dim stato As String = ""
        Dim stringa_orario As String = ""

        If ProgrammaOperativo = Prog_IAQ Then


            ' verifichiamo se lo strumeento è bloccato prima di inviare l'orario
            If Not SerialPort1.IsOpen Then  'se era scollegato lo colleghiamo
                Try
                    ' The two-second pause gives the instrument time after the port opens, before
                    ' stale input is discarded.
                    SerialPort1.Open()
                    Thread.Sleep(2000)          'pausa per aprire porta seriale
                    SerialPort1.DiscardInBuffer()
                Catch ex As Exception
                End Try
            End If

            If SerialPort1.IsOpen Then      'se era connesso lo sconnnettiamo

                Try
                    'svuotiamo il buffer del ricevitore ed il trasmettitore
                    SerialPort1.DiscardInBuffer()
                    If SerialPort1.BytesToRead > 0 Then SerialPort1.ReadExisting()
                    SerialPort1.ReadTimeout = 15000
                    SerialPort1.WriteTimeout = 1000
                    ' InviaComando sets its own 3000/5000 ms timeouts, so these values are
                    ' replaced before the command is written. Its reply is read up to a carriage
                    ' return.
                    stato = InviaComando("FS", vbCr).Trim
                    If stato.Contains("L") Then
                        '"Impossibile inviare orario talmente le batterie sono cariche"
                        MessageBox.Show(Dizionario.StringaTesto(1145), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        SerialPort1.Close()
                        Exit Sub

                    End If
                Catch ex As Exception
                End Try
                    SerialPort1.Close()
            End If
        End If

        FormClock.ShowDialog()

    End Sub

    ''' <summary>
    ''' With no COM ports found it only shows a message. Otherwise it opens the setup form and
    ''' disables this window, so the user can only work in the setup form.
    ''' </summary>
    Private Sub ImpostazioniToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSM_ConnectionSetup.Click
        Dim ArrayPortCom() As String

        ArrayPortCom = SerialPort.GetPortNames()
        If ArrayPortCom.Length = 0 Then
            MessageBox.Show(Dizionario.StringaTesto(907), Dizionario.StringaTesto(908), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            FormImpostaConnessioneSeriale.Show()
            Me.Enabled = False

        End If
    End Sub


    ''' <summary>
    ''' Writes the command followed by CrLf, waits 100 ms and returns the text received before
    ''' readTo, without the terminator. Each failure retries: cnt goes 0 to 1, then 1 to 2, and the
    ''' third failure closes the port and returns "". That makes three attempts in all. Input is
    ''' cleared before each write so an old reply is not read as the new one.
    ''' </summary>
    Public Function InviaComando(ByVal comando As String, ByVal readTo As String) As String

        Dim cnt As Integer = 0
        Dim risposta As String
        While (True)

            Try
                If SerialPort1.BytesToRead > 0 Then SerialPort1.ReadExisting()
                SerialPort1.DiscardInBuffer()

                SerialPort1.ReadTimeout = 3000
                SerialPort1.WriteTimeout = 5000
                SerialPort1.Write(comando & vbCrLf)
                System.Threading.Thread.Sleep(100)
                risposta = SerialPort1.ReadTo(readTo)
                SerialPort1.DiscardInBuffer()
            Catch ex As Exception
                If cnt < 2 Then
                    cnt = cnt + 1
                    Continue While
                Else
                    If (SerialPort1.IsOpen) Then
                        SerialPort1.Close()
                    End If
                    risposta = ""
                    Exit While
                End If

            End Try
            Exit While
        End While

        Return risposta
    End Function

#Region "seconda parte MDIparent"


#End Region

End Class
