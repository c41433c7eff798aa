' Holds the loader's shared settings, the XMODEM control bytes and block sizes, and the table of
' interface texts in several languages. CaricaStringhe first fills TXT_LB with English and then
' overwrites every slot for the language code held in Xmodem.Language, so the form and the
' transfer routines can read messages by index alone. The constants set the layout of each block
' xmodemTransmit builds: SOH, block number, its complement, 128 data bytes and a one-byte
' checksum, 132 bytes in all. CaricaStringhe must run before any transfer, because the serial read
' helpers print TXT_LB(0) on timeouts and xmodemTransmit shows TXT_LB(22) on failure.
Imports System.IO.Ports
Imports System

Module Module1
    ''' <summary>
    ''' When False, CaricaStringhe forces the language code to "ENG" and discards whatever
    ''' Xmodem.Language held, so any language other than English takes effect only when this is
    ''' True.
    ''' </summary>
    Public EvtaVia9 As Boolean
    Public InizioTrasmettoFile As Boolean                 'variabile che indica se iniziata la trasmissione del file
    Public RigaDiComando As String
    ''' <summary>
    ''' Upper bound 26 gives 27 slots. CaricaStringhe fills indices 0 to 25 in every language, so
    ''' index 26 stays Nothing unless other code sets it.
    ''' </summary>
    Public TXT_LB(26) As String
    ''' <summary>
    ''' Block header byte; xmodemTransmit writes it to xbuff(0) at the start of every data block.
    ''' </summary>
    Public Const SOH As Byte = &H1  'Inizio trasmissione
    Public Const EOT As Byte = &H4  'Fine trasmissione
    Public Const ACK As Byte = &H6  'Acknowldgement
    Public Const NAK As Byte = &H15 'Errore
    ''' <summary>
    ''' While xmodemTransmit waits for the start request, a single CAN is ignored unless a second
    ''' CAN follows. While a block waits for its reply, one CAN is enough to abort.
    ''' </summary>
    Public Const CAN As Byte = &H18  'ctrl-C
    ''' <summary>
    ''' Padding byte for the last block. For example, a 300-byte image puts 44 data bytes in its
    ''' third block, and the other 84 data bytes keep this value.
    ''' </summary>
    Public Const CTRLZ As Byte = &H1A
    ''' <summary>
    ''' Used as the upper bound of xbuff, which gives indices 0 to 132. A block uses indices 0 to
    ''' 131: three header bytes, 128 data bytes and the checksum at index 131.
    ''' </summary>
    Public Const BUFFER_XMODEM_loader As Byte = 132
    ''' <summary>
    ''' Data bytes per block. It is also the step by which xmodemTransmit advances its file offset
    ''' after each ACK.
    ''' </summary>
    Public Const BYTE_RX_XMODEM_loader As Byte = 128
    ''' <summary>
    ''' The retry loops run from 0 To MAXRETRANS, so each block is sent at most 26 times before the
    ''' transfer is cancelled.
    ''' </summary>
    Public Const MAXRETRANS As Byte = 25
    Public Const StrUPDATE_FIRMWARE As String = "UPDATE_FIRMWARE_"
    Public Const VERSIONE_FIRMWARE As String = " [1.1.0]"

    Public Sub CaricaStringhe()
        ' This forced reset happens before the English defaults are written, so the Select Case
        ' below always sees the final code.
        If EvtaVia9 = False Then Xmodem.Language = "ENG"

        ' The English defaults are written first, so a language code that no Case below matches,
        ' including Nothing, still leaves all 26 slots filled. InLine and Inbyte append slot 0 to
        ' Form1.TextBox3 each time a read times out.
        TXT_LB(0) = "wait, please..."
        TXT_LB(1) = "USB"
        TXT_LB(2) = "RS232"
        TXT_LB(3) = "Serial Port Setup"
        TXT_LB(4) = "Uploading executed correctly"
        TXT_LB(5) = "Error"
        TXT_LB(6) = "COM not available"
        TXT_LB(7) = "This instrument is ready for the upload"
        TXT_LB(8) = "This instrument is not qualified in order to execute start"
        TXT_LB(9) = "Select the program to send and press Start"
        TXT_LB(10) = "Firmware Loader"
        TXT_LB(11) = "Next"
        TXT_LB(12) = "Select connection type and press Connect..."
        TXT_LB(13) = "Press connect..."
        TXT_LB(14) = "Connect..."
        TXT_LB(15) = "Browse..."
        TXT_LB(16) = "Press button to request uploading"
        TXT_LB(17) = "Request Upload"
        TXT_LB(18) = "Start"
        TXT_LB(19) = "Press next"
        TXT_LB(20) = "Press button to start uploading"
        TXT_LB(21) = "Exit"
        TXT_LB(22) = "Uploading failed"
        TXT_LB(23) = "Open"
        TXT_LB(24) = "Corrupted file"
        TXT_LB(25) = "The user cannot upgrade this firmware version. Please contact support."

        ' Every Case rewrites all 26 slots, so the texts depend only on the code in effect now and
        ' not on any earlier call.
        Select Case Xmodem.Language
            ' Italian texts. Slots 16 and 20 carry the same sentence.
            Case "ITA"
                TXT_LB(0) = "attendere..."
                TXT_LB(1) = "USB"
                TXT_LB(2) = "RS232"
                TXT_LB(3) = "Setup porta seriale"
                TXT_LB(4) = "Aggiornamento eseguito correttamente"
                TXT_LB(5) = "Errore"
                TXT_LB(6) = "COM non disponibile"
                TXT_LB(7) = "Lo strumento è in attesa di upload"
                TXT_LB(8) = "Questo strumento non è abilitato per l'aggiornamento"
                TXT_LB(9) = "Seleziona il programma da caricare e premi Start"
                TXT_LB(10) = "Firmware Loader"
                TXT_LB(11) = "Avanti"
                TXT_LB(12) = "Seleziona il tipo di connessione e premi Connetti..."
                TXT_LB(13) = "Premi Connetti..."
                TXT_LB(14) = "Connetti..."
                TXT_LB(15) = "Ricerca..."
                TXT_LB(16) = "Premi il tasto per eseguire l'aggiornamento"
                TXT_LB(17) = "Richiesta aggiornamento"
                TXT_LB(18) = "Start"
                TXT_LB(19) = "Premi Avanti"
                TXT_LB(20) = "Premi il tasto per eseguire l'aggiornamento"
                TXT_LB(21) = "Uscita"
                TXT_LB(22) = "Aggiornamento fallito"
                TXT_LB(23) = "Apri"
                TXT_LB(24) = "File corrotto"
                TXT_LB(25) = "Non è possibile aggiornare questa versione del firmware. Contattare l’assistenza."


            ' The ENG case repeats the defaults word for word, so choosing it gives the same
            ' result as a code that matches nothing.
            Case "ENG"
                TXT_LB(0) = "wait, please..."
                TXT_LB(1) = "USB"
                TXT_LB(2) = "RS232"
                TXT_LB(3) = "Serial Port Setup"
                TXT_LB(4) = "Uploading executed correctly"
                TXT_LB(5) = "Error"
                TXT_LB(6) = "COM not available"
                TXT_LB(7) = "This instrument is ready for the upload"
                TXT_LB(8) = "This instrument is not qualified in order to execute start"
                TXT_LB(9) = "Select the program to send and press Start"
                TXT_LB(10) = "Firmware Loader"
                TXT_LB(11) = "Next"
                TXT_LB(12) = "Select connection type and press Connect..."
                TXT_LB(13) = "Press connect..."
                TXT_LB(14) = "Connect..."
                TXT_LB(15) = "Browse..."
                TXT_LB(16) = "Press button to request uploading"
                TXT_LB(17) = "Request Upload"
                TXT_LB(18) = "Start"
                TXT_LB(19) = "Press next"
                TXT_LB(20) = "Press button to start uploading"
                TXT_LB(21) = "Exit"
                ' xmodemTransmit writes this slot into Form1.Label1 when it cancels. It does so
                ' both when no start request arrives and when a block runs out of retries.
                TXT_LB(22) = "Uploading failed"
                TXT_LB(23) = "Open"
                TXT_LB(24) = "Corrupted file"
                TXT_LB(25) = "The user cannot upgrade this firmware version. Please contact support."

            ' French texts. Slot 18 stays "Start" in every language, as do slots 1 and 2.
            Case "FRA"
                TXT_LB(0) = "Attendre, SVP..."
                TXT_LB(1) = "USB"
                TXT_LB(2) = "RS232"
                TXT_LB(3) = "Réglage Port Série"
                TXT_LB(4) = "Téléchargement réussi"
                TXT_LB(5) = "Erreur"
                TXT_LB(6) = "COM non disponible"
                TXT_LB(7) = "Cet instrument est pret pour le téléchargment"
                TXT_LB(8) = "Cet instrument n'est pas habiliter à effectuer le téléchargement"
                TXT_LB(9) = "Sélectionner le programme à envoyer et appuyer Start"
                TXT_LB(10) = "Chargeur Firmware"
                TXT_LB(11) = "Prochain"
                TXT_LB(12) = "Sélectionner type de connexion et appuyer Connecter..."
                TXT_LB(13) = "Appuyer connecter..."
                TXT_LB(14) = "Connecter..."
                TXT_LB(15) = "Naviguer..."
                TXT_LB(16) = "Appuyer touche pour demander téléchargement"
                TXT_LB(17) = "Demander téléchargement"
                TXT_LB(18) = "Start"
                TXT_LB(19) = "Appuyer prochain"
                TXT_LB(20) = "Appuyer touche pour commencer téléchargement"
                TXT_LB(21) = "Sortir"
                TXT_LB(22) = "Téléchargement échoué"
                TXT_LB(23) = "Ouvrir"
                TXT_LB(24) = "Fichier altéré"
                TXT_LB(25) = "L’usager ne peut pas mettre à jour cette version du logiciel. Veuillez SVP contacter le service après-vente."

            ' German texts.
            Case "GER"
                TXT_LB(0) = "Bitte warten..."
                TXT_LB(1) = "USB"
                TXT_LB(2) = "RS232"
                TXT_LB(3) = "Serial-Port Einstellungen"
                TXT_LB(4) = "Uploading korrekt ausgeführt"
                TXT_LB(5) = "Fehler"
                TXT_LB(6) = "COM nicht verfügbar"
                TXT_LB(7) = "Gerät ist zum upload bereit"
                TXT_LB(8) = "Gerät ist zur Ausführung des uploads nicht befähigt"
                TXT_LB(9) = "Zu sendendes Programm wählen und Start drücken"
                TXT_LB(10) = "Firmware Loader"
                TXT_LB(11) = "Weiter"
                TXT_LB(12) = "Verbindungsart wählen und Verbinden drücken..."
                TXT_LB(13) = "Verbinden drücken..."
                TXT_LB(14) = "Verbinden..."
                TXT_LB(15) = "Browse..."
                TXT_LB(16) = "Zur Anforderung des uploading, Taste drücken"
                TXT_LB(17) = "Upload anfordern"
                TXT_LB(18) = "Start"
                TXT_LB(19) = "Weiter drücken"
                TXT_LB(20) = "Zum Starten des uploading, Taste drücken"
                TXT_LB(21) = "Exit"
                TXT_LB(22) = "Uploading gescheitert"
                TXT_LB(23) = "Öffnen"
                TXT_LB(24) = "Defekte Datei"
                TXT_LB(25) = "Firmwareversion nicht vom Benutzer aktualisierbar. Wenden Sie sich bitte an den Kundendienst."

            ' Spanish texts.
            Case "SPA"
                TXT_LB(0) = "espere, por favor..."
                TXT_LB(1) = "USB"
                TXT_LB(2) = "RS232"
                TXT_LB(3) = "Ajuste puerto serie"
                TXT_LB(4) = "La carga se ha ejecutado correctamente"
                TXT_LB(5) = "Error"
                TXT_LB(6) = "COM no disponible"
                TXT_LB(7) = "El instrumento está listo para cargar"
                TXT_LB(8) = "Este instrumento no está cualificado para cargar"
                TXT_LB(9) = "Seleccione el programa a enviar y pulse Start"
                TXT_LB(10) = "Cargador Firmware"
                TXT_LB(11) = "Siguiente"
                TXT_LB(12) = "Seleccione el tipo de conexión y pulse Conectar..."
                TXT_LB(13) = "Pulse conectar..."
                TXT_LB(14) = "Conectar..."
                TXT_LB(15) = "Examinar..."
                TXT_LB(16) = "Pulse la tecla para la petición de carga"
                TXT_LB(17) = "Petición de carga"
                TXT_LB(18) = "Start"
                TXT_LB(19) = "Pulse siguiente"
                TXT_LB(20) = "Pulse la tecla para empezar a cargar"
                TXT_LB(21) = "Salir"
                TXT_LB(22) = "Fallo de carga"
                TXT_LB(23) = "Abrir"
                TXT_LB(24) = "Archivo corrupto"
                TXT_LB(25) = "El usuario no puede ampliar esta versión del firmware. Sírvase contactar con el servicio de asistencia."

            ' Only slots 4, 9 and 15 differ from the English defaults. The BRA case below sets
            ' exactly the same texts.
            Case "POR"
                TXT_LB(0) = "wait, please..."
                TXT_LB(1) = "USB"
                TXT_LB(2) = "RS232"
                TXT_LB(3) = "Serial Port Setup"
                TXT_LB(4) = "Atualização realizada com sucesso"
                TXT_LB(5) = "Error"
                TXT_LB(6) = "COM not available"
                TXT_LB(7) = "This instrument is ready for the upload"
                TXT_LB(8) = "This instrument is not qualified in order to execute start"
                TXT_LB(9) = "Selecionar o programa e pressione o botão Start"
                TXT_LB(10) = "Firmware Loader"
                TXT_LB(11) = "Next"
                TXT_LB(12) = "Select connection type and press Connect..."
                TXT_LB(13) = "Press connect..."
                TXT_LB(14) = "Connect..."
                TXT_LB(15) = "Pesquisar..."
                TXT_LB(16) = "Press button to request uploading"
                TXT_LB(17) = "Request Upload"
                TXT_LB(18) = "Start"
                TXT_LB(19) = "Press next"
                TXT_LB(20) = "Press button to start uploading"
                TXT_LB(21) = "Exit"
                TXT_LB(22) = "Uploading failed"
                TXT_LB(23) = "Open"
                TXT_LB(24) = "Corrupted file"
                TXT_LB(25) = "The user cannot upgrade this firmware version. Please contact support."

            Case "BRA"
                TXT_LB(0) = "wait, please..."
                TXT_LB(1) = "USB"
                TXT_LB(2) = "RS232"
                TXT_LB(3) = "Serial Port Setup"
                TXT_LB(4) = "Atualização realizada com sucesso"
                TXT_LB(5) = "Error"
                TXT_LB(6) = "COM not available"
                TXT_LB(7) = "This instrument is ready for the upload"
                TXT_LB(8) = "This instrument is not qualified in order to execute start"
                TXT_LB(9) = "Selecionar o programa e pressione o botão Start"
                TXT_LB(10) = "Firmware Loader"
                TXT_LB(11) = "Next"
                TXT_LB(12) = "Select connection type and press Connect..."
                TXT_LB(13) = "Press connect..."
                TXT_LB(14) = "Connect..."
                TXT_LB(15) = "Pesquisar..."
                TXT_LB(16) = "Press button to request uploading"
                TXT_LB(17) = "Request Upload"
                TXT_LB(18) = "Start"
                TXT_LB(19) = "Press next"
                TXT_LB(20) = "Press button to start uploading"
                TXT_LB(21) = "Exit"
                TXT_LB(22) = "Uploading failed"
                TXT_LB(23) = "Open"
                TXT_LB(24) = "Corrupted file"
                TXT_LB(25) = "The user cannot upgrade this firmware version. Please contact support."
        End Select
    End Sub
End Module
