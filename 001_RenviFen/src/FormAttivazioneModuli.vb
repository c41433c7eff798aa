Imports System.IO
Imports System.Text
''' <summary>
''' Activation of a module: the code received for an instrument serial number is saved as the
''' module's .act file only when the licence check accepts it; any other code is refused.
''' </summary>
Public Class FormAttivazioneModuli

    ' Licence index of each entry of ComboBox_modulo, and the file the licence checks read.
    Private ReadOnly TipoModulo() As Integer = {0, 1, 2, 4, 5}
    Private ReadOnly NomeFileModulo() As String = {"RenviFenCold.act", "RenviFenDiscomfort.act", "RenviFenhot.act", "RenviFenHD32.1progB.act", "RenviFenHD32.1progC.act"}

    Private Sub FormAttivazioneModuli_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(18)
        Lb_modulo.Text = StringaTesto(624)
        Lb_sn.Text = StringaTesto(656)
        Lb_codice.Text = StringaTesto(625)
        Bt_apply.Text = StringaTesto(626)
        Bt_exit.Text = StringaTesto(6)

        ComboBox_modulo.Items.Clear()
        ComboBox_modulo.Items.AddRange({StringaTesto(613), StringaTesto(614), StringaTesto(615), StringaTesto(617), StringaTesto(618)})
        ComboBox_modulo.SelectedIndex = 0

        Val_sn.Text = RichiestaCodiceSN
    End Sub

    ''' <summary>
    ''' The code is decrypted with the serial number, as the licence checks do; text 706 means
    ''' it is not valid and nothing is written. A code that decrypts is saved with the serial in
    ''' clear on the second line, and the module's licence is checked again from that file.
    ''' </summary>
    Public Function AttivaModulo() As Boolean
        Dim tipo As Integer = TipoModulo(ComboBox_modulo.SelectedIndex)
        Dim codice As String = Val_codice.Text.Trim
        Dim sn As String = Val_sn.Text.Trim

        If xTripleDES.decripta(codice, sn) = Dizionario.StringaTesto(706) Then
            Return False
        End If

        File.WriteAllText(String.Format("{0}{1}{2}", DirectFiles, Path.DirectorySeparatorChar, NomeFileModulo(ComboBox_modulo.SelectedIndex)),
                          codice & vbCrLf & "<numerodiserie>" & sn & "</numerodiserie>", Encoding.UTF8)
        xTripleDES.VerificaLicenza(tipo)
        Return Licenza(tipo)
    End Function

    Private Sub Bt_apply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bt_apply.Click
        If AttivaModulo() Then
            MessageBox.Show(StringaTesto(627), StringaTesto(18), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show(StringaTesto(706), StringaTesto(18), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Bt_exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub

End Class
