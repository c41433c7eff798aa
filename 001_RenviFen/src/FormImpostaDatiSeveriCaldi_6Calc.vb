''' <summary>
''' Lets the user tick any of eight listed items, each with a fixed weight, and sums the weights of
''' the ticked items into Abbp, which it writes to column 1, row 13 of the calculator grid. The
''' calculator is disabled while this form is open and re-enabled on close. Tick states persist in
''' the shared flag_Ap array and the sum in Abbp, and only Button1 writes either of them. The
''' working sum is kept in List_X until then.
''' </summary>
Public Class FormImpostaDatiSeveriCaldi_6Calc
    
    Private Sub FormImpostaDatiSeveriCaldi_6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormCalcolatriceSeveriCaldi.Enabled = True
    End Sub

    Private Sub FormImpostaDatiSeveriCaldi_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(143)
        FormCalcolatriceSeveriCaldi.Enabled = False
        Me.Button1.Text = StringaTesto(73)
        Me.Button2.Text = StringaTesto(6)

        'lingua
        Me.Label5.Text = TXT_LABEL(109)
       
        'visualizzazione check box
        Me.CheckedListBox1.Items.Add(StringaTesto(155), False)
        Me.CheckedListBox1.Items.Add(StringaTesto(156), False)
        Me.CheckedListBox1.Items.Add(StringaTesto(157), False)
        Me.CheckedListBox1.Items.Add(StringaTesto(158), False)
        Me.CheckedListBox1.Items.Add(StringaTesto(159), False)
        Me.CheckedListBox1.Items.Add(StringaTesto(160), False)
        Me.CheckedListBox1.Items.Add(StringaTesto(161), False)
        Me.CheckedListBox1.Items.Add(StringaTesto(162), False)


        Me.Label1.Text = Abbp

        Dim i As Integer

        ' Restores the saved tick states; flag_Ap must hold at least eight entries.
        For i = 0 To 7
            If flag_Ap(i) = False Then
                Me.CheckedListBox1.SetItemChecked(i, False)
            Else
                Me.CheckedListBox1.SetItemChecked(i, True)
            End If
        Next

        ' dichiarazione numerica
        Var_X(0) = 0.07
        Var_X(1) = 0.175
        Var_X(2) = 0.175
        Var_X(3) = 0.14
        Var_X(4) = 0.05
        Var_X(5) = 0.19
        Var_X(6) = 0.13
        Var_X(7) = 0.07

        ' Starts the working sum at the saved value, so applying without any change writes back
        ' the same Abbp instead of zero.
        List_X = Abbp

    End Sub

    Dim List_X As Double
    ''' <summary>
    ''' Weights for the eight items, by position; Var_X(7) declares indices 0 to 7.
    ''' </summary>
    Dim Var_X(7) As Double
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Abbp = List_X
        Dim i As Integer
        For i = 0 To 7
            flag_Ap(i) = Me.CheckedListBox1.GetItemChecked(i)
        Next
        FormCalcolatriceSeveriCaldi.DataGridView1.Item(1, 13).Value = Abbp
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        ' Rebuilds the sum from scratch on each selection change. For example, with items 0 and 5
        ' ticked it gives 0.07 + 0.19 = 0.26.
        List_X = 0
        Dim i As Integer = 0
        For i = 0 To 7
            If Me.CheckedListBox1.GetItemChecked(i) = True Then
                ' flag_Ap is written only on Apply.
                List_X += Var_X(i)
            End If
        Next
        Me.Label1.Text = List_X
    End Sub
End Class
