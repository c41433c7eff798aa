' Detects, identifies and connects the measuring instrument over the serial port, then drives the
' main window's menu and toolbar commands. RicercaSeriale tries each COM port in turn and calls
' CaratteristicheStrumento on each one. That method sends "G0" to pick ProgrammaOperativo, then
' "CA" to fill the model, firmware, serial number and per-channel descriptions. It also checks
' optional features against activation files through VerificaAbilitazioneCodici and
' VerificaCodiceProdotto. AggiornaConnessione writes the chosen port and baud rate to
' SerialConn.txt, and SetSerialPort reads them back. fg_connesso tracks the connection state
' shared by the click handlers: -1 not connected, 0 search running, 1 connected.
Imports System.Threading
Imports System.IO
Imports System.Text

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the "G0" reply names a known firmware and the "CA" description
    ''' parses. It fills the model, firmware, serial and DescriptionCh fields that the rest of the
    ''' form reads. It returns False with no port open or an unknown firmware. A failed buffer
    ''' discard also gives False, because Exit Function leaves the default Boolean result.
    ''' </summary>
    Public Function CaratteristicheStrumento() As Boolean
        Dim Lineatxt, LineaRX As String
        Dim strRev() As String
        Dim strRevHIGH() As String
        Dim strRevLOW() As String
        Dim ChDescription As String
        Dim IDX_Ch As Integer
        Dim ChDesList() As String

        'se non c'è la connessione esce
        If Not SerialPort1.IsOpen = True Then
            Return False
        End If
        'esegue il comando
        LineaRX = InviaComando("G0", vbCr)
        'verifica se lo strumento connesso è quello atteso identificando una stringa all'interno del nome firmware
        If Not LineaRX.Contains(NomeFirmware3TC) _
            AndAlso Not LineaRX.Contains(NomeFirmwareD) _
            AndAlso Not LineaRX.Contains(NomeFirmwareE) _
            AndAlso Not LineaRX.Contains(NomeFirmwareA) _
            AndAlso Not LineaRX.Contains(NomeFirmwareB) _
            AndAlso Not LineaRX.Contains(NomeFirmwareB1) _
            AndAlso Not LineaRX.Contains(NomeFirmwareC) _
            AndAlso Not LineaRX.Contains(NomeFirmwareCO2CompattoNoRH) _
            AndAlso Not LineaRX.Contains(NomeFirmwareCO2Compatto) _
            AndAlso Not LineaRX.Contains(NomeFirmwareCO2) _
            Then
            'strumento non idoneo
        Else
            ' The checks have no Else, so when the reply contains more than one known name, the
            ' last matching check decides ProgrammaOperativo.
            If LineaRX.Contains(NomeFirmwareCO2CompattoNoRH) Then
                ProgrammaOperativo = Prog_IAQ_Compatto_No_RH
            End If
            If LineaRX.Contains(NomeFirmwareCO2Compatto) Then
                ProgrammaOperativo = Prog_IAQ_Compatto
            End If
            If LineaRX.Contains(NomeFirmwareCO2) Then
                ProgrammaOperativo = Prog_IAQ
            End If
            If LineaRX.Contains(NomeFirmwareD) Then
                ProgrammaOperativo = Prog_A
            End If
            If LineaRX.Contains(NomeFirmwareE) Then
                ProgrammaOperativo = Prog_A
            End If
            If LineaRX.Contains(NomeFirmwareA) Then
                ProgrammaOperativo = Prog_A
            End If
            If LineaRX.Contains(NomeFirmwareB) Then
                ProgrammaOperativo = Prog_B
            End If
            If LineaRX.Contains(NomeFirmwareB1) Then
                ProgrammaOperativo = Prog_B1
            End If
            If LineaRX.Contains(NomeFirmwareC) Then
                ProgrammaOperativo = Prog_C
            End If
            'esegue il comando
            LineaRX = InviaComando("CA", "*/")
            Try
                SerialPort1.DiscardInBuffer()
            Catch ex As Exception
                MsgBox(RenviFen.Dizionario.StringaTesto(50), MsgBoxStyle.Critical)
                'disconnessione dello strumento per errore
                DisconnettiStrumento()
                Exit Function
            End Try
            DescrizioneStrumento = LineaRX & "*/" & vbCr
            DescrizioneStrumento = DescrizioneStrumento.Replace(vbCrLf, vbCr)
            'suddivide i dati in base al c/r
            strRev = DescrizioneStrumento.Split(vbCr)
            model_name_high = strRev(0).Trim
            model_name_low = strRev(2).Trim
            firmware_ver = strRev(3).Trim
            firmware_date = strRev(4).Trim
            sernum_rx = strRev(5).Trim
            UserId = strRev(6).Trim
            'ricava la revisione
            strRevHIGH = firmware_ver.Split("=")
            strRevLOW = strRevHIGH(1).Split(".")
            firmware_ver_HIGH = strRevLOW(0).Trim
            firmware_ver_LOW = strRevLOW(1).Trim
            ' IAQ programs have only two channel lines, at indexes 8 and 9. For each line, fields
            ' 1, 2 and 3 after splitting on ";" give probe, calibration and serial, and field 0 is
            ' ignored.
            If ProgrammaOperativo = Prog_IAQ Then
                ChDescription = ""
                ChDescription = strRev(8)
                ChDesList = ChDescription.Split(";")
                DescriptionCh(0).ch_probe = Trim(ChDesList(1))
                DescriptionCh(0).ch_cal = Trim(ChDesList(2))
                DescriptionCh(0).ch_sn = Trim(ChDesList(3))
                ChDescription = strRev(9)
                ChDesList = ChDescription.Split(";")
                DescriptionCh(1).ch_probe = Trim(ChDesList(1))
                DescriptionCh(1).ch_cal = Trim(ChDesList(2))
                DescriptionCh(1).ch_sn = Trim(ChDesList(3))
                Return True
            End If
            ChDescription = ""
            'determina i canali
            IDX_Ch = 8
            If ProgrammaOperativo = Prog_A Then
                IDX_Ch = 9
                If model_name_high = NomeFirmwareE Or model_name_high = NomeFirmwareD Then
                    IDX_Ch = IDX_Ch + 1
                    ' CInt throws on a non-numeric major version, and that exception also leaves
                    ' the method.
                    If CInt(firmware_ver_HIGH) >= 2 Then
                        IDX_Ch = IDX_Ch + 1
                    End If
                End If
            End If
            ChDescription = strRev(IDX_Ch)
            ChDesList = ChDescription.Split(";")
            DescriptionCh(0).ch_probe = Trim(ChDesList(1))
            DescriptionCh(0).ch_cal = Trim(ChDesList(2))
            DescriptionCh(0).ch_sn = Trim(ChDesList(3))
            IDX_Ch = IDX_Ch + 1
            ChDescription = strRev(IDX_Ch)
            ChDesList = ChDescription.Split(";")
            DescriptionCh(1).ch_probe = Trim(ChDesList(1))
            DescriptionCh(1).ch_cal = Trim(ChDesList(2))
            DescriptionCh(1).ch_sn = Trim(ChDesList(3))
            IDX_Ch = IDX_Ch + 1
            ChDescription = strRev(IDX_Ch)
            ChDesList = ChDescription.Split(";")
            DescriptionCh(2).ch_probe = Trim(ChDesList(1))
            DescriptionCh(2).ch_cal = Trim(ChDesList(2))
            DescriptionCh(2).ch_sn = Trim(ChDesList(3))
            IDX_Ch = IDX_Ch + 1
            ChDescription = strRev(IDX_Ch)
            ChDesList = ChDescription.Split(";")
            DescriptionCh(3).ch_probe = Trim(ChDesList(1))
            DescriptionCh(3).ch_cal = Trim(ChDesList(2))
            DescriptionCh(3).ch_sn = Trim(ChDesList(3))
            IDX_Ch = IDX_Ch + 1
            ChDescription = strRev(IDX_Ch)
            ChDesList = ChDescription.Split(";")
            DescriptionCh(4).ch_probe = Trim(ChDesList(1))
            DescriptionCh(4).ch_cal = Trim(ChDesList(2))
            DescriptionCh(4).ch_sn = Trim(ChDesList(3))
            IDX_Ch = IDX_Ch + 1
            ChDescription = strRev(IDX_Ch)
            ChDesList = ChDescription.Split(";")
            DescriptionCh(5).ch_probe = Trim(ChDesList(1))
            DescriptionCh(5).ch_cal = Trim(ChDesList(2))
            DescriptionCh(5).ch_sn = Trim(ChDesList(3))
            IDX_Ch = IDX_Ch + 1
            ChDescription = strRev(IDX_Ch)
            ChDesList = ChDescription.Split(";")
            DescriptionCh(6).ch_probe = Trim(ChDesList(1))
            DescriptionCh(6).ch_cal = Trim(ChDesList(2))
            DescriptionCh(6).ch_sn = Trim(ChDesList(3))
            IDX_Ch = IDX_Ch + 1
            ChDescription = strRev(IDX_Ch)
            ChDesList = ChDescription.Split(";")
            DescriptionCh(7).ch_probe = Trim(ChDesList(1))
            DescriptionCh(7).ch_cal = Trim(ChDesList(2))
            DescriptionCh(7).ch_sn = Trim(ChDesList(3))
            ' The "FP" option query runs only for instruments that are neither D nor E. In the
            ' reply, the first character "B" means barometric pressure is already available and
            ' the second character "C" means air velocity is.
            If Not LineaRX.Contains(NomeFirmwareD) And Not LineaRX.Contains(NomeFirmwareE) Then
                'se senza baro lector non va in errore e quindi non verifica le abilitazioni
                LineaRX = InviaComando("FP", vbCr)
                Lineatxt = LineaRX
                Dim fg_baro_disponibile, fg_vel_disponibile As Boolean
                ' Firmware versions containing "A" need product type 1 and show message 871 on a
                ' mismatch. All others use product type 0 and message 872.
                If firmware_ver.Contains("A") Then
                    Try
                        ' A reply shorter than two characters makes Substring throw. The Catch
                        ' below shows the exception text, and the method still returns True.
                        If Lineatxt.Substring(0, 1) = "B" Then 'se è disponibile lo abilita comunque
                            fg_baro_disponibile = True
                        Else
                            'Se è abilitato 04 per codici diversi
                            If VerificaAbilitazioneCodici(4) Then
                                ' The feature is enabled only when the activation file matches
                                ' both the serial number and the product type. "TsB" is then sent
                                ' with "&" as the reply terminator.
                                If VerificaCodiceProdotto(4, 1) Then
                                    'Abilita la gestione della pressione barometrica
                                    LineaRX = InviaComando("TsB", "&")
                                Else
                                    MessageBox.Show(Dizionario.StringaTesto(871), Dizionario.StringaTesto(870), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If
                        End If
                        If Lineatxt.Substring(1, 1) = "C" Then 'se è disponibile lo abilita comunque
                            fg_vel_disponibile = True
                        Else
                            'Se è abilitato 05 per codici diversi
                            If VerificaAbilitazioneCodici(5) Then
                                If VerificaCodiceProdotto(5, 1) Then
                                    'Abilita la gestione della velocità dell'aria
                                    LineaRX = InviaComando("TsC", "&")
                                Else
                                    MessageBox.Show(Dizionario.StringaTesto(871), Dizionario.StringaTesto(870), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Else
                    Try
                        If Lineatxt.Substring(0, 1) = "B" Then 'se è disponibile lo abilita comunque
                            fg_baro_disponibile = True
                        Else
                            'Se è abilitato 04 per codici diversi
                            If VerificaAbilitazioneCodici(4) Then
                                If VerificaCodiceProdotto(4, 0) Then   '0 per codice evtaviaHD32.1A
                                    'Abilita la gestione della pressione barometrica
                                    LineaRX = InviaComando("TsB", "&")
                                Else
                                    MessageBox.Show(Dizionario.StringaTesto(872), Dizionario.StringaTesto(870), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If
                        End If
                        If Lineatxt.Substring(1, 1) = "C" Then 'se è disponibile lo abilita comunque
                            fg_vel_disponibile = True
                        Else
                            'Se è abilitato 05 per codici diversi
                            If VerificaAbilitazioneCodici(5) Then
                                If VerificaCodiceProdotto(5, 0) Then
                                    'Abilita la gestione della velocità dell'aria
                                    LineaRX = InviaComando("TsC", "&")
                                Else
                                    MessageBox.Show(Dizionario.StringaTesto(872), Dizionario.StringaTesto(870), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns True when the activation file for type 4 (barometric) or type 5 (velocity) decrypts,
    ''' with the instrument serial as key, to text whose &lt;numerodiserie&gt; line equals that
    ''' serial. A missing file, a failed read or decrypt, or a missing tag all return False.
    ''' </summary>
    Private Function VerificaAbilitazioneCodici(type As Integer) As Boolean
        Dim nome_file_prot As String = ""
        Dim file_prot() As String
        Dim testo_protetto, testo_aperto As String
        Dim sn_richiesto As Object
        Dim sn_abilitato As String = ""
        Dim linee() As String
        Dim i As Integer
        Dim fg_sn_end As Boolean

        ' Drops the first three characters of the serial, so "SN=12345678" becomes "12345678".
        ' This value is both the decryption key and the expected serial.
        sn_richiesto = sernum_rx.Substring(3)
        Select Case type
            Case 4
                nome_file_prot = "RenviFenHD32.1progB.act"
            Case 5
                nome_file_prot = "RenviFenHD32.1progC.act"
        End Select
        If Not File.Exists(DirectFiles & "\" & nome_file_prot) Then
            Return False
        End If
        Try
            testo_protetto = File.ReadAllText(DirectFiles & "\" & nome_file_prot, Encoding.UTF8)
            ' Only the text before the first CR is decrypted. For a file with no CR, file_prot(1)
            ' throws, the empty Catch swallows it, and the whole text is kept.
            Try
                file_prot = testo_protetto.Split(vbCr)
                If file_prot(1).Contains(vbLf) Then
                    file_prot(1) = file_prot(1).Replace(vbLf, "")
                End If
                testo_protetto = file_prot(0)
            Catch ex As Exception

            End Try
            testo_aperto = xTripleDES.decripta(testo_protetto, sn_richiesto)
            testo_aperto = testo_aperto.Replace(vbCrLf, vbCr)
            ' The decrypted text is compared with dictionary text 706, and a match counts as not
            ' enabled.
            If testo_aperto = Dizionario.StringaTesto(706) Then
                Return False
            Else
                linee = testo_aperto.Split(vbCr)
                ' Only the first line holding the tag is used. For
                ' "<numerodiserie>12345678</numerodiserie>", removing both tags leaves "12345678".
                For i = 0 To linee.Length - 1
                    If linee(i).Contains("<numerodiserie>") Then
                        sn_abilitato = Trim(linee(i))
                        sn_abilitato = sn_abilitato.Replace("<numerodiserie>", "")
                        sn_abilitato = sn_abilitato.Replace("</numerodiserie>", "")
                        Exit For
                    End If
                Next
                ' Both values are strings here, so Object.Equals compares them as strings with
                ' case sensitivity. An empty sn_abilitato never matches a non-empty serial.
                fg_sn_end = Object.Equals(sn_abilitato, sn_richiesto)

                If Not fg_sn_end Then
                    Return False
                Else
                    Return True
                End If

            End If
        Catch ex As Exception

            Return False
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Reads and decrypts the same activation file as VerificaAbilitazioneCodici, but checks the
    ''' &lt;tipoprodotto&gt; line against the product type the caller asks for.
    ''' </summary>
    Private Function VerificaCodiceProdotto(type As Integer, tipoProd As Integer) As Boolean
        Dim nome_file_prot As String = ""
        Dim file_prot() As String
        Dim testo_protetto, testo_aperto As String
        Dim sn_richiesto As Object
        Dim sn_abilitato As String = ""
        Dim linee() As String
        Dim i As Integer

        sn_richiesto = sernum_rx.Substring(3)
        Select Case type
            Case 4
                nome_file_prot = "RenviFenHD32.1progB.act"
            Case 5
                nome_file_prot = "RenviFenHD32.1progC.act"
        End Select
        If Not File.Exists(DirectFiles & "\" & nome_file_prot) Then
            Return False
        End If
        Try
            testo_protetto = File.ReadAllText(DirectFiles & "\" & nome_file_prot, Encoding.UTF8)
            Try
                file_prot = testo_protetto.Split(vbCr)
                If file_prot(1).Contains(vbLf) Then
                    file_prot(1) = file_prot(1).Replace(vbLf, "")
                End If
                testo_protetto = file_prot(0)
            Catch ex As Exception

            End Try
            testo_aperto = xTripleDES.decripta(testo_protetto, sn_richiesto)
            testo_aperto = testo_aperto.Replace(vbCrLf, vbCr)
            If testo_aperto = Dizionario.StringaTesto(706) Then
                Return False
            Else
                linee = testo_aperto.Split(vbCr)
                For i = 0 To linee.Length - 1
                    If linee(i).Contains("<tipoprodotto>") Then
                        sn_abilitato = Trim(linee(i))
                        sn_abilitato = sn_abilitato.Replace("<tipoprodotto>", "")
                        sn_abilitato = sn_abilitato.Replace("</tipoprodotto>", "")
                        Exit For
                    End If
                Next
                ' Type 0 accepts "070101" or a file with no <tipoprodotto> tag, which leaves the
                ' value empty. Type 1 accepts only "080101". Any other tipoProd falls through to
                ' False.
                If tipoProd = 0 Then
                    If (sn_abilitato = "070101") Or (sn_abilitato = "") Then
                        Return True
                    Else
                        Return False
                    End If
                End If
                If tipoProd = 1 Then
                    If (sn_abilitato = "080101") Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If
        Catch ex As Exception
            Return False
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Shows the gold "connecting" status while RicercaSeriale scans the ports.
    ''' </summary>
    Private Sub ScriviStatoInConnessione()
        ToolStripStatusLabel2.BackColor = Color.Gold
        ToolStripStatusLabel2.ForeColor = Color.Black
        ToolStripStatusLabel2.Text = Dizionario.StringaTesto(910)
    End Sub
    ''' <summary>
    ''' Removes an "SN=" prefix so the green status shows only the serial number. Setting TopMost to
    ''' True and back to False brings the form to the front without leaving it always on top.
    ''' </summary>
    Private Sub ScriviStatoConnesso()
        Dim strsn As String = sernum_rx
        If strsn.Contains("SN=") Then
            strsn = strsn.Replace("SN=", "")
            strsn = strsn.Trim
        End If
        ToolStripStatusLabel2.BackColor = Color.Green
        ToolStripStatusLabel2.ForeColor = Color.White
        ToolStripStatusLabel2.Text = Dizionario.StringaTesto(58) & " " & strsn
        Me.Enabled = True
        Me.TopMost = True : Me.TopMost = False
    End Sub
    Private Sub ScriviStatoDisconnesso()
        ToolStripStatusLabel2.BackColor = Color.Red
        ToolStripStatusLabel2.ForeColor = Color.White
        ToolStripStatusLabel2.Text = RenviFen.Dizionario.StringaTesto(27)
        Me.Enabled = True
        Me.TopMost = True : Me.TopMost = False
    End Sub
    ''' <summary>
    ''' Closing errors are ignored, so the state below is always reset. SerialON 0 and fg_connesso
    ''' -1 mark the instrument as not connected for the click handlers.
    ''' </summary>
    Private Sub DisconnettiStrumento()
        Try
            SerialPort1.Close()
        Catch ex As Exception
        End Try
        SerialON = 0 'Serial non pronta
        Text = RenviFen.Dizionario.StringaTesto(20)
        ScriviStatoDisconnesso()
        fg_connesso = -1
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Invoke from RicercaSeriale. It sets the window title to "text:
    ''' program [high-low serial]" and SerialON to 2. It also closes the port, so later commands
    ''' must open it again.
    ''' </summary>
    Private Sub AggiornaConnessione(xBaudrate As Integer, xPortCom As String)
        PortCom = xPortCom : BaudRate = xBaudrate.ToString
        InstrumentDescription = model_name_high & vbCrLf &
                model_name_low & vbCrLf &
                firmware_ver & vbCrLf &
                sernum_rx & vbCrLf &
                UserId
        Text = RenviFen.Dizionario.StringaTesto(20)
        Text = Text & ": " & ProgrammaOperativo
        Text = Text & " [" & model_name_high & "-" & model_name_low & " " & sernum_rx & "]"
        ScriviStatoConnesso()
        SerialON = 2
        SerialPort1.Close()
        ' Writes "port;baud;language;", and SetSerialPort reads back only fields 0 and 1.
        File.WriteAllText(DirectFiles & "\SerialConn.txt", PortCom & ";" & BaudRate & ";" & Language & ";" & Environment.NewLine)
        ' ShowDialog blocks, so the Invoke in RicercaSeriale, and the True result it returns, wait
        ' until this dialog is closed.
        FormDescrizioneStrumentoConnesso.ShowDialog()
    End Sub
    ''' <summary>
    ''' Tries every COM port in turn at the given baud rate and stops at the first instrument that
    ''' CaratteristicheStrumento accepts. All control updates go through Me.Invoke, so this method
    ''' can run off the UI thread.
    ''' </summary>
    Private Function RicercaSeriale(ByVal xBaudRate As Integer) As Boolean
        Dim x As Integer
        Dim porte_disponibili() As String

        Me.Invoke(New MethodInvoker(AddressOf ScriviStatoInConnessione))

        porte_disponibili = IO.Ports.SerialPort.GetPortNames()

        For x = 0 To porte_disponibili.Length - 1
            Dim p_com As String
            p_com = porte_disponibili(x).Trim
            SerialPort1.PortName = p_com
            ' The status label shows text such as "COM3 - 9600 - 8N1" for the port being tried.
            Dim testoPorta As String = p_com & " - " & xBaudRate.ToString & " - 8N1"
            Me.Invoke(New MethodInvoker(Sub()
                                            ToolStripStatusLabel1.Text = testoPorta
                                            StatusStrip.Refresh()
                                            Me.Refresh()
                                        End Sub))
            ' A port that is already open is skipped without being probed.
            If SerialPort1.IsOpen = False Then
                Try
                    SerialPort1.Open()

                    ' Waits two seconds after opening and clears any bytes that arrive meanwhile,
                    ' so the first reply read belongs to "G0". A port that fails to open is
                    ' skipped.
                    Thread.Sleep(2000)

                    SerialPort1.DiscardInBuffer()
                Catch ex As Exception
                    Continue For
                End Try
                If CaratteristicheStrumento() = False Then
                    'strumento non idoneo
                    If SerialPort1.IsOpen = True Then SerialPort1.Close()
                Else
                    Me.Invoke(New MethodInvoker(Sub() AggiornaConnessione(xBaudRate, p_com)))
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Loads the port name and baud rate from the first line of SerialConn.txt. For
    ''' "COM3;9600;IT;", that gives PortCom "COM3" and BaudRate "9600". IsPresent is True whichever
    ''' path runs.
    ''' </summary>
    Private Function SetSerialPort() As RenviFen.Variabili.Info_SerialPort
        Dim dummy As Integer
        Dim Info_SerialPort As RenviFen.Variabili.Info_SerialPort
        Info_SerialPort = New Info_SerialPort
        Dim riga_letta As String
        Dim strDati() As String

        Try
            dummy = FreeFile()
            FileOpen(dummy, DirectFiles & "\SerialConn.txt", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            riga_letta = LineInput(dummy)
            FileClose(dummy)
            strDati = riga_letta.Split(";")
            Info_SerialPort.PortCom = strDati(0).Trim
            Info_SerialPort.BaudRate = strDati(1).Trim
            SerialPort1.PortName = Info_SerialPort.PortCom
            SerialPort1.BaudRate = Info_SerialPort.BaudRate.ToString
        Catch ex As Exception
            FileClose(dummy)
            'Prepara l'oggetto seriale
            SerialPort1.DataBits = 8
            SerialPort1.Parity = IO.Ports.Parity.None
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.Handshake = IO.Ports.Handshake.None
            SerialPort1.RtsEnable = True
            SerialPort1.DtrEnable = True
            SerialPort1.Encoding = System.Text.Encoding.Default
            Info_SerialPort.PortCom = SerialPort1.PortName
            Info_SerialPort.BaudRate = SerialPort1.BaudRate
        End Try
        Info_SerialPort.IsPresent = True
        Return Info_SerialPort
    End Function
    ''' <summary>
    ''' Toggles the connection. When not connected, it starts the port search on BackgroundWorker1.
    ''' When connected, it disconnects and closes the session logs. While fg_connesso is 0 (search
    ''' running), a click does nothing.
    ''' </summary>
    Private Sub ConnettiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM_Connect.Click, TSB_Connect.Click
        'Disabilita il menu se già connesso
        If fg_connesso = -1 Then 'NON CONNESSO

            ' With the device-selection dialog enabled, closing it without setting
            ' fg_connection_request cancels the connection.
            If fg_Select_device_show_on_connect Then
                fg_connection_request = False
                FormInfoConnect.ShowDialog()

                If fg_connection_request = False Then
                    Exit Sub
                End If
            End If

            ' When that device is selected, the method returns before any serial search is
            ' started.
            If fg_HD32_3TC_device_selected = True Then

                Exit Sub
            End If

            ' Both connect controls are disabled and fg_connesso is set to 0, so a second click
            ' cannot start another search while this one runs.
            TSB_Connect.Enabled = False : TSM_Connect.Enabled = False
            fg_connesso = 0
            Me.Enabled = True
            Dim porte_disponibili() As String
            porte_disponibili = IO.Ports.SerialPort.GetPortNames()
            ' With no ports, the buttons are re-enabled and fg_connesso returns to -1.
            If porte_disponibili.Length = 0 Then
                MessageBox.Show(RenviFen.Dizionario.StringaTesto(907), RenviFen.Dizionario.StringaTesto(908), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TSB_Connect.Enabled = True : TSM_Connect.Enabled = True
                fg_connesso = -1
            Else
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
                BackgroundWorker1.RunWorkerAsync()
            End If
        ElseIf fg_connesso = 1 Then
            'Disconnette lo strumento
            DisconnettiStrumento()

            ' Appends an end-of-session marker to both monitor logs, and any file error is
            ' ignored. Because DisconnettiStrumento has just set SerialON to 0, the
            ' ConfiguraTasti_Disable branch runs here.
            Dim riga_testo As String
            Try
                riga_testo = "Date=" & DateTime.Now
                riga_testo = riga_testo & ";-->End of Log Session<--" & vbCrLf
                System.IO.File.AppendAllText(Variabili.DirectFiles & "\" & "MonitorFile.csv", riga_testo)
                System.IO.File.AppendAllText(Variabili.DirectFiles & "\" & "MonitorEventi.csv", riga_testo)
            Catch
            End Try

            If SerialON > 1 Then
                ConfiguraTasti_Enable()
            Else
                ConfiguraTasti_Disable()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same disconnect and log marker as the connected branch of
    ''' ConnettiToolStripMenuItem_Click, but without a Try, so a file write error is raised to the
    ''' caller.
    ''' </summary>
    Private Sub DisconnectToolStripButton_Click(sender As Object, e As EventArgs)
        'Disabilita il menu se già connesso
        If fg_connesso = 1 Then
            'Disconnette lo strumento
            DisconnettiStrumento()

            Dim riga_testo As String

            riga_testo = "Date=" & DateTime.Now
            riga_testo = riga_testo & ";-->End of Log Session<--" & vbCrLf
            System.IO.File.AppendAllText(Variabili.DirectFiles & "\" & "MonitorFile.csv", riga_testo)
            System.IO.File.AppendAllText(Variabili.DirectFiles & "\" & "MonitorEventi.csv", riga_testo)
            If SerialON > 1 Then
                ConfiguraTasti_Enable()
            Else
                ConfiguraTasti_Disable()
            End If
        End If
    End Sub

    Private Sub ActivityToolStripButton_Click_1(sender As Object, e As EventArgs) Handles AttivitaToolStripMenuItem.Click, TSB_Activity.Click
        ' Clears fg_AutoLoad_Met_Clo before showing the form.
        fg_AutoLoad_Met_Clo = False
        FormActivity_Clothing.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        FormAbout.Show()
    End Sub

    Private Sub HelpToolStripButton_Click(sender As Object, e As EventArgs) Handles ContentsToolStripMenuItem.Click, TSB_Help.Click
        FormHelpView.Show()
    End Sub
    ''' <summary>
    ''' The chosen .rpt path is passed to FormVisualizzaReport through FileNomeReportVisualizza
    ''' before the form is shown. Cancelling the dialog shows nothing.
    ''' </summary>
    Private Sub ReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportToolStripMenuItem.Click, TSB_Report.Click

        Dim OpenFileDialog As New OpenFileDialog()

        OpenFileDialog.InitialDirectory = CartellaDiLavoro
        OpenFileDialog.Filter = "Report Files (*.rpt)|*.rpt"

        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            FileNomeReportVisualizza = OpenFileDialog.FileName 'prende il nome completo con path
            FormVisualizzaReport.Text = Dizionario.StringaTesto(272)
            FormVisualizzaReport.Show()
        End If
    End Sub

    ''' <summary>
    ''' Docks the calculator at the top-left corner, 350 pixels wide and as tall as the main window.
    ''' </summary>
    Private Sub CalcolToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormCalcolatrice1.Size = New Size(350, Me.Height)
        FormCalcolatrice1.Location = New Point(0, 0)
        FormCalcolatrice1.Show()
    End Sub

    ''' <summary>
    ''' Unchecking the menu item hides the tree panel, and checking it shows the panel again.
    ''' </summary>
    Private Sub TreeviewToolStripMenuItem_CheckStateChanged(sender As Object, e As EventArgs) Handles TreeviewToolStripMenuItem.CheckStateChanged
        If TreeviewToolStripMenuItem.Checked = False Then
            SplitContainer1.Panel1Collapsed = True
        Else
            SplitContainer1.Panel1Collapsed = False
        End If
    End Sub

    ''' <summary>
    ''' Closes the port first, since ImpostaRateMonitor is opened next.
    ''' </summary>
    Private Sub MonitorToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles TSB_Monitor.Click, MonitorToolStripMenuItem.Click
        'verifica se è aperta la porta seriale e la chiude
        If SerialPort1.IsOpen = True Then SerialPort1.Close()
        ImpostaRateMonitor.Show()
    End Sub

    ''' <summary>
    ''' Closes the port, then opens the download form for the current program. For IAQ it first asks
    ''' the instrument with "FS" whether its datalogger is running. If closing the port throws,
    ''' nothing is opened.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles TSB_Dump.Click, TSM_Dump.Click
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()
        Catch ex As Exception
            Exit Sub
        End Try

        If ProgrammaOperativo = Prog_IAQ Then
            'verifica se chiusa e la apre
            Try
                ' A port that will not open ends the method silently, and no download form is
                ' shown.
                If Not SerialPort1.IsOpen = True Then
                    SerialPort1.Open()
                    Thread.Sleep(2000)
                    SerialPort1.DiscardInBuffer()
                End If
            Catch ex As Exception
                Exit Sub
            End Try
            'Verifica se partito il datalogger
            If SerialPort1.IsOpen = True Then
                Try
                    SerialPort1.DiscardInBuffer() ' Svuota il buffer di ricezione sulla porta seriale
                    If SerialPort1.BytesToRead > 0 Then SerialPort1.ReadExisting()
                    ' The 15-second read timeout gives the "FS" reply time to arrive. A reply
                    ' containing "L" means the logger is running, and the download is refused with
                    ' message 1143.
                    SerialPort1.ReadTimeout = 15000
                    SerialPort1.WriteTimeout = 1000
                    'esegue il comando
                    Dim strtemp As String
                    strtemp = InviaComando("FS", vbCr)
                    'verifica se partito
                    If strtemp.Contains("L") Then
                        MessageBox.Show(Dizionario.StringaTesto(1143), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        SerialPort1.Close()
                        Exit Sub
                    End If
                Catch ex As Exception
                    'come se non fosse partito
                End Try
                'chiude la seriale se non è riuscito a verificare lo stato
                SerialPort1.Close()
            End If
            ' This form is also shown when the "FS" query throws, because that case is treated as
            ' a logger that is not running.
            FormScaricoDati_HD37.Show()
        Else
            FormScaricoDati.Show()
        End If
    End Sub

    Private Sub InfoStrumentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoStrumentoToolStripMenuItem.Click
        FormDescrizioneStrumentoConnesso.ShowDialog()
    End Sub

    Private Sub AttivazioneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AttivazioneToolStripMenuItem.Click
        FormAttivazioneModuli.Show()
    End Sub

    Private Sub RichiestaLicenzeProdToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RichiestaLicenzeProdToolStripMenuItem.Click
        FormRichiestaLicenza.Show()
    End Sub

    ''' <summary>
    ''' The Details and Icons items are kept mutually exclusive: each one checks itself, clears the
    ''' other and sets the matching list view mode.
    ''' </summary>
    Private Sub DettagliToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DettagliToolStripMenuItem.Click
        Lv1.View = View.Details
        DettagliToolStripMenuItem.Checked = True
        IconeToolStripMenuItem.Checked = False
    End Sub

    Private Sub IconeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IconeToolStripMenuItem.Click
        Lv1.View = View.LargeIcon
        DettagliToolStripMenuItem.Checked = False
        IconeToolStripMenuItem.Checked = True
    End Sub


End Class
