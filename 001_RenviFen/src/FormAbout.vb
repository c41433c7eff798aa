''' <summary>
''' Program name and version, and the instrument firmware names the program knows.
''' </summary>
Public Class FormAbout

    Private Sub FormAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(19)                      'Informazioni su
        Label1.Text = StringaTesto(20)                  'RenviFen
        Label2.Text = String.Format("{0} {1}", StringaTesto(3434), My.Application.Info.Version.ToString) & vbCrLf & My.Application.Info.Copyright
        Label3.Text = StringaTesto(3435)                'Strumenti gestiti
        Button1.Text = StringaTesto(3381)               'OK

        ' The names are the ones MDIParent1 sets at start.
        Label4.Text = ""
        For Each nome As String In {NomeFirmwareA, NomeFirmwareB, NomeFirmwareB1, NomeFirmwareC, NomeFirmwareD, NomeFirmwareE,
                                    NomeFirmware3TC, NomeFirmwareCO2, NomeFirmwareCO2Compatto, NomeFirmwareCO2CompattoNoRH}
            Label4.Text &= nome & vbCrLf
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
