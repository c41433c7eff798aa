''' <summary>
''' ISO 7243 WBGT of the viewed data: WBGT indoor (0.7 Tnw + 0.3 Tg) and outdoor with solar load
''' (0.7 Tnw + 0.2 Tg + 0.1 Ta) from the averages found by column Tag in the statistics grid, the
''' subject's metabolic rate in W (DuBois body surface from mass and height) and the clothing
''' adjustment value (CAV). Form_AmbientiCaldi_Tabella_WBGT_Limiti compares the effective WBGT with
''' the reference values; the WBGT report (Form_VisualizzaDati.StampaReportWBGT) reads both forms.
''' </summary>
Public Class FormAmbientiCaldi
    Private fg_stampa_report As Boolean = True

    Private Sub FormAmbientiCaldi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = StringaTesto(109)
        Label_1.Text = "ISO 7243 - " & StringaTesto(109)
        Bt_report.Text = StringaTesto(272)
        Bt_exit.Text = StringaTesto(6)
        Bt_limiti.Text = StringaTesto(488)
        Lb_data.Text = StringaTesto(120)
        Label_30.Text = StringaTesto(121)

        ' Subject: rows of "name (unit)", value and description, as the report prints them.
        TipoDiVestiario = strVest
        TipoDiAttivita = strActiv
        Icl_clo_tot = strVestVal.Trim.Replace(".", SeparatoreDecimale)
        EnMet_Wm2 = strActivVal.Trim.Replace(".", SeparatoreDecimale) * 58.15
        Label22.Text = "m"
        Label21.Text = StringaTesto(3222)
        TextBox3.Text = "75"
        Label24.Text = TXT_LABEL(100)
        Label18.Text = "h"
        Label17.Text = StringaTesto(3223)
        TextBox4.Text = "1" & SeparatoreDecimale & "8"
        Label20.Text = TXT_LABEL(101)
        L_12.Text = "Icl"
        L_6.Text = StringaTesto(85)
        Label5.Text = Icl_clo_tot
        Label4.Text = TXT_LABEL(1008)
        L_14.Text = "M"
        L_15.Text = StringaTesto(81)
        Label16.Text = EnMet_Wm2
        Label13.Text = TXT_LABEL(1062)
        Label23.Text = "M"
        Label26.Text = "W"
        Label19.Text = StringaTesto(445)
        Label10.Text = "CAV"
        ComboBox_CAV_UnitMeas.Items.Clear()
        ComboBox_CAV_UnitMeas.Items.Add(StringaTesto(3233))
        ComboBox_CAV_UnitMeas.SelectedIndex = 0
        TextBox_CAV_VAL.Text = "0"
        Label_CAV.Text = StringaTesto(3153)
        Label14.Text = StringaTesto(3483) '"Comment"

        ' Clothing ensembles of ISO 7243 with their CAV (°C-WBGT), in the order of CAV_Ensemble.
        ComboBox_CAV_Ensemble.Items.Clear()
        ComboBox_CAV_Ensemble.Items.Add(StringaTesto(3477)) '"Work clothes"
        ComboBox_CAV_Ensemble.Items.Add(StringaTesto(3478)) '"Coveralls"
        ComboBox_CAV_Ensemble.Items.Add(StringaTesto(3479)) '"Double-layer woven clothing"
        ComboBox_CAV_Ensemble.Items.Add(StringaTesto(3480)) '"SMS polypropylene coveralls, single use"
        ComboBox_CAV_Ensemble.Items.Add(StringaTesto(3481)) '"Polyolefin coveralls, single use"
        ComboBox_CAV_Ensemble.Items.Add(StringaTesto(3482)) '"Limited-use vapour-barrier coveralls"
        ComboBox_CAV_Ensemble.SelectedIndex = 0

        GroupBox4.Text = StringaTesto(3476) '"Conditions"
        CheckBox1.Text = StringaTesto(495) 'acclimatised person
        CheckBox2.Text = StringaTesto(496) 'air movement
        CheckBox3.Text = StringaTesto(497) 'outdoors with solar load
        Label6.Text = StringaTesto(3484) '"Work description"
        Label15.Text = StringaTesto(3445) '"Notes"

        CaricaStatistica(DataGridViewStatistica)

        Lb_text_Ta.Text = StringaTesto(3359)
        Lb_sy_Ta.Text = "Ta"
        Lb_val_Ta.Text = "ERR"

        Lb_text_Tg.Text = StringaTesto(3358)
        Lb_sy_Tg.Text = "Tg"
        Lb_val_Tg.Text = "ERR"

        Lb_text_Tw.Text = StringaTesto(491)
        Lb_sy_Tw.Text = "Tnw"
        Lb_val_Tw.Text = "ERR"

        Lb_text_wbgti.Text = StringaTesto(3489) '"WBGT indoors or outdoors without solar load"
        Lb_sy_wbgti.Text = "WBGT(i)"
        Lb_val_wbgti.Text = "ERR"

        Lb_text_wbgto.Text = StringaTesto(3490) '"WBGT outdoors with solar load"
        Lb_sy_wbgto.Text = "WBGT(o)"
        Lb_val_wbgto.Text = "ERR"

        ' Only the slots of this analysis start flagged; the other analyses' stay as they left them.
        For Each i As Integer In {0, 1, 2, 7, 8}
            ValoreMedioAmbiente(i).Tipo = "ERR"
        Next

        ' Slots as FormAnalisiDati uses them for program A: 0 Tw, 1 Tg, 2 Ta, 7 WBGT(i), 8 WBGT(o).
        ' Tags: "304", "36" or "6" natural wet bulb, "302" Tg, "303" Ta.
        For i As Integer = 0 To DataGridViewStatistica.Columns.Count - 1
            Dim tag As String = Convert.ToString(DataGridViewStatistica.Columns(i).Tag)
            If tag = "304" Or tag = "36" Or tag = "6" Then
                ValoreMedioAmbiente(0).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(0).Tipo = Nothing
                Lb_sy_Tw.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Tw.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            If tag = "302" Then
                ValoreMedioAmbiente(1).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(1).Tipo = Nothing
                Lb_sy_Tg.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Tg.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            If tag = "303" Then
                ValoreMedioAmbiente(2).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(2).Tipo = Nothing
                Lb_sy_Ta.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Ta.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If
        Next

        ' The indoor index needs Tnw and Tg, the outdoor one Ta as well; without the indoor one the
        ' report is refused.
        If ValoreMedioAmbiente(0).Tipo <> Nothing Or ValoreMedioAmbiente(1).Tipo <> Nothing Then
            fg_stampa_report = False
        Else
            fg_stampa_report = True
            ValoreMedioAmbiente(7).Value = Math.Round(0.7 * ValoreMedioAmbiente(0).Value + 0.3 * ValoreMedioAmbiente(1).Value, 2)
            ValoreMedioAmbiente(7).Tipo = Nothing
            Lb_val_wbgti.Text = ValoreMedioAmbiente(7).Value
            If ValoreMedioAmbiente(2).Tipo = Nothing Then
                ValoreMedioAmbiente(8).Value = Math.Round(0.7 * ValoreMedioAmbiente(0).Value + 0.2 * ValoreMedioAmbiente(1).Value + 0.1 * ValoreMedioAmbiente(2).Value, 2)
                ValoreMedioAmbiente(8).Tipo = Nothing
                Lb_val_wbgto.Text = ValoreMedioAmbiente(8).Value
            End If
        End If

        CalcolaMetabolismo()
    End Sub

    ''' <summary>
    ''' Metabolic rate in W: DuBois body surface (0.202 m^0.425 h^0.725, m²) times the subject's
    ''' W/m². For 75 kg and 1.8 m the surface is about 1.94 m².
    ''' </summary>
    Private Sub CalcolaMetabolismo()
        Dim peso, altezza As Double
        If Double.TryParse(TextBox3.Text, peso) And Double.TryParse(TextBox4.Text, altezza) Then
            MetabolismoCalcolato = Math.Round(0.202 * peso ^ 0.425 * altezza ^ 0.725 * EnMet_Wm2, 1)
            Label25.Text = MetabolismoCalcolato
        Else
            Label25.Text = "ERR"
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged, TextBox4.TextChanged
        CalcolaMetabolismo()
    End Sub

    Private Sub ComboBox_CAV_Ensemble_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_CAV_Ensemble.SelectedIndexChanged
        Dim cav() As Double = {0, 0, 3, 0.5, 1, 11}
        If ComboBox_CAV_Ensemble.SelectedIndex >= 0 Then TextBox_CAV_VAL.Text = cav(ComboBox_CAV_Ensemble.SelectedIndex)
    End Sub

    Private Sub Bt_limiti_Click(sender As Object, e As EventArgs) Handles Bt_limiti.Click
        Using tabella As New Form_AmbientiCaldi_Tabella_WBGT_Limiti
            tabella.ShowDialog()
        End Using
    End Sub

    Private Sub Bt_report_Click(sender As Object, e As EventArgs) Handles Bt_report.Click
        If fg_stampa_report = False Then
            MessageBox.Show(StringaTesto1(4448), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        TipoDiReport = TipoReport.WBGT
        Form_VisualizzaDati.StampaReport()
    End Sub

    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub
End Class
