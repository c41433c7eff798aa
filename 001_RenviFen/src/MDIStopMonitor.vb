' Runs a live acquisition session for a connected instrument. Start-up clears the working CSV and
' sends RA once to read the reply layout and units. Timer1 then sends HA at each tick, over
' SerialPort1 when ConnectionType is not "0" and through the HID calls otherwise. Each reply is
' split on ";" into the shared measgraph array, which AggiornamentoGrafici copies through xcurve
' into up to three ZedGraph forms, and the raw line is appended to MonitorFile.csv. Saving writes
' that CSV through InserisciCodice as a .dlg file, and fg_DatiSalvati decides whether closing or
' restarting must first ask to save.
Imports System.IO
Imports System.Threading.Thread
Imports System.Text
Imports RenviFen.Variabili
Imports RenviFen.ModuleTripleDES
Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Data.SqlClient
Imports ZedGraph
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing

Public Class MDIStopMonitor
    ''' <summary>
    ''' Row builder for the IAQ table. AcquisizioneRecord fills its qual fields for each record and
    ''' uses N as the row counter; NuovaAcquisizione replaces it with a fresh instance at each
    ''' session start.
    ''' </summary>
    Private MisuraIAQ As Variabili.RecordMisuraIAQ = New Variabili.RecordMisuraIAQ
    ''' <summary>
    ''' Declared without a type, so it is an Object and its members are bound at run time.
    ''' FormStopMonitor_Load gives it fifteen columns. Rows come only from the IAQ branch of
    ''' AcquisizioneRecord, and the table is written as XML with schema when an IAQ log is saved.
    ''' </summary>
    Dim dmonitor = New DataTable("Record")
    ''' <summary>
    ''' Set True only after SaveToolStripButton_Click finishes. Load and Start reset it, and while
    ''' it is False both FormClosing and Start ask to save first.
    ''' </summary>
    Dim fg_DatiSalvati As Boolean
    ''' <summary>
    ''' Last file chosen in SaveToolStripButton_Click, used to prefill that dialog. After an IAQ
    ''' save it holds only the file name without its folder. The locals of the same name in
    ''' RichiestaSalvaDati and StartToolStripButton_Click shadow it.
    ''' </summary>
    Dim strFileName As String
    ''' <summary>
    ''' Date parts parsed from misura_x.DateLog at the end of each AcquisizioneRecord. A date that
    ''' doesn't fit the fixed positions leaves the earlier values in place.
    ''' </summary>
    Dim anno As Integer
    Dim mese As Integer
    Dim giorno As Integer
    Dim ora As Integer
    Dim minuti As Integer
    Dim secondi As Integer
    ''' <summary>
    ''' Fourteen slots, 0 to 13, written by every MeasMonitor_ parser and read by
    ''' AggiornamentoGrafici through grafo(n).indice - 1. A parser fills only its first 7 to 13
    ''' slots, so any later slots keep what an earlier parse left there.
    ''' </summary>
    Dim measgraph(13) As tipomis

    '-------------------------------------------
    ' Richiesta conferma di salvataggio dei dati acquisiti
    '-------------------------------------------
    Private Function RichiestaSalvaDati() As Boolean

        ' Result for the Yes path. It stays False unless the file is written.
        Dim antwoord As Boolean = False
        Dim MsgBoxResult As MsgBoxStyle
        Dim FStringaDest As String

        ' The dialog returns a DialogResult, and the comparisons below work through the numbers.
        ' vbYes is 6 and vbNo is 7, the same as Yes and No. vbAbortRetryIgnore is 2, the value of
        ' Cancel.
        MsgBoxResult = MessageBox.Show(Dizionario.StringaTesto(660), _
               Dizionario.StringaTesto(572), _
                MessageBoxButtons.YesNoCancel, _
                MessageBoxIcon.Exclamation)

        ' No means discard: returning True lets FormClosing close without writing anything.
        If MsgBoxResult = vbNo Then

            RichiestaSalvaDati = True
            Exit Function

        ElseIf MsgBoxResult = vbAbortRetryIgnore Then

            ' Cancel returns False so FormClosing keeps the form open.
            RichiestaSalvaDati = False
            Exit Function

        ElseIf MsgBoxResult = vbYes Then
            ' A fresh dialog with an empty file name; the strFileName class field is not consulted
            ' here.
            Dim SaveFileDialog1 As New SaveFileDialog
            Dim strFileName As String = ""

            With SaveFileDialog1
                .InitialDirectory = Variabili.CartellaDiLavoro
                .DefaultExt = "dlg"
                .FileName = strFileName
                .Filter = "Data Log Files (*.dlg)|*.dlg"
                .FilterIndex = 1
                .OverwritePrompt = True
                .Title = Dizionario.TXT_LABEL(20)  '"Save As"
            End With

            ' Cancelling the file dialog takes the Else below and also keeps the form open.
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    Dim FCrypt As String
                    ' Reads the whole session log that the monitor starters and AcquisizioneRecord
                    ' appended to.
                    FCrypt = File.ReadAllText(Variabili.DirectFiles & "\MonitorFile.csv", System.Text.Encoding.Default)
                    strFileName = SaveFileDialog1.FileName
                    ' InserisciCodice receives the log and sernum_rx from its fourth character on,
                    ' because Mid is 1-based. Its result is what goes into the .dlg file.
                    FStringaDest = InserisciCodice(FCrypt, Mid(sernum_rx, 4))
                    ' The dialog returns a rooted path, and Path.Combine returns a rooted second
                    ' argument unchanged. The file therefore goes where the user chose, not under
                    ' My Documents.
                    Dim Pathdir As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, strFileName)
                    ' Written with Encoding.Default and, for Prog_IAQ, packed into the cabinet,
                    ' as in SaveToolStripButton_Click.
                    My.Computer.FileSystem.WriteAllText(Pathdir, FStringaDest, False, System.Text.Encoding.Default)
                    If ProgrammaOperativo = Prog_IAQ Then
                        ' Replace swaps each ".dlg" in the path, so the XML and the cabinet sit
                        ' beside the .dlg with the same base name.
                        Dim FullFileNameXml As String = Pathdir.Replace(".dlg", ".xml")
                        Dim strFileNamexml As String = Path.GetFileName(Pathdir).Replace(".dlg", ".xml")
                        dmonitor.AcceptChanges()
                        dmonitor.WriteXml(FullFileNameXml, XmlWriteMode.WriteSchema, False)
                        Dim fname As String = Pathdir.Replace(".dlg", ".cab")
                        Dim filesList As New ArrayList
                        ' Each entry pairs the file to read with the name it gets inside the
                        ' cabinet.
                        filesList.Add(New String() {Pathdir, Path.GetFileName(Pathdir)})
                        filesList.Add(New String() {FullFileNameXml, strFileNamexml})
                        Dim compBox As New CabLib.Compress
                        compBox.CompressFileList(filesList, fname, False, 0)
                        ' Both sources are deleted before the cabinet is renamed. FileInfo.MoveTo
                        ' throws when the target already exists, so the .dlg name must be free
                        ' first.
                        System.IO.File.Delete(Pathdir)
                        System.IO.File.Delete(FullFileNameXml)
                        Dim existing As New FileInfo(fname)
                        existing.MoveTo(Pathdir)
                    End If
                    antwoord = True
                Catch ex As Exception
                    ' Any read, write or packing error propagates out to FormClosing instead of
                    ' returning False.
                    Throw ex
                End Try
            Else
                RichiestaSalvaDati = False
                Exit Function
            End If

        End If

        RichiestaSalvaDati = antwoord

    End Function

    '-------------------------------------------
    ' Avvio della acquisizione
    '-------------------------------------------
    Private Sub StartToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripButton.Click
        Dim MsgBoxResult As MsgBoxStyle

        ' With unsaved data the user gets the same three-way prompt as RichiestaSalvaDati, but
        ' here Yes saves the raw CSV.
        If fg_DatiSalvati = False Then
            MsgBoxResult = MessageBox.Show(Dizionario.StringaTesto(660), _
                                     Dizionario.StringaTesto(572), _
                                      MessageBoxButtons.YesNoCancel, _
                                      MessageBoxIcon.Exclamation)
            'Procedura per il salvataggio dei dati del monitor prima della cancellazione del file
            If MsgBoxResult = vbYes Then
                Dim SaveFileDialog1 As New SaveFileDialog
                Dim strFileName As String = ""

                With SaveFileDialog1
                    .InitialDirectory = Variabili.CartellaDiLavoro
                    .DefaultExt = "dlg"
                    .FileName = strFileName
                    .Filter = "Data Log Files (*.dlg)|*.dlg"
                    .FilterIndex = 1
                    .OverwritePrompt = True
                    .Title = Dizionario.TXT_LABEL(20)  '"Save As"
                End With

                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try
                        Dim FCrypt As String
                        FCrypt = File.ReadAllText(Variabili.DirectFiles & "\MonitorFile.csv", System.Text.Encoding.Default)
                        strFileName = SaveFileDialog1.FileName
                        Dim Pathdir As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, strFileName)
                        ' Unlike the Save button, this writes the log text without InserisciCodice
                        ' and without the cabinet. It also uses WriteAllText's default encoding
                        ' instead of Encoding.Default. fg_DatiSalvati is not set here because it
                        ' is reset just below.
                        My.Computer.FileSystem.WriteAllText(Pathdir, FCrypt, False)
                    Catch ex As Exception
                        Throw ex
                    End Try
                Else
                    ' Cancelling the file dialog abandons the restart and keeps the current
                    ' session.
                    Exit Sub
                End If
            End If

            ' vbAbortRetryIgnore equals DialogResult.Cancel (2), so Cancel keeps the current
            ' session. No goes on and discards it.
            If MsgBoxResult = vbAbortRetryIgnore Then Exit Sub
        End If

        fg_DatiSalvati = False
        ' The main window stays disabled for the whole session; FormStopMonitor_FormClosing
        ' enables it again.
        MDIParent1.Enabled = False
        StartToolStripButton.Enabled = False
        ExitToolStripButton.Enabled = False
        StopToolStripButton.Enabled = True
        'Avvio di un nuovo Log
        NuovaAcquisizione()
        ' Set after the handshake has enabled Timer1, so the first HA poll comes 100 ms later.
        ' Timer1_Tick then switches to RateMonitor.Value.
        Timer1.Interval = 100
        ' Close and Dispose act on the default form instance, so the next reference creates a new
        ' instance in place of the one holding the last session.
        FormGrafico_1.Close()
        FormGrafico_1.Dispose()
        ' Graph 1 is recreated here whatever Graf_1 holds, while Load shows it only when Graf_1 is
        ' True.
        FormGrafico_1.MdiParent = Me
        FormGrafico_1.Show()
        If Graf_2 = True Then
            FormGrafico_2.Close()
            FormGrafico_2.Dispose()
            FormGrafico_2.MdiParent = Me
            FormGrafico_2.Show()
        End If
        If Graf_3 = True Then
            FormGrafico_3.Close()
            FormGrafico_3.Dispose()
            FormGrafico_3.MdiParent = Me
            FormGrafico_3.Show()
        End If


    End Sub
    '-------------------------------------------
    ' Arresto della acquisizione
    '-------------------------------------------
    Private Sub StopToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripButton.Click
        ' Polling stops first, so no HA line lands after the end marker.
        StopMonitor()
        ' Closes the session in the CSV with a fixed "00" number. The marker is written even when
        ' StopMonitor changed nothing because the port was closed.
        strDateLog = "-->End of Log Session " & "00" & " <--" & vbNewLine
        File.AppendAllText(DirectFiles & "\MonitorFile.csv", strDateLog)
    End Sub
    '-------------------------------------------
    ' Arresto del monitor
    '-------------------------------------------
    Private Sub StopMonitor()

        ' On the serial path the timer and buttons change only while the port is open; on the HID
        ' path they always change.
        If Not (ConnectionType = "0") Then
            If SerialPort1.IsOpen Then
                If Timer1.Enabled = True Then
                    Timer1.Enabled = False
                End If

                ' Save becomes available only after a stop, and Start and Exit return. Stop stays
                ' disabled until the next start.
                SaveToolStripButton.Enabled = True
                StartToolStripButton.Enabled = True
                ExitToolStripButton.Enabled = True
                StopToolStripButton.Enabled = False

            End If
        Else
            If Timer1.Enabled = True Then
                Timer1.Enabled = False
            End If
            SaveToolStripButton.Enabled = True
            StartToolStripButton.Enabled = True
            ExitToolStripButton.Enabled = True
            StopToolStripButton.Enabled = False


        End If

    End Sub
    '-------------------------------------------
    ' Richiesta di salvataggio
    '------------------------------------------
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        ' Uses the designer's dialog, prefilled with the last saved name from strFileName. No
        ' title is set, unlike the two other save prompts.
        With Me.SaveFileDialog1
            .InitialDirectory = Variabili.CartellaDiLavoro
            .DefaultExt = "dlg"
            .FileName = strFileName
            .Filter = "Data Log Files (*.dlg)|*.dlg"
            .FilterIndex = 1
            .OverwritePrompt = True
        End With
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim FCrypt As String
                FCrypt = File.ReadAllText(Variabili.DirectFiles & "\MonitorFile.csv", System.Text.Encoding.Default)
                strFileName = SaveFileDialog1.FileName

                Dim strFileNamexml

                'xml
                strFileNamexml = strFileName.Replace(".dlg", ".xml")
                Dim FullFileName As String = strFileName
                Dim FullFileNameXml As String = strFileNamexml
                ' The .dlg content is the CSV passed through InserisciCodice with sernum_rx minus
                ' its first three characters, as in RichiestaSalvaDati.
                FCrypt = InserisciCodice(FCrypt, Mid(sernum_rx, 4))
                ' For programs other than IAQ, this plain file is the final result.
                My.Computer.FileSystem.WriteAllText(FullFileName, FCrypt, False, System.Text.Encoding.Default)

                If ProgrammaOperativo = Prog_IAQ Then

                    ' From here on strFileName holds only the file name. That is the entry name
                    ' used inside the cabinet and the prefill for the next save.
                    strFileName = Path.GetFileName(SaveFileDialog1.FileName)

                    strFileNamexml = strFileName.Replace(".dlg", ".xml")

                    dmonitor.AcceptChanges()
                    ' FullFileNameXml was derived from the full path before strFileName was
                    ' shortened, so the XML lands beside the .dlg.
                    dmonitor.WriteXml(FullFileNameXml, XmlWriteMode.WriteSchema, False)

                    ' Example: saving run.dlg creates run.xml and run.cab in the same folder. The
                    ' cabinet holds run.dlg and run.xml and finally takes the name run.dlg.
                    Dim fname As String = FullFileName.Replace(".dlg", ".cab")
                    ' List the directories and files to be stored in the cab file
                    Dim filesList As New ArrayList

                    filesList.Add(New String() {FullFileName, strFileName})
                    filesList.Add(New String() {FullFileNameXml, strFileNamexml})

                    Dim compBox As New CabLib.Compress

                    compBox.CompressFileList(filesList, fname, False, 0)

                    'temporary erase file csv and xml
                    System.IO.File.Delete(FullFileName)
                    System.IO.File.Delete(FullFileNameXml)

                    ' get FileInfo object of cab file
                    Dim existing As New FileInfo(fname)

                    ' rename cab with original name of dlg file
                    existing.MoveTo(FullFileName)
                End If
                ' Reached only when every step above succeeded. An exception skips it, is
                ' rethrown, and leaves the data marked unsaved.
                fg_DatiSalvati = True

            Catch ex As Exception
                Throw ex
            End Try
        End If


    End Sub
    '-------------------------------------------
    ' Uscita dalla acquisizione
    '-------------------------------------------
    Private Sub ExitToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripButton.Click
        ' Closing goes through FormStopMonitor_FormClosing, which may ask to save and may cancel
        ' the close.
        Me.Close()
    End Sub
    '-------------------------------------------
    ' Gestione della chiusura del Form
    '-------------------------------------------
    Private Sub FormStopMonitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim azione As Boolean

        ' RichiestaSalvaDati returns False for Cancel or an abandoned file dialog, and that keeps
        ' the form open.
        If Not fg_DatiSalvati Then
            azione = RichiestaSalvaDati()
            If Not (azione) Then
                e.Cancel = True
            Else
                e.Cancel = False
                ' Undoes what the session set: fg_monitor was set True in Load, and MDIParent1 was
                ' disabled at load or start.
                Variabili.fg_monitor = False
                MDIParent1.Enabled = True
                ' All three graph forms are closed, whether or not Graf_2 or Graf_3 caused them to
                ' be shown.
                FormGrafico_1.Close()
                FormGrafico_2.Close()
                FormGrafico_3.Close()
            End If
        Else
            e.Cancel = False
            Variabili.fg_monitor = False
            MDIParent1.Enabled = True
            FormGrafico_1.Close()
            FormGrafico_2.Close()
            FormGrafico_3.Close()
        End If

        ' The visible tree of MDIParent1 is refreshed whether or not the close was cancelled.
        If MDIParent1.ExpTree1.Visible Then
            MDIParent1.ExpTree1.Refresh()
        Else
            MDIParent1.ExpTree2.Refresh()
        End If

    End Sub
    '-------------------------------------------
    ' Gestione del Form
    '-------------------------------------------
    Private Sub FormStopMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Column order must match the argument order of dmonitor.Rows.Add in AcquisizioneRecord.
        ' Only N is numeric; every measurement column is text, since a cell may hold a status
        ' string instead of a number.
        dmonitor.Columns.Add("N", Type.GetType("System.Double"))
        dmonitor.Columns.Add("DATE", Type.GetType("System.String"))
        dmonitor.Columns.Add("CO2", Type.GetType("System.String"))
        dmonitor.Columns.Add("CO", Type.GetType("System.String"))
        dmonitor.Columns.Add("RH", Type.GetType("System.String"))
        dmonitor.Columns.Add("T1", Type.GetType("System.String"))
        dmonitor.Columns.Add("PATM", Type.GetType("System.String"))
        dmonitor.Columns.Add("VA", Type.GetType("System.String"))
        dmonitor.Columns.Add("T2", Type.GetType("System.String"))
        dmonitor.Columns.Add("FVA", Type.GetType("System.String"))
        dmonitor.Columns.Add("DP", Type.GetType("System.String"))
        dmonitor.Columns.Add("AH", Type.GetType("System.String"))
        dmonitor.Columns.Add("MR", Type.GetType("System.String"))
        dmonitor.Columns.Add("TW", Type.GetType("System.String"))
        dmonitor.Columns.Add("H", Type.GetType("System.String"))

        ' Start, Save and Exit are disabled because a session starts below. If the serial path has
        ' SerialON at 1 or less, no session starts and they stay disabled.
        fg_monitor = True
        Me.Text = Dizionario.StringaTesto(3) '"Monitor of RenviFen"
        fg_DatiSalvati = False
        StartToolStripButton.Enabled = False
        SaveToolStripButton.Enabled = False
        ExitToolStripButton.Enabled = False

        ' Cambio delle etichette dei pulsanti in dipendenza della lingua scelta
        StartToolStripButton.Text = Dizionario.StringaTesto(89) 'START
        StopToolStripButton.Text = Dizionario.StringaTesto(90) 'STOP
        SaveToolStripButton.Text = Dizionario.StringaTesto(91) 'SAVE
        ExitToolStripButton.Text = Dizionario.StringaTesto(6)  'EXIT

        ' Inizializazione della seriale in dipendenza del tipo di connessione
        ' Selezione di default: seriale fisica USB
        With SerialPort1
            ' Port settings are 8 data bits, no parity, one stop bit and XON/XOFF flow control.
            ' Each exchange below sets its own read and write timeouts again before using the
            ' port.
            .BaudRate = Variabili.BaudRate
            .PortName = Variabili.PortCom
            .DataBits = 8
            .Parity = Ports.Parity.None
            .StopBits = IO.Ports.StopBits.One
            .Handshake = IO.Ports.Handshake.XOnXOff
            .Encoding = System.Text.Encoding.Default
            .RtsEnable = True
            .DtrEnable = True
            .WriteTimeout = 1000
        End With

        ' ConnectionType "0" selects the HID path, where no port is opened. On the serial path a
        ' session starts only when SerialON is above 1.
        If Not (ConnectionType = "0") Then
            If SerialON > 1 Then
                'Utilizzo della seriale fisica
                SerialPort1.Open()
                'Avvio di un nuovo Log
                NuovaAcquisizione()
            End If

        Else
            NuovaAcquisizione()
        End If

        ' Enabled graph forms become MDI children and are then tiled across the maximised window.
        If Graf_1 = True Then
            FormGrafico_1.MdiParent = Me
            FormGrafico_1.Show()
        End If
        If Graf_2 = True Then
            FormGrafico_2.MdiParent = Me
            FormGrafico_2.Show()
        End If
        If Graf_3 = True Then
            FormGrafico_3.MdiParent = Me
            FormGrafico_3.Show()
        End If
        Me.WindowState = FormWindowState.Maximized
        ' Tiling runs after every enabled child is shown, so each one gets an equal share of the
        ' window.
        Me.LayoutMdi(MdiLayout.TileHorizontal)


    End Sub
    '-------------------------------------------
    ' Creazione di un nuovo File analisi
    ' con lo stesso nome
    '-------------------------------------------
    Private Sub NuovaAcquisizione()
        Dim nn As Integer

        ' The CSV is rebuilt by the appends that follow, so an unsaved previous session is lost at
        ' this point.
        If File.Exists(DirectFiles & "\MonitorFile.csv") Then File.Delete(DirectFiles & "\MonitorFile.csv")
        ' BufferMarker is emptied slot by slot; its length stays whatever was allocated elsewhere.
        For nn = 0 To BufferMarker.Length - 1
            BufferMarker(nn) = ""
        Next
        dmonitor.Rows.Clear()
        ' A fresh record restarts the IAQ row counter N from its default value.
        MisuraIAQ = New Variabili.RecordMisuraIAQ
        NumberLog = NumberLog + 1
        ' xtick is the X coordinate of the next graph point, so each session starts plotting at 0.
        xtick = 0
        ' Must run last, because it writes the CSV header and enables Timer1.
        StartMonitor()
    End Sub
    '-------------------------------------------
    ' Avvio del monitor in base al programma operativo
    '-------------------------------------------
    Private Sub StartMonitor()
        'Start della acquisizione monitor di analisi

        If ProgrammaOperativo = Prog_IAQ Then
            ' A ProgrammaOperativo that matches none of the four constants starts nothing, and
            ' Timer1 stays off.
            MonitorTool_IAQ()
        End If

        If ProgrammaOperativo = Prog_A Then
            MonitorTool_A()

        End If

        If ProgrammaOperativo = Prog_B Then
            MonitorTool_B()
        End If

        If ProgrammaOperativo = Prog_C Then

            ' The same choice is repeated in AcquisizioneRecord, so the RA and HA layouts agree. A
            ' high part containing "A" with a low part below 11 (e.g. "10") uses C1, while 11 or
            ' more uses C2. Any other high part uses the base C layout. A non-numeric low part
            ' makes Convert.ToInt16 throw.
            If firmware_ver_HIGH.Contains("A") Then

                If Convert.ToInt16(firmware_ver_LOW) < 11 Then
                    MonitorTool_C1()
                Else
                    MonitorTool_C2()
                End If
            Else
                MonitorTool_C()
            End If


        End If


    End Sub
    '-------------------------------------------
    '
    '-------------------------------------------
    Public Function convertToString(ByVal Str() As Byte) As String
        ' Builds text from the bytes up to the first zero. Each byte becomes the character with
        ' the same code, 0 to 255.
        Dim myStr As String = ""
        Dim i As Integer
        i = 0
        Try
            ' With no zero byte the loop runs past the end of the array. The
            ' IndexOutOfRangeException is shown in a message box, and the characters gathered so
            ' far are returned.
            Do While (Str(i) <> 0)
                myStr = myStr & Convert.ToChar(Str(i)).ToString
                i = i + 1
            Loop
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try
        Return myStr
    End Function
    '------------------------------
    ' Invio di un comando e lettura della porta HID
    ' comando: comando da inviare
    ' readTo: stringa che termina la lettura
    ' readData: dati letti
    '------------------------------
    Private Function HID_tx_rx(ByVal comando As String, ByVal readTo As String, ByRef readData As String) As Integer
        ' Returns the last HID status. readData is assigned only once readTo has arrived.
        Dim datout As String = ""
        Dim lengthBuffer As Integer
        Dim lengthWrite As Integer = 0
        Dim Risposta As String = ""
        Dim DataBuffer(lengthBuffer) As Byte
        Dim arrayC As Char()
        datout = comando
        lengthWrite = 0
        ' The command is terminated with a carriage return: "RA" becomes "RA" plus CR, three
        ' bytes.
        Risposta = datout + ChrW(13)
        arrayC = Risposta.ToCharArray
        lengthBuffer = Risposta.Length
        ' ReDim to the length gives length + 1 elements, because VB arrays take an upper bound. A
        ' zero byte therefore follows the command, but only lengthBuffer bytes are sent.
        ReDim DataBuffer(lengthBuffer)
        For nn = 0 To arrayC.Length - 1
            ' Convert.ToByte on a Char throws for codes above 255, so commands must stay within
            ' that range.
            DataBuffer(nn) = Convert.ToByte(arrayC(nn))
        Next
        Status_HID_CP2110 = SLAB_CP2110.HidUart_Write(CType(m_hidUart, IntPtr), DataBuffer, CType(lengthBuffer, UInt32), lengthWrite)
        ' A failed write returns its status at once and leaves readData unchanged.
        If (Status_HID_CP2110 <> 0) Then
            Return Status_HID_CP2110
        End If

        Dim readw = ""
        Dim lengthBuff As Integer
        Dim lengthRead As UInteger = 0
        ' The deadline covers the whole read loop, not each single read.
        Dim scadenza As DateTime = DateTime.Now.AddMilliseconds(7000)
        Do
            lengthRead = 0
            lengthBuff = 10000
            ' Each pass gets a new zero-filled buffer with 10001 elements, while only 10000 bytes
            ' are requested. At least the last byte stays zero, so convertToString always stops
            ' inside the array.
            Dim rdBuffer(lengthBuff) As Byte
            Status_HID_CP2110 = SLAB_CP2110.HidUart_Read(CType(m_hidUart, IntPtr), rdBuffer, CType(lengthBuff, UInt32), lengthRead)
            ' Status 0 and status 18 both let the received bytes be used. Any other status adds
            ' nothing, but polling goes on until the deadline.
            If (Status_HID_CP2110 = 0) Or (Status_HID_CP2110 = 18) Then
                If (lengthRead > 0) Then
                    ' A zero byte inside the received data ends the text for this pass at that
                    ' byte.
                    readw = readw + convertToString(rdBuffer)
                End If
            End If

            ' Without readTo within 7000 ms, as the serial read timeout, the call returns with
            ' readData untouched.
            If (readw.Contains(readTo) = False) Then
                If DateTime.Now > scadenza Then Return Status_HID_CP2110
                Continue Do
            End If
            ' readData gets everything gathered, including readTo and any bytes that came after
            ' it.
            readData = readw
            Return Status_HID_CP2110
        Loop
    End Function
    '-------------------------------------------
    ' Start Monitor per il prodotto
    '-------------------------------------------
    Private Sub MonitorTool_C1()
        Dim txt As String = ""
        Dim readData As String = ""

        ' Sends RA until a reply parses. Only the parsing is inside the Try. A reply with too few
        ' fields asks the user whether to send RA again. On the serial path a 7000 ms ReadTo timeout
        ' escapes to the caller.
        While True
            Dim strLog() As String
            Dim strPrint As String
            Dim strLogInCSVFile As String
            'Test preliminare alla conferma di connessione USB
            If Not (ConnectionType = "0") Then
                ' Pending bytes are discarded so that the text read up to "|" answers this RA
                ' command.
                SerialPort1.DiscardInBuffer()
                SerialPort1.ReadTimeout = 7000
                SerialPort1.WriteTimeout = 1000
                SerialPort1.Encoding = System.Text.Encoding.Default
                SerialPort1.Write("RA" & vbNewLine)
                ' ReadTo returns the text before "|" and consumes the separator.
                txt = SerialPort1.ReadTo("|")
            Else
                ' è stato usato il metodo della libreria HID
                readData = ""
                ' readData was just emptied, so an HID timeout leaves txt empty. The empty reply
                ' then fails to parse and raises the retry prompt.
                HID_tx_rx("RA", "|", readData)
                txt = readData
            End If

            'Test di misura di parametri
            Try
                txt = txt.Replace(vbCr, "")
                Dim txt0 As String = txt
                strLog = txt0.Split(";")
                ' strPrint is the reply as it is logged, with "print =" renamed "interval=".
                strPrint = txt.Replace("print =", "interval=")
                strPrint = strPrint & vbNewLine
                'lines for history reading
                txt = Replace(txt, vbNewLine, "")
                txt = Replace(txt, vbCr, "")
                ' C1 layout: field 0 is not read, and values at fields 1, 3, 5, 7, 9, 11, 13, 15
                ' and 17 fill ValRx(0) to ValRx(8). Units follow most values, but fields 8 and 16
                ' are not read. A reply with fewer than 19 fields throws here and leads to the
                ' retry prompt.
                ValRx(0) = Trim(strLog(1))
                UnitMeasLux = Trim(strLog(2))
                ValRx(1) = Trim(strLog(3))
                UnitMeasLux1 = Trim(strLog(4))
                ValRx(2) = Trim(strLog(5))
                UnitMeasTemp = Trim(strLog(6))
                ' Unit text is normalised by letter. The checks run in order C, F, K, so a text
                ' containing two of these letters ends as the later one.
                If UnitMeasTemp.Contains("C") Then
                    UnitMeasTemp = "°C"
                End If
                If UnitMeasTemp.Contains("F") Then
                    UnitMeasTemp = "°F"
                End If
                If UnitMeasTemp.Contains("K") Then
                    UnitMeasTemp = "°K"
                End If
                ValRx(3) = Trim(strLog(7))
                ValRx(4) = Trim(strLog(9))
                UnitMeasRh = Trim(strLog(10))
                ValRx(5) = Trim(strLog(11))
                UnitMeasVelocity = Trim(strLog(12))
                ValRx(6) = Trim(strLog(13))
                UnitMeasFluxVelocity = Trim(strLog(14))
                ValRx(7) = Trim(strLog(15))
                ValRx(8) = Trim(strLog(17))
                UnitMeasCO2 = Trim(strLog(18))

                ' The session header is a fixed dump line with code "00C", then the instrument
                ' description and the RA reply. AcquisizioneRecord appends the HA lines after it.
                strLogInCSVFile = "Dump Log n.= " & "00C" & vbNewLine
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strLogInCSVFile, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", DescrizioneStrumento, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strPrint, System.Text.Encoding.Default)

            Catch ex As Exception
                ' Cancel leaves without enabling Timer1, so the session takes no records; Retry
                ' sends RA again.
                If MessageBox.Show(ex.Message, Dizionario.StringaTesto(572), MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Continue While
            End Try

            Exit While
        End While
        ' Reached only after a reply parses. The interval in force is whatever the caller set, and
        ' Timer1_Tick replaces it on the first tick.
        Timer1.Enabled = True
        'la connessione alla seriale è andata a buon fine: chiusura della diagnosi
        Timer1.Start()
    End Sub
    '-------------------------------------------
    ' Start Monitor per il prodotto
    '-------------------------------------------
    Private Sub MonitorTool_C2()
        Dim txt As String = ""
        Dim readData As String = ""

        ' Same handshake and retry loop as MonitorTool_C1; only the field layout differs.
        While True
            Dim strLog() As String
            Dim strPrint As String
            Dim strLogInCSVFile As String
            'Test preliminare alla conferma di connessione USB
            If Not (ConnectionType = "0") Then
                SerialPort1.DiscardInBuffer()
                SerialPort1.ReadTimeout = 7000
                SerialPort1.WriteTimeout = 1000
                SerialPort1.Encoding = System.Text.Encoding.Default
                SerialPort1.Write("RA" & vbNewLine)
                txt = SerialPort1.ReadTo("|")
            Else
                ' è stato usato il metodo della libreria HID
                readData = ""
                HID_tx_rx("RA", "|", readData)
                txt = readData
            End If

            'Test di misura di parametri
            Try
                txt = txt.Replace(vbCr, "")
                Dim txt0 As String = txt
                strLog = txt0.Split(";")
                strPrint = txt.Replace("print =", "interval=")
                strPrint = strPrint & vbNewLine
                'lines for history reading
                txt = Replace(txt, vbNewLine, "")
                txt = Replace(txt, vbCr, "")
                ' C2 layout: as in C1, plus the value at field 19 in ValRx(9) with its unit at
                ' field 20. The flow unit goes to UnitMeasFlusso, not UnitMeasFluxVelocity. At
                ' least 21 fields are needed.
                ValRx(0) = Trim(strLog(1))
                UnitMeasLux = Trim(strLog(2))
                ValRx(1) = Trim(strLog(3))
                UnitMeasLux1 = Trim(strLog(4))
                ValRx(2) = Trim(strLog(5))
                UnitMeasTemp = Trim(strLog(6))
                If UnitMeasTemp.Contains("C") Then
                    UnitMeasTemp = "°C"
                End If
                If UnitMeasTemp.Contains("F") Then
                    UnitMeasTemp = "°F"
                End If
                If UnitMeasTemp.Contains("K") Then
                    UnitMeasTemp = "°K"
                End If
                ValRx(3) = Trim(strLog(7))
                ValRx(4) = Trim(strLog(9))
                UnitMeasRh = Trim(strLog(10))
                ValRx(5) = Trim(strLog(11))
                UnitMeasVelocity = Trim(strLog(12))
                ValRx(6) = Trim(strLog(13))
                UnitMeasFlusso = Trim(strLog(14))
                ValRx(7) = Trim(strLog(15))
                ValRx(8) = Trim(strLog(17))
                UnitMeasCO2 = Trim(strLog(18))
                ValRx(9) = Trim(strLog(19))
                UnitMeasCO = Trim(strLog(20))


                ' Same "00C" header code as C1, so the header alone doesn't tell the C variants
                ' apart.
                strLogInCSVFile = "Dump Log n.= " & "00C" & vbNewLine
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strLogInCSVFile, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", DescrizioneStrumento, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strPrint, System.Text.Encoding.Default)

            Catch ex As Exception
                If MessageBox.Show(ex.Message, Dizionario.StringaTesto(572), MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Continue While
            End Try

            Exit While
        End While
        Timer1.Enabled = True
        'la connessione alla seriale è andata a buon fine: chiusura della diagnosi
        Timer1.Start()
    End Sub
    '-------------------------------------------
    ' Start Monitor per il prodotto
    '-------------------------------------------
    Private Sub MonitorTool_C()
        Dim txt As String = ""
        Dim readData As String = ""

        ' Same handshake and retry loop as MonitorTool_C1, used for the base C firmware.
        While True
            Dim strLog() As String
            Dim strPrint As String
            Dim strLogInCSVFile As String

            If Not (ConnectionType = "0") Then
                SerialPort1.DiscardInBuffer()
                SerialPort1.ReadTimeout = 7000
                SerialPort1.WriteTimeout = 1000
                SerialPort1.Encoding = System.Text.Encoding.Default
                SerialPort1.Write("RA" & vbNewLine)
                txt = SerialPort1.ReadTo("|")
            Else
                ' è stato usato il metodo della libreria HID
                readData = ""
                HID_tx_rx("RA", "|", readData)
                txt = readData
            End If

            'Test di misura di parametri
            Try
                txt = txt.Replace(vbCr, "")
                Dim txt0 As String = txt
                strLog = txt0.Split(";")
                strPrint = txt.Replace("print =", "interval=")
                strPrint = strPrint & vbNewLine
                'lines for history reading
                txt = Replace(txt, vbNewLine, "")
                txt = Replace(txt, vbCr, "")
                ' C layout: values at fields 1, 3, 5, 7, 9, 11 and 13 fill ValRx(0) to ValRx(6).
                ' The temperature unit sits at field 4 here, and field 6 is not read. At least 14
                ' fields are needed.
                ValRx(0) = Trim(strLog(1))
                UnitMeasLux = Trim(strLog(2))
                ValRx(1) = Trim(strLog(3))
                UnitMeasTemp = Trim(strLog(4))
                If UnitMeasTemp.Contains("C") Then
                    UnitMeasTemp = "°C"
                End If
                If UnitMeasTemp.Contains("F") Then
                    UnitMeasTemp = "°F"
                End If
                If UnitMeasTemp.Contains("K") Then
                    UnitMeasTemp = "°K"
                End If
                ValRx(2) = Trim(strLog(5))
                ValRx(3) = Trim(strLog(7))
                UnitMeasRh = Trim(strLog(8))
                ValRx(4) = Trim(strLog(9))
                UnitMeasVelocity = Trim(strLog(10))
                ValRx(5) = Trim(strLog(11))
                UnitMeasFlusso = Trim(strLog(12))
                ValRx(6) = Trim(strLog(13))


                strLogInCSVFile = "Dump Log n.= " & "00C" & vbNewLine
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strLogInCSVFile, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", DescrizioneStrumento, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strPrint, System.Text.Encoding.Default)

            Catch ex As Exception
                If MessageBox.Show(ex.Message, Dizionario.StringaTesto(572), MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Continue While
            End Try

            Exit While
        End While
        Timer1.Enabled = True
        'la connessione alla seriale è andata a buon fine: chiusura della diagnosi
        Timer1.Start()
    End Sub

    '-------------------------------------------
    ' Start Monitor per il prodotto
    '-------------------------------------------
    Private Sub MonitorTool_IAQ()
        Dim txt As String = ""
        Dim readData As String = ""

        ' Handshake for the IAQ program; its header code is "00A".
        While True
            Dim strLog() As String
            Dim strPrint As String
            Dim strLogInCSVFile As String

            If Not (ConnectionType = "0") Then
                SerialPort1.DiscardInBuffer()
                SerialPort1.ReadTimeout = 7000
                SerialPort1.WriteTimeout = 1000
                SerialPort1.Encoding = System.Text.Encoding.Default
                SerialPort1.Write("RA" & vbNewLine)
                txt = SerialPort1.ReadTo("|")
            Else
                ' è stato usato il metodo della libreria HID
                readData = ""
                HID_tx_rx("RA", "|", readData)
                txt = readData
            End If

            'Test di misura di parametri
            Try
                txt = txt.Replace(vbCr, "")
                Dim txt0 As String = txt
                strLog = txt0.Split(";")
                strPrint = txt.Replace("print =", "interval=")
                strPrint = strPrint & vbNewLine
                'lines for history reading
                txt = Replace(txt, vbNewLine, "")
                txt = Replace(txt, vbCr, "")
                ' IAQ layout: values at the odd fields 1 to 25 fill ValRx(0) to ValRx(12), with
                ' units at the even fields after them. Fields 14, 18 and 24 are not read, and dew
                ' point and Tw take the temperature unit. At least 27 fields are needed.
                ValRx(0) = Trim(strLog(1))
                UnitMeasCO2 = Trim(strLog(2))
                ValRx(1) = Trim(strLog(3))
                UnitMeasCO = Trim(strLog(4))
                ValRx(2) = Trim(strLog(5))
                UnitMeasRh = Trim(strLog(6))
                ValRx(3) = Trim(strLog(7))
                UnitMeasTemp = Trim(strLog(8))
                If UnitMeasTemp.Contains("C") Then
                    UnitMeasTemp = "°C"
                End If
                If UnitMeasTemp.Contains("F") Then
                    UnitMeasTemp = "°F"
                End If
                If UnitMeasTemp.Contains("K") Then
                    UnitMeasTemp = "°K"
                End If
                ValRx(4) = Trim(strLog(9))
                UnitMeasPressure = Trim(strLog(10))
                ValRx(5) = Trim(strLog(11))
                UnitMeasVelocity = Trim(strLog(12))
                ValRx(6) = Trim(strLog(13))
                ValRx(7) = Trim(strLog(15))
                UnitMeasFluxVelocity = Trim(strLog(16))
                ValRx(8) = Trim(strLog(17))
                UnitMeasDewPoint = UnitMeasTemp
                ValRx(9) = Trim(strLog(19))
                UnitMeasAh = Trim(strLog(20))
                ValRx(10) = Trim(strLog(21))
                UnitMeasMr = Trim(strLog(22))
                ValRx(11) = Trim(strLog(23))
                UnitMeasTw = UnitMeasTemp
                ValRx(12) = Trim(strLog(25))
                UnitMeasHentalpy = Trim(strLog(26))


                strLogInCSVFile = "Dump Log n.= " & "00A" & vbNewLine
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strLogInCSVFile, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", DescrizioneStrumento, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strPrint, System.Text.Encoding.Default)

            Catch ex As Exception
                If MessageBox.Show(ex.Message, Dizionario.StringaTesto(572), MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Continue While
            End Try

            Exit While
        End While
        Timer1.Enabled = True
        'la connessione alla seriale è andata a buon fine: chiusura della diagnosi
        Timer1.Start()
    End Sub
    '-------------------------------------------
    ' Start Monitor della stazione meteo
    '-------------------------------------------
    Private Sub MonitorTool_A()
        Dim txt As String = ""
        Dim readData As String = ""
        ' Handshake for program A, logged with the same "00A" header code as IAQ.
        While True
            Dim strLog() As String
            Dim strPrint As String
            Dim strLogInCSVFile As String

            If Not (ConnectionType = "0") Then
                SerialPort1.DiscardInBuffer()
                SerialPort1.ReadTimeout = 7000
                SerialPort1.WriteTimeout = 1000
                SerialPort1.Encoding = System.Text.Encoding.Default
                SerialPort1.Write("RA" & vbNewLine)
                txt = SerialPort1.ReadTo("|")
            Else
                ' è stato usato il metodo della libreria HID
                readData = ""
                HID_tx_rx("RA", "|", readData)
                txt = readData
            End If

            'Test di misura di parametri
            Try
                txt = txt.Replace(vbCr, "")
                Dim txt0 As String = txt
                strLog = txt0.Split(";")
                strPrint = txt.Replace("print =", "interval=")
                strPrint = strPrint & vbNewLine
                'lines for history reading
                txt = Replace(txt, vbNewLine, "")
                txt = Replace(txt, vbCr, "")
                ' A layout: ValRx(0) comes from field 1, with the temperature unit at field 2.
                ' Fields 3, 5, 7, 9, 11, 13, 15, 17 and 18 then fill ValRx(1) to ValRx(9). Units
                ' are read only at fields 8, 10 and 12. At least 19 fields are needed.
                ValRx(0) = Trim(strLog(1))
                UnitMeasTemp = Trim(strLog(2))
                If UnitMeasTemp.Contains("C") Then
                    UnitMeasTemp = "°C"
                End If
                If UnitMeasTemp.Contains("F") Then
                    UnitMeasTemp = "°F"
                End If
                If UnitMeasTemp.Contains("K") Then
                    UnitMeasTemp = "°K"
                End If
                ValRx(1) = Trim(strLog(3))
                ValRx(2) = Trim(strLog(5))
                ValRx(3) = Trim(strLog(7))
                UnitMeasPressure = Trim(strLog(8))
                ValRx(4) = Trim(strLog(9))
                UnitMeasRh = Trim(strLog(10))
                ValRx(5) = Trim(strLog(11))
                UnitMeasVelocity = Trim(strLog(12))
                ValRx(6) = Trim(strLog(13))
                ValRx(7) = Trim(strLog(15))
                ValRx(8) = Trim(strLog(17))
                ValRx(9) = Trim(strLog(18))
                strLogInCSVFile = "Dump Log n.= " & "00A" & vbNewLine
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strLogInCSVFile, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", DescrizioneStrumento, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strPrint, System.Text.Encoding.Default)
            Catch ex As Exception
                If MessageBox.Show(ex.Message, Dizionario.StringaTesto(572), MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Continue While
            End Try

            Exit While
        End While
        Timer1.Enabled = True
        'la connessione alla seriale è andata a buon fine: chiusura della diagnosi
        Timer1.Start()

    End Sub
    ''' <summary>
    ''' Handshake for program B. Its RA reply has one field per value instead of value and unit
    ''' pairs, and its header code is "00B".
    ''' </summary>
    Private Sub MonitorTool_B()
        Dim txt As String = ""
        Dim readData As String = ""
        While True
            Dim strLog() As String
            Dim strPrint As String
            Dim strLogInCSVFile As String
            If Not (ConnectionType = "0") Then
                SerialPort1.DiscardInBuffer()
                SerialPort1.ReadTimeout = 7000
                SerialPort1.WriteTimeout = 1000
                SerialPort1.Encoding = System.Text.Encoding.Default
                SerialPort1.Write("RA" & vbNewLine)
                txt = SerialPort1.ReadTo("|")
            Else
                ' è stato usato il metodo della libreria HID
                readData = ""
                HID_tx_rx("RA", "|", readData)
                txt = readData
            End If

            'Test di misura di parametri
            Try
                txt = txt.Replace(vbCr, "")
                ' B also strips LF before splitting, so the last field carries no line break.
                txt = txt.Replace(vbLf, "")
                Dim txt0 As String = ""
                txt0 = txt
                strLog = txt0.Split(";")
                strPrint = txt.Replace("print =", "interval=")
                strPrint = strPrint & vbNewLine
                'lines for history reading
                txt = Replace(txt, vbNewLine, "")
                txt = Replace(txt, vbCr, "")
                ' Fields 1 to 14 fill ValRx(0) to ValRx(13) in order. Field 2 is both ValRx(1) and
                ' the raw temperature unit text, and field 12 doubles as UnitMeasPotenza. At least
                ' 15 fields are needed.
                ValRx(0) = Trim(strLog(1))
                ValRx(1) = Trim(strLog(2))
                UnitMeasTemp = Trim(strLog(2))
                If UnitMeasTemp.Contains("C") Then
                    UnitMeasTemp = "°C"
                End If
                If UnitMeasTemp.Contains("F") Then
                    UnitMeasTemp = "°F"
                End If
                If UnitMeasTemp.Contains("K") Then
                    UnitMeasTemp = "°K"
                End If
                ValRx(2) = Trim(strLog(3))
                ValRx(3) = Trim(strLog(4))
                ValRx(4) = Trim(strLog(5))
                ValRx(5) = Trim(strLog(6))
                ValRx(6) = Trim(strLog(7))
                ValRx(7) = Trim(strLog(8))
                ValRx(8) = Trim(strLog(9))
                ValRx(9) = Trim(strLog(10))
                ValRx(10) = Trim(strLog(11))
                ValRx(11) = Trim(strLog(12))
                UnitMeasPotenza = ValRx(11)
                ValRx(12) = Trim(strLog(13))
                ValRx(13) = Trim(strLog(14))
                strLogInCSVFile = "Dump Log n.= " & "00B" & vbNewLine
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strLogInCSVFile, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", DescrizioneStrumento, System.Text.Encoding.Default)
                File.AppendAllText(DirectFiles & "\MonitorFile.csv", strPrint, System.Text.Encoding.Default)

            Catch ex As Exception
                If MessageBox.Show(ex.Message, Dizionario.StringaTesto(572), MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Continue While
            End Try
            Exit While
        End While
        Timer1.Enabled = True
        Timer1.Start()

    End Sub
    '-------------------------------------------
    ' Timer per l'acquisizione monitor di analisi
    '-------------------------------------------
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Test di misura di parametri
        If Not (ConnectionType = "0") Then
            ' The rate is read from RateMonitor.Value in milliseconds at each tick, so a change
            ' applies from the next interval. With the serial port closed, the interval stays as
            ' it was.
            If SerialPort1.IsOpen Then Timer1.Interval = RateMonitor.Value
        Else
            Timer1.Interval = RateMonitor.Value
        End If
        ' Order matters: AcquisizioneRecord fills measgraph and misura_x before the graphs read
        ' them, and xtick advances only after the point is plotted. When a record is dropped, the
        ' graphs still get a point from the previous values.
        AcquisizioneRecord()

        AggiornamentoGrafici()
        xtick = xtick + 1

    End Sub
    '------------------------------------------------
    'Record measures
    '------------------------------------------------

    Private Function MeasMonitor_IAQ(ByVal txt0 As String) As RecordMisuraIAQ
        ' Takes one HA line. vbNewLine is removed first, then any lone CR.
        txt0 = txt0.Replace(vbNewLine, "")
        txt0 = txt0.Replace(vbCr, "")

        ' Dots become the local decimal separator before the split. For example, "21.5" becomes
        ' "21,5" when SeparatoreDecimale is ",", so conversions that use that separator can read
        ' the value.
        If (SeparatoreDecimale <> ".") Then txt0 = Replace(txt0, ".", SeparatoreDecimale)
        Dim strLog() As String = txt0.Split(";")
        Dim recordmisuraNew As RecordMisuraIAQ

        ' Field 0 is the date text, kept as received; AcquisizioneRecord and the graphs remove a
        ' "Date=" prefix from it later.
        recordmisuraNew.DateLog = Trim(strLog(0)) 'Date

        ' Fields 1 to 13 go to measgraph(0) to measgraph(12), one per ValRx value of the IAQ
        ' handshake. When the assignment to Value throws, the text is kept in Tipo as the status
        ' and Value keeps the previous reading. An empty Tipo marks a usable value. A missing
        ' field throws again inside the Catch and ends the parse.
        For mm = 0 To 12


            Try
                measgraph(mm).Value = Trim(strLog(mm + 1)) 'valore
                measgraph(mm).Tipo = "" 'stato della misura
            Catch ex As Exception
                measgraph(mm).Tipo = Trim(strLog(mm + 1)) 'stato della misura
            End Try

        Next

        recordmisuraNew.CO2.meas = measgraph(0).Value
        recordmisuraNew.CO2.qual = measgraph(0).Tipo
        recordmisuraNew.CO.meas = measgraph(1).Value
        recordmisuraNew.CO.qual = measgraph(1).Tipo
        recordmisuraNew.RH.meas = measgraph(2).Value
        recordmisuraNew.RH.qual = measgraph(2).Tipo
        recordmisuraNew.T1.meas = measgraph(3).Value
        recordmisuraNew.T1.qual = measgraph(3).Tipo
        recordmisuraNew.Patm.meas = measgraph(4).Value
        recordmisuraNew.Patm.qual = measgraph(4).Tipo

        recordmisuraNew.Va.meas = measgraph(5).Value
        recordmisuraNew.Va.qual = measgraph(5).Tipo
        recordmisuraNew.T2.meas = measgraph(6).Value
        recordmisuraNew.T2.qual = measgraph(6).Tipo
        recordmisuraNew.FVa.meas = measgraph(7).Value
        recordmisuraNew.FVa.qual = measgraph(7).Tipo
        recordmisuraNew.DP.meas = measgraph(8).Value
        recordmisuraNew.DP.qual = measgraph(8).Tipo
        recordmisuraNew.AH.meas = measgraph(9).Value
        recordmisuraNew.AH.qual = measgraph(9).Tipo
        recordmisuraNew.MR.meas = measgraph(10).Value
        recordmisuraNew.MR.qual = measgraph(10).Tipo

        recordmisuraNew.TW.meas = measgraph(11).Value
        recordmisuraNew.TW.qual = measgraph(11).Tipo
        recordmisuraNew.HE.meas = measgraph(12).Value
        recordmisuraNew.HE.qual = measgraph(12).Tipo

        Return recordmisuraNew

    End Function

    Private Function MeasMonitor_A(ByVal txt0 As String) As RecordMisura
        txt0 = txt0.Replace(vbNewLine, "")
        txt0 = txt0.Replace(vbCr, "")

        If (SeparatoreDecimale <> ".") Then txt0 = Replace(txt0, ".", SeparatoreDecimale)
        Dim strLog() As String = txt0.Split(";")
        Dim recordmisuraNew As RecordMisura
        ' Pa has no field in the HA line, so it is zeroed explicitly; every other member is set
        ' from measgraph below.
        recordmisuraNew.Pa.avg = 0.0
        recordmisuraNew.Pa.dev = 0.0
        recordmisuraNew.Pa.max = 0.0
        recordmisuraNew.Pa.meas = 0.0
        recordmisuraNew.Pa.min = 0.0
        recordmisuraNew.Pa.qual = ""

        recordmisuraNew.DateLog = Trim(strLog(0)) 'Date

        ' Ten fields after the date, in the order Tw, Tg, Ta, Pr, RH, Va, Tr, WBGTi, WBGTo, WCI,
        ' with the same Value and Tipo rule as MeasMonitor_IAQ.
        For mm = 0 To 9

            Try
                measgraph(mm).Value = Trim(strLog(mm + 1)) 'valore
                measgraph(mm).Tipo = "" 'stato della misura
            Catch ex As Exception
                measgraph(mm).Tipo = Trim(strLog(mm + 1)) 'stato della misura
            End Try

        Next

        recordmisuraNew.Tw.meas = measgraph(0).Value
        recordmisuraNew.Tw.qual = measgraph(0).Tipo
        recordmisuraNew.Tg.meas = measgraph(1).Value
        recordmisuraNew.Tg.qual = measgraph(1).Tipo
        recordmisuraNew.Ta.meas = measgraph(2).Value
        recordmisuraNew.Ta.qual = measgraph(2).Tipo
        recordmisuraNew.Pr.meas = measgraph(3).Value
        recordmisuraNew.Pr.qual = measgraph(3).Tipo

        recordmisuraNew.RH.meas = measgraph(4).Value
        recordmisuraNew.RH.qual = measgraph(4).Tipo
        recordmisuraNew.Va.meas = measgraph(5).Value
        recordmisuraNew.Va.qual = measgraph(5).Tipo
        recordmisuraNew.Tr.meas = measgraph(6).Value
        recordmisuraNew.Tr.qual = measgraph(6).Tipo

        recordmisuraNew.WBGTi.meas = measgraph(7).Value
        recordmisuraNew.WBGTi.qual = measgraph(7).Tipo
        recordmisuraNew.WBGTo.meas = measgraph(8).Value
        recordmisuraNew.WBGTo.qual = measgraph(8).Tipo
        recordmisuraNew.WCI.meas = measgraph(9).Value
        recordmisuraNew.WCI.qual = measgraph(9).Tipo

        Return recordmisuraNew

    End Function
    Private Function MeasMonitor_B(ByVal txt0 As String) As RecordMisuraDisc
        txt0 = txt0.Replace(vbNewLine, "")
        txt0 = txt0.Replace(vbCr, "")


        If (SeparatoreDecimale <> ".") Then txt0 = Replace(txt0, ".", SeparatoreDecimale)
        Dim strLog() As String = txt0.Split(";")
        Dim recordmisuraNew As RecordMisuraDisc

        recordmisuraNew.DateLog = Trim(strLog(0)) 'Date

        ' Seven fields after the date fill measgraph(0) to measgraph(6); slots 7 to 13 keep their
        ' earlier contents.
        For mm = 0 To 6

            Try
                measgraph(mm).Value = Trim(strLog(mm + 1)) 'valore
                measgraph(mm).Tipo = "" 'stato della misura
            Catch ex As Exception
                measgraph(mm).Tipo = Trim(strLog(mm + 1)) 'stato della misura
            End Try

        Next

        recordmisuraNew.Th.meas = measgraph(0).Value
        recordmisuraNew.Th.qual = measgraph(0).Tipo
        recordmisuraNew.Tb.meas = measgraph(1).Value
        recordmisuraNew.Tb.qual = measgraph(1).Tipo
        recordmisuraNew.Tn.meas = measgraph(2).Value
        recordmisuraNew.Tn.qual = measgraph(2).Tipo
        recordmisuraNew.Tk.meas = measgraph(3).Value
        recordmisuraNew.Tk.qual = measgraph(3).Tipo
        recordmisuraNew.Tf.meas = measgraph(4).Value
        recordmisuraNew.Tf.qual = measgraph(4).Tipo

        recordmisuraNew.Tp.meas = measgraph(5).Value
        recordmisuraNew.Tp.qual = measgraph(5).Tipo
        recordmisuraNew.Dt.meas = measgraph(6).Value
        recordmisuraNew.Dt.qual = measgraph(6).Tipo

        Return recordmisuraNew

    End Function
    Private Function MeasMonitor_B1(ByVal txt0 As String) As RecordMisuraDiscB1
        txt0 = txt0.Replace(vbNewLine, "")
        txt0 = txt0.Replace(vbCr, "")

        Dim recordmisuraNew As RecordMisuraDiscB1
        Dim strLog() As String

        If (SeparatoreDecimale <> ".") Then txt0 = Replace(txt0, ".", SeparatoreDecimale)

        strLog = txt0.Split(";")

        recordmisuraNew.DateLog = Trim(strLog(0)) 'Date

        ' Thirteen fields: four fixed channels, then three groups of three values at slots 4 to 6,
        ' 7 to 9 and 10 to 12, each holding a Tp, a Tn and a Dt.
        For mm = 0 To 12

            Try
                measgraph(mm).Value = Trim(strLog(mm + 1)) 'valore
                measgraph(mm).Tipo = "" 'stato della misura
            Catch ex As Exception
                measgraph(mm).Tipo = Trim(strLog(mm + 1)) 'stato della misura
            End Try

        Next

        recordmisuraNew.Th.meas = measgraph(0).Value
        recordmisuraNew.Th.qual = measgraph(0).Tipo
        recordmisuraNew.Tb.meas = measgraph(1).Value
        recordmisuraNew.Tb.qual = measgraph(1).Tipo
        recordmisuraNew.Tk.meas = measgraph(2).Value
        recordmisuraNew.Tk.qual = measgraph(2).Tipo
        recordmisuraNew.Tf.meas = measgraph(3).Value
        recordmisuraNew.Tf.qual = measgraph(3).Tipo

        ' ValRx(9), ValRx(15) and ValRx(21) pick the target set for each group: text containing
        ' "1", "2" or "3", tested in that order, so "12" picks set 1. If two groups name the same
        ' set, the later group's values stay. A set that no group names keeps its default.
        If (ValRx(9).Contains("1")) Then
            recordmisuraNew.Tp1.meas = measgraph(4).Value
            recordmisuraNew.Tp1.qual = measgraph(4).Tipo
            recordmisuraNew.Tn1.meas = measgraph(5).Value
            recordmisuraNew.Tn1.qual = measgraph(5).Tipo
            recordmisuraNew.Dt1.meas = measgraph(6).Value
            recordmisuraNew.Dt1.qual = measgraph(6).Tipo
        ElseIf (ValRx(9).Contains("2")) Then
            recordmisuraNew.Tp2.meas = measgraph(4).Value
            recordmisuraNew.Tp2.qual = measgraph(4).Tipo
            recordmisuraNew.Tn2.meas = measgraph(5).Value
            recordmisuraNew.Tn2.qual = measgraph(5).Tipo
            recordmisuraNew.Dt2.meas = measgraph(6).Value
            recordmisuraNew.Dt2.qual = measgraph(6).Tipo
        ElseIf (ValRx(9).Contains("3")) Then
            recordmisuraNew.Tp3.meas = measgraph(4).Value
            recordmisuraNew.Tp3.qual = measgraph(4).Tipo
            recordmisuraNew.Tn3.meas = measgraph(5).Value
            recordmisuraNew.Tn3.qual = measgraph(5).Tipo
            recordmisuraNew.Dt3.meas = measgraph(6).Value
            recordmisuraNew.Dt3.qual = measgraph(6).Tipo
        End If

        If (ValRx(15).Contains("1")) Then
            recordmisuraNew.Tp1.meas = measgraph(7).Value
            recordmisuraNew.Tp1.qual = measgraph(7).Tipo
            recordmisuraNew.Tn1.meas = measgraph(8).Value
            recordmisuraNew.Tn1.qual = measgraph(8).Tipo
            recordmisuraNew.Dt1.meas = measgraph(9).Value
            recordmisuraNew.Dt1.qual = measgraph(9).Tipo
        ElseIf (ValRx(15).Contains("2")) Then
            recordmisuraNew.Tp2.meas = measgraph(7).Value
            recordmisuraNew.Tp2.qual = measgraph(7).Tipo
            recordmisuraNew.Tn2.meas = measgraph(8).Value
            recordmisuraNew.Tn2.qual = measgraph(8).Tipo
            recordmisuraNew.Dt2.meas = measgraph(9).Value
            recordmisuraNew.Dt2.qual = measgraph(9).Tipo
        ElseIf (ValRx(15).Contains("3")) Then
            recordmisuraNew.Tp3.meas = measgraph(7).Value
            recordmisuraNew.Tp3.qual = measgraph(7).Tipo
            recordmisuraNew.Tn3.meas = measgraph(8).Value
            recordmisuraNew.Tn3.qual = measgraph(8).Tipo
            recordmisuraNew.Dt3.meas = measgraph(9).Value
            recordmisuraNew.Dt3.qual = measgraph(9).Tipo
        End If


        If (ValRx(21).Contains("1")) Then
            recordmisuraNew.Tp1.meas = measgraph(10).Value
            recordmisuraNew.Tp1.qual = measgraph(10).Tipo
            recordmisuraNew.Tn1.meas = measgraph(11).Value
            recordmisuraNew.Tn1.qual = measgraph(11).Tipo
            recordmisuraNew.Dt1.meas = measgraph(12).Value
            recordmisuraNew.Dt1.qual = measgraph(12).Tipo
        ElseIf (ValRx(21).Contains("2")) Then
            recordmisuraNew.Tp2.meas = measgraph(10).Value
            recordmisuraNew.Tp2.qual = measgraph(10).Tipo
            recordmisuraNew.Tn2.meas = measgraph(11).Value
            recordmisuraNew.Tn2.qual = measgraph(11).Tipo
            recordmisuraNew.Dt2.meas = measgraph(12).Value
            recordmisuraNew.Dt2.qual = measgraph(12).Tipo
        ElseIf (ValRx(21).Contains("3")) Then
            recordmisuraNew.Tp3.meas = measgraph(10).Value
            recordmisuraNew.Tp3.qual = measgraph(10).Tipo
            recordmisuraNew.Tn3.meas = measgraph(11).Value
            recordmisuraNew.Tn3.qual = measgraph(11).Tipo
            recordmisuraNew.Dt3.meas = measgraph(12).Value
            recordmisuraNew.Dt3.qual = measgraph(12).Tipo
        End If

        Return recordmisuraNew

    End Function
    Private Function MeasMonitor_C1(ByVal txt0 As String) As RecordMisuraC1
        txt0 = txt0.Replace(vbNewLine, "")
        txt0 = txt0.Replace(vbCr, "")

        If (SeparatoreDecimale <> ".") Then txt0 = Replace(txt0, ".", SeparatoreDecimale)
        Dim strLog() As String = txt0.Split(";")
        Dim recordmisuraNew As RecordMisuraC1

        recordmisuraNew.DateLog = Trim(strLog(0)) 'Date

        ' Nine values, matching the nine ValRx entries read by MonitorTool_C1.
        For mm = 0 To 8


            Try
                measgraph(mm).Value = Trim(strLog(mm + 1)) 'valore
                measgraph(mm).Tipo = "" 'stato della misura
            Catch ex As Exception
                measgraph(mm).Tipo = Trim(strLog(mm + 1)) 'stato della misura
            End Try

        Next

        recordmisuraNew.Lx_1.meas = measgraph(0).Value
        recordmisuraNew.Lx_1.qual = measgraph(0).Tipo
        recordmisuraNew.Lx_2.meas = measgraph(1).Value
        recordmisuraNew.Lx_2.qual = measgraph(1).Tipo
        recordmisuraNew.Ta.meas = measgraph(2).Value
        recordmisuraNew.Ta.qual = measgraph(2).Tipo
        recordmisuraNew.Trh.meas = measgraph(3).Value
        recordmisuraNew.Trh.qual = measgraph(3).Tipo
        recordmisuraNew.RH.meas = measgraph(4).Value
        recordmisuraNew.RH.qual = measgraph(4).Tipo
        recordmisuraNew.Va.meas = measgraph(5).Value
        recordmisuraNew.Va.qual = measgraph(5).Tipo
        recordmisuraNew.Fl.meas = measgraph(6).Value
        recordmisuraNew.Fl.qual = measgraph(6).Tipo
        recordmisuraNew.Tv.meas = measgraph(7).Value
        recordmisuraNew.Tv.qual = measgraph(7).Tipo
        recordmisuraNew.CO2.meas = measgraph(8).Value
        recordmisuraNew.CO2.qual = measgraph(8).Tipo

        Return recordmisuraNew

    End Function
    Private Function MeasMonitor_C2(ByVal txt0 As String) As RecordMisuraC2
        txt0 = txt0.Replace(vbNewLine, "")
        txt0 = txt0.Replace(vbCr, "")

        If (SeparatoreDecimale <> ".") Then txt0 = Replace(txt0, ".", SeparatoreDecimale)
        Dim strLog() As String = txt0.Split(";")
        Dim recordmisuraNew As RecordMisuraC2

        recordmisuraNew.DateLog = Trim(strLog(0)) 'Date

        ' Ten values, one more than C1 for CO, matching the layout read by MonitorTool_C2.
        For mm = 0 To 9


            Try
                measgraph(mm).Value = Trim(strLog(mm + 1)) 'valore
                measgraph(mm).Tipo = "" 'stato della misura
            Catch ex As Exception
                measgraph(mm).Tipo = Trim(strLog(mm + 1)) 'stato della misura
            End Try

        Next

        recordmisuraNew.Lx_1.meas = measgraph(0).Value
        recordmisuraNew.Lx_1.qual = measgraph(0).Tipo
        recordmisuraNew.Lx_2.meas = measgraph(1).Value
        recordmisuraNew.Lx_2.qual = measgraph(1).Tipo
        recordmisuraNew.Ta.meas = measgraph(2).Value
        recordmisuraNew.Ta.qual = measgraph(2).Tipo
        recordmisuraNew.Trh.meas = measgraph(3).Value
        recordmisuraNew.Trh.qual = measgraph(3).Tipo
        recordmisuraNew.RH.meas = measgraph(4).Value
        recordmisuraNew.RH.qual = measgraph(4).Tipo
        recordmisuraNew.Va.meas = measgraph(5).Value
        recordmisuraNew.Va.qual = measgraph(5).Tipo
        recordmisuraNew.Fl.meas = measgraph(6).Value
        recordmisuraNew.Fl.qual = measgraph(6).Tipo
        recordmisuraNew.Tv.meas = measgraph(7).Value
        recordmisuraNew.Tv.qual = measgraph(7).Tipo
        recordmisuraNew.CO2.meas = measgraph(8).Value
        recordmisuraNew.CO2.qual = measgraph(8).Tipo
        recordmisuraNew.CO.meas = measgraph(9).Value
        recordmisuraNew.CO.qual = measgraph(9).Tipo

        Return recordmisuraNew

    End Function


    Private Function MeasMonitor_C(ByVal txt0 As String) As RecordMisuraC
        txt0 = txt0.Replace(vbNewLine, "")
        txt0 = txt0.Replace(vbCr, "")


        If (SeparatoreDecimale <> ".") Then txt0 = Replace(txt0, ".", SeparatoreDecimale)
        Dim strLog() As String = txt0.Split(";")
        Dim recordmisuraNew As RecordMisuraC

        recordmisuraNew.DateLog = Trim(strLog(0)) 'Date

        ' Seven values, matching the seven ValRx entries read by MonitorTool_C.
        For mm = 0 To 6

            Try
                measgraph(mm).Value = Trim(strLog(mm + 1)) 'valore
                measgraph(mm).Tipo = "" 'stato della misura
            Catch ex As Exception
                measgraph(mm).Tipo = Trim(strLog(mm + 1)) 'stato della misura
            End Try

        Next

        recordmisuraNew.Lx.meas = measgraph(0).Value
        recordmisuraNew.Lx.qual = measgraph(0).Tipo

        recordmisuraNew.Ta.meas = measgraph(1).Value
        recordmisuraNew.Ta.qual = measgraph(1).Tipo
        recordmisuraNew.Trh.meas = measgraph(2).Value
        recordmisuraNew.Trh.qual = measgraph(2).Tipo
        recordmisuraNew.RH.meas = measgraph(3).Value
        recordmisuraNew.RH.qual = measgraph(3).Tipo
        recordmisuraNew.Va.meas = measgraph(4).Value
        recordmisuraNew.Va.qual = measgraph(4).Tipo
        recordmisuraNew.Fl.meas = measgraph(5).Value
        recordmisuraNew.Fl.qual = measgraph(5).Tipo
        recordmisuraNew.Tv.meas = measgraph(6).Value
        recordmisuraNew.Tv.qual = measgraph(6).Tipo

        Return recordmisuraNew

    End Function
    '------------------------------------------------
    'Acquisizione di un Record delle misure
    '------------------------------------------------
    Private Sub AcquisizioneRecord()
        ' Polls one record with HA and routes it to the parser for ProgrammaOperativo. Any failure
        ' after the read lands in the empty Catch at the end, so a bad line costs one sample and
        ' stops nothing.
        Dim txt As String = ""
        Dim readData As String = ""
        If Not (ConnectionType = "0") Then
            ' A closed port skips the record without raising an error.
            If Not SerialPort1.IsOpen Then
                Exit Sub
            End If

            SerialPort1.Encoding = System.Text.Encoding.Default
            ' Stale bytes are discarded so that the line read belongs to this HA command.
            SerialPort1.DiscardInBuffer()
            SerialPort1.ReadTimeout = 7000
            SerialPort1.WriteTimeout = 1000
            ' A write or 7000 ms read timeout drops this record, as other failures do.
            Try
                SerialPort1.Write("HA" & vbNewLine)
                ' The record ends at CR. Any LF that follows the CR stays in the buffer until the
                ' next DiscardInBuffer.
                txt = SerialPort1.ReadTo(vbCr)
            Catch ex As TimeoutException
                Exit Sub
            End Try
        Else
            ' è stato usato il metodo della libreria HID
            readData = ""
            ' HID path: &HD is the same CR terminator. A timeout leaves readData empty, and the
            ' parse below then fails quietly.
            HID_tx_rx("HA", Chr(&HD), readData)
            txt = readData
        End If
        Try
            If ProgrammaOperativo = Prog_IAQ Then
                Dim recordmisuraNew As RecordMisuraIAQ
                Dim txt0 As String = ""
                ' The IAQ line is parsed twice: MeasMonitor_IAQ fills measgraph for the graphs,
                ' and the steps below fill MisuraIAQ for the dmonitor table.
                recordmisuraNew = MeasMonitor_IAQ(txt)
                'pedatura valore per grafico in real time
                misura_x.DateLog = recordmisuraNew.DateLog

                ' This split works on the raw text, with CR LF turned into CR and the ends
                ' trimmed. Dots are converted per field here, not across the whole line.
                txt0 = txt.Replace(vbNewLine, vbCr)
                txt0 = txt0.Trim
                txt0 = txt0.Trim
                Dim strLog() As String = txt0.Split(";")
                MisuraIAQ.DateLog = strLog(0).Trim.Replace("Date=", "")
                Dim val As String
                Try
                    val = strLog(1).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.CO2.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.CO2.qual = strLog(1).Trim
                End Try
                Try
                    val = strLog(2).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.CO.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.CO.qual = strLog(2).Trim
                End Try
                Try
                    val = strLog(3).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.RH.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.RH.qual = strLog(3).Trim
                End Try
                Try
                    val = strLog(4).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.T1.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.T1.qual = strLog(4).Trim
                End Try
                Try
                    val = strLog(5).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.Patm.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.Patm.qual = strLog(5).Trim
                End Try
                Try
                    val = strLog(6).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.Va.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.Va.qual = strLog(6).Trim
                End Try
                Try
                    val = strLog(7).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.T2.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.T2.qual = strLog(7).Trim
                End Try
                Try
                    val = strLog(8).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.FVa.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.FVa.qual = strLog(8).Trim
                End Try
                Try
                    val = strLog(9).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.DP.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.DP.qual = strLog(9).Trim
                End Try
                Try
                    val = strLog(10).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.AH.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.AH.qual = strLog(10).Trim
                End Try
                Try
                    val = strLog(11).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.MR.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.MR.qual = strLog(11).Trim
                End Try
                Try
                    val = strLog(12).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.TW.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.TW.qual = strLog(12).Trim
                End Try
                Try
                    val = strLog(13).Trim
                    val = val.Replace(".", SeparatoreDecimale)
                    MisuraIAQ.HE.qual = Convert.ToDouble(val).ToString
                Catch ex As Exception
                    MisuraIAQ.HE.qual = strLog(13).Trim
                End Try

                ' Arguments follow the column order set in FormStopMonitor_Load.
                dmonitor.Rows.Add(MisuraIAQ.N, MisuraIAQ.DateLog, MisuraIAQ.CO2.qual, MisuraIAQ.CO.qual, MisuraIAQ.RH.qual, MisuraIAQ.T1.qual, MisuraIAQ.Patm.qual, MisuraIAQ.Va.qual, MisuraIAQ.T2.qual, MisuraIAQ.FVa.qual, MisuraIAQ.DP.qual, MisuraIAQ.AH.qual, MisuraIAQ.MR.qual, MisuraIAQ.TW.qual, MisuraIAQ.HE.qual)
                ' NuovaAcquisizione resets N and dmonitor. The XML written on save therefore holds
                ' only the IAQ rows of the current session.
                MisuraIAQ.N = MisuraIAQ.N + 1
            End If

            ' For program A the whole parsed record becomes misura_x; the other programs copy only
            ' its date into misura_x.
            If ProgrammaOperativo = Prog_A Then

                'Acquisizione del record della stazione meteo protezione 2013
                misura_x = MeasMonitor_A(txt)
            End If
            If ProgrammaOperativo = Prog_B Then
                Dim recordmisuraNew As RecordMisuraDisc
                recordmisuraNew = MeasMonitor_B(txt)
                'pedatura valore per grafico in real time
                misura_x.DateLog = recordmisuraNew.DateLog

            End If

            If ProgrammaOperativo = Prog_C Then

                ' Same firmware choice as StartMonitor, so each record is parsed with the layout
                ' the handshake used.
                If firmware_ver_HIGH.Contains("A") Then
                    If Convert.ToInt16(firmware_ver_LOW) < 11 Then
                        misura_c1 = MeasMonitor_C1(txt)
                        'pedatura valore per grafico in real time
                        misura_x.DateLog = misura_c1.DateLog
                    Else
                        misura_c2 = MeasMonitor_C2(txt)
                        'pedatura valore per grafico in real time
                        misura_x.DateLog = misura_c2.DateLog
                    End If
                Else
                    misura_c = MeasMonitor_C(txt)
                    'pedatura valore per grafico in real time
                    misura_x.DateLog = misura_c.DateLog
                End If
            End If

            ' The raw line, dots intact, is appended only after parsing succeeded. A record whose
            ' parse throws never reaches the CSV.
            txt = txt + Environment.NewLine
            File.AppendAllText(DirectFiles & "\MonitorFile.csv", txt)

            'temporizzazione x grafico
            anno = CInt(misura_x.DateLog.Substring(5, 4))
            ' Positions count from the start of the 5-character "Date=" prefix: year at 5 to 8
            ' (read just above), month 10 to 11, day 13 to 14, hour 16 to 17, minute 19 to 20,
            ' second 22 to 23, with one separator between each. A shorter or differently shaped
            ' date throws here, after its CSV line is written.
            mese = CInt(misura_x.DateLog.Substring(10, 2))
            giorno = CInt(misura_x.DateLog.Substring(13, 2))
            ora = CInt(misura_x.DateLog.Substring(16, 2))
            minuti = CInt(misura_x.DateLog.Substring(19, 2))
            secondi = CInt(misura_x.DateLog.Substring(22, 2))

        Catch ex As Exception
        End Try



    End Sub
    '------------------------------------------------
    'Aggiornamento del Grafico delle misure
    '------------------------------------------------
    Private Sub AggiornamentoGrafici()
        ' Copies four measgraph entries per graph into xcurve(0) to xcurve(3) and refreshes that
        ' graph at once. The refresh must come before the next graph's loop, because every graph
        ' reuses the same four xcurve slots.
        Dim nn As Integer


        'Grafico frmGrf1
        For nn = 0 To 3
            ' grafo(nn).indice is 1-based into measgraph, so indice 3 reads measgraph(2). An
            ' indice of 0 leaves Value untouched and puts dictionary text 65 in Tipo, which the
            ' refresh treats as no value.
            If grafo(nn).indice > 0 Then
                'Lettura della misura con errore di misura
                'Snapshot grafico1
                xcurve(nn).Value = measgraph((grafo(nn).indice) - 1).Value
                xcurve(nn).Tipo = measgraph((grafo(nn).indice) - 1).Tipo
            Else
                xcurve(nn).Tipo = Dizionario.StringaTesto(65)
            End If

        Next
        'Refresh Grafico_1
        RefreshGrafico_1()

        ' Graph 2 takes its four slots from grafo(4) to grafo(7).
        If Graf_2 = True Then

            'Grafico2
            For nn = 0 To 3

                If grafo(nn + 4).indice > 0 Then
                    'Snapshot grafico2
                    'Lettura della misura con errore di misura
                    xcurve(nn).Value = measgraph((grafo(nn + 4).indice) - 1).Value
                    xcurve(nn).Tipo = measgraph((grafo(nn + 4).indice) - 1).Tipo
                Else
                    xcurve(nn).Tipo = Dizionario.StringaTesto(65)
                End If

            Next
            'Refresh Grafico_2
            RefreshGrafico_2()

        End If
        ' Graph 3 takes its four slots from grafo(8) to grafo(11).
        If Graf_3 = True Then

            'Grafico3
            For nn = 0 To 3

                If grafo(nn + 8).indice > 0 Then
                    'Snapshot grafico3
                    'Lettura della misura con errore di misura
                    xcurve(nn).Value = measgraph((grafo(nn + 8).indice) - 1).Value
                    xcurve(nn).Tipo = measgraph((grafo(nn + 8).indice) - 1).Tipo
                Else
                    xcurve(nn).Tipo = Dizionario.StringaTesto(65)
                End If

            Next
            'Refresh Grafico_3
            RefreshGrafico_3()

        End If
    End Sub
#Region "AGGIORNAMENTO DEI GRAFICI - FUNZIONI PRIVATE"
    '------------------------------------------------
    'Aggiornamento del Grafico delle  misure
    '------------------------------------------------
    Private Sub RefreshGrafico_1()
        Dim curve0 As LineItem
        Dim curve1 As LineItem
        Dim curve2 As LineItem
        Dim curve3 As LineItem
        Dim date_value As String
        Dim tt_value As Double
        Dim y_value As Double
        Dim A1_value As Object
        Dim A2_value As Object
        Dim A3_value As Object
        Dim A4_value As Object
        Dim measure_value As Object

        ' An empty curve list ends the refresh. Otherwise CurveList(0) to CurveList(3) are read
        ' directly, so the list must then hold four curves.
        If FormGrafico_1.ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Exit Sub
        End If



        curve0 = CType(FormGrafico_1.ZedGraphControl1.GraphPane.CurveList(0), LineItem)
        curve1 = CType(FormGrafico_1.ZedGraphControl1.GraphPane.CurveList(1), LineItem)
        curve2 = CType(FormGrafico_1.ZedGraphControl1.GraphPane.CurveList(2), LineItem)
        curve3 = CType(FormGrafico_1.ZedGraphControl1.GraphPane.CurveList(3), LineItem)

        'Second axis (Y2)
        If (grafo(0).testo = "Pr" Or grafo(0).testo = "CO2" Or grafo(0).testo = "CO" Or grafo(0).testo = "Patm") Then
            ' A curve labelled Pr, CO2, CO or Patm moves to the second Y axis. This method only
            ' ever sets the flag and never clears it.
            curve0.IsY2Axis = True
        End If

        If (grafo(1).testo = "Pr" Or grafo(1).testo = "CO2" Or grafo(1).testo = "CO" Or grafo(1).testo = "Patm") Then
            curve1.IsY2Axis = True
        End If

        If (grafo(2).testo = "Pr" Or grafo(2).testo = "CO2" Or grafo(2).testo = "CO" Or grafo(2).testo = "Patm") Then
            curve2.IsY2Axis = True
        End If

        If (grafo(3).testo = "Pr" Or grafo(3).testo = "CO2" Or grafo(3).testo = "CO" Or grafo(3).testo = "Patm") Then
            curve3.IsY2Axis = True
        End If

        If curve0 Is Nothing AndAlso curve1 Is Nothing AndAlso curve2 Is Nothing AndAlso curve3 Is Nothing Then
            Exit Sub
        End If

        ' Make sure that the curvelists has at least one curve
        If FormGrafico_1.List0 Is Nothing AndAlso FormGrafico_1.List1 Is Nothing AndAlso FormGrafico_1.List2 Is Nothing AndAlso FormGrafico_1.List3 Is Nothing Then
            Exit Sub
        End If

        ' The X value is the session's tick count, so points are evenly spaced whatever the sample
        ' rate.
        tt_value = xtick
        A1_value = grafo(0).testo + " = "
        A2_value = grafo(1).testo + " = "
        A3_value = grafo(2).testo + " = "
        A4_value = grafo(3).testo + " = "


        ' Each part reads "label = value;", or "label = --;" when the slot has a status. For
        ' example, T1 at 21.5 and RH with a status give "T1 = 21.5;RH = --;". The fourth part has
        ' no semicolon after a valid value.
        If xcurve(0).Tipo = "" Then


            A1_value = A1_value & CStr(xcurve(0).Value & ";")
        Else A1_value = A1_value & "--;"

        End If
        If xcurve(1).Tipo = "" Then

            A2_value = A2_value & CStr(xcurve(1).Value & ";")
        Else A2_value = A2_value & "--;"
        End If
        If xcurve(2).Tipo = "" Then

            A3_value = A3_value & CStr(xcurve(2).Value & ";")
        Else A3_value = A3_value & "--;"
        End If
        If xcurve(3).Tipo = "" Then
            A4_value = A4_value & xcurve(3).Value
        Else A4_value = A4_value & "--;"
        End If


        date_value = misura_x.DateLog.Replace("Date=", "").Trim

        ' The point tag is the date followed by the four parts, e.g. "<date>;T1 = 21.5;RH = 40;CO2
        ' = 600;CO = 2.1".
        measure_value = date_value & ";" & A1_value & A2_value & A3_value & A4_value

        FormGrafico_1.Label5.Text = misura_x.DateLog.Replace("Date=", "").Trim
        ' Add the specified values to the curveList

        If xcurve(0).Tipo = "" Then
            y_value = xcurve(0).Value
            ' Only valid slots add a point, so a status leaves a gap in that curve while its gauge
            ' shows NaN.
            FormGrafico_1.List0.Add(tt_value, y_value, measure_value)
            FormGrafico_1.GaugeContainer1.Values("Default").Value = xcurve(0).Value
        Else FormGrafico_1.GaugeContainer1.Values("Default").Value = Double.NaN
        End If

        If xcurve(1).Tipo = "" Then
            y_value = xcurve(1).Value
            FormGrafico_1.List1.Add(tt_value, y_value, measure_value)
            FormGrafico_1.GaugeContainer2.Values("Default").Value = xcurve(1).Value
        Else FormGrafico_1.GaugeContainer2.Values("Default").Value = Double.NaN
        End If

        If xcurve(2).Tipo = "" Then
            y_value = xcurve(2).Value
            FormGrafico_1.List2.Add(tt_value, y_value, measure_value)
            FormGrafico_1.GaugeContainer3.Values("Default").Value = xcurve(2).Value
        Else FormGrafico_1.GaugeContainer3.Values("Default").Value = Double.NaN
        End If

        If xcurve(3).Tipo = "" Then
            y_value = xcurve(3).Value
            FormGrafico_1.List3.Add(tt_value, y_value, measure_value)
            FormGrafico_1.GaugeContainer4.Values("Default").Value = xcurve(3).Value
        Else FormGrafico_1.GaugeContainer4.Values("Default").Value = Double.NaN
        End If

        ' Shift the X scale by one step
        FormGrafico_1.ZedGraphControl1.GraphPane.XAxis.Scale.Min += 1
        ' Min and Max both move by one per tick, so the visible window keeps its width while new
        ' points arrive.
        FormGrafico_1.ZedGraphControl1.GraphPane.XAxis.Scale.Max += 1

        ' AxisChange recalculates the axes before Invalidate repaints the control.
        FormGrafico_1.ZedGraphControl1.AxisChange()

        FormGrafico_1.ZedGraphControl1.Invalidate()

    End Sub
    '------------------------------------------------
    'Aggiornamento del Grafico delle  misure
    '------------------------------------------------
    Private Sub RefreshGrafico_2()
        Dim curve0 As LineItem
        Dim curve1 As LineItem
        Dim curve2 As LineItem
        Dim curve3 As LineItem
        Dim date_value As String
        Dim tt_value As Double
        Dim y_value As Double
        Dim A1_value As Object
        Dim A2_value As Object
        Dim A3_value As Object
        Dim A4_value As Object
        Dim measure_value As Object

        ' Same steps as RefreshGrafico_1, for grafo(4) to grafo(7), with points going to List4 to
        ' List7.
        If FormGrafico_2.ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Exit Sub
        End If

        curve0 = CType(FormGrafico_2.ZedGraphControl1.GraphPane.CurveList(0), LineItem)
        curve1 = CType(FormGrafico_2.ZedGraphControl1.GraphPane.CurveList(1), LineItem)
        curve2 = CType(FormGrafico_2.ZedGraphControl1.GraphPane.CurveList(2), LineItem)
        curve3 = CType(FormGrafico_2.ZedGraphControl1.GraphPane.CurveList(3), LineItem)


        'Second axis (Y2)
        If (grafo(4).testo = "Pr" Or grafo(4).testo = "CO2" Or grafo(4).testo = "CO" Or grafo(4).testo = "Patm") Then
            curve0.IsY2Axis = True

        End If

        If (grafo(5).testo = "Pr" Or grafo(5).testo = "CO2" Or grafo(5).testo = "CO" Or grafo(5).testo = "Patm") Then
            curve1.IsY2Axis = True

        End If

        If (grafo(6).testo = "Pr" Or grafo(6).testo = "CO2" Or grafo(6).testo = "CO" Or grafo(6).testo = "Patm") Then
            curve2.IsY2Axis = True

        End If

        If (grafo(7).testo = "Pr" Or grafo(7).testo = "CO2" Or grafo(7).testo = "CO" Or grafo(7).testo = "Patm") Then
            curve3.IsY2Axis = True

        End If

        If curve0 Is Nothing AndAlso curve1 Is Nothing AndAlso curve2 Is Nothing AndAlso curve3 Is Nothing Then
            Exit Sub
        End If

        ' Make sure that the curvelists has at least one curve
        If FormGrafico_2.List4 Is Nothing AndAlso FormGrafico_2.List5 Is Nothing AndAlso FormGrafico_2.List6 Is Nothing AndAlso FormGrafico_2.List7 Is Nothing Then
            Exit Sub
        End If

        tt_value = xtick
        A1_value = grafo(4).testo + " = "
        A2_value = grafo(5).testo + " = "
        A3_value = grafo(6).testo + " = "
        A4_value = grafo(7).testo + " = "


        If xcurve(0).Tipo = "" Then


            A1_value = A1_value & CStr(xcurve(0).Value & ";")
        Else A1_value = A1_value & "--;"

        End If
        If xcurve(1).Tipo = "" Then

            A2_value = A2_value & CStr(xcurve(1).Value & ";")
        Else A2_value = A2_value & "--;"
        End If
        If xcurve(2).Tipo = "" Then

            A3_value = A3_value & CStr(xcurve(2).Value & ";")
        Else A3_value = A3_value & "--;"
        End If
        If xcurve(3).Tipo = "" Then
            A4_value = A4_value & xcurve(3).Value
        Else A4_value = A4_value & "--;"
        End If


        date_value = misura_x.DateLog.Replace("Date=", "").Trim

        measure_value = date_value & ";" & A1_value & A2_value & A3_value & A4_value

        FormGrafico_2.Label5.Text = misura_x.DateLog.Replace("Date=", "").Trim
        ' Add the specified values to the curveList
        If xcurve(0).Tipo = "" Then
            y_value = xcurve(0).Value
            ' xcurve(0) holds graph 2's first slot here, loaded by AggiornamentoGrafici just
            ' before this call.
            FormGrafico_2.List4.Add(tt_value, y_value, measure_value)
            FormGrafico_2.GaugeContainer1.Values("Default").Value = xcurve(0).Value

        Else FormGrafico_2.GaugeContainer1.Values("Default").Value = Double.NaN
        End If
        If xcurve(1).Tipo = "" Then
            y_value = xcurve(1).Value
            FormGrafico_2.List5.Add(tt_value, y_value, measure_value)
            FormGrafico_2.GaugeContainer2.Values("Default").Value = xcurve(1).Value
        Else FormGrafico_2.GaugeContainer2.Values("Default").Value = Double.NaN
        End If
        If xcurve(2).Tipo = "" Then
            y_value = xcurve(2).Value
            FormGrafico_2.List6.Add(tt_value, y_value, measure_value)
            FormGrafico_2.GaugeContainer3.Values("Default").Value = xcurve(2).Value
        Else FormGrafico_2.GaugeContainer3.Values("Default").Value = Double.NaN
        End If
        If xcurve(3).Tipo = "" Then
            y_value = xcurve(3).Value
            FormGrafico_2.List7.Add(tt_value, y_value, measure_value)
            FormGrafico_2.GaugeContainer4.Values("Default").Value = xcurve(3).Value
        Else FormGrafico_2.GaugeContainer4.Values("Default").Value = Double.NaN
        End If

        ' Shift the X scale by one step
        FormGrafico_2.ZedGraphControl1.GraphPane.XAxis.Scale.Min += 1
        FormGrafico_2.ZedGraphControl1.GraphPane.XAxis.Scale.Max += 1

        FormGrafico_2.ZedGraphControl1.AxisChange()

        FormGrafico_2.ZedGraphControl1.Invalidate()
    End Sub
    '------------------------------------------------
    'Aggiornamento del Grafico delle  misure
    '------------------------------------------------
    Private Sub RefreshGrafico_3()
        Dim curve0 As LineItem
        Dim curve1 As LineItem
        Dim curve2 As LineItem
        Dim curve3 As LineItem
        Dim date_value As String
        Dim tt_value As Double
        Dim y_value As Double
        Dim A1_value As Object
        Dim A2_value As Object
        Dim A3_value As Object
        Dim A4_value As Object
        Dim measure_value As Object

        If FormGrafico_3.ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Exit Sub
        End If

        ' The curve variables are assigned out of order. Through curve2 and curve3, CurveList(0)
        ' and CurveList(1) take the Y2 flags of grafo(8) and grafo(9). Through curve0 and curve1,
        ' CurveList(2) and CurveList(3) take those of grafo(10) and grafo(11).
        curve2 = CType(FormGrafico_3.ZedGraphControl1.GraphPane.CurveList(0), LineItem)
        curve3 = CType(FormGrafico_3.ZedGraphControl1.GraphPane.CurveList(1), LineItem)
        curve0 = CType(FormGrafico_3.ZedGraphControl1.GraphPane.CurveList(2), LineItem)
        curve1 = CType(FormGrafico_3.ZedGraphControl1.GraphPane.CurveList(3), LineItem)

        'Second axis (Y2)
        If (grafo(8).testo = "Pr" Or grafo(8).testo = "CO2" Or grafo(8).testo = "CO" Or grafo(8).testo = "Patm") Then
            curve2.IsY2Axis = True

        End If

        If (grafo(9).testo = "Pr" Or grafo(9).testo = "CO2" Or grafo(9).testo = "CO" Or grafo(9).testo = "Patm") Then
            curve3.IsY2Axis = True

        End If

        If (grafo(10).testo = "Pr" Or grafo(10).testo = "CO2" Or grafo(10).testo = "CO" Or grafo(10).testo = "Patm") Then
            curve0.IsY2Axis = True

        End If

        If (grafo(11).testo = "Pr" Or grafo(11).testo = "CO2" Or grafo(11).testo = "CO" Or grafo(11).testo = "Patm") Then
            curve1.IsY2Axis = True

        End If

        If curve2 Is Nothing AndAlso curve3 Is Nothing AndAlso curve0 Is Nothing AndAlso curve1 Is Nothing Then
            Exit Sub
        End If

        ' Make sure that the curvelists has at least one curve
        If FormGrafico_3.List8 Is Nothing AndAlso FormGrafico_3.List9 Is Nothing AndAlso FormGrafico_3.List10 Is Nothing AndAlso FormGrafico_3.List11 Is Nothing Then
            Exit Sub
        End If

        tt_value = xtick
        A1_value = grafo(8).testo + " = "
        A2_value = grafo(9).testo + " = "
        A3_value = grafo(10).testo + " = "
        A4_value = grafo(11).testo + " = "


        If xcurve(0).Tipo = "" Then


            A1_value = A1_value & CStr(xcurve(0).Value & ";")
        Else A1_value = A1_value & "--;"

        End If
        If xcurve(1).Tipo = "" Then

            A2_value = A2_value & CStr(xcurve(1).Value & ";")
        Else A2_value = A2_value & "--;"
        End If
        If xcurve(2).Tipo = "" Then

            A3_value = A3_value & CStr(xcurve(2).Value & ";")
        Else A3_value = A3_value & "--;"
        End If
        If xcurve(3).Tipo = "" Then
            A4_value = A4_value & xcurve(3).Value
        Else A4_value = A4_value & "--;"
        End If


        date_value = misura_x.DateLog.Replace("Date=", "").Trim

        measure_value = date_value & ";" & A1_value & A2_value & A3_value & A4_value

        FormGrafico_3.Label5.Text = misura_x.DateLog.Replace("Date=", "").Trim
        ' Add the specified values to the curveList
        If xcurve(0).Tipo = "" Then
            y_value = xcurve(0).Value
            ' xcurve(0), loaded from grafo(8), feeds List8 and gauge 1, while its Y2 flag went to
            ' CurveList(0).
            FormGrafico_3.List8.Add(tt_value, y_value, measure_value)
            FormGrafico_3.GaugeContainer1.Values("Default").Value = xcurve(0).Value
        Else FormGrafico_3.GaugeContainer1.Values("Default").Value = Double.NaN
        End If
        If xcurve(1).Tipo = "" Then
            y_value = xcurve(1).Value
            FormGrafico_3.List9.Add(tt_value, y_value, measure_value)
            FormGrafico_3.GaugeContainer2.Values("Default").Value = xcurve(1).Value
        Else FormGrafico_3.GaugeContainer2.Values("Default").Value = Double.NaN
        End If
        If xcurve(2).Tipo = "" Then
            y_value = xcurve(2).Value
            FormGrafico_3.List10.Add(tt_value, y_value, measure_value)
            FormGrafico_3.GaugeContainer3.Values("Default").Value = xcurve(2).Value
        Else FormGrafico_3.GaugeContainer3.Values("Default").Value = Double.NaN
        End If
        If xcurve(3).Tipo = "" Then
            y_value = xcurve(3).Value
            FormGrafico_3.List11.Add(tt_value, y_value, measure_value)
            FormGrafico_3.GaugeContainer4.Values("Default").Value = xcurve(3).Value
        Else FormGrafico_3.GaugeContainer4.Values("Default").Value = Double.NaN
        End If

        ' Shift the X scale by one step
        FormGrafico_3.ZedGraphControl1.GraphPane.XAxis.Scale.Min += 1
        FormGrafico_3.ZedGraphControl1.GraphPane.XAxis.Scale.Max += 1

        FormGrafico_3.ZedGraphControl1.AxisChange()

        FormGrafico_3.ZedGraphControl1.Invalidate()
    End Sub
#End Region
    ''' <summary>
    ''' Layout commands for the graph children; Load tiles them horizontally at start.
    ''' </summary>
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

End Class
