''' <summary>
''' ISO 7730 local thermal discomfort of the viewed data (HD32.1 program B): percentage dissatisfied
''' by the vertical air temperature difference between head and ankles, by the floor temperature
''' and by the radiant temperature asymmetry, from the averages found by column Tag in the
''' statistics grid. The discomfort report (Form_VisualizzaDati.StampaReportDiscomfort) reads the
''' labels of this form.
''' </summary>
Public Class FormDiscomfortModerati
    Private fg_stampa_report As Boolean = True

    Private Sub FormDiscomfortModerati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = StringaTesto(3337)
        Label_1.Text = "ISO 7730 - " & StringaTesto(3337)
        Bt_report.Text = StringaTesto(272)
        Bt_exit.Text = StringaTesto(6)
        Lb_data.Text = StringaTesto(120)
        Label_30.Text = StringaTesto(121)
        Lb_title.Text = StringaTesto(122)

        Lb_soggetto_1.Text = StringaTesto(3375) 'Vestiti:
        Lb_soggetto_2.Text = StringaTesto(3376) 'Attività:
        Tb_soggetto_1.Text = strVest
        Tb_soggetto_2.Text = strActiv
        TipoDiVestiario = strVest
        TipoDiAttivita = strActiv
        Icl_clo_tot = strVestVal.Trim.Replace(".", SeparatoreDecimale)
        EnMet_Wm2 = strActivVal.Trim.Replace(".", SeparatoreDecimale) * 58.15
        Lb_sog_00.Text = StringaTesto(123).Trim() & " (" & StringaTesto(85).Trim() & ")"
        Lb_sog_01.Text = TXT_LABEL(1008)
        Lb_sog_02.Text = Icl_clo_tot
        Lb_sog_10.Text = StringaTesto(124).Trim() & " (" & StringaTesto(81).Trim() & ")"
        Lb_sog_11.Text = TXT_LABEL(1062)
        Lb_sog_12.Text = EnMet_Wm2
        Lb_sog_20.Text = "W (" & StringaTesto(363).Trim() & ")"
        Lb_sog_21.Text = StringaTesto(3440) '"Mechanical efficiency"
        Lb_sog_22.Text = Rend

        Lb_tempPavimento_title.Text = StringaTesto(430)
        Lb_deltaTtemp_title.Text = StringaTesto(429)
        Lb_asimmetria_title.Text = StringaTesto(431)
        Lb_asimmetria_pav_soffitto_title.Text = StringaTesto(3472) '"Ceiling"
        Lb_asimmetria_parete_parete_title.Text = StringaTesto(3473) '"Wall"
        ' The report joins symbol, value and unit with no separator for the first two results.
        Lb_sy_PD_tempPavimento.Text = "PD = "
        Lb_sy_PD_deltaTtemp.Text = "PD = "
        Lb_sy_PD_soffitto_caldo.Text = "PD a - " & StringaTesto(432)
        Lb_sy_PD_parete_fredda.Text = "PD b - " & StringaTesto(433)
        Lb_sy_PD_soffitto_freddo.Text = "PD c - " & StringaTesto(434)
        Lb_sy_PD_parete_calda.Text = "PD d - " & StringaTesto(435)
        For Each lb As Label In New Label() {Lb_um_PD_tempPavimento, Lb_um_PD_deltaTtemp, Lb_um_PD_soffitto_caldo,
                                             Lb_um_PD_soffitto_freddo, Lb_um_PD_parete_calda, Lb_um_PD_parete_fredda}
            lb.Text = " " & StringaTesto(363)
        Next

        CaricaStatistica(DataGridViewStatistica)

        ' Symbol, text and the ERR shown until the measure is found; slots 10 Th, 11 Tb, 12 Tn,
        ' 13 Tk, 14 Tf, 15 Tp, 16 Dt, apart from those of the other analyses.
        Dim sy() As Label = {Lb_sy_Th, Lb_sy_Tb, Lb_sy_Tn, Lb_sy_Tk, Lb_sy_Tf, Lb_sy_P, Lb_sy_Dt}
        Dim txt() As Label = {Lb_text_Th, Lb_text_Tb, Lb_text_Tn, Lb_text_Tk, Lb_text_Tf, Lb_text_P, Lb_text_Dt}
        Dim val() As Label = {Lb_val_Th, Lb_val_Tb, Lb_val_Tn, Lb_val_Tk, Lb_val_Tf, Lb_val_P, Lb_val_Dt}
        Dim simboli() As String = {"Th", "Tb", "Tn", "Tk", "Tf", "Tp", "Dt"}
        Dim testi() As String = {StringaTesto(420), StringaTesto(421), StringaTesto(3474), StringaTesto(422),
                                 StringaTesto(423), StringaTesto(3475), StringaTesto(426)} '"Air temperature at neck level", "Net radiometer temperature"
        ' Tags (type codes of EstraiTypeMeasRes): Th 256, Tb 257, Tn 258, Tk 259, Tf 260, Tp 261
        ' or P 263, DT 262.
        Dim tags()() As String = {New String() {"256"}, New String() {"257"}, New String() {"258"}, New String() {"259"},
                                  New String() {"260"}, New String() {"261", "263"}, New String() {"262"}}

        Dim medie() As tipomis = ValoreMedioAmbiente
        For k As Integer = 0 To sy.Length - 1
            medie(10 + k).Tipo = "ERR"
            sy(k).Text = simboli(k)
            txt(k).Text = testi(k)
            val(k).Text = "ERR"
            For i As Integer = 0 To DataGridViewStatistica.Columns.Count - 1
                If tags(k).Contains(Convert.ToString(DataGridViewStatistica.Columns(i).Tag)) Then
                    medie(10 + k).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                    medie(10 + k).Tipo = Nothing
                    sy(k).Text = DataGridViewStatistica.Columns(i).HeaderText
                    val(k).Text = DataGridViewStatistica.Rows(2).Cells(i).Value
                End If
            Next
        Next

        ' Th and Tk give the vertical difference, Tf the floor, Dt the asymmetry; without any of
        ' them the report is refused.
        fg_stampa_report = (medie(10).Tipo = Nothing And medie(13).Tipo = Nothing And
                            medie(14).Tipo = Nothing And medie(16).Tipo = Nothing)

        Lb_val_PD_deltaTtemp.Text = "ERR"
        Lb_val_PD_tempPavimento.Text = "ERR"
        For Each lb As Label In New Label() {Lb_val_PD_soffitto_caldo, Lb_val_PD_soffitto_freddo, Lb_val_PD_parete_calda, Lb_val_PD_parete_fredda}
            lb.Text = "ERR"
        Next
        If medie(10).Tipo = Nothing And medie(13).Tipo = Nothing Then
            Lb_val_PD_deltaTtemp.Text = Math.Round(CalcolaPD_testa_caviglie(medie(10).Value - medie(13).Value), 1)
        End If
        If medie(14).Tipo = Nothing Then
            Lb_val_PD_tempPavimento.Text = Math.Round(CalcolaPD_pavimento(medie(14).Value), 1)
        End If
        If medie(16).Tipo = Nothing Then
            Dim tpr As Double = Math.Abs(medie(16).Value)
            Lb_val_PD_soffitto_caldo.Text = Math.Round(CalcolaAsimmetria(1, tpr), 1)
            Lb_val_PD_parete_fredda.Text = Math.Round(CalcolaAsimmetria(2, tpr), 1)
            Lb_val_PD_soffitto_freddo.Text = Math.Round(CalcolaAsimmetria(3, tpr), 1)
            Lb_val_PD_parete_calda.Text = Math.Round(CalcolaAsimmetria(4, tpr), 1)
        End If
    End Sub

    ''' <summary>
    ''' ISO 7730 vertical air temperature difference between head and ankles, as
    ''' FormCalcolatriceDiscomfort: the sign is ignored and from 8 °C up the result is 100.
    ''' </summary>
    Private Function CalcolaPD_testa_caviglie(ByVal delta As Double) As Double
        delta = Math.Abs(delta)
        If delta >= 8 Then Return 100
        Return 100 / (1 + Math.Exp(5.76 - 0.856 * delta))
    End Function

    ' ISO 7730 warm or cool floor, as FormCalcolatriceDiscomfort.
    Private Function CalcolaPD_pavimento(ByVal pavimento As Double) As Double
        Return 100 - 94 * Math.Exp(-1.387 + 0.118 * pavimento - 0.0025 * pavimento ^ 2)
    End Function

    ''' <summary>
    ''' ISO 7730 radiant temperature asymmetry, the four curves of FormCalcolatriceDiscomfort: 1 warm
    ''' ceiling, 2 cool wall, 3 cool ceiling, 4 warm wall.
    ''' </summary>
    Private Function CalcolaAsimmetria(ByVal tipo As Integer, ByVal temperatura As Double) As Double
        Select Case tipo
            Case 1
                Return 100 / (1 + Math.Exp(2.84 - 0.174 * temperatura)) - 5.5
            Case 2
                Return 100 / (1 + Math.Exp(6.61 - 0.345 * temperatura))
            Case 3
                Return 100 / (1 + Math.Exp(9.93 - 0.5 * temperatura))
            Case Else
                Return 100 / (1 + Math.Exp(3.72 - 0.052 * temperatura)) - 3.5
        End Select
    End Function

    Private Sub Bt_report_Click(sender As Object, e As EventArgs) Handles Bt_report.Click
        If fg_stampa_report = False Then
            MessageBox.Show(StringaTesto1(4448), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        TipoDiReport = TipoReport.Discomfort
        Form_VisualizzaDati.StampaReport()
    End Sub

    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub
End Class
