' Builds a PDF report from the form's graphs and grids once the user confirms a setup dialog,
' using iTextSharp for the document and ZedGraph to render charts. StampaReport first clears a set
' of shared option fields, lets DocumentPdf_Setup fill them, and goes on only when
' fg_stampa_report reads 1. PMV, Discomfort, WBGT, PHS and IREQ report types are passed to their
' own routines. For every other type it reloads options from conf.txt, renders visible graphs to
' PNG files in a resources/img folder, and copies the visible data grid into PDF tables. It then
' writes the cover, graphs, statistics, daily statistics and data sections in that fixed order,
' saves the file under CartellaDiLavoro with a time-stamped name and passes it to
' VisualizzaReport.
Imports System.IO


Imports System.Resources

Imports System.Data.DataTableExtensions


Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports ZedGraph


Partial Public Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form



#Region "Ambiente_report"

    ''' <summary>
    ''' Runs the whole report flow on the calling thread. On the DOSE VDT path, the wait cursor and
    ''' the disabled TSB_report button are restored at the end and in each catch that leaves the
    ''' routine.
    ''' </summary>
    Public Sub StampaReport()

        ' Every option flag and text field is reset before the dialog opens, so no choice from an
        ' earlier report carries into this one. Only what the dialog, or the configuration loaded
        ' later, writes back is used.
        fg_CheckBox_titolo = False
        TextBox_titolo = Nothing
        fg_CheckBox_sottotitolo = False
        TextBox_sottotitolo = Nothing

        fg_CheckBox_titolo_note = False
        TextBox_titolo_note = Nothing
        fg_CheckBox_testo_note = False
        TextBox_testo_note = Nothing
        fg_CheckBox_application_scope = False
        TextBox_application_scope = Nothing
        fg_CheckBox_standards = False
        TextBox_standards = Nothing

        fg_CheckBox_redatto = False
        TextBox_redatto = Nothing
        fg_CheckBox_verificato = False
        TextBox_verificato = Nothing
        fg_CheckBox_approvato = False
        TextBox_approvato = Nothing

        TextBox_header_1 = Nothing
        TextBox_header_2 = Nothing
        TextBox_header_3 = Nothing
        TextBox_footer = Nothing

        fg_CheckBox_username = False
        TextBox_username = Nothing
        fg_CheckBox_nome_cognome = False
        TextBox_nome_cognome = Nothing

        fg_CheckBox_stampa_copertina = False
        fg_CheckBox_stampa_grafici = False
        fg_CheckBox_datetime = False
        fg_CheckBox_stampa_dati = False
        fg_CheckBox_stampa_statistica = False
        fg_CheckBox_Y_axis = False
        fg_CheckBox_one_graph = False

        fg_CheckBox_stampa_statistica_giornaliera = False
        fg_CheckBox_MKT_giornaliero = False

        fg_CheckBox_redatto_cfr = False
        ComboBox_redatto_cfr = Nothing
        fg_CheckBox_verificato_cfr = False
        ComboBox_verificato_cfr = Nothing
        fg_CheckBox_approvato_cfr = False
        ComboBox_approvato_cfr = Nothing
        fg_CheckBox_firma_cfr = False
        PictureBox_firma_cfr = Nothing

        ' -1 marks "not confirmed". Unless something run during DocumentPdf_Setup.ShowDialog sets
        ' this field to 1, the check after the dialog exits without producing anything.
        fg_stampa_report = -1

        ' The three short fields are emptied with the rest of the per-report state, so each run
        ' starts from empty strings.
        rdt = ""
        vfc = ""
        apr = ""

        ' The strings for the current TipoDiReport are loaded before the dialog is shown, and
        ' again after it closes, before any report branch uses StringaTesto1.
        CaricaStringhe(TipoDiReport) ' tipo report

        ' ShowDialog is modal, so the code below runs only after the setup window closes. The flag
        ' fields read from here on are the values it left behind.
        DocumentPdf_Setup.ShowDialog()

        ' Any value other than 1, including the -1 set above, ends the routine with the cursor and
        ' the report button unchanged.
        If fg_stampa_report <> 1 Then
            Exit Sub
        End If

        ' The wait cursor is set before the type dispatch. The five specialised branches below
        ' exit straight after their call, so restoring the cursor on those paths happens inside
        ' the called routines, not here.
        Me.Cursor = Cursors.WaitCursor

        CaricaStringhe(TipoDiReport) ' tipo report

        ' Each listed report type is handled entirely by its own routine. Only a type outside
        ' these five reaches the DOSE VDT code in the Else branch.
        If TipoDiReport = Variabili.TipoReport.PMV Then
            ' PMV
            StampaReportPMV()
            Exit Sub

        ElseIf TipoDiReport = Variabili.TipoReport.Discomfort Then
            ' discomfort
            StampaReportDiscomfort()
            Exit Sub

        ElseIf TipoDiReport = Variabili.TipoReport.WBGT Then
            ' wbgt
            StampaReportWBGT()
            Exit Sub

        ElseIf TipoDiReport = Variabili.TipoReport.PHS Then
            ' phs
            StampaReportPHS()
            Exit Sub

        ElseIf TipoDiReport = Variabili.TipoReport.IREQ Then
            ' ireq
            StampaReportIREQ()
            Exit Sub


        Else
            'DOSE VDT

            Load_configuration(String.Format("{0}{1}conf.txt", DirectFiles, Path.DirectorySeparatorChar))

            ' The configuration file is loaded first, so the title and text values copied here
            ' reflect conf.txt. Each unchecked option swaps its text for a placeholder: a single
            ' space for titles, an empty string for signatures.
            Dim testo_titolo As String = TextBox_titolo
            If fg_CheckBox_titolo = False Then
                ' nessun titolo
                testo_titolo = " "
            End If
            Dim testo_sottotitolo As String = TextBox_sottotitolo
            If fg_CheckBox_sottotitolo = False Then
                ' nessun sottotitolo
                testo_sottotitolo = " "
            End If

            Dim testo_note_titolo As String = TextBox_titolo_note
            If fg_CheckBox_titolo_note = False Then
                ' nessun titolo
                testo_note_titolo = " "
            End If

            ' When the notes text is unchecked, the eight '#' signs are later turned into line
            ' breaks by the Replace before the cover notes paragraph. The cover then gets eight
            ' blank lines in place of notes. User-entered '#' characters become line breaks the
            ' same way.
            Dim testo_note_testo As String = TextBox_testo_note
            If fg_CheckBox_testo_note = False Then
                ' nessun titolo
                testo_note_testo = "########"
            End If

            ' Empty strings here only matter inside the signature tables, which are printed only
            ' when the matching checkbox is True. An unchecked signer therefore gets no table at
            ' all, not a blank one.
            Dim testo_redatto As String = TextBox_redatto
            If fg_CheckBox_redatto = False Then
                ' nessun titolo
                testo_redatto = ""
            End If
            Dim testo_verificato As String = TextBox_verificato
            If fg_CheckBox_verificato = False Then
                ' nessun titolo
                testo_verificato = ""
            End If
            Dim testo_approvato As String = TextBox_approvato
            If fg_CheckBox_approvato = False Then
                ' nessun titolo
                testo_approvato = ""
            End If


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            Dim font_titolo As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)
            Dim font_sottotitolo As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)

            ' pdfNameFile is assigned inside the Try below and read after it. The success message
            ' can only be reached when that assignment has run, because every catch exits the
            ' routine.
            Dim pdfNameFile As String
            Dim pdfName As String
            Dim datetimeFile As String


            ' esporta grafici in formato png - per poi inserirli in pdf


            If fg_CheckBox_stampa_grafici = True Then

                ' The folder path is built with the platform separator and then normalised to
                ' forward slashes, with doubled slashes collapsed. For example, DirectFiles
                ' "C:\app" becomes "C:/app/resources/img".
                Dim directoryimage_temp As String = String.Format("{0}{1}resources{2}img", DirectFiles, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar).Replace("\", "/")
                directoryimage_temp = directoryimage_temp.Replace("//", "/")
                ' The image folder is created if missing, otherwise emptied. This matters because
                ' the graphs section later lists every file in the folder, so leftovers from an
                ' earlier run would also be embedded.
                If System.IO.Directory.Exists(directoryimage_temp) = False Then
                    System.IO.Directory.CreateDirectory(directoryimage_temp)
                Else
                    DeleteFilesFromFolder(directoryimage_temp)
                End If

                ' The start stamp takes the date from DatePicker_DateFrom and the time of day from
                ' DatePicker_HourFrom, formatted as yyyy/MM/dd HH:mm:ss. It is used only as the
                ' chart title of the exported images.
                Dim d1 As Date = DatePicker_DateFrom.Value
                Dim h1 As Date = DatePicker_HourFrom.Value
                Dim dt_s As String = String.Format("{0:0000}", d1.Year) + "/" + String.Format("{0:00}", d1.Month) + "/" + _
                    String.Format("{0:00}", d1.Day) + " " + String.Format("{0:00}", h1.Hour) + ":" + _
                    String.Format("{0:00}", h1.Minute) + ":" + _
                    String.Format("{0:00}", h1.Second)

                ' The end stamp is built the same way from the two "To" pickers. The title reads
                ' "start  -  end" with two spaces on each side of the dash.
                Dim d2 As Date = DatePicker_DateTo.Value
                Dim h2 As Date = DatePicker_HourTo.Value
                Dim dt_f As String = String.Format("{0:0000}", d2.Year) + "/" + String.Format("{0:00}", d2.Month) + "/" + _
                    String.Format("{0:00}", d2.Day) + " " + String.Format("{0:00}", h2.Hour) + ":" + _
                    String.Format("{0:00}", h2.Minute) + ":" + _
                    String.Format("{0:00}", h2.Second)


                ' ic is declared outside the loop because the graphs section reuses it to walk the
                ' same zed array again when listing the Y-axis titles.
                Dim ic As Integer
                For ic = 0 To zed.Length - 1
                    ' Each graph has its own Try, so a graph that fails to render is skipped
                    ' without an image, and the rest are still exported. The error is dropped
                    ' silently.
                    Try

                        ' The report button stays disabled from the first graph onward. It is
                        ' re-enabled only after the PDF is written or in a catch that ends the
                        ' routine.
                        TSB_report.Enabled = False
                        If zed(ic).Visible = True Then
                            Try
                                ' Graphs are exported only when myCurve has at least one entry. An
                                ' empty myCurve means no PNG at all, and the graphs section then
                                ' finds no file_NN images.
                                If myCurve.Length > 0 Then

                                    ' A4: 21 cm x 29,7 cm - 8,27/11,69 inch - 595x842 punti pdf - rapporto 1,41 - 150 dpi = 1240 x 1754 - 300 dpi = 2479 x 3508 
                                    ' rapporto immagini 2:1

                                    Dim ww As Integer = 2 * Convert.ToInt32(PageSize.A4.Width)  ' 2 * 595 punti
                                    ' Size in pixels: ww = 2 × 595 = 1190. hh = 2 × ((842 − 300) /
                                    ' 2) = 2 × 271 = 542. Images are therefore about 2.2 wide for
                                    ' each unit of height, which keeps them in the landscape
                                    ' branch of the later scaling.
                                    Dim hh As Integer = 2 * Convert.ToInt32((PageSize.A4.Height - 300) / 2)
                                    Dim dpi As Single = 96

                                    ' The title is shown only while the bitmap is captured, then
                                    ' hidden again at the end of the block, so the on-screen graph
                                    ' is left without a title. If GetImage or Save throws, the
                                    ' title stays visible.
                                    zed(ic).GraphPane.Title.Text = String.Format("{0}  -  {1}", dt_s, dt_f)
                                    zed(ic).GraphPane.Title.IsVisible = True

                                    ' Indexes below 10 get a leading zero (ic = 3 → file_03.png,
                                    ' ic = 12 → file_12.png). The alphabetical sort used later
                                    ' then follows graph order for indexes 0 to 99.
                                    If ic < 10 Then
                                        ' Using disposes each bitmap right after Save, so the PNG
                                        ' file is not held open when iTextSharp reads it back into
                                        ' the document.
                                        Using bmp As System.Drawing.Image = zed(ic).GraphPane.GetImage(ww, hh, dpi)
                                            bmp.Save(String.Format("{0}{1}resources{2}img{3}file_0{4}.png", _
                                                                              DirectFiles, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, _
                                                                              Path.DirectorySeparatorChar, ic))
                                        End Using
                                    Else
                                        Using bmp As System.Drawing.Image = zed(ic).GraphPane.GetImage(ww, hh, dpi)
                                            bmp.Save(String.Format("{0}{1}resources{2}img{3}file_{4}.png", _
                                                                              DirectFiles, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, _
                                                                              Path.DirectorySeparatorChar, ic))
                                        End Using
                                    End If
                                    zed(ic).GraphPane.Title.IsVisible = False
                                End If

                            Catch ex As Exception

                            End Try
                        End If

                    Catch ex As Exception

                    End Try
                Next

            End If


            ' datagrid_old holds off-screen copies of the data grid and ptable holds the matching
            ' PDF tables, index for index. With conta_dati_grid fixed at 1, both arrays have one
            ' slot.
            Dim datagrid_old As DataGridView()
            Dim ptable As PdfPTable()

            ' This outer Try covers folder creation, the grid copy and the whole PDF build. The
            ' inner Try around the FileStream has its own identical handler.
            Try

                Dim c2 As Integer

                Dim col_dup As DataGridViewColumn = Nothing

                Dim conta_dati_grid As Integer = 1

                If conta_dati_grid > 0 Then
                    ReDim datagrid_old(conta_dati_grid - 1)
                    ReDim ptable(conta_dati_grid - 1)
                Else
                    ReDim datagrid_old(0)
                    ReDim ptable(0)
                End If

                Dim c As Integer = 0
                ' The copy is a new, unattached grid. AllowUserToAddRows is False so that setting
                ' RowCount below yields exactly the source row count, without an extra blank
                ' new-row line.
                datagrid_old(c) = New DataGridView
                With datagrid_old(c)
                    ' The grid name is copied because it later becomes the heading printed above
                    ' the data table.
                    .Name = DataGridViewDati.Name
                    .AllowUserToAddRows = False
                End With

                For Each col As DataGridViewColumn In DataGridViewDati.Columns
                    ' Only visible columns are copied, and each clone keeps its Name. That name is
                    ' the key used to move cell values across in the row loop below.
                    If col.Visible = True Then
                        ' esporto solo quelle colonne visibili
                        col_dup = New DataGridViewColumn(col.CellTemplate)

                        col_dup.HeaderText = col.HeaderText
                        col_dup.Name = col.Name
                        col_dup.Tag = col.Tag

                        datagrid_old(c).Columns.Add(col_dup)
                    End If
                Next

                If DataGridViewDati.Rows.Count > 0 Then

                    ' RowCount creates all rows up front. Row indexes in the copy then match
                    ' row.Index in the source, which the per-cell assignment relies on.
                    datagrid_old(c).RowCount = DataGridViewDati.RowCount

                    For Each row As DataGridViewRow In DataGridViewDati.Rows
                        For Each col As DataGridViewColumn In DataGridViewDati.Columns
                            If col.Visible = True Then
                                ' Values are copied by column name, not position, because the copy
                                ' has fewer columns when some source columns are hidden.
                                datagrid_old(c).Rows(row.Index).Cells(col.Name).Value = row.Cells(col.Name).Value
                            End If
                        Next
                    Next


                End If

                c += 1

                ' One embedded Times Roman font at 6 points, with the CP1252 encoding, is shared
                ' by every table cell in the data, statistics and daily statistics sections.
                Dim bfTimes As BaseFont = BaseFont.CreateFont(BaseFont.TIMES_ROMAN, BaseFont.CP1252, BaseFont.EMBEDDED)

                Dim fontGrid As iTextSharp.text.Font = New iTextSharp.text.Font(bfTimes, 6)

                For c2 = 0 To datagrid_old.Length - 1

                    ' A grid with no visible columns leaves its ptable slot as Nothing. The data
                    ' section checks for Nothing and then prints nothing for it.
                    If datagrid_old(c2).ColumnCount > 0 Then

                        ' PdfPTable fills cells row by row and starts a new row after ColumnCount
                        ' cells. With 3 columns and 2 data rows, the 3 headers plus 6 values form
                        ' 3 table rows, with no explicit row breaks needed.
                        ptable(c2) = New PdfPTable(datagrid_old(c2).ColumnCount)

                        ptable(c2).DefaultCell.Padding = 3
                        ptable(c2).WidthPercentage = 100
                        ptable(c2).HorizontalAlignment = Element.ALIGN_RIGHT
                        ptable(c2).DefaultCell.BorderWidth = 1


                        For Each coll As DataGridViewColumn In datagrid_old(c2).Columns
                            Dim pcell As PdfPCell = New PdfPCell(New Phrase(coll.HeaderText, fontGrid))
                            ptable(c2).AddCell(pcell)
                        Next

                        For Each rw As DataGridViewRow In datagrid_old(c2).Rows

                            For Each cell As DataGridViewCell In rw.Cells
                                ' Convert.ToString turns a Nothing or DBNull cell value into an
                                ' empty string, so empty cells still take up a slot and keep the
                                ' columns aligned.
                                Dim pcell As PdfPCell = New PdfPCell(New Phrase(Convert.ToString(cell.Value), fontGrid))
                                ptable(c2).AddCell(pcell)
                            Next

                        Next

                    End If

                Next

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


                ' devo creare il "documento"
                Dim directoryReport As String = CartellaDiLavoro
                ' The working folder is created if missing, then given a trailing separator so the
                ' file name can be appended directly.
                If System.IO.Directory.Exists(directoryReport) = False Then
                    System.IO.Directory.CreateDirectory(directoryReport)
                End If
                If directoryReport.Trim.EndsWith(String.Format("{0}", Path.DirectorySeparatorChar)) = False Then
                    directoryReport = String.Format("{0}{1}", _
                                              directoryReport, _
                                              Path.DirectorySeparatorChar)
                End If

                ' nome del file
                Dim dt As Date = Now()
                Dim anno As String = String.Format("{0:0000}", dt.Year)
                Dim mese As String = String.Format("{0:00}", dt.Month)
                Dim giorno As String = String.Format("{0:00}", dt.Day)
                Dim ora As String = String.Format("{0:00}", dt.Hour)
                Dim minuti As String = String.Format("{0:00}", dt.Minute)
                Dim secondi As String = String.Format("{0:00}", dt.Second)


                ' The name is Doc_yyyy-MM-dd@HH-mm-ss.pdf from the current clock, so it is unique
                ' only to the second. FileMode.Create overwrites a report made within the same
                ' second.
                pdfNameFile = String.Format("Doc_{0}-{1}-{2}@{3}-{4}-{5}.pdf", anno, mese, giorno, ora, minuti, secondi)
                datetimeFile = String.Format("{0}-{1}-{2} {3}:{4}:{5}", anno, mese, giorno, ora, minuti, secondi)

                ' pdfName is reassigned before it is read again at the end, so this temp.pdf value
                ' is not used to open anything.
                pdfName = String.Format("{0}{1}", directoryReport, "temp.pdf")

                'PDF Style

                Try
                    Using fs As New FileStream(String.Format("{0}{1}", directoryReport, pdfNameFile), FileMode.Create)
                        ' A4 with margins given in points as left 40, right 40, top 120 and bottom
                        ' 60. Body content starts below a 120-point top band and stops 60 points
                        ' above the bottom edge.
                        Dim doc As New Document(PageSize.A4, 40.0F, 40.0F, 120.0F, 60.0F)

                        Dim pdfw As PdfWriter = PdfWriter.GetInstance(doc, fs)
                        ' The page event handler is attached before Open so that it is called for
                        ' every page, including the first.
                        pdfw.PageEvent = New ITextEvents() 'gestione di pagina

                        'PDF Open
                        doc.Open()

                        ' The cover is printed only when its checkbox is set. The three signature
                        ' tables are nested inside it, so they never appear without the cover,
                        ' whatever their own flags say.
                        If fg_CheckBox_stampa_copertina = True Then

                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)

                            Dim p1a As Paragraph = New Paragraph(testo_titolo)
                            p1a.Font.Size = 18
                            p1a.Alignment = Element.ALIGN_CENTER
                            doc.Add(p1a)

                            Dim p1b As Paragraph = New Paragraph(testo_sottotitolo)
                            p1b.Font.Size = 12
                            p1b.Alignment = Element.ALIGN_CENTER
                            doc.Add(p1b)

                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)


                            Dim p1c As Paragraph = New Paragraph(testo_note_titolo)
                            p1c.Font.Size = 16
                            p1c.Alignment = Element.ALIGN_LEFT
                            doc.Add(p1c)

                            ' Each '#' in the notes text becomes a CR-LF pair. This is how the
                            ' "########" placeholder expands into eight empty lines.
                            testo_note_testo = testo_note_testo.Replace("#", ControlChars.CrLf)

                            Dim p12 As Paragraph = New Paragraph(testo_note_testo)
                            p12.Font.Size = 12
                            p12.Alignment = Element.ALIGN_LEFT
                            doc.Add(p12)

                            ' Ten empty lines push the signature tables further down the cover
                            ' page, below the notes.
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)

                            If fg_CheckBox_redatto = True Then

                                ' Three equal relative widths split the table into thirds. The
                                ' first row is a single borderless cell spanning all three columns
                                ' and acting as the caption.
                                Dim tab As PdfPTable = New PdfPTable(3)
                                tab.TotalWidth = 550

                                Dim width As Single() = New Single() {150.0F, 150.0F, 150.0F}
                                tab.SetWidths(width)

                                tab.HorizontalAlignment = Element.ALIGN_CENTER


                                ' prima riga
                                Dim cell42 As PdfPCell = New PdfPCell(New Phrase(StringaTesto1(4065))) ' dati compilati da
                                cell42.HorizontalAlignment = Element.ALIGN_LEFT
                                cell42.Border = iTextSharp.text.Rectangle.NO_BORDER
                                cell42.Colspan = 3
                                tab.AddCell(cell42)

                                ' seconda riga
                                Dim boldFont As iTextSharp.text.Font = FontFactory.GetFont("Arial", 12, iTextSharp.text.Font.NORMAL)

                                ' The label row is the same for all three signature tables: date,
                                ' signature, role, in that column order.
                                tab.AddCell(New Phrase(StringaTesto1(4077), boldFont)) 'data
                                tab.AddCell(New Phrase(StringaTesto1(4078), boldFont)) ' firma
                                tab.AddCell(New Phrase(StringaTesto1(4079), boldFont)) ' ruolo

                                ' terza riga
                                Dim v As String = System.DateTime.Now.ToShortDateString()
                                tab.AddCell(v)
                                tab.AddCell(testo_redatto)
                                tab.AddCell(New Phrase(" ", boldFont))

                                doc.Add(tab)

                            End If

                            If fg_CheckBox_verificato = True Then

                                Dim tab As PdfPTable = New PdfPTable(3)
                                tab.TotalWidth = 550

                                Dim width As Single() = New Single() {150.0F, 150.0F, 150.0F}
                                tab.SetWidths(width)

                                tab.HorizontalAlignment = Element.ALIGN_CENTER


                                ' prima riga
                                Dim cell42 As PdfPCell = New PdfPCell(New Phrase(StringaTesto1(4066))) ' dati verificati da
                                cell42.HorizontalAlignment = Element.ALIGN_LEFT
                                cell42.Border = iTextSharp.text.Rectangle.NO_BORDER
                                cell42.Colspan = 3
                                tab.AddCell(cell42)

                                ' seconda riga
                                Dim boldFont As iTextSharp.text.Font = FontFactory.GetFont("Arial", 12, iTextSharp.text.Font.NORMAL)

                                tab.AddCell(New Phrase(StringaTesto1(4077), boldFont)) 'data
                                tab.AddCell(New Phrase(StringaTesto1(4078), boldFont)) ' firma
                                tab.AddCell(New Phrase(StringaTesto1(4079), boldFont)) ' ruolo

                                ' terza riga
                                Dim v As String = ""
                                tab.AddCell(v)
                                tab.AddCell(testo_verificato)
                                tab.AddCell(New Phrase(" ", boldFont))

                                doc.Add(tab)

                            End If

                            If fg_CheckBox_approvato = True Then

                                Dim tab As PdfPTable = New PdfPTable(3)
                                tab.TotalWidth = 550

                                Dim width As Single() = New Single() {150.0F, 150.0F, 150.0F}
                                tab.SetWidths(width)

                                tab.HorizontalAlignment = Element.ALIGN_CENTER


                                ' prima riga
                                Dim cell42 As PdfPCell = New PdfPCell(New Phrase(StringaTesto1(4067))) ' dati approvati da
                                cell42.HorizontalAlignment = Element.ALIGN_LEFT
                                cell42.Border = iTextSharp.text.Rectangle.NO_BORDER
                                cell42.Colspan = 3
                                tab.AddCell(cell42)

                                ' seconda riga
                                Dim boldFont As iTextSharp.text.Font = FontFactory.GetFont("Arial", 12, iTextSharp.text.Font.NORMAL)

                                tab.AddCell(New Phrase(StringaTesto1(4077), boldFont)) 'data
                                tab.AddCell(New Phrase(StringaTesto1(4078), boldFont)) ' firma
                                tab.AddCell(New Phrase(StringaTesto1(4079), boldFont)) ' ruolo

                                ' terza riga
                                Dim v As String = ""
                                tab.AddCell(v)
                                tab.AddCell(testo_approvato)
                                tab.AddCell(New Phrase(" ", boldFont))

                                doc.Add(tab)

                            End If


                            ' end NO fg_CheckBox_stampa_copertina
                        End If

                        ''''''''''''''''''''''''
                        If fg_CheckBox_stampa_grafici = True Then

                            ' The graphs always start on a new page, headed by StringaTesto1(113)
                            ' centred at 16 points.
                            doc.NewPage()

                            Dim p1 As Paragraph = New Paragraph(StringaTesto1(113))
                            p1.Font.Size = 16
                            p1.Alignment = Element.ALIGN_CENTER
                            doc.Add(p1)

                            doc.Add(Chunk.NEWLINE)

                            For ic = 0 To zed.Length - 1
                                If zed(ic).Visible = True Then
                                    ' For each visible graph, every Y-axis title is written as a
                                    ' small line in the colour of the curve at the same index. A
                                    ' graph with more Y axes than curves throws here, and the
                                    ' inner catch then ends the report.
                                    If zed(ic).GraphPane.YAxisList.Count > 0 Then

                                        For icc = 0 To zed(ic).GraphPane.YAxisList.Count - 1
                                            Dim p As Paragraph = New Paragraph(zed(ic).GraphPane.YAxisList(icc).Title.Text)
                                            p.Font.Size = 8
                                            p.Font.Color = New BaseColor(zed(ic).GraphPane.CurveList(icc).Color.R, _
                                                                         zed(ic).GraphPane.CurveList(icc).Color.G, _
                                                                         zed(ic).GraphPane.CurveList(icc).Color.B)
                                            p.Alignment = Element.ALIGN_LEFT
                                            doc.Add(p)
                                        Next
                                    End If
                                End If
                            Next


                            ' inserisco immagini nel pdf

                            Dim listImageString As List(Of String) = New List(Of String)

                            Dim myTemp As DirectoryInfo = New DirectoryInfo(String.Format("{0}{1}resources{2}img{3}", _
                                                                                          DirectFiles, Path.DirectorySeparatorChar, _
                                                                                          Path.DirectorySeparatorChar, Path.DirectorySeparatorChar))

                            ' Files are sorted by name, so the file_NN padding set during export
                            ' keeps the graphs in their zed order in the PDF.
                            Dim FileImage As FileInfo() = myTemp.GetFiles().OrderBy(Function(f) f.Name).ToArray()

                            If FileImage.Length > 0 Then
                                ' le immagini sono ordinate in ordine alfabetico - file_ con prefisso 0 : file_01, file_02
                                For iq5 = 0 To FileImage.Length - 1
                                    Dim url_image As FileInfo = FileImage(iq5)

                                    ' Files that IsValidImage rejects are skipped silently. Only
                                    ' names that pass both this check and the mode filter reach
                                    ' the document.
                                    If IsValidImage(url_image.FullName) = True Then

                                        ' In one-graph mode only a single combined image is
                                        ' wanted. When the Y-axis flag is False the name
                                        ' containing "file_all_with_y_axis" is taken, and when it
                                        ' is True the "file_all_without_y_axis" one is taken.
                                        If fg_CheckBox_one_graph = True Then
                                            If fg_CheckBox_Y_axis = False Then
                                                ' aggiungo grafico con asse y
                                                If url_image.Name.Contains("file_all_with_y_axis") = True Then
                                                    listImageString.Add(url_image.FullName)
                                                End If
                                            Else
                                                If url_image.Name.Contains("file_all_without_y_axis") = True Then
                                                    listImageString.Add(url_image.FullName)
                                                End If
                                            End If
                                        Else
                                            ' Outside one-graph mode, every valid image except the
                                            ' two combined variants is included, which covers the
                                            ' per-graph file_NN exports.
                                            If url_image.Name.Contains("file_all_with_y_axis") = False And url_image.Name.Contains("file_all_without_y_axis") = False Then
                                                listImageString.Add(url_image.FullName)
                                            End If
                                        End If


                                    End If

                                Next
                            End If

                            If listImageString.Count > 0 Then

                                ' inserisco la foto nella pagina
                                ' modificare le dimensioni delle foto (scala)

                                Dim listImage(listImageString.Count - 1) As iTextSharp.text.Image

                                For it = 0 To listImageString.Count - 1

                                    listImage(it) = iTextSharp.text.Image.GetInstance(listImageString(it))
                                    listImage(it).Alignment = Element.ALIGN_CENTER

                                    ' Portrait images are scaled to 700 points tall. For example,
                                    ' a 500 × 1000 image gets percent 0.7 and is placed at 350 ×
                                    ' 700 points.
                                    If listImage(it).Height > listImage(it).Width Then
                                        Dim percent As Single = 0.0F

                                        ' A4: 21 cm x 29,7 cm - 8,27/11,69 inch - 595x842 punti pdf - rapporto 1,41 - 150 dpi = 1240 x 1754 - 300 dpi = 2479 x 3508 
                                        ' rapporto immagini 2:1
                                        percent = 700.0F / listImage(it).Height
                                        listImage(it).ScalePercent(percent * 100.0F)

                                    Else
                                        Dim percent As Single = 0.0F

                                        ' A4: 21 cm x 29,7 cm - 8,27/11,69 inch - 595x842 punti pdf - rapporto 1,41 - 150 dpi = 1240 x 1754 - 300 dpi = 2479 x 3508 
                                        ' rapporto immagini 2:1
                                        percent = ((PageSize.A4.Width - 80) / listImage(it).Width)
                                        listImage(it).ScalePercent(percent * 100.0F)
                                    End If


                                    doc.Add(listImage(it))

                                Next

                            End If

                            ' A page break closes the graph section so the next section does not
                            ' continue on the last image page.
                            doc.NewPage()

                            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


                        End If

                        ''''''''''''''''''''''''
                        ''''''''''''''''''''''''
                        ''''''''''''''''''''''''
                        ''''''''''''''''''''''''
                        ''''''''''''''''''''''''

                        ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                        ' inserisco la tabella statistica


                        If fg_CheckBox_stampa_statistica = True Then

                            doc.NewPage()
                            ' newPage

                            doc.Add(Chunk.NEWLINE)

                            Dim p10 As Paragraph = New Paragraph(StringaTesto1(3691))
                            p10.Font.Size = 16
                            p10.Alignment = Element.ALIGN_CENTER
                            doc.Add(p10)

                            doc.Add(Chunk.NEWLINE)

                            Dim p11 As Paragraph = New Paragraph(StringaTesto1(4006))
                            p11.Font.Size = 12
                            p11.Alignment = Element.ALIGN_LEFT
                            doc.Add(p11)

                            doc.Add(Chunk.NEWLINE)

                            ' The statistics table is added only when the statistics grid has
                            ' rows. Otherwise the section prints just its heading and intro text.
                            If DataGridViewStatistica.Rows.Count > 0 Then
                                'PDF Table

                                ' numero colonne visibili
                                Dim nColonneVisibili As Integer = 0
                                ' The PDF table's column count must equal the number of visible
                                ' columns, because the header and cell loops below add cells only
                                ' for visible columns.
                                For Each col As DataGridViewColumn In DataGridViewStatistica.Columns
                                    If col.Visible = True Then
                                        nColonneVisibili += 1
                                    End If
                                Next

                                Dim ptableStat As PdfPTable
                                ptableStat = New PdfPTable(nColonneVisibili)

                                ptableStat.DefaultCell.Padding = 3
                                ptableStat.WidthPercentage = 100
                                ptableStat.HorizontalAlignment = Element.ALIGN_CENTER
                                ptableStat.DefaultCell.BorderWidth = 1

                                For Each col As DataGridViewColumn In DataGridViewStatistica.Columns
                                    If col.Visible = True Then
                                        Dim pcell As PdfPCell = New PdfPCell(New Phrase(col.HeaderText, fontGrid))
                                        ptableStat.AddCell(pcell)
                                    End If
                                Next


                                For i = 0 To DataGridViewStatistica.Rows.Count - 1

                                    For j = 0 To DataGridViewStatistica.Columns.Count - 1
                                        If DataGridViewStatistica.Columns(j).Visible = True Then
                                            ' Cells are taken by column index and the hidden
                                            ' columns are skipped, so each PDF row gets exactly
                                            ' nColonneVisibili cells and rows do not shift.
                                            Dim pcell As PdfPCell = New PdfPCell(New Phrase(Convert.ToString(DataGridViewStatistica.Rows(i).Cells(j).Value), fontGrid))
                                            ptableStat.AddCell(pcell)
                                        End If
                                    Next

                                Next

                                doc.Add(ptableStat)

                            End If


                            ' end NO fg_CheckBox_stampa_statistica
                        End If

                        ''''''''''''''''''''''''''''''''''''''''''''''''''''
                        ''''''''''''''''''''''''''''''''''''''''''''''''''''
                        ''''''''''''''''''''''''''''''''''''''''''''''''''''

                        If fg_CheckBox_stampa_statistica_giornaliera = True Then
                            ' The daily section appears only when the flag is set and the
                            ' datatableStatistica array is not empty. Tables with no rows inside
                            ' it are skipped one by one.
                            If datatableStatistica.Length() > 0 Then
                                ' inserire la statistica giornaliera

                                doc.NewPage()
                                doc.Add(Chunk.NEWLINE)

                                Dim p11 As Paragraph = New Paragraph(StringaTesto1(3996))
                                p11.Font.Size = 12
                                p11.Alignment = Element.ALIGN_LEFT
                                doc.Add(p11)

                                doc.Add(Chunk.NEWLINE)

                                For ik As Integer = 0 To datatableStatistica.Length() - 1
                                    If datatableStatistica(ik).Rows.Count > 0 Then

                                        ' stringa caratteristica misura (chino, ch, min+ch, max+ch, stat+ch)

                                        Dim ptableGiornaliera As PdfPTable = New PdfPTable(1)

                                        ptableGiornaliera.DefaultCell.Padding = 3
                                        ptableGiornaliera.WidthPercentage = 100
                                        ptableGiornaliera.HorizontalAlignment = Element.ALIGN_CENTER
                                        ptableGiornaliera.DefaultCell.BorderWidth = 1
                                        Try

                                            ' listStatistics_Measure is indexed in parallel with
                                            ' datatableStatistica. Its entry is split on ';' and
                                            ' fields 0, 4 and 3 form the caption, so "a;b;c;d;e"
                                            ' yields "a\e  d".
                                            Dim valuesCaratteristicaMisura() As String = listStatistics_Measure(ik).Trim.Split(Convert.ToChar(";"))
                                            ' A measure entry with fewer than five fields throws
                                            ' IndexOutOfRange here. The catch below then skips
                                            ' this table's caption and data, and the other tables
                                            ' are still printed.
                                            Dim pcell As PdfPCell = New PdfPCell(New Phrase(String.Format("{0}\{1}  {2}", _
                                                                                                          valuesCaratteristicaMisura(0).Trim, _
                                                                                                          valuesCaratteristicaMisura(4).Trim, _
                                                                                                          valuesCaratteristicaMisura(3).Trim), fontGrid))
                                            ptableGiornaliera.AddCell(pcell)

                                            doc.Add(ptableGiornaliera)

                                            ' A fresh table replaces the one-cell caption table,
                                            ' sized to this DataTable's column count. The caption
                                            ' therefore sits in its own full-width box above the
                                            ' data.
                                            ptableGiornaliera = New PdfPTable(datatableStatistica(ik).Columns.Count)

                                            ptableGiornaliera.DefaultCell.Padding = 3
                                            ptableGiornaliera.WidthPercentage = 100
                                            ptableGiornaliera.HorizontalAlignment = Element.ALIGN_CENTER
                                            ptableGiornaliera.DefaultCell.BorderWidth = 1

                                            For jc As Integer = 0 To datatableStatistica(ik).Columns.Count - 1
                                                ' Headers use each column's Caption, not its
                                                ' ColumnName, so the printed header can differ from
                                                ' the internal name.
                                                Dim pcell2 As PdfPCell = New PdfPCell(New Phrase(datatableStatistica(ik).Columns(jc).Caption, fontGrid))
                                                ptableGiornaliera.AddCell(pcell2)
                                            Next

                                            For j As Integer = 0 To datatableStatistica(ik).Rows.Count - 1
                                                For jk As Integer = 0 To datatableStatistica(ik).Columns.Count - 1
                                                    ' ToString on a DBNull value gives an empty string,
                                                    ' so missing values print as blank cells and keep
                                                    ' the grid aligned.
                                                    Dim pcell2 As PdfPCell = New PdfPCell(New Phrase(datatableStatistica(ik).Rows(j)(jk).ToString(), fontGrid))
                                                    ptableGiornaliera.AddCell(pcell2)
                                                Next
                                            Next

                                            doc.Add(ptableGiornaliera)

                                        Catch ex As Exception

                                        End Try

                                    End If
                                Next

                            End If
                        End If

                        ' inserisco le tabelle dopo le foto

                        If fg_CheckBox_stampa_dati = True Then

                            ' Data tables go last, each on its own page under the grid's name.
                            ' Slots left as Nothing because no column was visible are skipped.
                            For c1 As Integer = 0 To ptable.Length - 1

                                If Not ptable(c1) Is Nothing Then

                                    doc.NewPage()
                                    ' newPage
                                    doc.Add(Chunk.NEWLINE)

                                    Dim p13 As Paragraph = New Paragraph(datagrid_old(c1).Name)
                                    p13.Font.Size = 16
                                    p13.Alignment = Element.ALIGN_CENTER
                                    doc.Add(p13)

                                    doc.Add(Chunk.NEWLINE)

                                    doc.Add(ptable(c1))
                                End If

                            Next

                        End If

                        ''''''''''''''''''''''''''

                        ''''''''''''''''''''''
                        doc.Close()
                        ' doc.Close writes out the finished PDF and must come before the stream is
                        ' closed. The Using block would dispose fs anyway.
                        fs.Close()
                    End Using

                Catch ex As Exception
                    ' Any error while writing the PDF is shown to the user, and the routine ends
                    ' after restoring the cursor and button. A file already created by
                    ' FileMode.Create may be left incomplete.
                    MessageBox.Show(ex.Message)
                    Me.Cursor = Cursors.Default
                    TSB_report.Enabled = True
                    Exit Sub
                End Try

            Catch ex As Exception
                ' Any failure while creating the folder, copying the grid or building the data
                ' tables ends up here. The error is shown and the routine ends with no PDF; the
                ' cursor and the report button are restored.
                MessageBox.Show(ex.Message)
                Me.Cursor = Cursors.Default
                TSB_report.Enabled = True
                Exit Sub
            End Try

            ' The success message, with the new file name under the StringaTesto1(3698) text, is
            ' shown only after the document has been closed without error.
            MessageBox.Show(String.Format("{0}{1}{2} {3}", StringaTesto1(3698), ControlChars.CrLf, ControlChars.CrLf, pdfNameFile), StringaTesto1(4444), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The path is rebuilt from CartellaDiLavoro with one separator added between folder
            ' and name. VisualizzaReport receives that full path.
            pdfName = String.Format("{0}{1}{2}", CartellaDiLavoro, Path.DirectorySeparatorChar, pdfNameFile)
            VisualizzaReport(pdfName)

            ' The cursor and report button are restored last, after the report has been passed to
            ' VisualizzaReport.
            Me.Cursor = Cursors.Default
            TSB_report.Enabled = True

        End If

    End Sub
#End Region


End Class
