''' <summary>
''' Shows the license text: on load it sets captions from StringaTesto, reads License_ITA.txt from
''' DirectFiles as UTF-8 when Language is "ITA" (License_ENG.txt for any other value) into TextBox1,
''' and Button2 closes it.
''' </summary>
Public Class FormLicenza

    Private Sub FormLicenza_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim File As String

        Me.Text = StringaTesto(17)
        Button2.Text = StringaTesto(6)

        If Language = "ITA" Then
            File = DirectFiles + "\License_ITA.txt"
        Else
            File = DirectFiles + "\License_ENG.txt"
        End If

        TextBox1.Text = My.Computer.FileSystem.ReadAllText(File, System.Text.Encoding.UTF8)
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
