''' <summary>
''' Licence request: the customer and dealer data, the instrument serial number and the modules
''' asked for, printed by FormReportRichLic. Also opened by MDIParent1 when the trial period has
''' run out.
''' </summary>
Public Class FormRichiestaLicenza

    ''' <summary>
    ''' Load fills the controls from globals and Bt_print writes them back, so closing without
    ''' printing leaves the globals unchanged.
    ''' </summary>
    Private Sub FormRichiestaLicenza_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Same texts as the printed request.
        Me.Text = StringaTesto(639)
        Lb_rivenditore.Text = StringaTesto(698)
        Lb_azienda.Text = StringaTesto(641)
        Lb_indirizzo.Text = StringaTesto(645)
        Lb_citta.Text = StringaTesto(642)
        Lb_provincia.Text = StringaTesto(646)
        Lb_cap.Text = StringaTesto(643)
        Lb_stato.Text = StringaTesto(647)
        Lb_referente.Text = StringaTesto(644)
        Lb_telefono.Text = StringaTesto(648)
        Lb_fax.Text = StringaTesto(649)
        Lb_email.Text = StringaTesto(650)
        Lb_sn.Text = StringaTesto(656)
        GroupBox1.Text = StringaTesto(652)
        CB_freddi.Text = StringaTesto(613)
        CB_discomfort.Text = StringaTesto(614)
        CB_caldi.Text = StringaTesto(615)
        CB_progB.Text = StringaTesto(617)
        CB_progC.Text = StringaTesto(618)
        Bt_print.Text = StringaTesto(621)
        Bt_moduli.Text = StringaTesto(623)
        Bt_exit.Text = StringaTesto(6)

        ' A module is active when its licence passed the check at start.
        For i = 0 To 5
            ' Indices 0 to 5 of AttivazioneProdotti are overwritten from Licenza each time the
            ' form loads.
            AttivazioneProdotti(i) = Licenza(i)
        Next

        ' The dealer and customer fields start from the current globals, so a request filled in
        ' and printed earlier appears here again.
        Val_rivenditore.Text = NomeRivenditore
        Val_azienda.Text = IndirizzoCliente.nomeAzienda
        Val_indirizzo.Text = IndirizzoCliente.nomeIndirizzo
        Val_citta.Text = IndirizzoCliente.nomeCitta
        Val_provincia.Text = IndirizzoCliente.nomeProvincia
        Val_cap.Text = IndirizzoCliente.nomeCAP
        Val_stato.Text = IndirizzoCliente.nomeStato
        Val_referente.Text = IndirizzoCliente.nomePersona
        Val_telefono.Text = IndirizzoCliente.nomeTelefono
        Val_fax.Text = IndirizzoCliente.nomeFax
        Val_email.Text = IndirizzoCliente.nomeemail
        Val_sn.Text = RichiestaCodiceSN

        ' The five boxes map to RichiestaDL 0, 1, 2, 4 and 5. Index 3 has no box, so it is neither
        ' shown here nor changed by Bt_print.
        CB_freddi.Checked = RichiestaDL(0)
        CB_discomfort.Checked = RichiestaDL(1)
        CB_caldi.Checked = RichiestaDL(2)
        CB_progB.Checked = RichiestaDL(4)
        CB_progC.Checked = RichiestaDL(5)
    End Sub

    ''' <summary>
    ''' The request goes into the globals FormReportRichLic prints.
    ''' </summary>
    Private Sub Bt_print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bt_print.Click
        ' Fields are copied as typed, with no check, so an empty box becomes an empty field of the
        ' request.
        NomeRivenditore = Val_rivenditore.Text
        IndirizzoCliente.nomeAzienda = Val_azienda.Text
        IndirizzoCliente.nomeIndirizzo = Val_indirizzo.Text
        IndirizzoCliente.nomeCitta = Val_citta.Text
        IndirizzoCliente.nomeProvincia = Val_provincia.Text
        IndirizzoCliente.nomeCAP = Val_cap.Text
        IndirizzoCliente.nomeStato = Val_stato.Text
        IndirizzoCliente.nomePersona = Val_referente.Text
        IndirizzoCliente.nomeTelefono = Val_telefono.Text
        IndirizzoCliente.nomeFax = Val_fax.Text
        IndirizzoCliente.nomeemail = Val_email.Text
        ' The serial number typed here replaces RichiestaCodiceSN, which Load shows the next time
        ' the form opens.
        RichiestaCodiceSN = Val_sn.Text

        RichiestaDL(0) = CB_freddi.Checked
        RichiestaDL(1) = CB_discomfort.Checked
        RichiestaDL(2) = CB_caldi.Checked
        RichiestaDL(4) = CB_progB.Checked
        RichiestaDL(5) = CB_progC.Checked

        ' Show is modeless, so this form stays usable, and printing again after an edit rewrites
        ' the globals before the report is shown.
        FormReportRichLic.Show()
    End Sub

    Private Sub Bt_moduli_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bt_moduli.Click
        ' ShowDialog blocks this form until the modules window closes.
        FormModuliDaAttivare.ShowDialog()
    End Sub

    Private Sub Bt_exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bt_exit.Click
        ' Closing here saves nothing, so edits not followed by Bt_print are lost.
        Me.Close()
    End Sub

End Class
