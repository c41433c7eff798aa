''' <summary>
''' Yes/no dialog for rows 10 to 12 of the PHS analysis table (StatoInserimentoDati): drinking
''' (D_bool), walking speed given (Ddefspeed_bool), walking direction given (Ddefdir_bool).
''' </summary>
Public Class FormImpostaDatiSeveriCaldi_4
    ''' <summary>
    ''' However this window closes, by either button or its close box, the analysis window that Load
    ''' disabled gets its input back.
    ''' </summary>
    Private Sub FormImpostaDatiSeveriCaldi_4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormAmbientiSeveriCaldi.Enabled = True
    End Sub

    Private Sub FormImpostaDatiSeveriCaldi_4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim si As Boolean
        Text = StringaTesto(143)
        Location = New Point(FormAmbientiSeveriCaldi.Panel3.Location.X + 10, FormAmbientiSeveriCaldi.Panel3.Location.Y + 10)
        FormAmbientiSeveriCaldi.Enabled = False
        Button1.Text = StringaTesto(73)
        Button2.Text = StringaTesto(6)
        Label5.Text = FormAmbientiSeveriCaldi.DataGridView_1.Item(0, StatoInserimentoDati).Value
        ComboBox1.Items.Add(StringaTesto(153))
        ComboBox1.Items.Add(StringaTesto(154))
        ' Only rows 10 to 12 have a flag. For any other row, si stays False and the box opens on
        ' item 1.
        Select Case StatoInserimentoDati
            Case 10
                si = D_bool
            Case 11
                si = Ddefspeed_bool
            Case 12
                si = Ddefdir_bool
        End Select
        ' Item 0 (text 153) stands for True and item 1 (text 154) for False, the same mapping
        ' Button1 reads back.
        If si Then ComboBox1.SelectedIndex = 0 Else ComboBox1.SelectedIndex = 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The flag is set before the cell, whose change runs the calculation.
        Select Case StatoInserimentoDati
            Case 10
                ' A flag becomes True only for item 0. For example, D_bool True opens on item 0,
                ' and applying without a change keeps it True.
                D_bool = (ComboBox1.SelectedIndex = 0)
            Case 11
                Ddefspeed_bool = (ComboBox1.SelectedIndex = 0)
            Case 12
                Ddefdir_bool = (ComboBox1.SelectedIndex = 0)
        End Select
        ' The cell receives the item's text, not the Boolean, so the table shows the chosen answer
        ' as worded, even for a row outside 10 to 12 whose flag was left alone.
        FormAmbientiSeveriCaldi.DataGridView_1.Item(1, StatoInserimentoDati).Value = ComboBox1.Text
        Me.Close()
    End Sub
End Class
