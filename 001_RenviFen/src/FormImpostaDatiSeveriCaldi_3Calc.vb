''' <summary>
''' Dialog for choosing the posture, kept in Postura (1 sitting, 2 standing, 3 crouching), row 8 of
''' the severe-heat calculator's table.
''' </summary>
Public Class FormImpostaDatiSeveriCaldi_3Calc
    Private Sub FormImpostaDatiSeveriCaldi_3Calc_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormCalcolatriceSeveriCaldi.Enabled = True
    End Sub

    Private Sub FormImpostaDatiSeveriCaldi_3Calc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(143)
        FormCalcolatriceSeveriCaldi.Enabled = False
        Me.Button1.Text = StringaTesto(73)
        Me.Button2.Text = StringaTesto(6)
        Me.Label5.Text = TXT_LABEL(106)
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
        FormCalcolatriceSeveriCaldi.DataGridView1.Item(1, 8).Value = ComboBox1.Text
        Me.Close()
    End Sub
End Class
