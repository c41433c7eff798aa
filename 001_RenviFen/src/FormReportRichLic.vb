' Builds and shows a printable activation request. On load the form sets its title and calls
' CreateTable, which defines one untyped table named "attivazione" and fills exactly one row. It
' then hands the data set to a new Rich_Prod report shown in CrystalReportViewer1. The row pairs
' localized captions from StringaTesto with values read from the shared NomeRivenditore,
' IndirizzoCliente and RichiestaCodiceSN. It also has one column per optional module, filled only
' when RichiestaDL marks that module as requested.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class FormReportRichLic
    ''' <summary>
    ''' Rebuilt from scratch on every CreateTable call, so the report never sees rows from an
    ''' earlier build.
    ''' </summary>
    Dim DsImages As DataSet

    Private Sub FormReportRichLic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(639)

        ' CreateTable both fills the data and binds the report, so the viewer has a source once
        ' Load returns unless an error was shown.
        CreateTable()

        CrystalReportViewer1.ShowExportButton = True
    End Sub

    Private Sub CreateTable()
        DsImages = New DataSet
        Dim table As DataTable = New DataTable
        table.TableName = "attivazione"

        ' No column is given a type, so each defaults to String and every value below is stored as
        ' text.
        table.Columns.Add(New DataColumn("testoDelta"))
        table.Columns.Add(New DataColumn("testoIndirizzoDelta"))
        table.Columns.Add(New DataColumn("testoCittaDelta"))
        table.Columns.Add(New DataColumn("testoTelDelta"))
        table.Columns.Add(New DataColumn("testoEmailDelta"))
        table.Columns.Add(New DataColumn("testoWWWDelta"))
        table.Columns.Add(New DataColumn("testoFaxDelta"))
        table.Columns.Add(New DataColumn("TestoTitolo"))


        ' From here columns come in Testo/Valore pairs: the Testo one holds a localized caption,
        ' the Valore one the matching customer value.
        table.Columns.Add(New DataColumn("TestoRivenditore"))
        table.Columns.Add(New DataColumn("ValoreRivenditore"))
        table.Columns.Add(New DataColumn("TestoNomeAzienda"))
        table.Columns.Add(New DataColumn("ValoreNomeAzienda"))
        table.Columns.Add(New DataColumn("TestoIndirizzoAzienda"))
        table.Columns.Add(New DataColumn("ValoreIndirizzoAzienda"))
        table.Columns.Add(New DataColumn("TestoCittaAzienda"))
        table.Columns.Add(New DataColumn("ValoreCittaAzienda"))
        table.Columns.Add(New DataColumn("TestoProvinciaAzienda"))
        table.Columns.Add(New DataColumn("ValoreProvinciaAzienda"))
        table.Columns.Add(New DataColumn("TestoCAPAzienda"))
        table.Columns.Add(New DataColumn("ValoreCAPAzienda"))
        table.Columns.Add(New DataColumn("TestoStatoAzienda"))
        table.Columns.Add(New DataColumn("ValoreStatoAzienda"))
        table.Columns.Add(New DataColumn("TestoReferenteAzienda"))
        table.Columns.Add(New DataColumn("ValoreReferenteAzienda"))


        table.Columns.Add(New DataColumn("TestoFaxAzienda"))
        table.Columns.Add(New DataColumn("ValoreFaxAzienda"))
        table.Columns.Add(New DataColumn("TestoTelefonoAzienda"))
        table.Columns.Add(New DataColumn("ValoreTelefonoAzienda"))
        table.Columns.Add(New DataColumn("TestoEmailAzienda"))
        table.Columns.Add(New DataColumn("ValoreEmailAzienda"))


        table.Columns.Add(New DataColumn("TestoNumeroSerieStrumento"))
        table.Columns.Add(New DataColumn("ValoreNumeroSerieStrumento"))

        ' One column per optional module; each holds the module's localized name when requested
        ' and an empty string otherwise.
        table.Columns.Add(New DataColumn("SWDL10Freddi"))
        table.Columns.Add(New DataColumn("SWDL10Caldi"))
        table.Columns.Add(New DataColumn("SWDL10Discomfort"))
        table.Columns.Add(New DataColumn("FWHD32_1B"))
        table.Columns.Add(New DataColumn("FWHD32_1C"))
        table.Columns.Add(New DataColumn("TestoModuliAggiuntivi"))

        table.Columns.Add(New DataColumn("TestoIndirizzoCompletoDelta1"))
        table.Columns.Add(New DataColumn("TestoIndirizzoCompletoDelta2"))

        DsImages.Tables.Add(table)

        ' Any exception while filling the row or building the report goes to a message box, and
        ' the viewer is left without a report source.
        Try
            '*******************
            'added row1
            Dim row1 As DataRow
            ' NewRow gives a detached row with the table's columns; it joins the table only at
            ' Rows.Add below.
            row1 = DsImages.Tables.Item("attivazione").NewRow
            ' The issuer header lines are fixed text, not taken from StringaTesto, so they stay
            ' the same in every language.
            row1("testoDelta") = "Example Instruments S.r.l."
            row1("testoIndirizzoDelta") = "Via Esempio, 1"
            row1("testoCittaDelta") = "00000 Example City - Italy"
            row1("testoTelDelta") = "Tel. +39 0000000000"
            row1("testoEmailDelta") = "E-mail: sales@instruments.example"
            row1("testoWWWDelta") = "Web Site: www.instruments.example"
            row1("testoFaxDelta") = "FAX: 0039-000000000"
            row1("TestoTitolo") = StringaTesto(639)

            row1("TestoRivenditore") = StringaTesto(698)
            ' Customer data comes from shared globals that must already be filled when this form
            ' loads; nothing here checks them.
            row1("ValoreRivenditore") = NomeRivenditore
            row1("TestoNomeAzienda") = StringaTesto(641)
            row1("ValoreNomeAzienda") = IndirizzoCliente.nomeAzienda
            row1("TestoIndirizzoAzienda") = StringaTesto(645)
            row1("ValoreIndirizzoAzienda") = IndirizzoCliente.nomeIndirizzo



            row1("TestoCittaAzienda") = StringaTesto(642)
            row1("ValoreCittaAzienda") = IndirizzoCliente.nomeCitta
            row1("TestoProvinciaAzienda") = StringaTesto(646)
            row1("ValoreProvinciaAzienda") = IndirizzoCliente.nomeProvincia
            row1("TestoCAPAzienda") = StringaTesto(643)
            row1("ValoreCAPAzienda") = IndirizzoCliente.nomeCAP
            row1("TestoStatoAzienda") = StringaTesto(647)
            row1("ValoreStatoAzienda") = IndirizzoCliente.nomeStato
            row1("TestoReferenteAzienda") = StringaTesto(644)
            row1("ValoreReferenteAzienda") = IndirizzoCliente.nomePersona


            row1("TestoFaxAzienda") = StringaTesto(649)
            row1("ValoreFaxAzienda") = IndirizzoCliente.nomeFax
            row1("TestoTelefonoAzienda") = StringaTesto(648)
            row1("ValoreTelefonoAzienda") = IndirizzoCliente.nomeTelefono
            row1("TestoEmailAzienda") = StringaTesto(650)
            row1("ValoreEmailAzienda") = IndirizzoCliente.nomeemail


            row1("TestoNumeroSerieStrumento") = StringaTesto(656)
            row1("ValoreNumeroSerieStrumento") = RichiestaCodiceSN

            ' Indices use the same captions as AttivazioneProdotti in FormModuliDaAttivare (0→613,
            ' 1→614, 2→615, 4→617, 5→618); index 3 is not read. Index 1 feeds SWDL10Discomfort and
            ' 2 feeds SWDL10Caldi. Example: RichiestaDL = {True, False, True, x, False, True}
            ' gives Freddi = text 613, Discomfort = "", Caldi = text 615, FWHD32_1B = "",
            ' FWHD32_1C = text 618.
            If RichiestaDL(0) = True Then
                row1("SWDL10Freddi") = StringaTesto(613)
            Else
                row1("SWDL10Freddi") = ""
            End If
            If RichiestaDL(1) = True Then
                row1("SWDL10Discomfort") = StringaTesto(614)
            Else
                row1("SWDL10Discomfort") = ""
            End If
            If RichiestaDL(2) = True Then
                row1("SWDL10Caldi") = StringaTesto(615)
            Else
                row1("SWDL10Caldi") = ""
            End If
            If RichiestaDL(4) = True Then
                row1("FWHD32_1B") = StringaTesto(617)
            Else
                row1("FWHD32_1B") = ""
            End If
            If RichiestaDL(5) = True Then
                row1("FWHD32_1C") = StringaTesto(618)
            Else
                row1("FWHD32_1C") = ""
            End If


            row1("TestoModuliAggiuntivi") = StringaTesto(652)

            row1("TestoIndirizzoCompletoDelta1") = StringaTesto(654)
            row1("TestoIndirizzoCompletoDelta2") = StringaTesto(655)

            ' Attaching the row gives the report exactly one record to render.
            DsImages.Tables.Item("attivazione").Rows.Add(row1)
            ' A new report instance is created on each call and bound to the freshly built data
            ' set.
            Dim rpt As Rich_Prod = New Rich_Prod
            rpt.SetDataSource(DsImages)
            CrystalReportViewer1.ReportSource = rpt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

End Class
