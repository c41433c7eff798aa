''' <summary>
''' Dialog for one numeric row (0 to 7) of the severe-heat calculator's table, the row given by
''' StatoInserimentoDati. Apply writes the typed number back into the table's value column.
''' </summary>
Public Class FormImpostaDatiSeveriCaldi_1Calc
    Private Sub FormImpostaDatiSeveriCaldi_1Calc_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormCalcolatriceSeveriCaldi.Enabled = True
    End Sub

    Private Sub FormImpostaDatiSeveriCaldi_1Calc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(143)
        FormCalcolatriceSeveriCaldi.Enabled = False
        Me.Button1.Text = StringaTesto(73)
        Me.Button2.Text = StringaTesto(6)
        With FormCalcolatriceSeveriCaldi.DataGridView1
            Me.Label5.Text = .Item(0, StatoInserimentoDati).Value
            Me.TextBox1.Text = .Item(1, StatoInserimentoDati).Value
            Me.Label1.Text = .Item(2, StatoInserimentoDati).Value
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The calculator reads the cell with Convert.ToDouble, so only a number is taken.
        If IsNumeric(TextBox1.Text) Then
            FormCalcolatriceSeveriCaldi.DataGridView1.Item(1, StatoInserimentoDati).Value = TextBox1.Text.Trim
            Me.Close()
        End If
    End Sub
End Class
