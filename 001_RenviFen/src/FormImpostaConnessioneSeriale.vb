Imports System.IO

''' <summary>
''' Serial setup: the port and speed the connection uses, written to SerialConn.txt as "port;speed;language;1" (read
''' back by SetSerialPort on Connect and by ConfiguraSeriale at the next start), and the automatic search over all
''' ports (AutoConn.txt). MDIParent1 disables itself while this window is open; closing enables it again.
''' </summary>
Public Class FormImpostaConnessioneSeriale

    Private Sub FormImpostaConnessioneSeriale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(560)
        Button1.Text = StringaTesto(3381)
        Button2.Text = StringaTesto(3382)
        ComboBox1.Items.Clear()
        ComboBox1.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        ComboBox1.Text = PortCom
        ComboBox2.SelectedItem = BaudRate
        If ComboBox2.SelectedIndex < 0 Then ComboBox2.SelectedItem = "38400"
        CheckBox1.Checked = fg_RicercaAutomatica
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.Text.Trim = "" Then Exit Sub
        PortCom = ComboBox1.Text.Trim
        BaudRate = ComboBox2.SelectedItem.ToString
        fg_RicercaAutomatica = CheckBox1.Checked
        File.WriteAllText(DirectFiles & "\SerialConn.txt", PortCom & ";" & BaudRate & ";" & Language & ";1" & Environment.NewLine)
        File.WriteAllText(DirectFiles & "\AutoConn.txt", CType(fg_RicercaAutomatica, String) & Environment.NewLine)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub FormImpostaConnessioneSeriale_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        MDIParent1.Enabled = True
    End Sub

End Class
