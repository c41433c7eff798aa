' Drives an instrument over one shared serial port, SerialPort1. It configures the port, lists the
' available ports, sends text commands and reads line replies, parses identification fields,
' builds a hex timestamp, and sends a firmware image in XMODEM blocks with an additive checksum.
' InizializeSerialPort sets the port parameters without opening it, and the read helpers set their
' own timeout on each call. The image arrives as the string fileReader with its length in
' lunghezza_fileReader, and both must be set before xmodemTransmit runs. The transfer steps
' Form1.ProgressBar1 as blocks are acknowledged. On failure it sends CAN bytes, hides Form1's
' panels and shows TXT_LB(22).
Option Explicit On
Module Xmodem
    Public cont_attesa As Long
    ''' <summary>
    ''' Buffer for one block. It is also reused for single-byte replies (ACK, EOT) and for the
    ''' triple CAN, which overwrite its first bytes, so xmodemTransmit rewrites the three header
    ''' bytes for every block.
    ''' </summary>
    Public xbuff(BUFFER_XMODEM_loader) As Byte

    Public strFileName As String
    Public FlagNak As Integer = 0
    ''' <summary>
    ''' Firmware image held as a string with one character per byte. xmodemTransmit turns each
    ''' character back into a byte with Asc.
    ''' </summary>
    Public fileReader As String
    ''' <summary>
    ''' Number of characters to send. xmodemTransmit copies it once at entry, so a change made
    ''' during the transfer has no effect.
    ''' </summary>
    Public lunghezza_fileReader As Integer
    Public BaudRate01 As Integer
    ''' <summary>
    ''' Filled by CaratteristicheStrumento from the reply to "CA". All five names in this
    ''' declaration are String.
    ''' </summary>
    Public model_name_high, model_name_low, firmware_ver, firmware_date, sernum_rx As String


    Public SerialPort1 As New System.IO.Ports.SerialPort()
    Public PortCom As String
    Public BaudRate As Integer

    Public Pausa As Integer

    Public Language As String
    Public CodStrumento As String
    Public CodStrumentoFile As String
    Public CodTipoProgrammaFile As String

    '*****************************************************************
    '* Funzioni gestione porte Seriali
    '*****************************************************************
    Private Function InLine() As String
        Dim fstring_tx As String = ""
        Dim fstring As String = ""

        If SerialPort1.IsOpen = True Then
            ' The timeout is set again on every call because ReadInstr leaves 10 seconds in place.
            SerialPort1.ReadTimeout = 5000 'permette solo 5 secondi di attesa
            Try
                ' ReadLine ends at the port's NewLine sequence. Any carriage returns are then
                ' removed, so a reply ending in CR LF comes back as the bare text.
                fstring = SerialPort1.ReadLine
                fstring = fstring.Replace(vbCr, "")
            Catch TimeOutExcept As TimeoutException
                ' On a timeout the wait text is shown and an empty string is returned, which
                ' callers cannot tell apart from an empty reply line.
                Form1.TextBox3.AppendText(vbNewLine & TXT_LB(0) & vbNewLine)
                InLine = fstring
                Exit Function
            End Try

        End If
        Return fstring
    End Function
    ''' <summary>
    ''' On a timeout or a read error, the function exits with the Byte default of 0. A closed port
    ''' also gives 0. Because 0 is none of ACK, NAK or CAN, xmodemTransmit treats it as no reply.
    ''' </summary>
    Private Function Inbyte() As Byte
        Dim fstring_tx As String = ""

        Try
            If SerialPort1.IsOpen = True Then
                SerialPort1.ReadTimeout = 1000  'permette solo un secondo di attesa
            End If
        Catch ex As Exception
            Form1.TextBox3.AppendText(vbNewLine & TXT_LB(0) & vbNewLine)
            Exit Function
        End Try

        If SerialPort1.IsOpen = True Then
            SerialPort1.ReadTimeout = 1000  'permette solo un secondo di attesa
            Try
                ' ReadByte returns an Integer, which is narrowed to Byte here.
                Inbyte = SerialPort1.ReadByte
            Catch TimeOutExcept As TimeoutException
                Form1.TextBox3.AppendText(vbNewLine & TXT_LB(0) & vbNewLine)
                Exit Function
            Catch ex As Exception
                Form1.TextBox3.AppendText(vbNewLine & TXT_LB(0) & vbNewLine)
                Exit Function
            End Try

        End If
        Return Inbyte
    End Function

    ''' <summary>
    ''' Write errors are swallowed. A failed send shows up only as a missing or wrong reply at the
    ''' next Inbyte.
    ''' </summary>
    Private Sub Outbyte(ByVal c() As Byte, ByVal offset As Integer, ByVal count As Integer)
        If SerialPort1.IsOpen = True Then
            Try
                SerialPort1.Write(c, offset, count)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub flushinput()
    End Sub
    ''' <summary>
    ''' Results are -1 when the instrument cancels, -2 when no start NAK arrives, -4 when a block is
    ''' not acknowledged after 26 sends, and -5 when EOT gets no ACK. Otherwise, after EOT is
    ''' acknowledged, it returns the length rounded up to whole blocks: 300 bytes give blocks at 0,
    ''' 128 and 256 and a result of 384; a multiple of 128 gives the length itself.
    ''' </summary>
    Public Function xmodemTransmit() As Integer
        Dim src As Integer
        ' Despite its name, this holds the file offset of the next block. It advances by 128 on
        ' each ACK and becomes the success result.
        Dim crc As Integer = 0
        ' Counts acknowledged blocks to pace the progress bar.
        Dim bulten As Integer = 1
        Dim c As Byte
        Dim len As Integer
        Dim y As Integer
        ' Block numbers start at 1 and wrap from 255 to 0.
        Dim packetno As Byte = 1
        Dim lunghezza As Integer = lunghezza_fileReader

        ' Waits for the receiver's opening NAK: up to 16 reads of at most 1 second each, about 16
        ' seconds in all. Two CANs in a row are acknowledged and end the call with -1.
        For i As Integer = 0 To 15
            c = Inbyte()
            If (c >= 0) Then
                Select Case (c)
                    Case (NAK)  'loader sta chiedendo di continuare
                        GoTo avanti1
                    Case (CAN)
                        c = Inbyte()
                        If (c = CAN) Then
                            xbuff(0) = (ACK)
                            Outbyte(xbuff, 0, 1)
                            flushinput()
                            xmodemTransmit = -1
                            Exit Function
                        End If
                End Select
            End If
        Next
        ' No start request arrived. Three CANs tell the instrument to abort, and the form is
        ' switched to the failure text.
        xbuff(0) = (CAN)
        xbuff(1) = (CAN)
        xbuff(2) = (CAN)
        Outbyte(xbuff, 0, 3)

        Form1.Panel3.Visible = False
        Form1.Panel4.Visible = False
        Form1.Panel5.Visible = False
        Form1.Panel6.Visible = False
        Form1.Panel7.Visible = False
        Form1.GroupBox1.Visible = False
        Form1.Label1.Text = TXT_LB(22)

        flushinput()
        xmodemTransmit = -2
        Exit Function

avanti1:
        ' Each pass through this label builds the block that starts at offset crc.
        len = BYTE_RX_XMODEM_loader
        xbuff(0) = (SOH)
        xbuff(1) = packetno
        xbuff(2) = (Not (packetno))
        ' Bytes still to send. For a 300-byte image at the third block this is 300 - 256 = 44.
        src = lunghezza - crc
        If (src > len) Then
            src = len
        Else
            ' When at most one block remains, the data area is first filled with CTRLZ so that the
            ' bytes past the end of the file stay padded. An exact 128 remaining is fully
            ' overwritten by the copy.
            For i As Integer = 3 To len + 2
                xbuff(i) = CTRLZ
            Next
        End If

        ' A negative remainder means a padded last block was already acknowledged, so the code
        ' drops through to EOT. A zero remainder, which happens when the length is a multiple of
        ' 128, jumps there directly.
        If (src >= 0) Then
            If (src = 0) Then
                GoTo Fine
            Else
                For i As Integer = 0 To src - 1
                    ' Asc converts each character of the image string back into the byte placed at
                    ' data position i.
                    xbuff(i + 3) = Asc(fileReader.Substring(i + crc, 1))
                Next
            End If
            ' The checksum is the sum of all 128 data bytes, padding included, kept to its low 8
            ' bits. For example, bytes summing to 0x1F3 give 0xF3.
            y = 0
            For i As Integer = 3 To BYTE_RX_XMODEM_loader + 2
                y = y + xbuff(i)
                y = y And &HFF
            Next
            xbuff(BYTE_RX_XMODEM_loader + 3) = y

            For i As Integer = 0 To MAXRETRANS
                Outbyte(xbuff, 0, BYTE_RX_XMODEM_loader + 4)
                ' Spins through 65535 decrements before reading the reply, so the length of this
                ' pause depends on CPU speed. Inbyte then waits up to 1 second more.
                cont_attesa = 65535
                Do
                    If cont_attesa > 0 Then
                        cont_attesa = cont_attesa - 1
                        If cont_attesa = 0 Then
                            GoTo avanti_c
                        End If
                    End If
                Loop
avanti_c:

                ' Any byte other than ACK or CAN, including NAK and the timeout value 0, falls
                ' through, and the same block is sent again.
                c = Inbyte()

                If (c >= 0) Then
                    Select Case (c)
                        Case (ACK) 'loader ha ricevuto pacchetto corretto
                            If (packetno < 255) Then
                                packetno = packetno + 1
                            Else
                                packetno = 0
                            End If
                            ' On ACK the offset moves on by one block. Jumping back to avanti1
                            ' starts a fresh retry loop for the next block.
                            crc = crc + len
                            bulten = bulten + 1
                            ' The bar first steps after 11 ACKs and then after every 12. It is
                            ' capped at 100, so for a large image it stops at 100 before the last
                            ' block.
                            If (bulten = 12) Then
                                bulten = 0
                                If (Form1.ProgressBar1.Value < 100) Then
                                    Form1.ProgressBar1.Value = Form1.ProgressBar1.Value + 1
                                End If
                            End If

                            GoTo avanti1
                        Case (CAN)
                            xbuff(0) = (ACK)
                            Outbyte(xbuff, 0, 1)
                            flushinput()
                            xmodemTransmit = -1
                            Exit Function
                    End Select
                End If

            Next

            ' Reached after all 26 sends of one block.
            xbuff(0) = (CAN)
            xbuff(1) = (CAN)
            xbuff(2) = (CAN)
            Outbyte(xbuff, 0, 3)

            Form1.Panel3.Visible = False
            Form1.Panel4.Visible = False
            Form1.Panel5.Visible = False
            Form1.Panel6.Visible = False
            Form1.Panel7.Visible = False
            Form1.GroupBox1.Visible = False
            Form1.Label1.Text = TXT_LB(22)

            xmodemTransmit = -4
            Exit Function
        End If

Fine:
        ' Sends up to 11 EOTs, each followed by a wait of up to 1 second, and stops at the first
        ' ACK.
        For i As Integer = 0 To 10

            xbuff(0) = (EOT)
            Outbyte(xbuff, 0, 1)
            c = Inbyte()
            If (c = ACK) Then
                GoTo uscita
            End If
        Next
uscita:
        flushinput()
        ' c still holds the last reply, so a loop that ran out without an ACK ends in -5.
        If (c = ACK) Then
            xmodemTransmit = crc
            Exit Function
        End If
        xmodemTransmit = -5
    End Function

    ''' <summary>
    ''' The integers are cast straight to the Parity and StopBits enums, so callers pass enum
    ''' values, for example parity 0 for None and stopBits 1 for One. The port is configured but not
    ''' opened.
    ''' </summary>
    Public Sub InizializeSerialPort(ByVal portName As String, ByVal baudRateValue As Integer, ByVal parity As Integer, ByVal dataBits As Integer, ByVal stopBits As Integer)
        SerialPort1.PortName = portName
        SerialPort1.BaudRate = baudRateValue
        SerialPort1.Parity = CType(parity, System.IO.Ports.Parity)
        SerialPort1.DataBits = dataBits
        SerialPort1.StopBits = CType(stopBits, System.IO.Ports.StopBits)
        SerialPort1.WriteBufferSize = 100
        SerialPort1.ReadBufferSize = 1000
    End Sub

    ''' <summary>
    ''' Refills ComboBox1 and returns the index of the last port added. Three ports give 2, and no
    ''' port gives -1.
    ''' </summary>
    Public Function GetSerialPortNames() As Integer
        Dim numeroPorte As Integer = 0
        Form1.ComboBox1.Items.Clear()
        Dim nomePorta As String
        For Each nomePorta In My.Computer.Ports.SerialPortNames
            Form1.ComboBox1.Items.Add(nomePorta)
            numeroPorte = numeroPorte + 1
        Next
        Return numeroPorte - 1
    End Function

    ''' <summary>
    ''' Sends "G2" and returns one reply line, or an empty string after InLine's 5-second timeout.
    ''' </summary>
    Public Function LeggiSeriale() As String
        SerialPort1.Write("G2" & vbNewLine)
        Dim risposta As String = InLine()
        Return risposta
    End Function

    ''' <summary>
    ''' Returns True only when the code equals the single fixed string; any other value, including
    ''' Nothing, gives False.
    ''' </summary>
    Public Function controllo_abilitazione(ByVal codice As String) As Boolean
        If codice = "SN=12345678" Then
            Return True
        End If
        Return False
    End Function

    Public Function ReadInstr(ByVal comand As String) As String
        Dim a As String = ""
        Dim fstring_tx As String = ""

        SerialPort1.Write(comand & vbNewLine)
        SerialPort1.ReadTimeout = 10000 'attesa massima 10 sec per pacchetto (piu messaggi)
        ' Three lines are read and each one overwrites a, so only the third line is returned. A
        ' timeout on any of the three returns an empty string.
        For i As Int16 = 0 To 2
            Try
                a = SerialPort1.ReadLine()
                a = a.Replace(vbCr, vbNewLine)
            Catch TimeOutExcept As TimeoutException
                Return "" ' nessuna risposta
            End Try
        Next
        While (1 = 1)
            Try
                fstring_tx = SerialPort1.ReadLine()
                fstring_tx = fstring_tx.Replace(vbCr, vbNewLine)
            Catch TimeOutExcept As TimeoutException
                Exit While
            End Try
            If (fstring_tx.Length >= 4 AndAlso fstring_tx.Substring(fstring_tx.Length - 4, 2) = "*/") Then
                Exit While
            End If
        End While
        Return a
    End Function

    ''' <summary>
    ''' Fields are taken by position (1, 3, 4, 5, 6) with their first character dropped. A shorter
    ''' reply, as when the instrument does not answer, leaves them unchanged; an empty field at one
    ''' of those positions throws.
    ''' </summary>
    Public Sub CaratteristicheStrumento() ' legge determinato parametro dallo strumento
        Dim strOutput() As String
        Dim CaratteristicheCpu As String = ""
        If SerialPort1.IsOpen = True Then
            ' The fields come from the single third reply line. ReadInstr has already turned the
            ' carriage returns inside it into line breaks, which the Split below separates.
            CaratteristicheCpu = ReadInstr("CA")
            strOutput = CaratteristicheCpu.Split(vbNewLine)
            If strOutput.Length < 7 Then Exit Sub
            model_name_high = strOutput(1).Substring(1)
            model_name_low = strOutput(3).Substring(1)
            firmware_ver = strOutput(4).Substring(1)
            firmware_date = strOutput(5).Substring(1)
            sernum_rx = strOutput(6).Substring(1)
        End If
    End Sub

    ''' <summary>
    ''' Pads a one-character value to two characters, so "E" becomes "0E". The values built below
    ''' are at most 59 (3B), so they never exceed two characters.
    ''' </summary>
    Private Function ControlloStringa(ByVal stx As String) As String
        If stx.Length = 1 Then
            Return "0" & stx
        End If
        Return stx
    End Function

    ''' <summary>
    ''' Builds a 12-character string of two-digit uppercase hex values: last two digits of the year,
    ''' then month, day, hour (24-hour), minute and second. For example, year digits 24 give 18,
    ''' hour 14 gives 0E and second 59 gives 3B.
    ''' </summary>
    Public Function FormattazioneOrologio() As String
        Dim adesso As DateTime = DateTime.Now
        Dim risultato As String = ""
        Dim parte As String = My.Computer.Clock.LocalTime.ToString("MM/dd/yy hh:mm:ss")
        ' Substring(2) of a four-digit year keeps its last two digits, and those are converted as
        ' a decimal number.
        parte = Convert.ToString(Hex(Convert.ToInt32(adesso.Year.ToString().Substring(2))))
        risultato += ControlloStringa(parte)
        parte = Convert.ToString(Hex(Convert.ToInt32(adesso.Month.ToString())))
        risultato += ControlloStringa(parte)
        parte = Convert.ToString(Hex(Convert.ToInt32(adesso.Day.ToString())))
        risultato += ControlloStringa(parte)
        parte = Convert.ToString(Hex(Convert.ToInt32(adesso.Hour.ToString())))
        risultato += ControlloStringa(parte)
        parte = Convert.ToString(Hex(Convert.ToInt32(adesso.Minute.ToString())))
        risultato += ControlloStringa(parte)
        parte = Convert.ToString(Hex(Convert.ToInt32(adesso.Second.ToString())))
        risultato += ControlloStringa(parte)
        Return risultato
    End Function

    Public Structure FormatoData
        Dim anno As String
        Dim mese As String
        Dim giorno As String
    End Structure
End Module
