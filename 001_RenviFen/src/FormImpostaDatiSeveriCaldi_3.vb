''' <summary>
''' Dialog for choosing the posture, kept in Postura (1 to 3, texts 149 to 151), row 8 of the PHS
''' analysis table.
''' </summary>
Public Class FormImpostaDatiSeveriCaldi_3
    Private Sub FormImpostaDatiSeveriCaldi_3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormAmbientiSeveriCaldi.Enabled = True
    End Sub

    Private Sub FormImpostaDatiSeveriCaldi_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = StringaTesto(143)
        Location = New Point(FormAmbientiSeveriCaldi.Panel3.Location.X + 10, FormAmbientiSeveriCaldi.Panel3.Location.Y + 10)
        FormAmbientiSeveriCaldi.Enabled = False
        Button1.Text = StringaTesto(73)
        Button2.Text = StringaTesto(6)
        Label5.Text = TXT_LABEL(106)
        ComboBox1.Items.Add(StringaTesto(149))
        ComboBox1.Items.Add(StringaTesto(150))
        ComboBox1.Items.Add(StringaTesto(151))
        ComboBox1.SelectedIndex = Postura - 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Postura is set before the cell, whose change runs the calculation.
        Postura = ComboBox1.SelectedIndex + 1
        FormAmbientiSeveriCaldi.DataGridView_1.Item(1, 8).Value = ComboBox1.Text
        Me.Close()
    End Sub
End Class
