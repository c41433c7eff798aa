Imports System.IO
Imports System.Text

''' <summary>
''' Report set-up shown by Form_VisualizzaDati.StampaReport before every PDF report: titles, notes,
''' sections, logo, header and footer, signatures and the three addresses (header company, survey
''' site, author). The report settings live in DirectFiles\conf.txt as "key=value" lines, the keys
''' Form_VisualizzaDati.Load_parametro reads; the report reloads that file, and reads the address
''' boxes of this form directly. Only the print button sets Form_VisualizzaDati.fg_stampa_report to
''' 1, so closing any other way prints nothing.
''' </summary>
Public Class DocumentPdf_Setup

    ''' <summary>
    ''' The path of conf.txt is DirectFiles, the platform's separator, then the file name. Load
    ''' reads the file only if it exists; Apply rewrites it whole each time.
    ''' </summary>
    Private ReadOnly Property FileConfigurazione As String
        Get
            Return String.Format("{0}{1}conf.txt", DirectFiles, Path.DirectorySeparatorChar)
        End Get
    End Property

    ''' <summary>
    ''' Order matters here: captions first, then conf.txt into the globals, then the controls from
    ''' the globals, then the addresses. Filling the controls before Load_configuration would show
    ''' the values held before the file was read.
    ''' </summary>
    Private Sub DocumentPdf_Setup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = StringaTesto(274) 'Report
        TabPage1.Text = StringaTesto(274)
        TabPage2.Text = StringaTesto(3457) '"Header and signatures"
        TabPage3.Text = StringaTesto(3458) '"Addresses"

        CheckBox_titolo.Text = StringaTesto(3442) '"Title"
        CheckBox_sottotitolo.Text = StringaTesto(3443) '"Subtitle"
        CheckBox_titolo_note.Text = StringaTesto(3444) '"Notes title"
        CheckBox_testo_note.Text = StringaTesto(3445) '"Notes"
        CheckBox_application_scope.Text = StringaTesto1(4089)
        CheckBox_standards.Text = StringaTesto1(4090)
        GroupBox1.Text = StringaTesto(274)
        CheckBox_stampa_copertina.Text = StringaTesto(3446) '"Cover page"
        CheckBox_stampa_grafici.Text = StringaTesto(113)
        CheckBox_stampa_dati.Text = StringaTesto(3447) '"Data table"
        CheckBox_stampa_statistica.Text = StringaTesto1(3691)
        CheckBox_stampa_statistica_giornaliera.Text = StringaTesto(3450) '"Daily statistics"
        CheckBox_MKT_giornaliero.Text = StringaTesto(3451) '"Daily MKT"
        CheckBox_datetime.Text = StringaTesto(3448) '"Date and time"
        CheckBox_one_graph.Text = StringaTesto(3449) '"One graph"
        CheckBox_Y_axis.Text = StringaTesto(3424)

        Label_logo.Text = StringaTesto(302)
        Bt_logo.Text = StringaTesto(303)
        Label_header_1.Text = StringaTesto(3455) & " 1" '"Header"
        Label_header_2.Text = StringaTesto(3455) & " 2"
        Label_header_3.Text = StringaTesto(3455) & " 3"
        Label_footer.Text = StringaTesto(3456) '"Footer"
        CheckBox_redatto.Text = StringaTesto1(4065)
        CheckBox_verificato.Text = StringaTesto1(4066)
        CheckBox_approvato.Text = StringaTesto1(4067)
        CheckBox_username.Text = StringaTesto(3452) '"User name"
        CheckBox_nome_cognome.Text = StringaTesto(3453) '"Name and surname"
        ' The 21 CFR 11 prefix marks the three electronic signing options, whose logins Apply
        ' passes on to Form_VisualizzaDati.
        CheckBox_redatto_cfr.Text = "21 CFR 11 - " & StringaTesto1(4065)
        CheckBox_verificato_cfr.Text = "21 CFR 11 - " & StringaTesto1(4066)
        CheckBox_approvato_cfr.Text = "21 CFR 11 - " & StringaTesto1(4067)
        CheckBox_firma_cfr.Text = StringaTesto(3454) '"Signature image"

        Cb_head_report.Text = StringaTesto(610)
        Bt_rubrica.Text = StringaTesto(276)
        GroupBox_int.Text = StringaTesto(610)
        GroupBox_sede.Text = StringaTesto(313)
        GroupBox_aut.Text = StringaTesto(314)
        ' Label names are built as Lb_<group>_<field>, and the eight fields take texts 452 to 459
        ' in order in all three groups. For example, "sede" with "citta" (i = 2) names
        ' Lb_sede_citta, which gets StringaTesto(454).
        For Each gruppo As String In New String() {"int", "sede", "aut"}
            Dim campi() As String = {"ditta", "ind", "citta", "prov", "stato", "ref", "tel", "mail"}
            For i As Integer = 0 To campi.Length - 1
                ' Find also searches nested group boxes; the (0) throws if no control of that name
                ' is on TabPage3, so every group needs all eight labels.
                TabPage3.Controls.Find(String.Format("Lb_{0}_{1}", gruppo, campi(i)), True)(0).Text = StringaTesto(452 + i)
            Next
        Next

        Bt_apply.Text = StringaTesto(272)
        Bt_exit.Text = StringaTesto(6)

        ' The settings saved last time; without the file every option starts as StampaReport
        ' cleared it.
        If File.Exists(FileConfigurazione) Then Form_VisualizzaDati.Load_configuration(FileConfigurazione)

        CheckBox_titolo.Checked = fg_CheckBox_titolo
        TextBox_titolo.Text = Testo(Variabili.TextBox_titolo)
        CheckBox_sottotitolo.Checked = fg_CheckBox_sottotitolo
        TextBox_sottotitolo.Text = Testo(Variabili.TextBox_sottotitolo)
        CheckBox_titolo_note.Checked = fg_CheckBox_titolo_note
        TextBox_titolo_note.Text = Testo(Variabili.TextBox_titolo_note)
        CheckBox_testo_note.Checked = fg_CheckBox_testo_note
        ' Each "#" becomes a line break again, undoing Apply; a "#" typed in the notes therefore
        ' comes back as a line break after the next load.
        TextBox_testo_note.Text = Testo(Variabili.TextBox_testo_note).Replace("#", Environment.NewLine)
        CheckBox_application_scope.Checked = fg_CheckBox_application_scope
        TextBox_application_scope.Text = Testo(Variabili.TextBox_application_scope)
        CheckBox_standards.Checked = fg_CheckBox_standards
        TextBox_standards.Text = Testo(Variabili.TextBox_standards)

        CheckBox_stampa_copertina.Checked = fg_CheckBox_stampa_copertina
        CheckBox_stampa_grafici.Checked = fg_CheckBox_stampa_grafici
        CheckBox_stampa_dati.Checked = fg_CheckBox_stampa_dati
        CheckBox_stampa_statistica.Checked = fg_CheckBox_stampa_statistica
        CheckBox_stampa_statistica_giornaliera.Checked = fg_CheckBox_stampa_statistica_giornaliera
        CheckBox_MKT_giornaliero.Checked = fg_CheckBox_MKT_giornaliero
        CheckBox_datetime.Checked = fg_CheckBox_datetime
        CheckBox_one_graph.Checked = fg_CheckBox_one_graph
        CheckBox_Y_axis.Checked = fg_CheckBox_Y_axis

        TextBox_header_1.Text = Testo(Variabili.TextBox_header_1)
        TextBox_header_2.Text = Testo(Variabili.TextBox_header_2)
        TextBox_header_3.Text = Testo(Variabili.TextBox_header_3)
        TextBox_footer.Text = Testo(Variabili.TextBox_footer)
        CheckBox_redatto.Checked = fg_CheckBox_redatto
        TextBox_redatto.Text = Testo(Variabili.TextBox_redatto)
        CheckBox_verificato.Checked = fg_CheckBox_verificato
        TextBox_verificato.Text = Testo(Variabili.TextBox_verificato)
        CheckBox_approvato.Checked = fg_CheckBox_approvato
        TextBox_approvato.Text = Testo(Variabili.TextBox_approvato)
        CheckBox_username.Checked = fg_CheckBox_username
        TextBox_username.Text = Testo(Variabili.TextBox_username)
        CheckBox_nome_cognome.Checked = fg_CheckBox_nome_cognome
        TextBox_nome_cognome.Text = Testo(Variabili.TextBox_nome_cognome)
        CheckBox_redatto_cfr.Checked = fg_CheckBox_redatto_cfr
        ComboBox_redatto_cfr.Text = Testo(Variabili.ComboBox_redatto_cfr)
        CheckBox_verificato_cfr.Checked = fg_CheckBox_verificato_cfr
        ComboBox_verificato_cfr.Text = Testo(Variabili.ComboBox_verificato_cfr)
        CheckBox_approvato_cfr.Checked = fg_CheckBox_approvato_cfr
        ComboBox_approvato_cfr.Text = Testo(Variabili.ComboBox_approvato_cfr)
        CheckBox_firma_cfr.Checked = fg_CheckBox_firma_cfr
        ' The signature image is kept only as a path and shown as text; no image is loaded for it
        ' here.
        TextBox_firma_cfr.Text = Testo(Variabili.PictureBox_firma_cfr)

        ' When the logo cannot be read, this may replace FileNameLogo.nome with the white.bmp
        ' path, and that path is what Apply then saves.
        MostraLogo()

        ' The addresses chosen earlier, from the address book or typed here.
        CompilaIndirizzo("int", AnagraficaIntestazione)
        ' The group prefixes int, sede and aut must match the control names and the prefixes Apply
        ' passes to LeggiIndirizzo.
        CompilaIndirizzo("sede", AnagraficaCliente)
        CompilaIndirizzo("aut", AnagraficaAutore)
    End Sub

    ' Nothing (a key StampaReport cleared and conf.txt did not set) shows as an empty box.
    Private Function Testo(ByVal valore As String) As String
        ' Returning "" also keeps a Nothing away from the Replace call on the notes, which would
        ' throw on it.
        If valore Is Nothing Then Return ""
        Return valore
    End Function

    ''' <summary>
    ''' Fills the Val_&lt;group&gt;_&lt;field&gt; boxes. The array valori must follow the order of
    ''' campi, so Ditta goes to Val_&lt;group&gt;_ditta and E_mail to Val_&lt;group&gt;_mail.
    ''' </summary>
    Private Sub CompilaIndirizzo(ByVal gruppo As String, ByVal anagrafica As StructAnagrafica)
        Dim valori() As String = {anagrafica.Ditta, anagrafica.Indirizzo, anagrafica.Citta, anagrafica.Provincia,
                                  anagrafica.Stato, anagrafica.Referente, anagrafica.Telefono, anagrafica.E_mail}
        Dim campi() As String = {"ditta", "ind", "citta", "prov", "stato", "ref", "tel", "mail"}
        For i As Integer = 0 To campi.Length - 1
            TabPage3.Controls.Find(String.Format("Val_{0}_{1}", gruppo, campi(i)), True)(0).Text = Testo(valori(i))
        Next
    End Sub

    ''' <summary>
    ''' Reverse of CompilaIndirizzo: v(7) gives the eight slots 0 to 7, one per field, and empty
    ''' boxes come back as "" rather than Nothing.
    ''' </summary>
    Private Function LeggiIndirizzo(ByVal gruppo As String) As StructAnagrafica
        Dim v(7) As String
        Dim campi() As String = {"ditta", "ind", "citta", "prov", "stato", "ref", "tel", "mail"}
        For i As Integer = 0 To campi.Length - 1
            ' Text is read as it stands in the box; only Apply calls this, after conf.txt has been
            ' written.
            v(i) = TabPage3.Controls.Find(String.Format("Val_{0}_{1}", gruppo, campi(i)), True)(0).Text
        Next
        ' Fields are taken by position, so the order of campi here must match the member order
        ' below.
        Return New StructAnagrafica With {.Ditta = v(0), .Indirizzo = v(1), .Citta = v(2), .Provincia = v(3),
                                          .Stato = v(4), .Referente = v(5), .Telefono = v(6), .E_mail = v(7)}
    End Function

    ''' <summary>
    ''' The logo file is read into memory so the file stays free; a missing or unreadable one shows
    ''' the white image and points the logo at white.bmp, as the old report set-up did.
    ''' </summary>
    Private Sub MostraLogo()
        Try
            ' The MemoryStream is not closed, since a Bitmap built on a stream needs that stream
            ' for as long as the bitmap lives.
            PictureBox_logo.Image = New Bitmap(New MemoryStream(File.ReadAllBytes(FileNameLogo.nome)))
        Catch ex As Exception
            PictureBox_logo.Image = My.Resources.Resources.white
            ' From here Apply saves white.bmp as the logo path, so later loads show white until
            ' another logo is chosen.
            FileNameLogo.nome = DirectFiles & "\white.bmp"
        End Try
    End Sub

    ''' <summary>
    ''' The filter and file name are set on every click because OpenFileDialog1 is shared with
    ''' Bt_firma; clearing FileName keeps the last pick from being offered again.
    ''' </summary>
    Private Sub Bt_logo_Click(sender As Object, e As EventArgs) Handles Bt_logo.Click
        With OpenFileDialog1
            .Filter = "Image files (*.jpg;*.png;*.bmp)|*.jpg;*.png;*.bmp"
            .FilterIndex = 1
            .FileName = ""
        End With
        ' Cancel leaves the current logo and its path untouched.
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' The path is set before MostraLogo, which reads it; an unreadable pick is replaced at
            ' once by white.bmp.
            FileNameLogo.nome = OpenFileDialog1.FileName
            MostraLogo()
        End If
    End Sub

    Private Sub Bt_firma_Click(sender As Object, e As EventArgs) Handles Bt_firma.Click
        With OpenFileDialog1
            .Filter = "Image files (*.jpg;*.png;*.bmp)|*.jpg;*.png;*.bmp"
            .FilterIndex = 1
            .FileName = ""
        End With
        ' Only the text box changes here; Variabili and conf.txt take the path on Apply, with any
        ' line breaks removed.
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then TextBox_firma_cfr.Text = OpenFileDialog1.FileName
    End Sub

    ' The address book writes the chosen entry straight into the boxes of this form.
    Private Sub Bt_rubrica_Click(sender As Object, e As EventArgs) Handles Bt_rubrica.Click
        ' The address book opens modally on its default instance; its entries reach the globals
        ' only when Apply reads the boxes.
        FormRubrica.ShowDialog()
    End Sub

    ''' <summary>
    ''' Keeps every setting in Variabili and in conf.txt (one "key=value" line each, in the order of
    ''' Load_parametro's keys), keeps the addresses and the signing logins, then confirms the report.
    ''' A line of conf.txt holds one value, so the notes keep their line breaks as "#" (the report
    ''' turns them back) and the other boxes lose theirs.
    ''' </summary>
    Private Sub Bt_apply_Click(sender As Object, e As EventArgs) Handles Bt_apply.Click
        ' riga flattens a value to one line. CRLF is replaced first so a pair becomes one space,
        ' not two, and then any lone CR or LF; "a" CRLF "b" gives "a b".
        Dim riga As Func(Of String, String) = Function(s) s.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")

        ' The globals are taken from the controls before the file is built, so conf.txt and the
        ' in-memory values the report uses agree.
        fg_CheckBox_titolo = CheckBox_titolo.Checked
        Variabili.TextBox_titolo = riga(TextBox_titolo.Text)
        fg_CheckBox_sottotitolo = CheckBox_sottotitolo.Checked
        Variabili.TextBox_sottotitolo = riga(TextBox_sottotitolo.Text)
        fg_CheckBox_titolo_note = CheckBox_titolo_note.Checked
        Variabili.TextBox_titolo_note = riga(TextBox_titolo_note.Text)
        fg_CheckBox_testo_note = CheckBox_testo_note.Checked
        ' Line breaks become "#" before riga runs, so only stray CR or LF turn into spaces: "x"
        ' NewLine "y" is stored as "x#y".
        Variabili.TextBox_testo_note = riga(TextBox_testo_note.Text.Replace(Environment.NewLine, "#"))
        fg_CheckBox_application_scope = CheckBox_application_scope.Checked
        Variabili.TextBox_application_scope = riga(TextBox_application_scope.Text)
        fg_CheckBox_standards = CheckBox_standards.Checked
        Variabili.TextBox_standards = riga(TextBox_standards.Text)
        fg_CheckBox_redatto = CheckBox_redatto.Checked
        Variabili.TextBox_redatto = riga(TextBox_redatto.Text)
        fg_CheckBox_verificato = CheckBox_verificato.Checked
        Variabili.TextBox_verificato = riga(TextBox_verificato.Text)
        fg_CheckBox_approvato = CheckBox_approvato.Checked
        Variabili.TextBox_approvato = riga(TextBox_approvato.Text)
        ' Headers and footer have no check box, only text, and are always kept.
        Variabili.TextBox_header_1 = riga(TextBox_header_1.Text)
        Variabili.TextBox_header_2 = riga(TextBox_header_2.Text)
        Variabili.TextBox_header_3 = riga(TextBox_header_3.Text)
        Variabili.TextBox_footer = riga(TextBox_footer.Text)
        fg_CheckBox_username = CheckBox_username.Checked
        Variabili.TextBox_username = riga(TextBox_username.Text)
        fg_CheckBox_nome_cognome = CheckBox_nome_cognome.Checked
        Variabili.TextBox_nome_cognome = riga(TextBox_nome_cognome.Text)
        fg_CheckBox_stampa_copertina = CheckBox_stampa_copertina.Checked
        fg_CheckBox_stampa_grafici = CheckBox_stampa_grafici.Checked
        fg_CheckBox_datetime = CheckBox_datetime.Checked
        fg_CheckBox_stampa_dati = CheckBox_stampa_dati.Checked
        fg_CheckBox_stampa_statistica = CheckBox_stampa_statistica.Checked
        fg_CheckBox_Y_axis = CheckBox_Y_axis.Checked
        fg_CheckBox_one_graph = CheckBox_one_graph.Checked
        fg_CheckBox_stampa_statistica_giornaliera = CheckBox_stampa_statistica_giornaliera.Checked
        fg_CheckBox_MKT_giornaliero = CheckBox_MKT_giornaliero.Checked
        fg_CheckBox_redatto_cfr = CheckBox_redatto_cfr.Checked
        ' Signing logins are flattened like the other texts; the tick boxes decide further down
        ' whether each one is passed on.
        Variabili.ComboBox_redatto_cfr = riga(ComboBox_redatto_cfr.Text)
        fg_CheckBox_verificato_cfr = CheckBox_verificato_cfr.Checked
        Variabili.ComboBox_verificato_cfr = riga(ComboBox_verificato_cfr.Text)
        fg_CheckBox_approvato_cfr = CheckBox_approvato_cfr.Checked
        Variabili.ComboBox_approvato_cfr = riga(ComboBox_approvato_cfr.Text)
        fg_CheckBox_firma_cfr = CheckBox_firma_cfr.Checked
        Variabili.PictureBox_firma_cfr = riga(TextBox_firma_cfr.Text)

        ' The whole file is built in memory and written once. File.WriteAllText replaces any
        ' earlier conf.txt, so a key left out here is lost from the file.
        Dim conf As New StringBuilder
        ' Each value becomes "key=value" followed by CRLF. Convert.ToString gives "True" or
        ' "False" for flags and "" for Nothing, so an unset text is saved as "key=".
        Dim scrivi As Action(Of String, Object) = Sub(chiave, valore) conf.Append(chiave).Append("=").Append(Convert.ToString(valore)).Append(vbCrLf)
        scrivi("CheckBox_titolo", fg_CheckBox_titolo)
        scrivi("TextBox_titolo", Variabili.TextBox_titolo)
        scrivi("CheckBox_sottotitolo", fg_CheckBox_sottotitolo)
        scrivi("Textbox_sottotitolo", Variabili.TextBox_sottotitolo)
        scrivi("CheckBox_titolo_note", fg_CheckBox_titolo_note)
        scrivi("TextBox_titolo_note", Variabili.TextBox_titolo_note)
        scrivi("CheckBox_testo_note", fg_CheckBox_testo_note)
        scrivi("TextBox_testo_note", Variabili.TextBox_testo_note)
        scrivi("CheckBox_application_scope", fg_CheckBox_application_scope)
        scrivi("TextBox_application_scope", Variabili.TextBox_application_scope)
        scrivi("CheckBox_standards", fg_CheckBox_standards)
        scrivi("TextBox_standards", Variabili.TextBox_standards)
        scrivi("CheckBox_redatto", fg_CheckBox_redatto)
        scrivi("TextBox_redatto", Variabili.TextBox_redatto)
        scrivi("CheckBox_verificato", fg_CheckBox_verificato)
        scrivi("TextBox_verificato", Variabili.TextBox_verificato)
        scrivi("CheckBox_approvato", fg_CheckBox_approvato)
        scrivi("TextBox_approvato", Variabili.TextBox_approvato)
        ' This may be the white.bmp fallback that MostraLogo set.
        scrivi("PictureBox_logo_path", FileNameLogo.nome)
        scrivi("TextBox_header_1", Variabili.TextBox_header_1)
        scrivi("TextBox_header_2", Variabili.TextBox_header_2)
        scrivi("TextBox_header_3", Variabili.TextBox_header_3)
        scrivi("TextBox_footer", Variabili.TextBox_footer)
        scrivi("CheckBox_username", fg_CheckBox_username)
        scrivi("TextBox_username", Variabili.TextBox_username)
        scrivi("CheckBox_nome_cognome", fg_CheckBox_nome_cognome)
        scrivi("TextBox_nome_cognome", Variabili.TextBox_nome_cognome)
        scrivi("CheckBox_stampa_copertina", fg_CheckBox_stampa_copertina)
        scrivi("CheckBox_stampa_grafici", fg_CheckBox_stampa_grafici)
        scrivi("CheckBox_datetime", fg_CheckBox_datetime)
        scrivi("CheckBox_stampa_dati", fg_CheckBox_stampa_dati)
        scrivi("CheckBox_stampa_statistica", fg_CheckBox_stampa_statistica)
        scrivi("CheckBox_Y_axis", fg_CheckBox_Y_axis)
        scrivi("CheckBox_one_graph", fg_CheckBox_one_graph)
        scrivi("CheckBox_stampa_statistica_giornaliera", fg_CheckBox_stampa_statistica_giornaliera)
        scrivi("CheckBox_MKT_giornaliero", fg_CheckBox_MKT_giornaliero)
        scrivi("CheckBox_redatto_cfr", fg_CheckBox_redatto_cfr)
        scrivi("ComboBox_redatto_cfr", Variabili.ComboBox_redatto_cfr)
        scrivi("CheckBox_verificato_cfr", fg_CheckBox_verificato_cfr)
        scrivi("ComboBox_verificato_cfr", Variabili.ComboBox_verificato_cfr)
        scrivi("CheckBox_approvato_cfr", fg_CheckBox_approvato_cfr)
        scrivi("ComboBox_approvato_cfr", Variabili.ComboBox_approvato_cfr)
        scrivi("CheckBox_firma_cfr", fg_CheckBox_firma_cfr)
        scrivi("PictureBox_firma_cfr", Variabili.PictureBox_firma_cfr)
        ' If the write fails, the message shows and the handler returns. The globals above are
        ' already changed, but the addresses, signing logins and fg_stampa_report are not, so no
        ' report follows.
        Try
            File.WriteAllText(FileConfigurazione, conf.ToString)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' Addresses are read back from the boxes, including any entry the address book wrote in,
        ' and are kept in memory only; conf.txt holds none of them.
        AnagraficaIntestazione = LeggiIndirizzo("int")
        AnagraficaCliente = LeggiIndirizzo("sede")
        AnagraficaAutore = LeggiIndirizzo("aut")

        ' The logins that sign the stored document (21 CFR 11), only where their box is ticked.
        Form_VisualizzaDati.rdt = If(fg_CheckBox_redatto_cfr, Variabili.ComboBox_redatto_cfr, "")
        vfc = If(fg_CheckBox_verificato_cfr, Variabili.ComboBox_verificato_cfr, "")
        apr = If(fg_CheckBox_approvato_cfr, Variabili.ComboBox_approvato_cfr, "")

        ' This is the last step, reached only after the file was written, so the report starts
        ' only from a completed Apply.
        Form_VisualizzaDati.fg_stampa_report = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching conf.txt; the globals keep what Load_configuration read at load.
    ''' </summary>
    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub
End Class
