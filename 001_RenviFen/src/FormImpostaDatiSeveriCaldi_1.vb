''' <summary>
''' Dialog for one numeric row (0 to 7) of the PHS analysis table, the row given by
''' StatoInserimentoDati. Apply writes the typed number back into the table's value column.
''' </summary>
Public Class FormImpostaDatiSeveriCaldi_1
    Private Sub FormImpostaDatiSeveriCaldi_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormAmbientiSeveriCaldi.Enabled = True
    End Sub

    Private Sub FormImpostaDatiSeveriCaldi_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = StringaTesto(143)
        Location = New Point(FormAmbientiSeveriCaldi.Panel3.Location.X + 10, FormAmbientiSeveriCaldi.Panel3.Location.Y + 10)
        FormAmbientiSeveriCaldi.Enabled = False
        Button1.Text = StringaTesto(73)
        Button2.Text = StringaTesto(6)
        With FormAmbientiSeveriCaldi.DataGridView_1
            Label5.Text = .Item(0, StatoInserimentoDati).Value
            TextBox1.Text = .Item(1, StatoInserimentoDati).Value
            Label1.Text = .Item(2, StatoInserimentoDati).Value
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The analysis reads the cell with Convert.ToDouble, so only a number is taken.
        If IsNumeric(TextBox1.Text) Then
            FormAmbientiSeveriCaldi.DataGridView_1.Item(1, StatoInserimentoDati).Value = TextBox1.Text.Trim
            Me.Close()
        End If
    End Sub
End Class
