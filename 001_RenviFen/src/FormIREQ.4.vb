Partial Public Class FormIREQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captions, subject data and the averages of the viewed data (found by column Tag in the
    ''' statistics grid), then the cold-stress results: IREQ and Dlim, wind chill, recovery time.
    ''' With Ta, Tr, Va or RH missing the panel shows ERR and the report is refused.
    ''' </summary>
    Private Sub FormIREQ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = StringaTesto(108)
        Label112.Text = "ISO 11079 - " & StringaTesto(108)
        Bt_report.Text = StringaTesto(272)
        Bt_exit.Text = StringaTesto(6)
        Lb_data.Text = StringaTesto(120)
        Label_30.Text = StringaTesto(121)
        Label_87.Text = StringaTesto(122)

        'Ambiente
        Label_12.Text = StringaTesto(3375) 'Vestiti:
        Label_6.Text = StringaTesto(3376) 'Attività:
        Label_4.Text = TXT_LABEL(1008)
        L_12.Text = StringaTesto(123).Trim() & " (" & StringaTesto(85).Trim() & ")"
        Label_13.Text = TXT_LABEL(1062)
        L_14.Text = StringaTesto(124) & " (" & StringaTesto(81) & ")"

        ' The two result panels share the place under the choice between them.
        Panel_IREQ.Location = New Point(0, 115)
        Panel_IREQ.Size = New Size(Panel3.Width, Panel3.Height - 115)
        Panel_RT.Location = Panel_IREQ.Location
        Panel_RT.Size = Panel_IREQ.Size
        Rb_IREQ.Text = "IREQ, Dlim"
        Rb_RT.Text = "RT"
        LbTitle_IREQ.Text = StringaTesto1(4091) 'Required clothing insulation
        LbTitle_RT.Text = StringaTesto1(4092) 'Heat tolerance
        LbText_IREQ.Text = TXT_LABEL(248)
        LbText_Iclr.Text = TXT_LABEL(250)
        LbText_Dlim.Text = StringaTesto(169)
        LbText_RT.Text = StringaTesto(170)
        LbName_IREQ.Text = StringaTesto(184)
        LbName_Iclr.Text = StringaTesto(893)
        LbName_Dlim.Text = StringaTesto(215)
        LbName_RT.Text = StringaTesto(247)
        LbUm_IREQ.Text = StringaTesto(200)
        LbUm_Iclr.Text = StringaTesto(202)
        LbUm_Dlim.Text = StringaTesto(231)
        LbUm_RT.Text = StringaTesto(231)
        LbNeutral_IREQ_Dlim.Text = StringaTesto(269)
        LbNeutral_RT.Text = StringaTesto(269)
        LbMin_IREQ_Dlim.Text = StringaTesto(270)
        LbVal_RT.Text = "-"

        caricaDatiSoggetto()

        Label_5.Text = Icl_clo_tot
        Label_16.Text = EnMet_Wm2

        CaricaStatistica(DataGridViewStatistica)

        Lb_text_RH.Text = StringaTesto(3360)
        Lb_sy_RH.Text = "RH"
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

        ' The wind chill temperature is computed from Ta and Va, not read from the data.
        Lb_text_WCI.Text = StringaTesto(890)
        Lb_sy_WCI.Text = StringaTesto1(4094)
        Lb_val_WCI.Text = "ERR"

        ' Only the slots of this analysis start flagged; the other analyses' stay as they left them.
        For Each i As Integer In {3, 4, 5, 9}
            ValoreMedioAmbiente(i).Tipo = "ERR"
        Next

        ' Same tags and slots as FormAmbientiSeveriCaldi_Load: "24" or "1" RH, "303" Ta, "308" Tr,
        ' "26" Va, "302" Tg (shown only).
        For i As Integer = 0 To DataGridViewStatistica.Columns.Count - 1
            If DataGridViewStatistica.Columns(i).Tag = "24" Or DataGridViewStatistica.Columns(i).Tag = "1" Then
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

        If (ValoreMedioAmbiente(4).Tipo <> Nothing Or
            ValoreMedioAmbiente(3).Tipo <> Nothing Or
            ValoreMedioAmbiente(9).Tipo <> Nothing Or
            ValoreMedioAmbiente(5).Tipo <> Nothing) Then
            fg_stampa_report = False
        Else
            fg_stampa_report = True
            CalcIREQ(True)
            Lb_val_WCI.Text = CalcWCI()
            CalcRT()
            CalcRT_1()
        End If

        Rb_IREQ.Checked = True
    End Sub

    ' As FormAmbientiSeveriCaldi.caricaDatiSoggetto: the subject data confirmed in FormCaricaDatiSoggetto.
    Private Sub caricaDatiSoggetto()
        TipoDiVestiario = strVest
        TipoDiAttivita = strActiv

        TextBox_1.Text = strVest
        TextBox_2.Text = strActiv
        Icl_clo_tot = strVestVal.Trim.Replace(".", SeparatoreDecimale)
        ' Converts met to W/m² at 58.15 per met, so 2 met gives 116.3.
        EnMet_Wm2 = strActivVal.Trim.Replace(".", SeparatoreDecimale) * 58.15
    End Sub

    ''' <summary>
    ''' Names, symbols and units of the result table the cold-stress report prints next to the
    ''' values CalcIREQ has just written (tipo 0: the IREQ and Dlim table; the RT row keeps the
    ''' neutral value CalcRT writes in Label80, the minimal one is not computed).
    ''' </summary>
    Private Sub CompilazioneReportSEVERIFREDDI(ByVal tipo As Integer)
        If tipo <> 0 Then Exit Sub

        Dim righe(,) As String = {
            {StringaTesto(3459), "fcl", "-"},                   '"Clothing area factor"
            {StringaTesto(3460), "Tsk", "°C"},                  '"Mean skin temperature"
            {StringaTesto(3461), "w", "-"},                     '"Skin wettedness"
            {StringaTesto(3462), "hc", "W/(m²K)"},              '"Convective heat transfer coefficient"
            {StringaTesto(3463), "hr", "W/(m²K)"},              '"Radiative heat transfer coefficient"
            {StringaTesto(3464), "Pa", "kPa"},                  '"Water vapour pressure"
            {StringaTesto(3465), "Tcl", "°C"},                  '"Clothing surface temperature"
            {StringaTesto(3466), "RT", "m²kPa/W"},              '"Total evaporative resistance"
            {StringaTesto(179), "E", "W/m²"},
            {StringaTesto(3467), "Hres", "W/m²"},               '"Respiratory heat loss"
            {StringaTesto(178), "R", "W/m²"},
            {StringaTesto(177), "C", "W/m²"},
            {TXT_LABEL(248), StringaTesto(184), StringaTesto(200)},
            {TXT_LABEL(250), StringaTesto(893), StringaTesto(202)},
            {StringaTesto(169), StringaTesto(215), StringaTesto(231)},
            {StringaTesto(170), StringaTesto(247), StringaTesto(231)}}
        Dim etichette()() As Label = {
            New Label() {Label10, Label50, Label51}, New Label() {Label11, Label52, Label53},
            New Label() {Label12, Label54, Label55}, New Label() {Label13, Label56, Label57},
            New Label() {Label14, Label58, Label59}, New Label() {Label15, Label60, Label61},
            New Label() {Label16, Label62, Label63}, New Label() {Label17, Label64, Label65},
            New Label() {Label18, Label66, Label67}, New Label() {Label19, Label68, Label69},
            New Label() {Label20, Label70, Label71}, New Label() {Label21, Label72, Label73},
            New Label() {Label23, Label76, Label77}, New Label() {Label25, Label78, Label81},
            New Label() {Label41, Label45, Label42}, New Label() {Label46, Label74, Label75}}
        For r As Integer = 0 To etichette.Length - 1
            For c As Integer = 0 To 2
                etichette(r)(c).Text = righe(r, c)
            Next
        Next
        Label79.Text = "-"
    End Sub

    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub
End Class
