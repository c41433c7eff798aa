' Reads start-up settings from small text files in a per-user folder into the shared Variabili
' fields and the form's menus, and writes them back when the form closes. It also opens a CP2110
' HID cable matched by serial number, rebuilds a dropped MySQL connection, and fills the table of
' measurement symbols. ConfiguraSeriale loads SerialConn.txt, AutoConn.txt, DirIni.txt and
' View.txt, creating each with a default when absent; FormClosing rewrites DirIni.txt, View.txt
' and AutoConn.txt from the same fields. CaricaDirectory uses Variabili.CartellaDiLavoro, which
' ConfiguraSeriale sets, so it needs that method to have run first. Connect relies on
' ConvertToString to turn the zero-terminated byte buffers filled by the cable library into text.
Imports System.IO
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports MySql.Data.MySqlClient
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading.Thread
Imports System.ComponentModel
Imports RenviFen.My.MySettingsProperty


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: the settings folder must exist before its files are read,
    ''' Variabili.Language must be set before the flag image is chosen, and the text table must be
    ''' loaded before entries 51–56 and 661–662 are read further down.
    ''' </summary>
    Private Sub ConfiguraSeriale()
        'Verifica cartella RenviFenTemp
        Variabili.DirectTemp = String.Format("{0}{1}RenviFenTemp", My.Application.Info.DirectoryPath.Split("\")(0), Path.DirectorySeparatorChar)
        ' The temp folder sits at the root of the application's drive, because Split("\")(0) keeps
        ' only the drive part; for example, "C:\Programs\RenviFen" gives "C:", so the folder
        ' becomes "C:\RenviFenTemp".
        If Not System.IO.Directory.Exists(Variabili.DirectTemp) Then 'se la directory non esiste la crea
            System.IO.Directory.CreateDirectory(Variabili.DirectTemp)
        End If

        'Verifica cartella RenviFenini
        Variabili.DirectFiles = String.Format("{0}{1}RenviFenini", My.Computer.FileSystem.SpecialDirectories.MyDocuments, Path.DirectorySeparatorChar)
        ' CopiaFile runs only when the folder had to be created here, so an existing folder is not
        ' refilled even if files are missing from it.
        If Not System.IO.Directory.Exists(Variabili.DirectFiles) Then
            System.IO.Directory.CreateDirectory(Variabili.DirectFiles)
            'se la directory non esiste la crea e copia i files
            CopiaFile()
        End If

        Dim qq As String
        'Verifica file Serial
        If Not File.Exists(String.Format("{0}{1}SerialConn.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar)) Then   ' se il file non esiste la crea
            ' The default line holds port, baud rate, language code and a fourth field; only the
            ' first three are read below.
            File.WriteAllText(String.Format("{0}{1}SerialConn.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar), "COM1;38400;ENG;1" & Environment.NewLine)
        End If
        qq = File.ReadAllText(String.Format("{0}{1}SerialConn.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar))
        ' An empty file falls back to the same default as a new file. The file needs at least
        ' three fields separated by semicolons, or the indexing below throws.
        If qq = "" Then
            qq = "COM1;38400;ENG;1" & Environment.NewLine
        End If
        ' Tracing the default "COM1;38400;ENG;1" plus newline gives "COM1", "38400", "ENG" and "1"
        ' plus newline. The newline lands in the unused fourth field, so fields 0 to 2 only need
        ' Trim.
        Dim parameters() As String = qq.Split(";")

        Variabili.PortCom = parameters(0).Trim()
        Variabili.BaudRate = parameters(1).Trim()
        Variabili.Language = parameters(2).Trim()

        ' The two dictionaries fill Dizionario.StringaTesto. Entries 51 to 53 are then overwritten
        ' with fixed model names in every language, and those values become the firmware names
        ' further down.
        Dizionario.CaricaLabel()
        Dizionario_1.CaricaLabel_1()
        Dizionario.StringaTesto(51) = "Model HD32.1 prog.A"
        Dizionario.StringaTesto(52) = "Model HD32.1 prog.B"
        Dizionario.StringaTesto(53) = "Model HD32.1 prog.C"

        ' A language code not listed here leaves the menu image unchanged and raises no error.
        Select Case Variabili.Language
            Case "ITA"
                LanguageToolStripMenuItem.Image = My.Resources.flag_italy_32
            Case "ENG"
                LanguageToolStripMenuItem.Image = My.Resources.flag_great_britain_32
            Case "TED"
                LanguageToolStripMenuItem.Image = My.Resources.flag_germany_32
            Case "FRA"
                LanguageToolStripMenuItem.Image = My.Resources.flag_france_32
            Case "SPA"
                LanguageToolStripMenuItem.Image = My.Resources.flag_spain_32
            Case "POR"
                LanguageToolStripMenuItem.Image = My.Resources.flag_portugal_32
            Case "BRA"
                LanguageToolStripMenuItem.Image = My.Resources.flag_brazil_32
        End Select

        CopiaFileMySQL()

        'Leggo se deve eseguire la ricerca automatica del tipo di strumento connesso
        'AUTOCONN.txt
        If Not System.IO.Directory.Exists(Variabili.DirectFiles) Then
            ' se la directory non esiste la crea e copia i files
            CopiaFile()
        End If

        ' se il file non esiste la crea
        If Not File.Exists(String.Format("{0}{1}AutoConn.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar)) Then
            ' CType(False, String) writes the text "False", so automatic search starts switched
            ' off.
            File.WriteAllText(String.Format("{0}{1}AutoConn.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar), CType(False, String) & Environment.NewLine)
        End If
        ' The newline is removed and the text trimmed before CType converts it to Boolean. Only
        ' text such as "True" or "False" converts; other content throws InvalidCastException.
        Variabili.fg_RicercaAutomatica = CType(File.ReadAllText(String.Format("{0}{1}AutoConn.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar)).Replace(vbCrLf, "").Trim(), Boolean)


        'Verifica file Dir
        If Not File.Exists(String.Format("{0}{1}DirIni.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar)) Then   ' se il file non esiste la crea
            ' The default working folder is DL10_Data under My Documents. It is written without a
            ' newline, while FormClosing writes it back with vbCrLf, which the Replace on the next
            ' read removes.
            File.WriteAllText(String.Format("{0}{1}DirIni.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar), String.Format("{0}{1}DL10_Data", My.Computer.FileSystem.SpecialDirectories.MyDocuments, Path.DirectorySeparatorChar))
        End If
        ' Only vbCrLf is removed here, not other whitespace, so a path with trailing spaces is
        ' kept as it is.
        Variabili.CartellaDiLavoro = File.ReadAllText(String.Format("{0}{1}DirIni.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar)).Replace(vbCrLf, "")
        If Not System.IO.Directory.Exists(Variabili.CartellaDiLavoro) Then 'se la directory non esiste la crea
            System.IO.Directory.CreateDirectory(Variabili.CartellaDiLavoro)
        End If

        'Verifica file View config
        If Not File.Exists(String.Format("{0}{1}View.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar)) Then   ' se il file non esiste la crea
            File.WriteAllText(String.Format("{0}{1}View.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar), CType(False, String) & Environment.NewLine)
        End If
        ' The same "True"/"False" format as AutoConn.txt is used here.
        Dim serSTR As String = File.ReadAllText(String.Format("{0}{1}View.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar)).Replace(vbCrLf, "").Trim()
        DettagliToolStripMenuItem.Checked = CType(serSTR, Boolean)
        ' The Details and Icons items are always set opposite each other, so exactly one view
        ' shows as checked.
        IconeToolStripMenuItem.Checked = Not DettagliToolStripMenuItem.Checked

        Dim nomeFile As Integer
        nomeFile = FreeFile()
        'caricoe assegnamento delle variabili
        Variabili.NomeFirmwareA = Dizionario.StringaTesto(51)
        Variabili.NomeFirmwareB = Dizionario.StringaTesto(52) '"Model HD32.1 prog.B"
        Variabili.NomeFirmwareB1 = Dizionario.StringaTesto(661) ' "Model HD32.1-BN prog.B"
        Variabili.NomeFirmwareC = Dizionario.StringaTesto(53) '"Model HD32.1 prog.C"
        Variabili.Prog_A = Dizionario.StringaTesto(54)
        Variabili.Prog_B1 = Dizionario.StringaTesto(662) ' "Model HD32.1-BN prog.B"
        Variabili.Prog_B = Dizionario.StringaTesto(55)
        Variabili.Prog_C = Dizionario.StringaTesto(56)

        'Dichiarazione componente seriale e configurazione

        SerialPort1.BaudRate = Variabili.BaudRate
        ' The frame settings below are fixed at 8 data bits, no parity and one stop bit; the
        ' status bar text "8N1" is a literal that matches them. Only the port name and baud rate
        ' come from SerialConn.txt.
        SerialPort1.PortName = Variabili.PortCom
        SerialPort1.DataBits = 8
        SerialPort1.Parity = IO.Ports.Parity.None
        SerialPort1.StopBits = IO.Ports.StopBits.One
        SerialPort1.Handshake = IO.Ports.Handshake.None
        SerialPort1.Encoding = System.Text.Encoding.Default
        SerialPort1.RtsEnable = True
        SerialPort1.DtrEnable = True

        Variabili.SP_Parity = "N" ' parity none
        Variabili.SP_Handshake = "XonXoff" 'parametro opzionale assente

        'scrittura nella barra di stato
        ToolStripStatusLabel1.Text = Variabili.PortCom & " - " & Variabili.BaudRate.ToString & " - 8N1"

        ScriviStatoDisconnesso()

        ' SerialPort1 is configured in this method but not opened; SerialON is reset to 0 so the
        ' app starts in the disconnected state.
        Variabili.SerialON = 0

        System.Diagnostics.Debug.Print("Load Seriale")

    End Sub
    ''' <summary>
    ''' Setting e.Cancel does not return early, so all three settings files are rewritten on every
    ''' close attempt, even one that is cancelled because a background worker is busy.
    ''' </summary>
    Private Sub MDIParent1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If BackWorkers_Busy() Then
            e.Cancel = True
        End If


        ' salva directory
        File.WriteAllText(String.Format("{0}{1}DirIni.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar), Variabili.CartellaDiLavoro & vbCrLf)

        'salva configurazione visualizzazione
        File.WriteAllText(String.Format("{0}{1}View.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar), CType(DettagliToolStripMenuItem.Checked, String) & Environment.NewLine)

        'salva CONFIGURAZIONE ricerca automatica strumenti
        File.WriteAllText(String.Format("{0}{1}AutoConn.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar), CType(Variabili.fg_RicercaAutomatica, String) & Environment.NewLine)

    End Sub
    ''' <summary>
    ''' Sets the root of the folder tree to the working folder, for example "C:\Data\" becomes
    ''' "C:\Data". If the path is not a folder, the root stays unchanged. Any exception is shown in
    ''' a message box, and the tree falls back to "C:\".
    ''' </summary>
    Sub CaricaDirectory()
        ' Caricamento albero directory 
        '-----------------------------
        Try

            Dim cDir As String = Variabili.CartellaDiLavoro
            If cDir.Trim.EndsWith(String.Format("{0}", System.IO.Path.DirectorySeparatorChar)) Then cDir = cDir.Substring(0, cDir.Length - 1)
            Dim cItem As ExpTreeLib.CShItem = ExpTreeLib.CShItem.GetCShItem(cDir)
            If (cItem.IsFolder) Then
                ExpTree1.RootItem = cItem
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Dim cItem As ExpTreeLib.CShItem = ExpTreeLib.CShItem.GetCShItem("C:\")
            If (cItem.IsFolder) Then
                ExpTree1.RootItem = cItem
            End If

        End Try

    End Sub
    ''' <summary>
    ''' Reads bytes up to the first zero and maps each one straight to the character with the same
    ''' code. If the array has no zero byte, reading past its end throws; the exception is shown and
    ''' the text collected so far is returned.
    ''' </summary>
    Function ConvertToString(ByVal Str() As Byte) As String
        Dim Str1 As String
        Dim i As Integer = 0
        Str1 = ""
        Try
            Do While Str(i) <> 0
                Str1 &= Convert.ToChar(Str(i)).ToString()
                i += 1
            Loop
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try

        Return Str1
    End Function
    ''' <summary>
    ''' Lists the CP2110 devices with the given VID and PID, opens the first one whose serial string
    ''' equals serial and whose product string is "HID-Cable", and then sets up its UART and
    ''' timeouts. The returned status is the first failing library result, or success.
    ''' </summary>
    Private Function Connect(serial As String) As Integer

        Variabili.Status_HID_CP2110 = HID_UART_STATUS.HID_UART_DEVICE_NOT_FOUND
        Status_HID_CP2110 = SLAB_CP2110.HidUart_GetNumDevices(numDevices, VID, PID)

        If (Status_HID_CP2110 = HID_UART_STATUS.HID_UART_SUCCESS) AndAlso (numDevices > 0) Then

            For i As Integer = 0 To numDevices - 1

                ' The last argument selects which string the library returns. The code stores
                ' option 4 as the serial number, options 1, 2, 3 and 5 as VID, PID, path and
                ' manufacturer, and option 6 as the product. The same buffer,
                ' Variabili.DeviceString, is reused for each read.
                If (SLAB_CP2110.HidUart_GetString(i, VID, PID, Variabili.DeviceString, 4) = HID_UART_STATUS.HID_UART_SUCCESS) Then
                    SerialNumberString = ConvertToString(Variabili.DeviceString)

                    If (SLAB_CP2110.HidUart_GetString(i, VID, PID, Variabili.DeviceString, 1) = HID_UART_STATUS.HID_UART_SUCCESS) Then
                        VIDString = ConvertToString(Variabili.DeviceString)
                    End If

                    If (SLAB_CP2110.HidUart_GetString(i, VID, PID, Variabili.DeviceString, 2) = HID_UART_STATUS.HID_UART_SUCCESS) Then
                        PIDString = ConvertToString(Variabili.DeviceString)
                    End If

                    If (SLAB_CP2110.HidUart_GetString(i, VID, PID, Variabili.DeviceString, 3) = HID_UART_STATUS.HID_UART_SUCCESS) Then
                        PATHString = ConvertToString(Variabili.DeviceString)
                    End If

                    If (SLAB_CP2110.HidUart_GetString(i, VID, PID, Variabili.DeviceString, 5) = HID_UART_STATUS.HID_UART_SUCCESS) Then
                        MANUFACTURERString = ConvertToString(Variabili.DeviceString)
                    End If

                    If (SLAB_CP2110.HidUart_GetString(i, VID, PID, Variabili.DeviceString, 6) = HID_UART_STATUS.HID_UART_SUCCESS) Then
                        PRODUCTString = ConvertToString(Variabili.DeviceString).Trim()
                    End If


                    ' Only the product string is trimmed, and both comparisons are exact and
                    ' case-sensitive. Exit For stops at the first match, so later devices are not
                    ' examined.
                    If (serial = SerialNumberString) AndAlso (PRODUCTString = "HID-Cable") Then

                        Status_HID_CP2110 = SLAB_CP2110.HidUart_Open(m_hidUart, i, VID, PID)
                        Exit For
                    End If
                End If
            Next
        End If

        ' Each later stage runs only when every earlier call returned success, so the first
        ' failure carries through to the final status check.
        If (Status_HID_CP2110 = HID_UART_STATUS.HID_UART_SUCCESS) Then

            Status_HID_CP2110 = SLAB_CP2110.HidUart_GetPartNumber(m_hidUart, m_partNumber, m_version)
        End If

        If (Status_HID_CP2110 = HID_UART_STATUS.HID_UART_SUCCESS) Then
            Dim baud As Integer
            Dim databits As Byte
            Dim parity As Byte
            Dim stopBits As Byte
            Dim flowControl As Byte
            baud = 38400
            databits = HID_UART_DATA_BITS.HID_UART_EIGHT_DATA_BITS
            parity = HID_UART_PARITY.HID_UART_PARITY_NO
            stopBits = HID_UART_STOP_BITS.HID_UART_SHORT_STOP_BIT
            flowControl = HID_UART_FLOW_CONTROL.HID_UART_NO_FLOW_CONTROL
            ' The cable UART is always 38400 baud, 8N1, with no flow control, independent of
            ' SerialConn.txt. On failure this closes the device and returns at once, skipping the
            ' label update below.
            Status_HID_CP2110 = SLAB_CP2110.HidUart_SetUartConfig(m_hidUart, baud, databits, parity, stopBits, flowControl)
            If (Status_HID_CP2110 <> HID_UART_STATUS.HID_UART_SUCCESS) Then
                SLAB_CP2110.HidUart_Close(m_hidUart)
                Return Status_HID_CP2110
            End If
            ' The read-back overwrites the local variables, but nothing here compares them with
            ' the values just set.
            Status_HID_CP2110 = SLAB_CP2110.HidUart_GetUartConfig(m_hidUart, baud, databits, parity, stopBits, flowControl)
        End If

        If (Status_HID_CP2110 = HID_UART_STATUS.HID_UART_SUCCESS) Then
            Status_HID_CP2110 = SLAB_CP2110.HidUart_SetTimeouts(m_hidUart, 50, 2000)
        End If

        'if everything was successful then status OK, otherwise close the HID device
        If Status_HID_CP2110 = HID_UART_STATUS.HID_UART_SUCCESS Then
            ' On success the label shows text 58 and the serial number on green; on failure the
            ' device is closed and the label shows text 27 on red.
            ToolStripStatusLabel2.BackColor = System.Drawing.Color.Green
            ToolStripStatusLabel2.ForeColor = System.Drawing.Color.White
            ToolStripStatusLabel2.Text = Dizionario.StringaTesto(58) & " " & SerialNumberString
        Else
            SLAB_CP2110.HidUart_Close(m_hidUart)
            ToolStripStatusLabel2.BackColor = System.Drawing.Color.Red
            ToolStripStatusLabel2.ForeColor = System.Drawing.Color.White
            ToolStripStatusLabel2.Text = Dizionario.StringaTesto(27)
        End If

        Return Status_HID_CP2110


    End Function
    ''' <summary>
    ''' Acts only when the MySQL flag is set and Ping fails. It then builds a new connection from
    ''' the Variabili server fields, opens it and reports the result in MySQL_status. While
    ''' BackgroundWorker1 is busy nothing is checked, and any exception outside the inner Try is
    ''' swallowed without changing the status.
    ''' </summary>
    Private Sub Ping_MySQL()
        Try

            If BackgroundWorker1.IsBusy Then
                Exit Sub
            End If

            If Variabili.fg_MySQL_Connect Then
                If Not Variabili.MySQL_Connection.Ping() Then
                    Dim i As Integer = 0
                    Try
                        Dim myConnectionString As String
                        ' The string names no database. With MySql Connector, Allow User Variables
                        ' lets SQL use @variables, and Convert Zero Datetime returns zero dates as
                        ' DateTime.MinValue instead of throwing.
                        myConnectionString = String.Format("server={0};port={1};user id={2}; password={3};Allow User Variables=True; convert zero datetime=True", Variabili.Server_MySQL_Text, Variabili.Port_MySQL_Text, Variabili.UserId_MySQL_Text, Variabili.Password_MySQL_Text)

                        ' The new object replaces the shared Variabili.MySQL_Connection, so other
                        ' code that reads that field picks up the reopened connection.
                        Variabili.MySQL_Connection = New MySqlConnection(myConnectionString)
                        Variabili.MySQL_Connection.Open()
                        MySQL_status.Text = Dizionario.StringaTesto(3254) & " " & Variabili.Server_MySQL_Text & ":" & Variabili.Port_MySQL_Text
                        MySQL_status.BackColor = System.Drawing.Color.Green
                        MySQL_status.ForeColor = System.Drawing.Color.White
                    Catch ex As Exception
                        MySQL_status.Text = Dizionario.StringaTesto(3255)
                        MySQL_status.BackColor = System.Drawing.Color.Red
                        MySQL_status.ForeColor = System.Drawing.Color.White
                        Exit Sub
                    End Try

                End If
            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Maps numeric quantity codes to display symbols in a sparse array, so StringaMisura must have
    ''' at least 321 elements. Indexes not assigned here keep whatever the array already held.
    ''' Several codes share a symbol; for example, "Ta" is stored at 0, 7, 8, 23, 25, 32 and 303.
    ''' </summary>
    Private Sub LoadStringaMisura()

        Variabili.StringaMisura(0) = "Ta"
        Variabili.StringaMisura(1) = "RH"
        Variabili.StringaMisura(2) = "Td"
        Variabili.StringaMisura(3) = "PVP"
        Variabili.StringaMisura(4) = "MR"
        Variabili.StringaMisura(5) = "AH"
        Variabili.StringaMisura(6) = "Tw"
        Variabili.StringaMisura(7) = "Ta"
        Variabili.StringaMisura(8) = "Ta"
        Variabili.StringaMisura(11) = "CO"
        Variabili.StringaMisura(12) = "Pr"
        Variabili.StringaMisura(16) = "CO2"
        Variabili.StringaMisura(23) = "Ta"
        Variabili.StringaMisura(24) = "RH"
        Variabili.StringaMisura(25) = "Ta"
        Variabili.StringaMisura(26) = "Va"
        Variabili.StringaMisura(29) = "WCI"
        Variabili.StringaMisura(32) = "Ta"
        Variabili.StringaMisura(34) = "UVA"
        Variabili.StringaMisura(36) = "Tnw"
        Variabili.StringaMisura(37) = "Tg"
        Variabili.StringaMisura(38) = "WBGT(i)"
        Variabili.StringaMisura(39) = "WBGT(o)"
        Variabili.StringaMisura(52) = "FVa"
        Variabili.StringaMisura(88) = "PM1.0"
        Variabili.StringaMisura(89) = "PM2.5"
        Variabili.StringaMisura(91) = "PM10"
        ' Codes 300 and up are set in the same way as the lower codes; the entries from 302 onward
        ' carry the file's own note about the measurement module.
        Variabili.StringaMisura(300) = "VOC"
        Variabili.StringaMisura(302) = "Tg"   '	grandezza fisica del Module Misure
        Variabili.StringaMisura(303) = "Ta"   '	grandezza fisica del Module Misure
        Variabili.StringaMisura(304) = "Tnw"   '	grandezza fisica del Module Misure
        Variabili.StringaMisura(305) = "WCI"   '	grandezza fisica del Module Misure
        Variabili.StringaMisura(306) = "PMV"   '	grandezza fisica del Module Misure
        Variabili.StringaMisura(307) = "PPD"   '	grandezza fisica del Module Misure
        Variabili.StringaMisura(308) = "Tr"   '	grandezza fisica del Module Misure
        Variabili.StringaMisura(309) = "COV2h_50"    '	grandezza fisica del Module Misure
        Variabili.StringaMisura(310) = "COV2d_50"    '	grandezza fisica del Module Misure
        Variabili.StringaMisura(311) = "COV2h99_99"  '	grandezza fisica del Module Misure
        Variabili.StringaMisura(312) = "COV2d99_99"   '	grandezza fisica del Module Misure
        Variabili.StringaMisura(313) = "COV2h99_9999"  '	grandezza fisica del Module Misure
        Variabili.StringaMisura(314) = "COV2d99_9999"   '	grandezza fisica del Module Misure
        Variabili.StringaMisura(315) = "COV2h99_999999"  '	grandezza fisica del Module Misure
        Variabili.StringaMisura(316) = "COV2d99_999999"  '	grandezza fisica del Module Misure
        Variabili.StringaMisura(317) = "HI"  '	grandezza fisica del Module Misure
        Variabili.StringaMisura(318) = "UTCI"  '	grandezza fisica del Module Misure
        Variabili.StringaMisura(319) = "PET"  '	grandezza fisica del Module Misure
        Variabili.StringaMisura(320) = "H"  '	grandezza fisica del Module Misure

    End Sub

End Class
