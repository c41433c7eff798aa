''' <summary>
''' Guides a firmware upload through panels shown one after another: connect on a serial port, ask
''' the instrument whether it accepts an upload, choose the file, then send it. The command line in
''' RigaDiComando, when present, supplies port, speed and language; otherwise the speed is 38400.
''' Each button hides its own panel and shows the next, so the steps can only be taken in order, and
''' Label1 reports the outcome of each. ApriFile fills the shared fileReader and
''' lunghezza_fileReader before Start is offered. InizioTrasmettoFile is True only while
''' xmodemTransmit runs.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' RenviFen passes the first line of its SerialConn.txt: port;speed;language;...
        If RigaDiComando <> "" Then
            ' The line needs at least three fields; for example "COM3;38400;ENG" gives port COM3,
            ' speed 38400 and language ENG.
            Dim campi() As String = RigaDiComando.Split(";"c)
            PortCom = campi(0)
            BaudRate = campi(1)
            Language = campi(2)
            ' EvtaVia9 marks that the port came from the caller, so the port list is set to it
            ' once the list is filled.
            EvtaVia9 = True
        Else
            BaudRate = 38400
        End If
        ' Called after Language may have been taken from the command line and before any caption
        ' is read from TXT_LB.
        CaricaStringhe()

        Me.Text = TXT_LB(10) & VERSIONE_FIRMWARE
        Label1.Text = ""
        GroupBox1.Text = TXT_LB(3)
        RadioButton1.Text = TXT_LB(1)
        RadioButton2.Text = TXT_LB(2)
        Label2.Text = TXT_LB(12)
        Button1.Text = TXT_LB(14)
        Label3.Text = TXT_LB(16)
        Button2.Text = TXT_LB(17)
        Label4.Text = TXT_LB(19)
        Button3.Text = TXT_LB(11)
        Label5.Text = TXT_LB(9)
        Button4.Text = TXT_LB(15)
        OpenFileDialog1.Title = TXT_LB(23)
        Label6.Text = TXT_LB(20)
        Button5.Text = TXT_LB(18)
        Button6.Text = TXT_LB(21)

        ' The value returned by GetSerialPortNames becomes the selected index; with a caller's
        ' port the next line then replaces the text.
        ComboBox1.SelectedIndex = GetSerialPortNames()
        If EvtaVia9 = True Then ComboBox1.Text = PortCom
    End Sub

    ' Connect
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any failure while setting up or opening the port shows TXT_LB(6) and keeps the port
        ' choice on screen, so another port can be tried.
        Try
            InizializeSerialPort(ComboBox1.Text, BaudRate, 0, 8, 1)
            SerialPort1.Open()
            ' Clears earlier bytes so the next read gets the instrument's reply to Request upload.
            SerialPort1.DiscardInBuffer()
        Catch ex As Exception
            Label1.Text = TXT_LB(6)
            Exit Sub
        End Try
        TextBox3.AppendText(SerialPort1.PortName & " " & SerialPort1.BaudRate & vbNewLine)
        Label1.Text = ""
        GroupBox1.Visible = False
        Panel3.Visible = False
        Panel4.Visible = True
    End Sub

    ' Request upload
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim risposta As String = LeggiSeriale()
        TextBox3.AppendText(risposta & vbNewLine)
        ' Only an accepted reply opens the next panel; a refused one leaves this panel up for
        ' another try.
        If controllo_abilitazione(risposta) = True Then
            Label1.Text = TXT_LB(7)
            Panel4.Visible = False
            Panel5.Visible = True
        Else
            Label1.Text = TXT_LB(8)
        End If
    End Sub

    ' Next
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Panel5.Visible = False
        Panel6.Visible = True
    End Sub

    ' Browse
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ApriFile(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Reads the firmware file with code page 1252, one character per byte, so Asc in
    ''' xmodemTransmit gives each byte back.
    ''' </summary>
    Friend Sub ApriFile(ByVal nomeFile As String)
        strFileName = nomeFile
        fileReader = System.Text.Encoding.GetEncoding(1252).GetString(System.IO.File.ReadAllBytes(strFileName))
        lunghezza_fileReader = fileReader.Length
        TextBox3.AppendText(strFileName & " (" & lunghezza_fileReader & ")" & vbNewLine)
        Panel6.Visible = False
        Panel7.Visible = True
    End Sub

    ' Start
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim risultato As Integer
        ' The Finally clears the flag on every path, including when the transfer throws.
        InizioTrasmettoFile = True
        ProgressBar1.Value = 0
        Try
            risultato = xmodemTransmit()
        Catch ex As Exception
            Label1.Text = TXT_LB(5) & ": " & ex.Message
            Exit Sub
        Finally
            InizioTrasmettoFile = False
        End Try
        ' A negative result means the transfer failed, for example -2 when the instrument never
        ' answers; zero or more shows success.
        If risultato < 0 Then
            Label1.Text = TXT_LB(22)
        Else
            Label1.Text = TXT_LB(4)
        End If
    End Sub

    ' Exit
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Closes the port only when it is open, so Exit also works before connecting.
        If SerialPort1.IsOpen = True Then SerialPort1.Close()
        Me.Close()
    End Sub
End Class
