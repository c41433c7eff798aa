Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Microsoft.Deployment.Compression
Imports Microsoft.Deployment.Compression.Cab
Imports ExpTreeLib
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Resources
Imports System.Runtime.InteropServices


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends "SP5" to the instrument and then runs the external firmware loader, passing it the
    ''' whole first line of SerialConn.txt as its argument. LoadLanguage writes that line as four
    ''' semicolon-separated fields, such as "COM1;38400;ENG;1".
    ''' </summary>
    Private Sub AggFirmwToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AggFirmwToolStripMenuItem.Click
        Dim linea As String
        Dim riga As String = ""

        Dim num As Integer = FreeFile()
        ' FileOpen throws if SerialConn.txt is missing, so the port is never touched in that case.
        ' LoadLanguage creates the file when it is absent.
        FileOpen(num, DirectFiles & "\SerialConn.txt", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        linea = LineInput(num)
        FileClose(num)

        ' The 2-second wait and the buffer discard happen only when this handler opens the port
        ' itself. A port that was already open is used as it is.
        If (SerialPort1.IsOpen = False) Then
            SerialPort1.Open()
            Threading.Thread.Sleep(2000)
            SerialPort1.DiscardInBuffer()
        End If
        InviaComando("SP5", vbCr)

        ' The port is closed before the loader starts, because a Windows serial port can be held
        ' by only one process at a time and the loader needs it.
        SerialPort1.Close()
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\RenviFen\Firmware\Firmware Loader.exe", linea)
    End Sub

    Private Sub LicenzaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicenzaToolStripMenuItem.Click
    FormLicenza.Show()
    End Sub


    Private Sub CartellaDiLavoroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CartellaDiLavoroToolStripMenuItem.Click
        FormCartellaDiLavoro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the split dialog only for a file that VerificaFile classed as type 1 and whose
    ''' tipo_log has no "D". The data table name reaches the dialog through its Tag.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        If BackWorkers_Busy() Then : Exit Sub : End If
        If TipoFile = 1 Then
            If tipo_log.Contains("D") = False Then
                FormSplitFile.Tag = Name_DataFileDB
                FormSplitFile.ShowDialog()
            End If
        End If
    End Sub
    Private Sub Lv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Lv1.ColumnClick
        ' Determine whether the clicked column is already the column that
        ' is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending) Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If
        ' Perform the sort with these new sort options.
        Lv1.Sort()
    End Sub

    ''' <summary>
    ''' Deletes the items selected in Lv1 after one confirmation, in which No is the default button.
    ''' When several items are selected, the item count is shown once and every selected entry is
    ''' deleted: folders recursively, files directly. The MySQL row is removed only when a single
    ''' file is deleted.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        If BackWorkers_Busy() Then : Exit Sub : End If
        If Lv1.SelectedItems.Count = 0 Then Exit Sub
        Try
            Dim b As ExpTreeLib.CShItem
            b = DirectCast(Lv1.SelectedItems(0).Tag, ExpTreeLib.CShItem)

            If Lv1.SelectedItems.Count > 1 Then
                Dim result = MessageBox.Show(Dizionario.StringaTesto(1093) & " " & Lv1.SelectedItems.Count.ToString & " " & Dizionario.StringaTesto(1094), Dizionario.StringaTesto(1092), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    If b.IsFolder Then
                        ' The choice between these two loops depends on the first selected item,
                        ' but each loop checks IsFolder again for every item. A mixed selection
                        ' therefore deletes each entry with the right call.
                        For i As Integer = 0 To Lv1.Items.Count - 1
                            If Lv1.Items.Item(i).Selected = True Then
                                b = DirectCast(Lv1.Items.Item(i).Tag, ExpTreeLib.CShItem)
                                If b.IsFolder Then System.IO.Directory.Delete(b.Path, True) Else System.IO.File.Delete(b.Path)
                            End If
                        Next
                    Else
                        For i As Integer = 0 To Lv1.Items.Count - 1
                            If Lv1.Items.Item(i).Selected = True Then
                                b = DirectCast(Lv1.Items.Item(i).Tag, ExpTreeLib.CShItem)
                                If b.IsFolder Then System.IO.Directory.Delete(b.Path, True) Else System.IO.File.Delete(b.Path)
                            End If
                        Next
                    End If
                End If
            Else
                If b.IsFolder Then
                    Dim result = MessageBox.Show(Dizionario.StringaTesto(1096) & " '" & b.DisplayName & "' " & Dizionario.StringaTesto(1097), Dizionario.StringaTesto(1095), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If result = DialogResult.Yes Then
                        System.IO.Directory.Delete(b.Path, True)
                    End If
                Else
                    Dim result = MessageBox.Show(Dizionario.StringaTesto(1093) & " '" & b.DisplayName & "' " & Dizionario.StringaTesto(1098), Dizionario.StringaTesto(1099), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If result = DialogResult.Yes Then
                        ' The MySQL row goes first, then the file. An empty table name means the
                        ' path maps to no table, and only the file is deleted.
                        Dim tablename As String = TablenameFromPath_MySQL(b.Path)
                        If tablename <> "" Then
                            DeleteRowFrom_MySQL("db_renvifen".ToLower(System.Globalization.CultureInfo.InvariantCulture), tablename)
                        End If
                        System.IO.File.Delete(b.Path)
                    End If
                End If
            End If

            If ExpTree1.Visible = True Then
                CaricaDirectory()
                ExpTree1.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If ExpTree1.Visible = True Then
                CaricaDirectory()
                ExpTree1.Refresh()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Left-pads a one-character string to two characters, so "7" becomes "07". Empty strings and
    ''' strings of two or more characters come back unchanged.
    ''' </summary>
    Private Function Controllo_stringa(stx As String) As String
        If stx.Length = 1 Then
            Return "0" & stx
        Else
            Return stx
        End If
    End Function


    ''' <summary>
    ''' Reads the first six characters as three two-digit hex bytes (year, month, day) and returns
    ''' them as "dd/mm/yy" in decimal. For example, "180C1F..." gives 0x18=24, 0x0C=12 and 0x1F=31,
    ''' which yields "31/12/24".
    ''' </summary>
    Private Function ScompattaData(txt As String) As String

        Dim dataFormato As FormatoData
        dataFormato.anno = ""
        dataFormato.mese = ""
        dataFormato.giorno = ""

        ' Substring throws if txt is shorter than 6 characters. Convert.ToInt16 with base 16
        ' throws FormatException on non-hex characters. Neither is caught here.
        Dim tmp As String = txt.Substring(0, 2)
        tmp = Convert.ToString(Convert.ToInt16(tmp, 16))
        dataFormato.anno += Controllo_stringa(tmp)

        tmp = txt.Substring(2, 2)
        tmp = Convert.ToString(Convert.ToInt16(tmp, 16))
        dataFormato.mese += Controllo_stringa(tmp)

        tmp = txt.Substring(4, 2)
        tmp = Convert.ToString(Convert.ToInt16(tmp, 16))
        dataFormato.giorno += Controllo_stringa(tmp)

        tmp = dataFormato.giorno & "/" & dataFormato.mese & "/" & dataFormato.anno

        Return tmp

    End Function

    ''' <summary>
    ''' Uses characters 6 to 11 of the same packed string as ScompattaData, read as hex hour, minute
    ''' and second and joined with dots. For example, "...0A2B05" gives 10, 43 and 5, which yields
    ''' "10.43.05". txt must hold at least 12 characters.
    ''' </summary>
    Private Function ScompattaOra(txt As String) As String
        Dim ora As String = ""
        Dim tmp As String = txt.Substring(6, 2)
        tmp = Convert.ToString(Convert.ToInt16(tmp, 16))
        ora += Controllo_stringa(tmp)

        ora += "."
        tmp = txt.Substring(8, 2)
        tmp = Convert.ToString(Convert.ToInt16(tmp, 16))
        ora += Controllo_stringa(tmp)
        ora += "."
        tmp = txt.Substring(10, 2)
        tmp = Convert.ToString(Convert.ToInt16(tmp, 16))
        ora += Controllo_stringa(tmp)


        Return ora

    End Function
    ''' <summary>
    ''' Makes one read from the HID-UART device and appends any received text to both the raw
    ''' TextBox2 and the RichTextBox1 console.
    ''' </summary>
    Sub ReceiveData()
        Dim retCode As Integer
        Dim buffer() As Byte
        Dim bytesRead As Integer
        Dim bufferSize As Integer

        bytesRead = 0
        bufferSize = 1000

        ' Allocate the buffer
        ReDim buffer(bufferSize)

        retCode = HidUart_Read(m_hidUart, buffer, CUInt(bufferSize), bytesRead)

        ' A read timeout counts as a normal empty poll, not an error. Only bytesRead decides
        ' whether anything is shown.
        If (retCode = HID_UART_SUCCESS) Or (retCode = HID_UART_READ_TIMED_OUT) Then
            ' Did we read anything this iteration?
            If bytesRead > 0 Then
                ' Display Buffer Contents
                Dim a As String = ConvertToString(buffer)
                TextBox2.AppendText(a)
                ' The caret is moved to the end before appending so that ScrollToCaret keeps the
                ' newest text in view.
                RichTextBox1.SelectionStart = RichTextBox1.Text.Length
                RichTextBox1.AppendText(a)
                RichTextBox1.ScrollToCaret()
                RichTextBox1.Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes s followed by CR to the HID-UART device and returns the device write code unchanged.
    ''' It also records s in comandoInviato, shows it in the status bar and resets fg_Rx to 0 for
    ''' the next reply.
    ''' </summary>
    Function InviaDato(s As String) As Integer
        comandoInviato = s
        ' The buffer holds 257 bytes, so s plus the CR must fit in that length. Convert.ToByte
        ' throws OverflowException on any character above code 255.
        Dim buffer(256) As Byte
        Dim bytesWritten As Integer = 0
        Dim Tmp As String = s + CR

        ' Send data
        Dim a = Tmp.ToCharArray()
        Dim i As Integer
        Dim bufferSize As Integer
        For i = 0 To a.Length - 1
            buffer(i) = Convert.ToByte(a(i))
        Next

        ' Only the command's own length is sent. Unused buffer bytes are never written.
        bufferSize = a.Length
        Dim ritorno As Integer = HidUart_Write(m_hidUart, buffer, CUInt(bufferSize), bytesWritten)


        TSS_Command.Text = s

        'Running the command from directly use
        fg_Rx = 0
        Return ritorno
    End Function
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        TextBox2.Text = ""
        RichTextBox1.Text = ""
    End Sub
    ''' <summary>
    ''' Sends the text typed in TextBox1 as a manual HID command. The two flags are set first so
    ''' that other code sees the command as manual and the line as free.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        fg_cmdHID_manual = True
        fg_seriale_libera = True
        InviaDato(TextBox1.Text)
    End Sub
    ''' <summary>
    ''' Handshakes on a port that is already open. It sends a CR and waits up to 3 seconds for a CR
    ''' back. If nothing arrives, ReadTo throws TimeoutException, and the caller's Try reports it.
    ''' </summary>
    Private Sub AperturaSeriale()

        SerialPort1.ReadTimeout = 3000
        SerialPort1.Write(vbCr)
        SerialPort1.ReadTo(vbCr)
        ' After the handshake, reads block without limit again, and any leftover bytes are dropped
        ' so that the next command starts on an empty input buffer.
        SerialPort1.ReadTimeout = IO.Ports.SerialPort.InfiniteTimeout
        SerialPort1.DiscardInBuffer()
        If SerialPort1.BytesToRead > 0 Then SerialPort1.ReadExisting()
    End Sub

    ''' <summary>
    ''' Runs on BackgroundWorker1's thread and returns a code that VisualizzaStatoConnessione turns
    ''' into UI state: 1 means connected, -2 means CaratteristicheStrumento rejected the device, -3
    ''' means an open or handshake exception, -4 means the port was already open, and -1 means every
    ''' attempt failed.
    ''' </summary>
    Private Function AvvioConnessioneSeriale() As Integer
        Dim info_Serial As Info_SerialPort
        info_Serial = SetSerialPort()
        ' The monitor CSV files are removed before each connection attempt, so data from an
        ' earlier session is not mixed in.
        If System.IO.File.Exists(DirectFiles & "\MonitorFile.csv") Then
            System.IO.File.Delete(DirectFiles & "\MonitorFile.csv")
        End If

        If System.IO.File.Exists(DirectFiles & "\MonitorEventi.csv") Then
            System.IO.File.Delete(DirectFiles & "\MonitorEventi.csv")
        End If

        Dim testoStato As String = info_Serial.PortCom & " - " & info_Serial.BaudRate.ToString & " - 8N1"
        ' The status label is a UI control, so it is updated through Invoke from this worker
        ' thread.
        Me.Invoke(New MethodInvoker(Sub()
                                        ToolStripStatusLabel1.Text = testoStato
                                        StatusStrip.Refresh()
                                    End Sub))
        If (SerialPort1.IsOpen = False) Then
            Try
                SerialPort1.Open()
                AperturaSeriale()
                If CaratteristicheStrumento() = False Then
                    ' With fg_RicercaAutomatica set, none of the failures return here. Control
                    ' falls through to the automatic search below, which also closes a port that
                    ' was already open.
                    If fg_RicercaAutomatica = False Then
                        Return -2
                    End If
                Else
                    Return 1
                End If
            Catch ex As Exception
                If fg_RicercaAutomatica = False Then
                    SerialON = 0
                    Return -3
                End If
            End Try
        Else
            If fg_RicercaAutomatica = False Then
                SerialON = 0
                Return -4
            End If
        End If

        ' The automatic search tries 460800 baud first and then 38400 on the configured port. It
        ' returns 1 on the first rate that RicercaSeriale accepts and -1 if neither works.
        If fg_RicercaAutomatica = True Then
            If SerialPort1.IsOpen Then SerialPort1.Close()
            info_Serial.BaudRate = 460800
            SerialPort1.BaudRate = info_Serial.BaudRate.ToString
            SerialPort1.PortName = info_Serial.PortCom
            If RicercaSeriale(info_Serial.BaudRate) Then
                Return 1
            End If

            info_Serial.BaudRate = 38400
            SerialPort1.BaudRate = info_Serial.BaudRate.ToString
            SerialPort1.PortName = info_Serial.PortCom
            If RicercaSeriale(info_Serial.BaudRate) Then
                Return 1
            End If
        End If

        Return -1
    End Function

    ''' <summary>
    ''' Locks the UI through Invoke before the connection work begins. e.Result carries the return
    ''' code to RunWorkerCompleted, which unlocks the UI again.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Me.Invoke(New MethodInvoker(Sub()
                                        Cursor = Cursors.WaitCursor
                                        ExpTree1.Cursor = Cursors.WaitCursor
                                        ExpTree2.Cursor = Cursors.WaitCursor

                                        ToolStrip1.Enabled = False
                                        MenuStrip.Enabled = False
                                        ContextMenuStrip1.Enabled = False
                                    End Sub))

        e.Result = AvvioConnessioneSeriale()
    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
    End Sub

    ''' <summary>
    ''' Maps a connection code to a message and to disconnect or update calls. -1 and -2 show the
    ''' same message. Any code, including one not listed, ends with the toolbars, menus and cursors
    ''' restored.
    ''' </summary>
    Private Sub VisualizzaStatoConnessione(e_Result As Integer)
        Select Case e_Result
            Case -1 'Errore generico
                DisconnettiStrumento()
                MessageBox.Show(Dizionario.StringaTesto(49), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case -2
                DisconnettiStrumento()
                MessageBox.Show(Dizionario.StringaTesto(49), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case -3
                DisconnettiStrumento()
                MessageBox.Show(Dizionario.StringaTesto(50), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case -4
                DisconnettiStrumento()
                MessageBox.Show(Dizionario.StringaTesto(59), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 1
                ' Only the success path reads the rate and port back from SerialPort1, which holds
                ' whichever rate the automatic search accepted.
                AggiornaConnessione(SerialPort1.BaudRate, SerialPort1.PortName)
        End Select

        ToolStrip1.Enabled = True
        MenuStrip.Enabled = True
        ContextMenuStrip1.Enabled = True

        TSB_Connect.Enabled = True
        TSM_Connect.Enabled = True


        Cursor = Cursors.Default
        ExpTree1.Cursor = Cursors.Default
        ExpTree2.Cursor = Cursors.Default
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        ' The raw code is stored, so fg_connesso holds a negative value after a failure and 1
        ' after success.
        fg_connesso = e.Result
        VisualizzaStatoConnessione(e.Result)
    End Sub

    Private Sub TSM_MySQL_Click(sender As Object, e As EventArgs) Handles TSM_MySQL.Click
        Dim FormMySQL As New FormImposta_MySQL
        FormMySQL.ShowDialog()
    End Sub

    Private Sub TSM_DeviceType_Click(sender As Object, e As EventArgs) Handles TSM_DeviceType.Click
        FormInfoConnect.ShowDialog()
    End Sub

    ''' <summary>
    ''' Connects to MySQL when the window first appears. Connection failures do not stop the
    ''' application. They show only as the red status label and fg_MySQL_Connect = False.
    ''' </summary>
    Private Sub MDIParent1_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Dim cmd As Global.MySql.Data.MySqlClient.MySqlCommand

        'CONNESSIONE a MySql


        fg_first_Mysql_connection = False
        If fg_first_Mysql_connection Then
            MessageBox.Show(Dizionario.StringaTesto(3252),
                                "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Dim FormMySQL As New FormImposta_MySQL
            FormMySQL.ShowDialog()
        End If

        ' Logs in with an empty password and, if that succeeds, sets root's local password to the
        ' configured one. If the server already has a password, this login fails and the empty
        ' Catch skips the step.
        Try
            Dim MyConnectionString = String.Format("server={0};port={1};user id={2}; password={3};Allow User Variables=True; convert zero datetime=True",
                                                  Server_MySQL_Text, Port_MySQL_Text, UserId_MySQL_Text, "")
            MySQL_Connection = New MySqlConnection(MyConnectionString)
            'PER ABILITARE FUNZIONAMENTO DI HEIDISQL
            MySQL_Connection.Open()
            ' EscapeString escapes quote characters so that the configured password can be placed
            ' inside the quoted SQL literal. Nothing is converts to "".
            cmd = New Global.MySql.Data.MySqlClient.MySqlCommand(String.Format("alter user 'root'@localhost identified by '{0}';", MySqlHelper.EscapeString(If(Password_MySQL_Text, ""))), MySQL_Connection)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            cmd = New Global.MySql.Data.MySqlClient.MySqlCommand(String.Format("grant all privileges on *.* to 'root'@'%' identified by '{0}' with grant option;", MySqlHelper.EscapeString(If(Password_MySQL_Text, ""))), MySQL_Connection)
            cmd.CommandTimeout = 0
            ' Root is opened to other hosts only with a password.
            If Password_MySQL_Text <> "" Then cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ' The second connection uses the configured password. It replaces any connection left open
        ' by the first block and becomes the shared MySQL_Connection.
        Try
            Dim MyConnectionString = String.Format("server={0};port={1};user id={2}; password={3};Allow User Variables=True; convert zero datetime=True",
                                                  Server_MySQL_Text, Port_MySQL_Text, UserId_MySQL_Text, Password_MySQL_Text)
            If MySQL_Connection IsNot Nothing Then MySQL_Connection.Close()
            MySQL_Connection = New MySqlConnection(MyConnectionString)
            MySQL_Connection.Open()
            MySQL_status.Text = String.Format("{0} {1}:{2}", Dizionario.StringaTesto(3254), Server_MySQL_Text, Port_MySQL_Text)
            MySQL_status.BackColor = System.Drawing.Color.Green
            MySQL_status.ForeColor = System.Drawing.Color.White
            fg_MySQL_Connect = True

            ' The root database and the Infonet structures are created only after a successful
            ' connection. An exception in either one also marks MySQL as disconnected.
            CreateRootDataBase(String.Format("db_{0}", "RenviFen".ToLower(System.Globalization.CultureInfo.InvariantCulture)))

            CreaInfonet_MySQL()

        Catch ex As Exception
            MySQL_status.Text = Dizionario.StringaTesto(3255)
            MySQL_status.BackColor = System.Drawing.Color.Red
            MySQL_status.ForeColor = System.Drawing.Color.White
            fg_MySQL_Connect = False
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        BackWorkers_CancelAsinc(0)
    End Sub

    ''' <summary>
    ''' Rebuilds the MySQL data for the current file: its rows are cleared first, then it is saved
    ''' again from csiPathFile with the flag set to True.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If BackWorkers_Busy() Then : Exit Sub : End If
        DropTableMySQL(csiPathFile, Name_DataFileDB)
        SaveDataToMySQL(Name_DataFileDB, csiPathFile, True)
    End Sub

    ''' <summary>
    ''' Works only while fg_MySQL_Connect is set. It opens its own utf8 connection, makes sure
    ''' db_renvifen exists, and then deletes the rows for tablename through DeleteRowFrom_MySQL.
    ''' </summary>
    Public Function DropTableMySQL(projectname As String, tablename As String) As Boolean

        Dim ritorno As Boolean = False

        If fg_MySQL_Connect = False Then
            Return ritorno
        End If

        Dim MyConnection = New MySqlConnection(String.Format("server={0};
                                                port={1};
                                                user id={2}; 
                                                password={3};
                                                Allow User Variables=True; 
                                                convert zero datetime=True; Charset=utf8",
                                                      Server_MySQL_Text, Port_MySQL_Text, UserId_MySQL_Text, Password_MySQL_Text))

        ' Open is outside the Try, so an unreachable server throws to the caller instead of
        ' returning False.
        MyConnection.Open()

        Try
            Dim cmdtxt As String = String.Format("create database if not exists {0};", "db_renvifen")
            Dim cmd = New MySqlCommand(cmdtxt, MyConnection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If MyConnection.Ping Then
                MyConnection.Close()
            End If
            Return ritorno
        End Try

        Dim tmp As String = TablenameFromPath_MySQL(projectname)
        DeleteRowFrom_MySQL("db_renvifen".ToLower(System.Globalization.CultureInfo.InvariantCulture), tablename)
        If MyConnection.Ping Then
            If MyConnection.Ping Then
                MyConnection.Close()
            End If
        End If

        Return ritorno
    End Function

    ''' <summary>
    ''' FormImport is shown modelessly, so the buttons are re-enabled as soon as the form is shown,
    ''' not when it closes.
    ''' </summary>
    Private Sub TSB_Import_Click(sender As Object, e As EventArgs) Handles TSB_Import.Click, TSM_Import.Click
        TSB_Import.Enabled = False
        TSM_Import.Enabled = False

        Dim ImportaFile As New FormImport
        ImportaFile.Show()
        ImportaFile.TopMost = True

        TSB_Import.Enabled = True
        TSM_Import.Enabled = True
    End Sub

    Private Sub TSB_psico_Click(sender As Object, e As EventArgs) Handles TSB_psico.Click, TSM_psico.Click
        FormCalcolatricePsicrometro.Show()
    End Sub

    Private Sub TSB_moderato_Click(sender As Object, e As EventArgs) Handles TSB_moderato.Click, TSM_moderato.Click
        FormCalcolatriceModerati.Show()
    End Sub

    Private Sub TSB_discomfort_Click(sender As Object, e As EventArgs) Handles TSB_discomfort.Click, TSM_discomfort.Click
        FormCalcolatriceDiscomfort.Show()
    End Sub
    Private Sub TSB_cold_Click(sender As Object, e As EventArgs) Handles TSB_cold.Click, TSM_cold.Click
        FormCalcolatriceFreddi.Show()
    End Sub
    Private Sub TSB_hot_7243_Click(sender As Object, e As EventArgs) Handles TSB_hot_7243.Click, TSM_hot_7243.Click
        FormCalcolatriceCaldi.Show()
    End Sub
    ''' <summary>
    ''' Shows the in-program form and also starts the external phs_calculator executable from the
    ''' program folder. If the start fails, only a message box with the exception text appears.
    ''' </summary>
    Private Sub TSB_hot_7933_Click(sender As Object, e As EventArgs) Handles TSB_hot_7933.Click, TSM_hot_7933.Click

        FormCalcolatriceSeveriCaldi.Show()

        ' The backslashes are swapped for the platform's directory separator, so the same path
        ' text works where that separator differs.
        Dim pth As String = (My.Application.Info.DirectoryPath & "\phs_calculator\phs_calculator.exe").Replace("\"c, IO.Path.DirectorySeparatorChar)
        Try
            System.Diagnostics.Process.Start(pth)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub TSB_biomet_Click(sender As Object, e As EventArgs) Handles TSB_biomet.Click, TSM_biomet.Click
        FormCalcolatriceDisagio.Show()
    End Sub
    ''' <summary>
    ''' Saves the chosen language code as the third field of SerialConn.txt and reloads the text
    ''' dictionaries. For example, "COM3;460800;ITA;0" with "ENG" becomes "COM3;460800;ENG;1". The
    ''' fourth field is always rewritten as 1.
    ''' </summary>
    Private Sub LoadLanguage(ByVal newLanguage As String)

        If System.IO.File.Exists(String.Format("{0}{1}SerialConn.txt", DirectFiles, System.IO.Path.DirectorySeparatorChar)) = False Then
            System.IO.File.WriteAllText(String.Format("{0}{1}SerialConn.txt", DirectFiles, System.IO.Path.DirectorySeparatorChar), "COM1;38400;ENG;1" + Environment.NewLine)
        End If

        ' A missing or blank file falls back to the default line. The content must still contain
        ' at least three fields, or tmp1(2) throws IndexOutOfRangeException.
        Dim tmp As String = System.IO.File.ReadAllText(String.Format("{0}{1}SerialConn.txt", DirectFiles, System.IO.Path.DirectorySeparatorChar)).Trim()
        If tmp = "" Then
            tmp = "COM1;38400;ENG;1"
        End If
        Dim tmp1() As String = tmp.Split(";"c)
        Language = newLanguage
        tmp1(2) = Language

        tmp = String.Format("{0};{1};{2};1", tmp1(0), tmp1(1), Language)
        System.IO.File.WriteAllText(String.Format("{0}{1}SerialConn.txt", DirectFiles, System.IO.Path.DirectorySeparatorChar), tmp + Environment.NewLine)

        ' The dictionaries are reloaded before entries 51 to 53 are overwritten. This order keeps
        ' those fixed texts from being replaced by the reload. CaricaStringhe then applies the
        ' texts to the controls.
        Dizionario.CaricaLabel()
        Dizionario_1.CaricaLabel_1()

        Dizionario.StringaTesto(51) = "Model HD32.1 prog.A"
        Dizionario.StringaTesto(52) = "Model HD32.1 prog.B"
        Dizionario.StringaTesto(53) = "Model HD32.1 prog.C"

        CaricaStringhe()
    End Sub
    Private Sub ItalianToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItalianToolStripMenuItem.Click
        LoadLanguage("ITA")
        LanguageToolStripMenuItem.Image = My.Resources.flag_italy_32
    End Sub
    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        LoadLanguage("ENG")
        LanguageToolStripMenuItem.Image = My.Resources.flag_great_britain_32
    End Sub

    Private Sub GermanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GermanToolStripMenuItem.Click
        LoadLanguage("TED")
        LanguageToolStripMenuItem.Image = My.Resources.flag_germany_32
    End Sub
    Private Sub FrenchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrenchToolStripMenuItem.Click
        LoadLanguage("FRA")
        LanguageToolStripMenuItem.Image = My.Resources.flag_france_32
    End Sub

    Private Sub SpanishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpanishToolStripMenuItem.Click
        LoadLanguage("SPA")
        LanguageToolStripMenuItem.Image = My.Resources.flag_spain_32
    End Sub

    Private Sub PortugueseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PortugueseToolStripMenuItem.Click
        LoadLanguage("POR")
        LanguageToolStripMenuItem.Image = My.Resources.flag_portugal_32
    End Sub

    Private Sub BrazilianToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BrazilianToolStripMenuItem.Click
        LoadLanguage("BRA")
        LanguageToolStripMenuItem.Image = My.Resources.flag_brazil_32
    End Sub


    Private Sub ExpTree1_Click(sender As Object, e As EventArgs) Handles ExpTree1.Click
        ExpTree1.Refresh()
    End Sub

    Private Sub ExpTree1_Enter(sender As Object, e As EventArgs) Handles ExpTree1.Enter
        ExpTree1.Refresh()
        Lv1.Refresh()
    End Sub

    Private Sub ExpTree1_KeyDown(sender As Object, e As KeyEventArgs) Handles ExpTree1.KeyDown
        ExpTree1.Refresh()
        Lv1.Refresh()
    End Sub

    ''' <summary>
    ''' Handles a selection in the file list. A folder is expanded in ExpTree1. A file is classified
    ''' by VerificaFile, and its path and name are stored in csiPathFile and csiNameFile for the
    ''' other handlers. Nothing happens while a background worker is busy.
    ''' </summary>
    Private Sub ExpList1_ExpListItemGetSelItems(items As ListView.SelectedListViewItemCollection)
        If BackWorkers_Busy() Then : Exit Sub : End If
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Dim k As ExpTreeLib.CShItem

        ' An empty selection makes Item(0) throw, and the handler exits with the panels hidden.
        Try
            k = items.Item(0).Tag
        Catch ex As Exception
            Exit Sub
        End Try

        If k.IsFolder = True Then
            ExpTree1.ExpandANode(k, True)
        Else
            Try

                TipoFile = VerificaFile(k.Path)
                csiPathFile = k.Path
                csiNameFile = k.GetFileName
                TSSL_filePath.Text = csiPathFile
                Select Case TipoFile
                    ' Copies the file into the emptied temp folder and opens the copy as a
                    ' cabinet. Every entry ending in ".dlg" is extracted and copied over the
                    ' original path, so the selected file is replaced by its contents. With
                    ' several such entries, the last one wins.
                    Case 10
                        DeleteAllFileInFolder(DirectTemp)
                        System.IO.File.Copy(csiPathFile, DirectTemp & "\" & csiNameFile)

                        Dim cab As New CabInfo(DirectTemp & "\" & csiNameFile)
                        Dim filesinfo As IList(Of CabFileInfo) = cab.GetFiles
                        For i = 0 To filesinfo.Count - 1
                            If filesinfo(i).Name.ToLower(System.Globalization.CultureInfo.InvariantCulture).EndsWith(".dlg") = True Then
                                cab.UnpackFile(filesinfo(i).Name, DirectTemp & "\temp.dlg")
                                System.IO.File.Copy(DirectTemp & "\temp.dlg", csiPathFile, True)
                            End If
                        Next
                        System.IO.File.Delete(DirectTemp & "\" & csiNameFile)

                    Case 0 'non formattato
                        Label2.Text = ""
                        Label4.Text = ""
                        Label6.Text = ""
                        Label8.Text = ""
                        Label10.Text = ""
                        Exit Sub
                    Case 1 'file con intestazione 1.6 compressa, devo trasformarla 2.1

                        ' Files that fail the integrity check are reported and left unchanged.
                        ' Otherwise the header is corrected before ModificoFile21AB17 runs, and
                        ' only then is the data saved to MySQL.
                        If ControlloIntegritaFile(k.Path) = False Then

                            Dim nomitxt As String = String.Format("{0} {1}", k.Path, Dizionario.StringaTesto(3261))
                            MessageBox.Show(nomitxt, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            CorreggoErroreIntestazioneTabellaDati(k.Path)

                            ModificoFile21AB17(k.Path)

                            ' The table name joins the parent folder name and the item name, with
                            ' spaces and dots changed to underscores. For example, parent "Site
                            ' A.1" with name "log 2" gives "data_Site_A_1_log_2".
                            Name_DataFileDB = String.Format("data_{0}_{1}", k.Parent.Name.Trim.Replace(" ", "_").Replace(".", "_"),
                                                                k.Name.Trim.Replace(" ", "_").Replace(".", "_"))

                            SaveDataToMySQL(Name_DataFileDB, csiPathFile, False)
                        End If

                    Case 2 'file con intestazione 2.1 compressa
                        LetturaCaratteristcheFile(csiPathFile, 2)
                    ' Types 3 to 9 are not loaded. Each one shows Panel4 with the same text.
                    Case 3
                        Panel4.Visible = True
                        Label27.Text = Dizionario.StringaTesto(607)
                    Case 4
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
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error in starting application")
            End Try
        End If
    End Sub

    Public Sub RefreshExplorer()
        Explore()
        Explore()
    End Sub
    Private Sub TSB_Refresh_Click(sender As Object, e As EventArgs) Handles TSB_Refresh.Click, TSM_Refresh.Click
        RefreshExplorer()
    End Sub
End Class
