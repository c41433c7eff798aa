''' <summary>
''' A dialog for choosing one of ten listed options, showing the number tied to that option and
''' writing it back to FormAmbientiSeveriCaldi. On load it disables that form and places itself over
''' its Panel3. Confirming stores the index in the shared flag_AbbFr and the value in AbbFr, so the
''' next load restores the same choice. The same index-to-value table appears in three methods and
''' must be kept identical.
''' </summary>
Public Class FormImpostaDatiSeveriCaldi_5
    ''' <summary>
    ''' This runs on every close, through either button or otherwise, so the parent form never stays
    ''' disabled.
    ''' </summary>
    Private Sub FormImpostaDatiSeveriCaldi_5_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormAmbientiSeveriCaldi.Enabled = True
    End Sub

    Private Sub FormImpostaDatiSeveriCaldi_5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Text = StringaTesto(143)
        Location = New Point(FormAmbientiSeveriCaldi.Panel3.Location.X + 10, FormAmbientiSeveriCaldi.Panel3.Location.Y + 10)
        FormAmbientiSeveriCaldi.Enabled = False

        Button1.Text = StringaTesto(73)
        Button2.Text = StringaTesto(6)
        Label5.Text = TXT_LABEL(110)


        With ComboBox1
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

        ' flag_AbbFr indexes Items directly, so it must lie between 0 and 9 here or the lookup
        ' throws.
        ComboBox1.Text = ComboBox1.Items(flag_AbbFr)

        ' For example, flag_AbbFr = 2 selects the third entry and sets AbbFr to 0.14, which Label1
        ' then shows.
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

        Label1.Text = Convert.ToString(AbbFr)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' If nothing is selected, SelectedIndex is -1, no case matches, and AbbFr keeps its
        ' previous value.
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

        Label1.Text = AbbFr
        ' Column 1, row 9 of the parent grid is written only on confirmation, never through
        ' Button2.
        FormAmbientiSeveriCaldi.DataGridView_1.Item(1, 9).Value = CDbl(AbbFr)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Previews the value in Label1 only, leaving AbbFr and flag_AbbFr untouched so that cancelling
    ''' changes no shared state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim abb_val As Double

        Select Case ComboBox1.SelectedIndex
            Case 0
                abb_val = 0.42
            Case 1
                abb_val = 0.19
            Case 2
                abb_val = 0.14
            Case 3
                abb_val = 0.12
            Case 4
                abb_val = 0.04
            Case 5
                abb_val = 0.06
            Case 6
                abb_val = 0.04
            Case 7
                abb_val = 0.05
            Case 8
                abb_val = 0.05
            Case 9
                abb_val = 0.07
        End Select

        Label1.Text = CStr(abb_val)

    End Sub

End Class
