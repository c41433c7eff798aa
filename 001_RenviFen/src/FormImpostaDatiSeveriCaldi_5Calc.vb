''' <summary>
''' Lets the user pick one of ten listed options and turns the chosen position into the coefficient
''' AbbFr, which it writes back to the calculator form. The calculator is disabled while this form
''' is open and re-enabled on close, so the two forms never take input together. Only Button1 writes
''' flag_AbbFr, and AbbFr is set from the table on load and on confirmation. Choosing in the combo
''' only previews the number in Label1. The same index-to-value table appears three times, and the
''' three copies must stay identical.
''' </summary>
Public Class FormImpostaDatiSeveriCaldi_5Calc
    Private Sub FormImpostaDatiSeveriCaldi_5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormCalcolatriceSeveriCaldi.Enabled = True
    End Sub
    Private Sub FormImpostaDatiSeveriCaldi_5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(143)
        FormCalcolatriceSeveriCaldi.Enabled = False
        Me.Button1.Text = StringaTesto(73)
        Me.Button2.Text = StringaTesto(6)

        'lingua
        Me.Label5.Text = TXT_LABEL(110)
       

        ''combo
        With Me.ComboBox1
            .Items.Add(TXT_LABEL(203))
            .Items.Add(TXT_LABEL(204))
            .Items.Add(TXT_LABEL(205))
            .Items.Add(TXT_LABEL(206))
            .Items.Add(TXT_LABEL(207))
            .Items.Add(TXT_LABEL(208))
            .Items.Add(TXT_LABEL(209))
            .Items.Add(TXT_LABEL(210))
            .Items.Add(TXT_LABEL(211))
            .Items.Add(TXT_LABEL(212))
        End With
        ' flag_AbbFr must be 0 to 9 because it indexes the ten items just added; this is how the
        ' stored choice is shown again each time the form opens.
        ComboBox1.Text = ComboBox1.Items(flag_AbbFr)

        ' Recomputes AbbFr from the stored index so that Label1 shows the value matching the
        ' restored item; an index outside 0 to 9 leaves AbbFr unchanged.
        Select Case flag_AbbFr
            Case 0
                AbbFr = 0.42
            Case 1
                AbbFr = 0.19
            Case 2
                AbbFr = 0.14
            Case 3
                AbbFr = 0.12
            Case 4
                AbbFr = 0.04
            Case 5
                AbbFr = 0.06
            Case 6
                AbbFr = 0.04
            Case 7
                AbbFr = 0.05
            Case 8
                AbbFr = 0.05
            Case 9
                AbbFr = 0.07

        End Select
        Me.Label1.Text = Convert.ToString(AbbFr)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Saves the position so the next load reselects it. For example, picking item 2 stores 2
        ' and sets AbbFr to 0.14, which goes into column 1, row 9 of the calculator grid. With
        ' nothing selected the index is -1, no case matches, and AbbFr keeps its previous value.
        flag_AbbFr = ComboBox1.SelectedIndex
        Select Case ComboBox1.SelectedIndex
            Case 0
                AbbFr = 0.42
            Case 1
                AbbFr = 0.19
            Case 2
                AbbFr = 0.14
            Case 3
                AbbFr = 0.12
            Case 4
                AbbFr = 0.04
            Case 5
                AbbFr = 0.06
            Case 6
                AbbFr = 0.04
            Case 7
                AbbFr = 0.05
            Case 8
                AbbFr = 0.05
            Case 9
                AbbFr = 0.07
        End Select
        Me.Label1.Text = AbbFr
        FormCalcolatriceSeveriCaldi.DataGridView1.Item(1, 9).Value = AbbFr
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Dim temp As Double
        ' Preview only: temp feeds Label1 and no shared value is written, so Cancel leaves AbbFr
        ' and flag_AbbFr as they were.
        Select Case ComboBox1.SelectedIndex
            Case 0
                temp = 0.42
            Case 1
                temp = 0.19
            Case 2
                temp = 0.14
            Case 3
                temp = 0.12
            Case 4
                temp = 0.04
            Case 5
                temp = 0.06
            Case 6
                temp = 0.04
            Case 7
                temp = 0.05
            Case 8
                temp = 0.05
            Case 9
                temp = 0.07
        End Select
        Me.Label1.Text = temp

    End Sub
End Class
