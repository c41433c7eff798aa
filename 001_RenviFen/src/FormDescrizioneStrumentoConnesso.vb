''' <summary>
''' Shows the connected instrument's model names, firmware, serial number and user from shared
''' values, and holds the form open for about two seconds: every close is cancelled until Timer1
''' first ticks, which allows exit and enables the close button.
''' </summary>
Public Class FormDescrizioneStrumentoConnesso
  ''' <summary>
  ''' Stays False until the first Timer1 tick, so FormClosing cancels any close attempt before then.
  ''' </summary>
  Dim Enable_exit As Boolean = False
  Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    Button2.Enabled = False

    Text = StringaTesto(20)
    Button2.Text = StringaTesto(6)
    Button1.Text = StringaTesto(665)
    NameH.Text = model_name_high
    NameL.Text = model_name_low
    FirmVer.Text = firmware_ver
    FirmDate.Text = firmware_date
    Sernum.Text = sernum_rx
    User.Text = UserId
    Label1.Text = StringaTesto(609)
    Timer1.Interval = 2000
    Timer1.Enabled = True


  End Sub

  Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

    Close()
  End Sub

  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    ' Passes the high model name through NomeProgramma before the inputs dialog opens modally.
    NomeProgramma = model_name_high
    FormDescrizioneIngressi.ShowDialog()

  End Sub
  Private Sub FormSceltaIniziale_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    Me.Refresh()

  End Sub
  Private Sub FormSceltaIniziale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    If Enable_exit = False Then
      e.Cancel = True
    End If
  End Sub

  Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    ' Timer1 is never disabled, so this runs again every 2000 ms with the same effect.
    Enable_exit = True
    Button2.Enabled = True

  End Sub
End Class
