Imports System.Globalization

''' <summary>
''' The instrument's clock beside the PC's. Read takes it from the "Date=" field of the instrument's current record
''' (HA); Set writes the PC's time with "WC yyyy/MM/dd HH:mm:ss", which the instrument acknowledges with "&". The port
''' is the connection's (PortCom, BaudRate), open while the window is shown.
''' </summary>
Public Class FormClock

    Dim scarto As TimeSpan          ' instrument clock minus PC clock at the last reading
    Dim letto As Boolean

    Private Sub FormClock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(23)
        Button3.Text = StringaTesto(6)
        SerialPort1.DataBits = 8
        SerialPort1.Parity = IO.Ports.Parity.None
        SerialPort1.StopBits = IO.Ports.StopBits.One
        SerialPort1.Handshake = IO.Ports.Handshake.None
        SerialPort1.Encoding = System.Text.Encoding.Default
        SerialPort1.ReadTimeout = 3000
        SerialPort1.WriteTimeout = 3000
    End Sub

    ' Each showing reads the clock again, on the port of the current connection.
    Private Sub FormClock_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        If Not SerialPort1.IsOpen Then
            SerialPort1.PortName = PortCom
            SerialPort1.BaudRate = BaudRate
        End If
        LeggiOrologio()
        Timer1.Enabled = True
    End Sub

    ' Sends a command and returns the answer up to readTo; the port is opened at the first one.
    Private Function Comando(ByVal cmd As String, ByVal readTo As String) As String
        If Not SerialPort1.IsOpen Then SerialPort1.Open()
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(cmd & vbCrLf)
        Return SerialPort1.ReadTo(readTo)
    End Function

    Public Function LeggiOrologio() As Boolean
        Try
            Dim risposta As String = Comando("HA", vbCr)
            Dim orario As DateTime = DateTime.ParseExact(risposta.Split(";"c)(0).Replace("Date=", "").Trim, "yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture)
            scarto = orario - DateTime.Now
            letto = True
        Catch ex As Exception
            letto = False
            MessageBox.Show(StringaTesto(50), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Aggiorna()
        Return letto
    End Function

    Private Sub Aggiorna()
        Label2.Text = DateTime.Now.ToString("G")
        Label4.Text = If(letto, (DateTime.Now + scarto).ToString("G"), "--")
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Aggiorna()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        LeggiOrologio()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Comando("WC " & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture), "&")
        Catch ex As Exception
            MessageBox.Show(StringaTesto(50), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        LeggiOrologio()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub FormClock_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False
        If SerialPort1.IsOpen Then SerialPort1.Close()
    End Sub

End Class
