''' <summary>
''' Shows device and user details from shared values, with captions looked up by number through
''' StringaTesto, and sounds two beeps once displayed. Closing is blocked until Timer1 first fires
''' about two seconds after load. Button1 opens FormDescrizioneIngressi as a modal dialog.
''' </summary>
Public Class FormSceltaIniziale

    ''' <summary>
    ''' Read by FormClosing: while False, every close attempt is cancelled, including the window's
    ''' close box.
    ''' </summary>
    Dim Enable_exit As Boolean = False

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button2.Enabled = False
        Me.Text = StringaTesto(20)
        Button2.Text = StringaTesto(6)
        Button1.Text = StringaTesto(665)
        NameH.Text = model_name_high
        NameL.Text = model_name_low
        FirmVer.Text = firmware_ver
        FirmDate.Text = firmware_date
        Sernum.Text = sernum_rx
        User.Text = UserId
        Label1.Text = StringaTesto(609)

        ' 2000 ms sets the lockout before Button2 and closing become available.
        Timer1.Interval = 2000
        Timer1.Enabled = True

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        NomeProgramma = model_name_high
        FormDescrizioneIngressi.ShowDialog()
    End Sub

    Private Sub FormSceltaIniziale_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Paints the form first, because Beep and Sleep block the UI thread for about 800 ms.
        Me.Refresh()
        Beep(1000, 400)
        System.Threading.Thread.Sleep(100)
        Beep(1000, 200)
        System.Threading.Thread.Sleep(100)
    End Sub


    Private Sub FormSceltaIniziale_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Enable_exit = False Then
            ' Button2 stays disabled during this window, and any other close is refused here.
            e.Cancel = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 remains enabled, so this runs every two seconds, reapplying the same values.
        Enable_exit = True
        Button2.Enabled = True
    End Sub

End Class
