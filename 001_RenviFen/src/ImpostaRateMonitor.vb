''' <summary>
''' Monitor setup: the sampling rate and, for up to three live charts, the four quantities each one shows, chosen
''' among the connected program's record (in the order MDIStopMonitor's MeasMonitor_* read it, so that a choice's
''' position is its grafo().indice). START opens MDIStopMonitor.
''' </summary>
Public Class ImpostaRateMonitor

    ''' <summary>
    ''' Position in this list plus one is the combo index saved in grafo().indice. For program C,
    ''' firmware with "A" and LOW below 11 gives nine names, and 11 or more adds CO. Other firmware
    ''' gives seven. An unmatched program gives none, so only "--" is offered.
    ''' </summary>
    Private Function Grandezze() As String()
        If ProgrammaOperativo = Prog_IAQ Then Return {"CO2", "CO", "RH", "T1", "Patm", "Va", "T2", "FVa", "DP", "AH", "MR", "TW", "HE"}
        If ProgrammaOperativo = Prog_A Then Return {"Tw", "Tg", "Ta", "Pr", "RH", "Va", "Tr", "WBGT(i)", "WBGT(o)", "WCI"}
        If ProgrammaOperativo = Prog_B Then Return {"Th", "Tb", "Tn", "Tk", "Tf", "Tp", "Dt"}
        If ProgrammaOperativo = Prog_C Then
            If firmware_ver_HIGH.Contains("A") Then
                If Convert.ToInt16(firmware_ver_LOW) < 11 Then Return {"Lx_1", "Lx_2", "Ta", "Trh", "RH", "Va", "Fl", "Tv", "CO2"}
                Return {"Lx_1", "Lx_2", "Ta", "Trh", "RH", "Va", "Fl", "Tv", "CO2", "CO"}
            End If
            Return {"Lx", "Ta", "Trh", "RH", "Va", "Fl", "Tv"}
        End If
        Return {}
    End Function

    Private Function Combo(ByVal n As Integer) As ComboBox
        Return {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12}(n)
    End Function

    Private Sub ImpostaRateMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(3)
        Label1.Text = "Sample rate [s]"
        GroupBox1.Text = StringaTesto(66)
        GroupBox2.Text = StringaTesto(67)
        GroupBox3.Text = StringaTesto(68)
        CheckBox1.Text = StringaTesto(67)
        CheckBox2.Text = StringaTesto(68)
        Button1.Text = StringaTesto(89)
        Button2.Text = StringaTesto(6)

        ' RateMonitor holds milliseconds. Integer division gives seconds, clamped to the control's
        ' 1–3600 range: 1000 ms shows 1, and 500 ms would give 0 and shows 1.
        NumericUpDown1.Value = Math.Max(1, Math.Min(3600, RateMonitor.Value \ 1000))
        CheckBox1.Checked = Graf_2
        CheckBox2.Checked = Graf_3
        GroupBox2.Enabled = Graf_2
        GroupBox3.Enabled = Graf_3

        ' "--" (indice 0) leaves a slot empty; the last choice is offered again, else the quantities in order
        Dim nomi() As String = Grandezze()
        Dim scelte As Boolean = grafo.Any(Function(g) g.indice > 0)
        For i = 0 To 11
            Combo(i).Items.Clear()
            Combo(i).Items.Add("--")
            Combo(i).Items.AddRange(nomi)
            ' With no saved choice, combo i gets quantity i+1 in list order. With program B's
            ' seven names, combos 7 to 11 fall back to "--" on the next line.
            Dim indice As Integer = If(scelte, grafo(i).indice, i + 1)
            ' Also catches a saved index from a program with more quantities than the current one.
            Combo(i).SelectedIndex = If(indice < Combo(i).Items.Count, indice, 0)
        Next
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged
        GroupBox2.Enabled = CheckBox1.Checked
        GroupBox3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Seconds back to milliseconds, e.g. 5 becomes 5000.
        RateMonitor.Value = NumericUpDown1.Value * 1000
        For i = 0 To 11
            ' 0 means "--" and n means the n-th name of Grandezze; testo keeps the text that was
            ' shown.
            grafo(i).indice = Combo(i).SelectedIndex
            grafo(i).testo = Combo(i).Text
        Next
        Graf_1 = True
        Graf_2 = CheckBox1.Checked
        Graf_3 = CheckBox2.Checked
        Me.Close()
        MDIStopMonitor.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
