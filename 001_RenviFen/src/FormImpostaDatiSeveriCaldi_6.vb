''' <summary>
''' Dialog for picking which days apply: the seven weekdays plus midweek holidays. Each checked day
''' adds a fixed weight to a running total shown in Label1. Apply copies that total to the shared
''' Abbp, the check states to flag_Ap, and the value into cell (1, 13) of the owner's grid. The
''' owner form stays disabled while this dialog is open.
''' </summary>
Public Class FormImpostaDatiSeveriCaldi_6
    Dim List_X As Double
    ''' <summary>
    ''' Per-day weights indexed like the list items 0 to 7. Checking all eight gives 1.0.
    ''' </summary>
    Dim Var_X(7) As Double
    Private Sub FormImpostaDatiSeveriCaldi_6_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close, whether through Apply or Button2, so the owner is always
        ' re-enabled.
        FormAmbientiSeveriCaldi.Enabled = True
    End Sub
    Private Sub FormImpostaDatiSeveriCaldi_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = StringaTesto(143)
        Me.Location = New Point(FormAmbientiSeveriCaldi.Panel3.Location.X + 10, FormAmbientiSeveriCaldi.Panel3.Location.Y + 10)
        FormAmbientiSeveriCaldi.Enabled = False
        Bt_apply.Text = StringaTesto(73)
        Button2.Text = StringaTesto(6)
        Label5.Text = TXT_LABEL(109)
        CheckedListBox1.Items.Clear()
        CheckedListBox1.Items.Add(StringaTesto(155), False) 'Lun
        CheckedListBox1.Items.Add(StringaTesto(156), False) 'Mar
        CheckedListBox1.Items.Add(StringaTesto(157), False) 'Mer
        CheckedListBox1.Items.Add(StringaTesto(158), False) 'Gio
        CheckedListBox1.Items.Add(StringaTesto(159), False) 'Ven
        CheckedListBox1.Items.Add(StringaTesto(160), False) 'Sab
        CheckedListBox1.Items.Add(StringaTesto(161), False) 'Dom
        CheckedListBox1.Items.Add(StringaTesto(162), False) 'Festivi Infrasettimanali

        Label1.Text = Abbp
        ' Starting from the stored total means Apply without changing any check writes the same
        ' value back.
        List_X = Abbp
        For i = 0 To 7
            If flag_Ap(i) = False Then
                CheckedListBox1.SetItemChecked(i, False)
            Else
                CheckedListBox1.SetItemChecked(i, True)
            End If
        Next
        Var_X(0) = 0.07 'lun
        Var_X(1) = 0.175 'mar
        Var_X(2) = 0.175 'mer
        Var_X(3) = 0.14 'gio
        Var_X(4) = 0.05 'ven
        Var_X(5) = 0.19 'sab
        Var_X(6) = 0.13 'dom
        Var_X(7) = 0.07 'Festivi
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_apply.Click
        ' Commit happens only here. Closing by any other way discards the edits.
        Abbp = List_X
        For i = 0 To 7
            flag_Ap(i) = CheckedListBox1.GetItemChecked(i)
        Next
        FormAmbientiSeveriCaldi.DataGridView_1.Item(1, 13).Value = CDbl(Abbp)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        ' Rebuilt from scratch on each selection change. For example, Monday and Saturday checked
        ' gives 0.07 + 0.19 = 0.26.
        List_X = 0
        For i = 0 To 7
            If CheckedListBox1.GetItemChecked(i) = True Then
                List_X += Var_X(i)
            End If
        Next
        Label1.Text = List_X
    End Sub
End Class
