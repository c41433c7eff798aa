Imports ZedGraph

''' <summary>
''' ISO 7730 PMV and PPD of the viewed data: the averages of Ta, Tr, Va and RH (found by column Tag
''' in the statistics grid) with the subject's clothing, activity and mechanical efficiency
''' confirmed in FormCaricaDatiSoggetto. The PMV report (Form_VisualizzaDati.StampaReportPMV) reads
''' the labels and the chart of this form.
''' </summary>
Public Class FormAmbientiModerati
    ''' <summary>
    ''' Gates the report button. Load sets it False when any of Ta, Tr, Va or RH has no column in
    ''' the grid, and True just before CalcolaPMV fills the labels and chart the report reads.
    ''' </summary>
    Private fg_stampa_report As Boolean = True

    Private Sub FormAmbientiModerati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every caption comes from the localized text table by index, so a change of wording
        ' belongs in the table entry, not in this code.
        Text = StringaTesto(107)
        Label_1.Text = "ISO 7730 - " & StringaTesto(107)
        Bt_report.Text = StringaTesto(272)
        Bt_exit.Text = StringaTesto(6)
        Lb_data.Text = StringaTesto(120)
        Label_30.Text = StringaTesto(121)
        Lb_title.Text = StringaTesto(122)

        ' Subject: clothing, activity and mechanical efficiency, as symbol, text and value.
        Lb_soggetto_1.Text = StringaTesto(3375) 'Vestiti:
        Lb_soggetto_2.Text = StringaTesto(3376) 'Attività:
        ' The subject's choices go both to the text boxes and to the shared TipoDiVestiario and
        ' TipoDiAttivita.
        Tb_soggetto_1.Text = strVest
        Tb_soggetto_2.Text = strActiv
        TipoDiVestiario = strVest
        TipoDiAttivita = strActiv
        ' The period is replaced by SeparatoreDecimale before the string is converted to a number,
        ' so a stored "0.5" reads as 0.5 when the separator in use is a comma.
        Icl_clo_tot = strVestVal.Trim.Replace(".", SeparatoreDecimale)
        ' The metabolic rate in met is converted with 58.15 W/m² per met; for example, 1.2 met
        ' gives 69.78 W/m².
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

        ' Calculation parameters, as FormCalcolatriceModerati shows them.
        Lb_par01.Text = StringaTesto(399)
        Lb_par02.Text = StringaTesto(400)
        Lb_par03.Text = StringaTesto(401)
        Lb_par04.Text = StringaTesto(402)
        Lb_par05.Text = StringaTesto(403)
        Lb_par06.Text = StringaTesto(404)
        Lb_par07.Text = StringaTesto(405)
        Lb_par08.Text = StringaTesto(406)
        Lb_par09.Text = StringaTesto(407)
        Lb_par10.Text = StringaTesto(416)
        Lb_um02.Text = StringaTesto(415)
        Lb_um03.Text = StringaTesto(340)
        Lb_um04.Text = StringaTesto(415)
        Lb_um05.Text = StringaTesto(415)
        Lb_um06.Text = StringaTesto(415)
        Lb_um07.Text = StringaTesto(415)
        Lb_um08.Text = StringaTesto(415)
        Lb_um09.Text = StringaTesto(415)
        Lb_um10.Text = StringaTesto(417)

        ' The grid must be filled here, because the tag loop below reads its columns and rows.
        CaricaStatistica(DataGridViewStatistica)

        Lb_text_RH.Text = StringaTesto(3360)
        Lb_sy_RH.Text = "RH"
        ' "ERR" stays in each value label unless a column with the matching tag replaces it.
        Lb_val_RH.Text = "ERR"

        Lb_text_Ta.Text = StringaTesto(3359)
        Lb_sy_Ta.Text = "Ta"
        Lb_val_Ta.Text = "ERR"

        Lb_text_Tg.Text = StringaTesto(3358)
        Lb_sy_Tg.Text = "Tg"
        Lb_val_Tg.Text = "ERR"

        Lb_text_Tr.Text = StringaTesto(3361)
        Lb_sy_Tr.Text = "Tr"
        Lb_val_Tr.Text = "ERR"

        Lb_text_Va.Text = StringaTesto(3362)
        Lb_sy_Va.Text = "Va"
        Lb_val_Va.Text = "ERR"

        ' Only the slots of this analysis start flagged; the other analyses' stay as they left them.
        For Each i As Integer In {3, 4, 5, 9}
            ValoreMedioAmbiente(i).Tipo = "ERR"
        Next

        ' Same tags and slots as FormAmbientiSeveriCaldi_Load: "24" or "1" RH, "303" Ta, "308" Tr,
        ' "26" Va, "302" Tg (shown only).
        For i As Integer = 0 To DataGridViewStatistica.Columns.Count - 1
            If DataGridViewStatistica.Columns(i).Tag = "24" Or DataGridViewStatistica.Columns(i).Tag = "1" Then
                ' Row index 2 is the row read for every quantity. Clearing Tipo marks the slot as
                ' found. When both tag "24" and tag "1" are present, the column further right
                ' overwrites the earlier one.
                ValoreMedioAmbiente(4).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(4).Tipo = Nothing
                Lb_sy_RH.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_RH.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            If DataGridViewStatistica.Columns(i).Tag = "303" Then
                ValoreMedioAmbiente(3).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(3).Tipo = Nothing
                Lb_sy_Ta.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Ta.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            If DataGridViewStatistica.Columns(i).Tag = "308" Then
                ValoreMedioAmbiente(9).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(9).Tipo = Nothing
                Lb_sy_Tr.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Tr.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            If DataGridViewStatistica.Columns(i).Tag = "26" Then
                ValoreMedioAmbiente(5).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(5).Tipo = Nothing
                Lb_sy_Va.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Va.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            If DataGridViewStatistica.Columns(i).Tag = "302" Then
                Lb_sy_Tg.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Tg.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If
        Next

        ' A slot still holding "ERR" had no column. A single missing quantity blocks both the
        ' calculation and the report.
        If (ValoreMedioAmbiente(4).Tipo <> Nothing Or
            ValoreMedioAmbiente(3).Tipo <> Nothing Or
            ValoreMedioAmbiente(9).Tipo <> Nothing Or
            ValoreMedioAmbiente(5).Tipo <> Nothing) Then
            fg_stampa_report = False
            Lb_result_PMV.Text = "ERR"
            Lb_result_PPD.Text = "ERR"
        Else
            fg_stampa_report = True
            ' Reached only when all four averages were found, so CalcolaPMV never reads a slot
            ' left at "ERR".
            CalcolaPMV()
        End If
    End Sub

    ''' <summary>
    ''' ModulePMV.Calcolo_PMV on the averages, with the external work taken as the efficiency share
    ''' of the metabolic rate (W = M × Rend / 100). The parameter labels follow
    ''' FormCalcolatriceModerati.Ricalcola; PMV to two decimals, PPD to one.
    ''' </summary>
    Private Sub CalcolaPMV()
        ' Slot numbers match the Load loop: 3 is Ta, 9 is Tr, 5 is Va and 4 is RH.
        Dim ta As Double = ValoreMedioAmbiente(3).Value
        Dim tr As Double = ValoreMedioAmbiente(9).Value
        Dim va As Double = ValoreMedioAmbiente(5).Value
        Dim ur As Double = ValoreMedioAmbiente(4).Value

        ' The arguments go in this order: humidity, air temperature, radiant temperature, air
        ' speed, clothing, metabolic rate and external work. With M = 69.78 W/m² and Rend = 10, W
        ' = 6.978 W/m²; with Rend = 0, W = 0.
        Calcolo_PMV(ur, ta, tr, va, Icl_clo_tot, EnMet_Wm2, EnMet_Wm2 * Rend / 100.0)

        ' These intermediate results are public fields of ModulePMV set by the call above, so they
        ' must be read after it.
        Lb_val01.Text = Math.Round(ModulePMV.fcl, 2)
        Lb_val02.Text = Math.Round(ModulePMV.Hcf, 2)
        Lb_val03.Text = Math.Round(ModulePMV.Tcl, 2)
        Lb_val04.Text = Math.Round(ModulePMV.Hl1, 2)
        Lb_val05.Text = Math.Round(ModulePMV.Hl2, 2)
        Lb_val06.Text = Math.Round(ModulePMV.Hl3, 2)
        Lb_val07.Text = Math.Round(ModulePMV.Hl4, 2)
        Lb_val08.Text = Math.Round(ModulePMV.Hl5, 2)
        Lb_val09.Text = Math.Round(ModulePMV.Hl6, 2)
        ' Pa is divided by 1000 and kept to three decimals, where the other values keep two.
        Lb_val10.Text = Math.Round(ModulePMV.Pa / 1000, 3)

        ' Only the shared display values are rounded. Variabili.PMV and Variabili.PPD stay
        ' unrounded for the scale and the chart.
        PMV_Visualizzato = Math.Round(Variabili.PMV, 2)
        PPD_Visualizzato = Math.Round(Variabili.PPD, 1)
        Lb_result_PMV.Text = PMV_Visualizzato
        Lb_result_PPD.Text = PPD_Visualizzato

        ' The seven-point thermal sensation scale of ISO 7730, from the nearest whole PMV.
        Select Case CInt(Math.Max(-3, Math.Min(3, Math.Round(Variabili.PMV, MidpointRounding.AwayFromZero))))
            ' The PMV is rounded away from zero and then clamped to -3..3 before matching. For
            ' example, 2.5 gives 3, -0.5 gives -1 and 1.4 gives 1, while -3.7 gives -4, is clamped
            ' to -3 and falls to Case Else.
            Case 3
                ScalaSensazioneTermica = StringaTesto(446) 'hot
            Case 2
                ScalaSensazioneTermica = StringaTesto(447) 'warm
            Case 1
                ScalaSensazioneTermica = StringaTesto(3468) '"Slightly warm"
            Case 0
                ScalaSensazioneTermica = StringaTesto(448) 'neutral
            Case -1
                ScalaSensazioneTermica = StringaTesto(3469) '"Slightly cool"
            Case -2
                ScalaSensazioneTermica = StringaTesto(449) 'cool
            Case Else
                ScalaSensazioneTermica = StringaTesto(450) 'cold
        End Select
        Tb_result_PMV.Text = ScalaSensazioneTermica

        ' The chart is drawn only from here, so it stays empty when Load found a quantity missing.
        CreateChart()
    End Sub

    ''' <summary>
    ''' PPD against PMV from -3 to +3, with the computed point, as FormCalcolatriceModerati draws it.
    ''' </summary>
    Private Sub CreateChart()
        With zg_PMV.GraphPane
            .Title.Text = StringaTesto(107)
            .XAxis.Title.Text = StringaTesto(127) ' PMV (-)
            .YAxis.Title.Text = StringaTesto(128) 'PPD (%)
            .XAxis.Scale.Min = -3
            .XAxis.Scale.Max = 3
            .XAxis.Scale.MajorStep = 1
            .YAxis.Scale.Min = 0
            .YAxis.Scale.Max = 100
            .IsFontsScaled = False

            Dim PPD_table As New PointPairList
            ' This builds 61 points, from -3.0 to 3.0 in steps of 0.1. Dividing by 10.0 keeps px a
            ' Double.
            For i As Integer = -30 To 30
                Dim px As Double = i / 10.0
                ' PPD = 100 - 95 exp(-0.03353 PMV^4 - 0.2179 PMV^2). PMV 0 gives 5 %, and PMV of
                ' +1 or -1 gives about 26.1 %.
                PPD_table.Add(px, 100.0 - 95.0 * Math.Exp(-0.03353 * px ^ 4 - 0.2179 * px ^ 2))
            Next
            Dim CurrPoint As New PointPairList
            ' The marked point uses the unrounded PMV and PPD, unlike the result labels.
            CurrPoint.Add(Variabili.PMV, Variabili.PPD)

            ' Clearing first keeps repeated calls from stacking copies of the curves.
            .CurveList.Clear()
            .AddCurve("", CurrPoint, Color.Blue, SymbolType.Diamond)
            .AddCurve("", PPD_table, Color.Red, SymbolType.None)
        End With
        ' AxisChange has ZedGraph recompute the axes for the new curves, and Refresh then repaints
        ' the control.
        zg_PMV.AxisChange()
        zg_PMV.Refresh()
    End Sub

    Private Sub Bt_report_Click(sender As Object, e As EventArgs) Handles Bt_report.Click
        ' The flag set in Load blocks the report when PMV could not be computed, because the
        ' result labels then hold "ERR".
        If fg_stampa_report = False Then
            MessageBox.Show(StringaTesto1(4448), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The report kind is stored in the shared TipoDiReport before StampaReport is called.
        TipoDiReport = TipoReport.PMV
        Form_VisualizzaDati.StampaReport()
    End Sub

    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub
End Class
