Imports ZedGraph

Imports System.Data.OleDb
Imports System.Math
Imports RenviFen.DataSet_letture
Imports RenviFen.VariabiliGlobali

Imports System.IO


Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports Microsoft.Deployment.Compression
Imports Microsoft.Deployment.Compression.Cab


Partial Public Class Form_VisualizzaDati

    ''' <summary>
    ''' Builds the WBGT report as a PDF in CartellaDiLavoro and then opens it. The parts are the
    ''' optional cover, instrument and measuring-party pages (TipoDiReport = 2 only), the WBGT
    ''' values, the limits table with its chart, the graphs, the statistics and the data table. Each
    ''' optional part is switched by a Variabili flag.
    ''' </summary>
    Public Sub StampaReportWBGT()
        ' This is read before any of the Variabili values below are used.
        Load_configuration(String.Format("{0}{1}conf.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar))

        Dim titolo As String = Variabili.TextBox_titolo
        ' An unchecked title becomes a single space, so the cover paragraph is still added but
        ' prints blank.
        If (Variabili.fg_CheckBox_titolo = False) Then titolo = " "

        Dim sottotitolo As String = Variabili.TextBox_sottotitolo
        If (Variabili.fg_CheckBox_sottotitolo = False) Then sottotitolo = " "

        Dim titolo_note As String = Variabili.TextBox_titolo_note
        If (Variabili.fg_CheckBox_titolo_note = False) Then titolo_note = " "

        Dim testo_note As String = Variabili.TextBox_testo_note
        If (Variabili.fg_CheckBox_testo_note = False) Then testo_note = "########"

        Dim Redatto As String = Variabili.TextBox_redatto
        If (Variabili.fg_CheckBox_redatto = False) Then Redatto = ""
        Dim Verificato As String = Variabili.TextBox_verificato
        If (Variabili.fg_CheckBox_verificato = False) Then Verificato = ""
        Dim Approvato As String = Variabili.TextBox_approvato
        If (Variabili.fg_CheckBox_approvato = False) Then Approvato = ""

        'STILI TESTI
        '--------------------------------------------------------------------------------------------------------------------------------------------------
        'stile carattere X Title grafici
        '--------------------------------------------------------------------------------------------------------------------------------------------------
        Dim fp_title As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        Dim fp_title_gras As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
        Dim fp_text As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        Dim fp_text_gras As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
        ' Times Roman with CP1252 encoding, so glyphs are limited to the Windows-1252 set.
        ' labelFont8 is 6 pt and is used for every header and cell of the data and statistics
        ' tables.
        Dim helv_bf As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.TIMES_ROMAN, BaseFont.CP1252, BaseFont.EMBEDDED)
        Dim labelFont8 As New iTextSharp.text.Font(helv_bf, 6)

        'DISEGNO GRAFICI
        '--------------------------------------------------------------------------------------------------------------------------------------------------
        If (Variabili.fg_CheckBox_stampa_grafici = True) Then
            ' Every file in this folder is listed later when the graphs section is built. It is
            ' emptied here so only images exported in this run end up in the report.
            Dim folder_target As String = String.Format("{0}{1}resources{2}img", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar)
            If Not System.IO.Directory.Exists(folder_target) Then
                System.IO.Directory.CreateDirectory(folder_target)
            Else
                Call DeleteFilesFromFolder(folder_target)
            End If

            ' The range shown in the chart titles is taken from two pickers per end. Only the date
            ' parts of DatePicker_DateFrom and DatePicker_DateTo are read, and only the time parts
            ' of DatePicker_HourFrom and DatePicker_HourTo.
            Dim inizio As Date = DatePicker_DateFrom.Value
            Dim inizio_hh As Date = DatePicker_HourFrom.Value
            ' The date comes from one picker and the time from another, combined as yyyy/MM/dd
            ' HH:mm:ss for the chart titles.
            Dim date_time_start As String = String.Format("{0:0000}", inizio.Year) & "/" & String.Format("{0:00}", inizio.Month) & "/" & String.Format("{0:00}", inizio.Day) & " " & String.Format("{0:00}", inizio_hh.Hour) & ":" & String.Format("{0:00}", inizio_hh.Minute) & ":" & String.Format("{0:00}", inizio_hh.Second)
            Dim fine As Date = DatePicker_DateTo.Value
            Dim fine_hh As Date = DatePicker_HourTo.Value
            ' The end of the range is built the same way as the start. Each field is padded with
            ' its own format, so a time picker at 9:05:00 gives the time part "09:05:00" and the
            ' year is always four digits.
            Dim date_time_stop As String = String.Format("{0:0000}", fine.Year) & "/" & String.Format("{0:00}", fine.Month) & "/" & String.Format("{0:00}", fine.Day) & " " & String.Format("{0:00}", fine_hh.Hour) & ":" & String.Format("{0:00}", fine_hh.Minute) & ":" & String.Format("{0:00}", fine_hh.Second)

            ' zed is this form's array of chart controls. Each index is handled on its own, and
            ' the index also becomes the number in the saved file name, so file numbers follow
            ' array positions rather than the order of the charts on screen.
            For index As Integer = 0 To zed.Length - 1
                ' A failure on one chart is swallowed and the loop moves on. That chart then
                ' simply has no image in the report.
                Try
                    ' VerificoTipoMisura receives the report type and the chart's Tag, and its
                    ' result becomes the chart's Visible flag. Charts that do not belong to the
                    ' current report type are hidden on screen as well as left out of the export.
                    zed(index).Visible = VerificoTipoMisura(Variabili.TipoDiReport, zed(index).Tag)
                    ' This runs on every pass. The button is turned back on only at the end of the
                    ' method.
                    TSB_report.Enabled = False
                    ' Only visible charts are exported. A hidden chart leaves a gap in the
                    ' numbering: with index 1 hidden, the folder holds file_00.png and file_02.png
                    ' but no file_01.png.
                    If (zed(index).Visible = True) Then
                        Try
                            ' Images are written only when at least one curve exists.
                            If (myCurve.Length > 0) Then
                                'definisco il grafico come un GRAFICO su pagina interna A4
                                Dim graf_width As Integer = 2 * Convert.ToInt32((PageSize.A4.Width))
                                ' The image is twice the A4 size in points. The width is 2 x 595 =
                                ' 1190 px and the height is 2 x (842 - 300) / 2 = 542 px, at 96
                                ' dpi.
                                Dim graf_height As Integer = 2 * Convert.ToInt32((PageSize.A4.Height - 300) / 2)
                                ' The resolution is passed to GetImage together with the pixel
                                ' size, so the chart is drawn at 96 dpi on a 1190 x 542 pixel
                                ' canvas.
                                Dim graf_resolution As Single = 96
                                ' The date range is shown as the chart title only while the image
                                ' is saved, and it is hidden again afterwards.
                                zed(index).GraphPane.Title.Text = String.Format("{0}  -  {1}", date_time_start, date_time_stop)
                                ' The title has to be visible before GetImage runs, because
                                ' GetImage renders the pane as it stands at that moment. Turning
                                ' it on after the call would leave it out of the image.
                                zed(index).GraphPane.Title.IsVisible = True
                                ' The index is zero-padded to two digits: index 3 gives
                                ' file_03.png and index 12 gives file_12.png. Names stay the same
                                ' width only up to index 99.
                                Using bmp_graf As System.Drawing.Image = zed(index).GraphPane.GetImage(graf_width, graf_height, graf_resolution)
                                    If (index < 10) Then
                                        bmp_graf.Save(String.Format("{0}{1}file_0{2}.png", folder_target, System.IO.Path.DirectorySeparatorChar, index))
                                    Else
                                        bmp_graf.Save(String.Format("{0}{1}file_{2}.png", folder_target, System.IO.Path.DirectorySeparatorChar, index))
                                    End If
                                End Using
                                ' Hiding the title again returns the on-screen chart to its
                                ' earlier look. If GetImage or Save throws first, this line is
                                ' skipped and the title stays visible on that chart.
                                zed(index).GraphPane.Title.IsVisible = False
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Catch ex1 As Exception
                End Try
            Next

            'riordino i grafici con processo migliorabile : riscrittura ulteriore zed
            Call ReLocationGraphs()
            ' Both calls come after every image has been written. Nothing they change on the
            ' charts can alter the files already in the image folder, which the graphs section
            ' reads later.
            Call Load_Graphs()
        End If

        'DISEGNO DATA GRID TIPO REPORT DATI
        'DISEGNO DATA GRID STATISTICA
        '---------------------------------------------------------------------
        Dim dgv_dati() As DataGridView
        ' dgv_dati and pdftable_dati are parallel arrays. The table in slot N is built from the
        ' grid in slot N, and the data section prints that grid's Name above the table in the same
        ' slot.
        Dim pdftable_dati() As PdfPTable

        ' This one variable holds each new column in turn. Every Add stores a separate column
        ' object, so assigning the variable again does not affect columns already in the copy.
        Dim Column_D_grid As DataGridViewColumn

        ' file_pdf and filename are declared outside both Try blocks because the completion
        ' message and the viewer call after them need the file name.
        Dim file_pdf As String
        Dim filename As String

        ' Anything thrown in this block that the inner handler does not catch shows its message,
        ' resets the cursor, re-enables TSB_report and leaves. In that case the completion
        ' message and the viewer are skipped.
        Try
            'Prendo le colonne da stampare
            Column_D_grid = Nothing
            ' This is fixed at 1, so both arrays hold exactly one grid and one table.
            Dim tot_rows As Integer = 1 'è solo una riga con una colonna contenente date ed ore
            If (tot_rows > 0) Then
                ReDim dgv_dati(tot_rows - 1)
                ReDim pdftable_dati(tot_rows - 1)
            Else
                ReDim dgv_dati(0)
                ReDim pdftable_dati(0)
            End If

            Dim indice_riga As Integer = 0
            ' With AllowUserToAddRows off, the copy has no blank new-row at its end. Its RowCount
            ' is then exactly the value set below, and the PDF table receives no empty trailing
            ' row.
            dgv_dati(indice_riga) = New DataGridView With {.AllowUserToAddRows = False}
            ' The copied grid keeps the source grid's Name, which later becomes the title of the
            ' data section.
            dgv_dati(indice_riga).Name = DataGridViewDati.Name
            ' Source columns are walked in collection order, so the copy and the PDF table keep
            ' that order. Columns hidden in the source grid are left out of the copy entirely and
            ' can never reach the PDF.
            For Each dc As DataGridViewColumn In DataGridViewDati.Columns
                If dc.Visible Then
                    ' Only visible columns are copied. Tag goes with each column because
                    ' visibility is decided again from Tag below.
                    Column_D_grid = New DataGridViewColumn(dc.CellTemplate)
                    ' HeaderText becomes the text of the PDF header cell, and Name is the key used
                    ' to copy each cell value in the row loop below.
                    Column_D_grid.HeaderText = dc.HeaderText
                    Column_D_grid.Name = dc.Name
                    Column_D_grid.Tag = dc.Tag
                    dgv_dati(indice_riga).Columns.Add(Column_D_grid)
                End If
            Next

            ' When the source grid is empty, the copy keeps its columns but gets no rows, so the
            ' PDF table still prints its header row.
            If (DataGridViewDati.Rows.Count > 0) Then
                ' Rows are created first, so each source row's Index addresses the same row in the
                ' copy.
                dgv_dati(indice_riga).RowCount = DataGridViewDati.RowCount
                For Each R_grid As DataGridViewRow In DataGridViewDati.Rows
                    For Each Dc_grid As DataGridViewColumn In dgv_dati(indice_riga).Columns
                        If Dc_grid.Visible Then
                            ' Cells are matched by column Name, not by position, because the copy
                            ' has fewer columns when some source columns are hidden. If source
                            ' column 2 is hidden, source column 3 becomes column 2 in the copy but
                            ' keeps its Name, so its values still land under the right header.
                            dgv_dati(indice_riga).Rows(R_grid.Index).Cells(Dc_grid.Name).Value = R_grid.Cells(Dc_grid.Name).Value
                        End If
                    Next
                Next
            End If

            indice_riga = indice_riga + 1

            'copio le celle del datagridview nel pdftable
            '---------------------------------------------------------------------------------------
            For index_x As Integer = 0 To dgv_dati.Length - 1
                ' A grid with no columns leaves its pdftable_dati slot as Nothing, and the data
                ' section then skips it.
                If (dgv_dati(index_x).ColumnCount > 0) Then
                    ' tot_cols_to_print counts the columns that will print and sizes the
                    ' PdfPTable. For a copy with columns 0 to 4 where VerificoTipoMisura accepts
                    ' only columns 2 and 4, the count is 1 + 2 = 3.
                    Dim tot_cols_to_print As Integer = 0
                    'stampo la prima colonna che è l'ora
                    dgv_dati(index_x).Columns(0).Visible = True
                    ' Column 0 is counted without asking VerificoTipoMisura, so the first column
                    ' prints for every report type.
                    tot_cols_to_print += 1
                    ' The loop starts at 1 because column 0 has already been made visible and
                    ' counted. With a single column in the copy the loop body never runs and the
                    ' table has one column.
                    For index_y As Integer = 1 To dgv_dati(index_x).ColumnCount - 1
                        ' Every column except the first is shown or hidden by report type.
                        ' tot_cols_to_print must equal the number of visible columns exactly,
                        ' because PdfPTable starts a new row after that many cells and any
                        ' mismatch shifts every row.
                        dgv_dati(index_x).Columns(index_y).Visible = VerificoTipoMisura(Variabili.TipoDiReport, dgv_dati(index_x).Columns(index_y).Tag)
                        ' Visible has just been set from VerificoTipoMisura, so this count and the
                        ' Visible checks in the header and cell loops read the same flags and
                        ' agree.
                        If (dgv_dati(index_x).Columns(index_y).Visible) Then
                            tot_cols_to_print += 1
                        End If
                    Next

                    ' tot_cols_to_print is at least 1 here, because column 0 is always counted.
                    pdftable_dati(index_x) = New PdfPTable(tot_cols_to_print) 'passo dal datagridveiw visualizzato al pdftable
                    'per sapere il numero di colonne, scorro l'array delle variabili e controllo quante colonne hop attivato
                    pdftable_dati(index_x).DefaultCell.Padding = 3
                    ' At 100 percent width and with no SetWidths call, every column gets an equal
                    ' share of the usable page width, however long its header text is.
                    pdftable_dati(index_x).WidthPercentage = 100
                    pdftable_dati(index_x).HorizontalAlignment = Element.ALIGN_RIGHT

                    pdftable_dati(index_x).DefaultCell.BorderWidth = 1

                    'copio intestazione tabella
                    '---------------------------------------------------------------------------------------  
                    For Each column As DataGridViewColumn In dgv_dati(index_x).Columns
                        ' The header row is written first and holds exactly tot_cols_to_print
                        ' cells, so it fills the first row of the table on its own.
                        If column.Visible Then
                            ' Header text uses the same small labelFont8 as the data cells, so
                            ' header and body align at one size.
                            Dim cell As New PdfPCell(New Phrase(column.HeaderText, labelFont8))
                            pdftable_dati(index_x).AddCell(cell)
                        End If
                    Next
                    'copio dati tabella
                    '---------------------------------------------------------------------------------------  
                    For Each row As DataGridViewRow In dgv_dati(index_x).Rows
                        ' Cells of each row are visited in column index order and only the visible
                        ' ones are added. Each grid row therefore becomes exactly one PDF row with
                        ' the same column order as the header.
                        For Each cell As DataGridViewCell In row.Cells
                            ' This test reads the visibility of the copied grid's column, set from
                            ' VerificoTipoMisura above, not the visibility of the on-screen source
                            ' grid.
                            If dgv_dati(index_x).Columns(cell.ColumnIndex).Visible Then
                                ' A cell holding no value prints as an empty cell.
                                Dim cell_pdf As New PdfPCell(New Phrase(Convert.ToString(cell.Value), labelFont8))
                                pdftable_dati(index_x).AddCell(cell_pdf)
                            End If
                        Next
                    Next
                End If
            Next

            '---------------------------------------------------------------------
            'esportazione PDF
            '---------------------------------------------------------------------
            Dim dir As String = Variabili.CartellaDiLavoro
            ' The working folder is created when missing. CreateDirectory also creates any missing
            ' parent folders along the path.
            If Not Directory.Exists(dir) Then
                Directory.CreateDirectory(dir)
            End If
            ' Adds a trailing separator so the file name can be appended directly.
            If Not dir.Trim.EndsWith(String.Format("{0}", Path.DirectorySeparatorChar)) Then dir &= Path.DirectorySeparatorChar
            ' Now is read once, so every part of the file name comes from one instant. Reading it
            ' once per field could mix two different seconds across a minute boundary.
            Dim data_corrente As Date = Now
            ' The year is padded to four digits and the other fields to two. Month 3 becomes "03",
            ' so names sort by creation time when listed alphabetically.
            Dim anno As String = String.Format("{0:0000}", data_corrente.Year)
            Dim mese As String = String.Format("{0:00}", data_corrente.Month)
            Dim giorno As String = String.Format("{0:00}", data_corrente.Day)
            Dim hh As String = String.Format("{0:00}", data_corrente.Hour)
            Dim mm As String = String.Format("{0:00}", data_corrente.Minute)
            Dim ss As String = String.Format("{0:00}", data_corrente.Second)
            ' The name carries the current time to the second, in the form
            ' Doc_yyyy-MM-dd@HH-mm-ss.pdf.
            file_pdf = String.Format("Doc_{0}-{1}-{2}@{3}-{4}-{5}.pdf", anno, mese, giorno, hh, mm, ss)
            Dim data_time_pdf As String = String.Format("{0}-{1}-{2} {3}:{4}:{5}", anno, mese, giorno, hh, mm, ss)
            filename = dir & "temp.pdf"

            Try
                ' creiamo un font iTextSharp
                Dim bf As BaseFont = BaseFont.CreateFont(BaseFont.TIMES_ROMAN, BaseFont.CP1252, BaseFont.EMBEDDED)
                Dim cbf As BaseFont = BaseFont.CreateFont(BaseFont.COURIER, BaseFont.CP1252, BaseFont.EMBEDDED)
                ' This 16-pt font is used only for the cells of the cover header table.
                Dim font As New iTextSharp.text.Font(bf, 16)
                ' step 1: creates a writer that listens to the document
                Dim fs As New FileStream(dir & file_pdf, FileMode.Create)
                ' The Using block disposes fs even when an exception leaves early, so the file
                ' handle is released before the inner handler shows its message.
                Using fs
                    ' step 2: creation of the document
                    Dim doc As New Document(PageSize.A4, 40, 40, 120, 60)
                    ' GetInstance ties the writer to doc and fs. Content added to doc from this
                    ' point on is written into fs as pages are completed.
                    Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)
                    ' The page event is attached before doc.Open so that it applies from the first
                    ' page onward.
                    writer.PageEvent = New ITextEvents()
                    ' step 3: we open the document
                    doc.Open()
                    ' step 4: we add a paragraph to the document

                    If (Variabili.fg_CheckBox_stampa_copertina = True) Then
                        ' Two blank lines push the cover title down below the top margin before
                        ' anything else prints.
                        doc.Add(Chunk.NEWLINE)
                        doc.Add(Chunk.NEWLINE)
                        ' Paragraph(titolo) starts with the default font. Setting Font.Size then
                        ' makes this title print at 18 pt, centred.
                        Dim p_titolo As New Paragraph(titolo)
                        p_titolo.Font.Size = 18
                        p_titolo.Alignment = Element.ALIGN_CENTER
                        doc.Add(p_titolo)
                        ' The subtitle follows the same pattern at 12 pt, centred, directly under
                        ' the title.
                        Dim p_sottotitolo As New Paragraph(sottotitolo)
                        p_sottotitolo.Font.Size = 12
                        p_sottotitolo.Alignment = Element.ALIGN_CENTER
                        doc.Add(p_sottotitolo)
                        doc.Add(Chunk.NEWLINE)

                        'intestazione doc.
                        '--------------------------------------------------------------------------------------------------------
                        With DocumentPdf_Setup
                            ' This table is printed only when Cb_head_report is checked. The
                            ' 150-pt left column stays blank, so the values are offset into the
                            ' 350-pt column.
                            If (.Cb_head_report.Checked) Then
                                ' TotalWidth with LockedWidth makes the SetWidths values absolute
                                ' points. The columns are 150 and 350 pt, 500 pt in all, which is
                                ' narrower than the 515-pt usable width; HorizontalAlignment 0
                                ' keeps the table at the left margin.
                                Dim table_head As New PdfPTable(2)
                                table_head.HorizontalAlignment = 0
                                table_head.TotalWidth = 500F
                                table_head.LockedWidth = True
                                Dim tblWidthsTable_head As Single() = New Single() {150, 350}
                                table_head.SetWidths(tblWidthsTable_head)
                                Dim cell As PdfPCell
                                ' Each value is preceded by a blank " " cell so that it lands in
                                ' the right-hand column. The five label-less pairs make five
                                ' complete rows, and with every border at 0 the table prints as
                                ' plain lines of text.
                                cell = New PdfPCell(New Phrase(" ", font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)
                                ' The values are the Text of the Val_int_ text boxes on
                                ' DocumentPdf_Setup, printed in the order ditta, ind, citta, prov,
                                ' stato, one per row.
                                cell = New PdfPCell(New Phrase(.Val_int_ditta.Text, font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)

                                cell = New PdfPCell(New Phrase(" ", font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)
                                cell = New PdfPCell(New Phrase(.Val_int_ind.Text, font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)

                                cell = New PdfPCell(New Phrase(" ", font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)
                                cell = New PdfPCell(New Phrase(.Val_int_citta.Text, font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)

                                cell = New PdfPCell(New Phrase(" ", font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)
                                cell = New PdfPCell(New Phrase(.Val_int_prov.Text, font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)

                                cell = New PdfPCell(New Phrase(" ", font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)
                                cell = New PdfPCell(New Phrase(.Val_int_stato.Text, font))
                                cell.BorderWidth = 0
                                table_head.AddCell(cell)

                                ' SpacingBefore adds 10 pt above the header table, separating it
                                ' from the subtitle and blank line.
                                table_head.SpacingBefore = 10.0F

                                doc.Add(table_head)
                            End If
                        End With

                        doc.Add(Chunk.NEWLINE)

                        'testo note doc.
                        '--------------------------------------------------------------------------------------------------------
                        Dim p_titolo_note As New Paragraph(titolo_note)
                        ' The notes heading prints at 16 pt and left-aligned, after the header
                        ' table and one blank line. When its checkbox is off, the single-space
                        ' text keeps the line in place.
                        p_titolo_note.Font.Size = 16
                        p_titolo_note.Alignment = Element.ALIGN_LEFT
                        doc.Add(p_titolo_note)

                        ' '#' is the line-break marker for the note text. For example, "a#b"
                        ' prints as two lines.
                        testo_note = testo_note.Replace("#", vbCrLf)
                        ' After the replacement, each '#'-separated piece of the note text prints
                        ' on its own line in a 12-pt left-aligned paragraph.
                        Dim p_testo_note As New Paragraph(testo_note)
                        p_testo_note.Font.Size = 12
                        p_testo_note.Alignment = Element.ALIGN_LEFT
                        doc.Add(p_testo_note)
                        doc.Add(Chunk.NEWLINE)

                        ' Each optional block below prints a dictionary title at 16 pt followed by
                        ' its body text from Variabili at 12 pt, both left-aligned.
                        If (Variabili.fg_CheckBox_application_scope = True) Then
                            ' StringaTesto1(4089) supplies the title text, and the body comes
                            ' straight from Variabili.TextBox_application_scope.
                            Dim p_Application_scope_Title As New Paragraph(Dizionario.StringaTesto1(4089))
                            p_Application_scope_Title.Font.Size = 16
                            p_Application_scope_Title.Alignment = Element.ALIGN_LEFT
                            doc.Add(p_Application_scope_Title)

                            Dim p_Application_scope_Text As New Paragraph(Variabili.TextBox_application_scope)
                            p_Application_scope_Text.Font.Size = 12
                            p_Application_scope_Text.Alignment = Element.ALIGN_LEFT
                            doc.Add(p_Application_scope_Text)
                        End If

                        ' The standards block opens with its own blank line, which the
                        ' application-scope block does not. Its title comes from
                        ' StringaTesto1(4090) and its body from Variabili.TextBox_standards.
                        If (Variabili.fg_CheckBox_standards = True) Then
                            doc.Add(Chunk.NEWLINE)
                            Dim p_standards_Title As New Paragraph(Dizionario.StringaTesto1(4090))
                            p_standards_Title.Font.Size = 16
                            p_standards_Title.Alignment = Element.ALIGN_LEFT
                            doc.Add(p_standards_Title)

                            Dim p_standards_Text As New Paragraph(Variabili.TextBox_standards)
                            p_standards_Text.Font.Size = 12
                            p_standards_Text.Alignment = Element.ALIGN_LEFT
                            doc.Add(p_standards_Text)
                        End If
                        doc.Add(Chunk.NEWLINE)

                        ' Any one of the three checkboxes prints the whole three-column signature
                        ' block. The individual flags do not hide single columns.
                        If (Variabili.fg_CheckBox_redatto Or Variabili.fg_CheckBox_verificato Or Variabili.fg_CheckBox_approvato) Then
                            ' Three blank lines leave space above the signature block so it sits
                            ' apart from the notes.
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(Chunk.NEWLINE)

                            ' Each signer gets 516 / 3 = 172 pt in this row and two cells of 516 /
                            ' 6 = 86 pt in the row below.
                            Dim total_width As Single = 516 '516
                            ' Three columns of 516 / 3 = 172 pt fit the 516-pt locked total. The
                            ' three headings added below fill exactly one row.
                            Dim table_row As New PdfPTable(3)
                            table_row.HorizontalAlignment = 0
                            table_row.TotalWidth = total_width
                            table_row.LockedWidth = True
                            Dim tblWidthsTable_row As Single() = New Single() {total_width / 3, total_width / 3, total_width / 3}
                            table_row.SetWidths(tblWidthsTable_row)

                            ' The heading texts come from dictionary entries 4065, 4066 and 4067,
                            ' from left to right, and all three go through AddCell with the same
                            ' two numeric arguments.
                            AddCell(table_row, Dizionario.StringaTesto1(4065), 1, 12) 'redatto
                            AddCell(table_row, Dizionario.StringaTesto1(4066), 1, 12) ' verificato
                            AddCell(table_row, Dizionario.StringaTesto1(4067), 1, 12) ' approvato

                            ' The heading table is added before the six-column table, so the two
                            ' print as one stacked block under the same left edge.
                            doc.Add(table_row)

                            ' Six columns give two per signer. The six labels and then six blanks
                            ' fill exactly two complete rows, and PdfPTable does not render an
                            ' incomplete last row.
                            Dim table_riga As New PdfPTable(6)
                            table_riga.HorizontalAlignment = 0
                            table_riga.TotalWidth = total_width
                            table_riga.LockedWidth = True
                            Dim tblWidthsTable_riga As Single() = New Single() {total_width / 6, total_width / 6, total_width / 6, total_width / 6, total_width / 6, total_width / 6}

                            table_riga.SetWidths(tblWidthsTable_riga)
                            ' Labels 4077 and 4079 alternate three times, giving each 172-pt
                            ' heading a pair of 86-pt sub-headings directly below it.
                            AddCell(table_riga, Dizionario.StringaTesto1(4077), 1, 10)
                            AddCell(table_riga, Dizionario.StringaTesto1(4079), 1, 10)

                            AddCell(table_riga, Dizionario.StringaTesto1(4077), 1, 10)
                            AddCell(table_riga, Dizionario.StringaTesto1(4079), 1, 10)
                            AddCell(table_riga, Dizionario.StringaTesto1(4077), 1, 10)
                            AddCell(table_riga, Dizionario.StringaTesto1(4079), 1, 10)

                            ' The six blank cells use different numeric arguments from the labels.
                            ' Together with the six labels they make twelve cells, exactly two
                            ' rows of six, the second row giving room under each label.
                            AddCell(table_riga, " ", 2, 20)
                            AddCell(table_riga, " ", 2, 20)
                            AddCell(table_riga, " ", 2, 20)
                            AddCell(table_riga, " ", 2, 20)
                            AddCell(table_riga, " ", 2, 20)
                            AddCell(table_riga, " ", 2, 20)

                            ' The six-column table is added right after the heading table, so the
                            ' signature block ends the cover page content.
                            doc.Add(table_riga)

                        End If
                    End If
                    ' Report type 2 adds the instrument, channel, sampling-period and
                    ' measuring-party pages. This section ends with a new page, so the WBGT
                    ' section starts on a fresh page; with any other type the WBGT section follows
                    ' the cover directly.
                    If (Variabili.TipoDiReport = 2) Then
                        'documentale
                        '-------------------------------------------------------------------------------------------------------
                        doc.NewPage()
                        ' These pages print only for report type 2. The section opens with
                        ' NewPage, so the instrument details always start at the top of a page
                        ' after the cover.
                        Dim p_titolo_strumento As New Paragraph(Dizionario.StringaTesto(3344)) 'dettagli strumento
                        p_titolo_strumento.Font.Size = 14
                        p_titolo_strumento.Alignment = Element.ALIGN_CENTER
                        doc.Add(p_titolo_strumento)
                        ' RegisterDirectories registers the fonts found in the system font folders
                        ' with FontFactory. The fonts built in this section come straight from cbf
                        ' and are not looked up through FontFactory.
                        iTextSharp.text.FontFactory.RegisterDirectories()
                        Dim font_mono As New iTextSharp.text.Font(cbf, 10)

                        ' No width is set on this table, so it takes the PdfPTable default width
                        ' percentage with two equal columns.
                        Dim table_strumento As New PdfPTable(2)
                        Dim cell_strumento As PdfPCell
                        ' Each of the five rows pairs a dictionary label with a value read from
                        ' Variabili, both in 10-pt Courier and both with borders set to 0.
                        cell_strumento = New PdfPCell(New Phrase(Dizionario.StringaTesto(3346), font_mono)) 'Model:
                        Dim cell_strumento_ded As PdfPCell = New PdfPCell(New Phrase(Variabili.Load_model_name_high, font_mono))
                        cell_strumento.BorderWidth = 0
                        cell_strumento_ded.BorderWidth = 0
                        table_strumento.AddCell(cell_strumento)
                        table_strumento.AddCell(cell_strumento_ded)

                        cell_strumento = New PdfPCell(New Phrase(Dizionario.StringaTesto(3347), font_mono))
                        cell_strumento_ded = New PdfPCell(New Phrase(Variabili.Load_firmware_ver, font_mono))
                        cell_strumento.BorderWidth = 0
                        cell_strumento_ded.BorderWidth = 0
                        table_strumento.AddCell(cell_strumento)
                        table_strumento.AddCell(cell_strumento_ded)

                        cell_strumento = New PdfPCell(New Phrase(Dizionario.StringaTesto(3348), font_mono))
                        cell_strumento_ded = New PdfPCell(New Phrase(Variabili.Load_firmware_date, font_mono))
                        cell_strumento.BorderWidth = 0
                        cell_strumento_ded.BorderWidth = 0
                        table_strumento.AddCell(cell_strumento)
                        table_strumento.AddCell(cell_strumento_ded)

                        cell_strumento = New PdfPCell(New Phrase(Dizionario.StringaTesto(3349), font_mono))  'seriale principale
                        cell_strumento_ded = New PdfPCell(New Phrase(Variabili.Load_sernum_rx, font_mono))
                        cell_strumento.BorderWidth = 0
                        cell_strumento_ded.BorderWidth = 0
                        table_strumento.AddCell(cell_strumento)
                        table_strumento.AddCell(cell_strumento_ded)

                        cell_strumento = New PdfPCell(New Phrase(Dizionario.StringaTesto(3350), font_mono))  'Username
                        cell_strumento_ded = New PdfPCell(New Phrase(Variabili.Load_UserId, font_mono))
                        cell_strumento.BorderWidth = 0
                        cell_strumento_ded.BorderWidth = 0
                        table_strumento.AddCell(cell_strumento)
                        table_strumento.AddCell(cell_strumento_ded)

                        ' SpacingBefore leaves 10 pt between the instrument title and the table.
                        table_strumento.SpacingBefore = 10.0F

                        doc.Add(table_strumento)


                        ' The channels block has its own centred 14-pt title, StringaTesto(3345),
                        ' on the same page as the instrument table.
                        Dim p_titolo_strumento_canali As New Paragraph(Dizionario.StringaTesto(3345)) 'dettagli canali
                        p_titolo_strumento_canali.Font.Size = 14
                        p_titolo_strumento_canali.Alignment = Element.ALIGN_CENTER
                        doc.Add(p_titolo_strumento_canali)

                        ' Each channel adds four two-cell rows: a heading row, then ch_probe,
                        ' ch_cal and ch_sn rows. Three channels give 3 x 4 = 12 rows and eight
                        ' channels give 32.
                        Dim table_canali As New PdfPTable(2)


                        ' Three channels are listed, or eight when the model name contains
                        ' "HD32.1". DescriptionCh must have at least that many entries, or the
                        ' index error lands in the inner handler.
                        Dim tot_canali As Integer = 3

                        ' Contains is case-sensitive, so only the exact text "HD32.1" somewhere in
                        ' the model name switches the count to eight.
                        If (Variabili.Load_model_name_high.Contains("HD32.1")) Then tot_canali = 8

                        For index_ch As Integer = 0 To tot_canali - 1

                            ' The channel heading cell uses the default font, not font_mono, and
                            ' its partner cell is left blank.
                            cell_strumento = New PdfPCell(New Phrase(String.Format("{0}{1}", Dizionario.StringaTesto(3340), index_ch + 1)))
                            ' The blank partner cell completes the heading row, so the next label
                            ' starts again in the left column.
                            cell_strumento_ded = New PdfPCell(New Phrase(" "))
                            cell_strumento.BorderWidth = 0
                            cell_strumento_ded.BorderWidth = 0
                            table_canali.AddCell(cell_strumento)
                            table_canali.AddCell(cell_strumento_ded)

                            cell_strumento = New PdfPCell(New Phrase(Dizionario.StringaTesto(3341), font_mono)) 'sonda:
                            ' index_ch counts from 0 while the printed number is index_ch + 1, so
                            ' DescriptionCh(0) is shown as channel 1.
                            cell_strumento_ded = New PdfPCell(New Phrase(Variabili.DescriptionCh(index_ch).ch_probe, font_mono))
                            cell_strumento.BorderWidth = 0
                            cell_strumento_ded.BorderWidth = 0
                            table_canali.AddCell(cell_strumento)
                            table_canali.AddCell(cell_strumento_ded)

                            cell_strumento = New PdfPCell(New Phrase(Dizionario.StringaTesto(3342), font_mono)) 'calibrazione:
                            cell_strumento_ded = New PdfPCell(New Phrase(Variabili.DescriptionCh(index_ch).ch_cal, font_mono))
                            cell_strumento.BorderWidth = 0
                            cell_strumento_ded.BorderWidth = 0
                            table_canali.AddCell(cell_strumento)
                            table_canali.AddCell(cell_strumento_ded)

                            cell_strumento = New PdfPCell(New Phrase(Dizionario.StringaTesto(3343), font_mono)) 'sn:
                            cell_strumento_ded = New PdfPCell(New Phrase(Variabili.DescriptionCh(index_ch).ch_sn, font_mono))
                            cell_strumento.BorderWidth = 0
                            cell_strumento_ded.BorderWidth = 0
                            table_canali.AddCell(cell_strumento)
                            table_canali.AddCell(cell_strumento_ded)

                        Next

                        table_canali.SpacingBefore = 10.0F

                        doc.Add(table_canali)

                        '------------------------------------------------------------------------------
                        doc.NewPage()
                        ' The sampling-period block starts on its own page with a centred 14-pt
                        ' title from StringaTesto(3352).
                        Dim p_titolo_campioni As New Paragraph(Dizionario.StringaTesto(3352)) '"Registrazione Campioni"
                        p_titolo_campioni.Font.Size = 14
                        p_titolo_campioni.Alignment = Element.ALIGN_CENTER
                        doc.Add(p_titolo_campioni)
                        iTextSharp.text.FontFactory.RegisterDirectories()
                        ' This 12-pt Courier is larger than the 10-pt font of the instrument page
                        ' and is used for all three tables on this page.
                        Dim font_mono_camp As New iTextSharp.text.Font(cbf, 12)

                        ' The locked total of 516 pt with HorizontalAlignment 0 keeps this table
                        ' flush with the left margin, like the WBGT tables later.
                        Dim table_campione_da_a As New PdfPTable(2)
                        table_campione_da_a.HorizontalAlignment = 0
                        table_campione_da_a.TotalWidth = 516 '516
                        table_campione_da_a.LockedWidth = True
                        ' 200 + 316 = 516 pt. These widths are reused for the next two tables.
                        Dim tblWidthsTable_da_a As Single() = New Single() {200, 316}
                        table_campione_da_a.SetWidths(tblWidthsTable_da_a)

                        Dim cell_camp_da_a As PdfPCell
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(3355), font_mono_camp)) 'data inizio
                        ' The DateLog values of the first and last samples are printed exactly as
                        ' they are stored, with no reformatting.
                        Dim cell_camp_da_a_ded As PdfPCell = New PdfPCell(New Phrase(Variabili.PrimoCampione.DateLog, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(3356), font_mono_camp)) 'data fine
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(Variabili.UltimoCampione.DateLog, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        table_campione_da_a.SpacingBefore = 10.0F

                        doc.Add(table_campione_da_a)


                        ' The measuring-party block follows on the same page with a centred 14-pt
                        ' title from StringaTesto(3353).
                        Dim p_titolo_soggetto As New Paragraph(Dizionario.StringaTesto(3353)) 'soggetto che effettua le misure
                        p_titolo_soggetto.Font.Size = 14
                        p_titolo_soggetto.Alignment = Element.ALIGN_CENTER
                        doc.Add(p_titolo_soggetto)

                        ' A new PdfPTable is created for each block. The previous table is already
                        ' in the document, and pointing the variable at a new object does not
                        ' change it.
                        table_campione_da_a = New PdfPTable(2)
                        table_campione_da_a.HorizontalAlignment = 0
                        table_campione_da_a.TotalWidth = 516
                        table_campione_da_a.LockedWidth = True
                        table_campione_da_a.SetWidths(tblWidthsTable_da_a)

                        ' Each row pairs a dictionary label, 452 to 459, with the matching
                        ' Val_sede_ text box of DocumentPdf_Setup, eight rows in all.
                        Dim campo As String = DocumentPdf_Setup.Val_sede_ditta.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(452), font_mono_camp)) 'ditta
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_sede_ind.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(453), font_mono_camp)) 'indirizzo
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_sede_citta.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(454), font_mono_camp)) 'città
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_sede_prov.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(455), font_mono_camp)) 'provincia
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_sede_stato.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(456), font_mono_camp)) 'stato
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_sede_ref.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(457), font_mono_camp)) 'referente
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_sede_tel.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(458), font_mono_camp)) 'telefono
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_sede_mail.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(459), font_mono_camp)) 'e-mail
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        table_campione_da_a.SpacingBefore = 10.0F
                        doc.Add(table_campione_da_a)

                        ' The next block reuses labels 452 to 459 with the Val_aut_ text boxes, so
                        ' both parties print with identical row labels.
                        Dim p_titolo_responsabile As New Paragraph(Dizionario.StringaTesto(3354)) 'titolare che effettua le misure
                        p_titolo_responsabile.Font.Size = 14
                        p_titolo_responsabile.Alignment = Element.ALIGN_CENTER
                        doc.Add(p_titolo_responsabile)

                        table_campione_da_a = New PdfPTable(2)
                        table_campione_da_a.HorizontalAlignment = 0
                        table_campione_da_a.TotalWidth = 516
                        table_campione_da_a.LockedWidth = True
                        table_campione_da_a.SetWidths(tblWidthsTable_da_a)

                        campo = DocumentPdf_Setup.Val_aut_ditta.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(452), font_mono_camp)) 'ditta
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_aut_ind.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(453), font_mono_camp)) 'indirizzo
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_aut_citta.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(454), font_mono_camp)) 'città
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_aut_prov.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(455), font_mono_camp)) 'provincia
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_aut_stato.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(456), font_mono_camp)) 'stato
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_aut_ref.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(457), font_mono_camp)) 'referente
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_aut_tel.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(458), font_mono_camp)) 'telefono
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        campo = DocumentPdf_Setup.Val_aut_mail.Text
                        cell_camp_da_a = New PdfPCell(New Phrase(Dizionario.StringaTesto(459), font_mono_camp)) 'e-mail
                        cell_camp_da_a_ded = New PdfPCell(New Phrase(campo, font_mono_camp))
                        cell_camp_da_a.BorderWidth = 0
                        cell_camp_da_a_ded.BorderWidth = 0
                        table_campione_da_a.AddCell(cell_camp_da_a)
                        table_campione_da_a.AddCell(cell_camp_da_a_ded)

                        table_campione_da_a.SpacingBefore = 10.0F
                        doc.Add(table_campione_da_a)

                        ' Ending with NewPage means the WBGT section always starts on a fresh page
                        ' when report type 2 is printed.
                        doc.NewPage()
                    End If

                    'WBGT - STANDARD
                    '-------------------------------------------------------------------------------------------------------
                    'inserisce le sintesi dell'analisi WBGT avvenuta
                    iTextSharp.text.FontFactory.RegisterDirectories()
                    ' font_mono_val is 12-pt Courier built from cbf. It is used for symbols,
                    ' descriptions and note bodies throughout the WBGT section.
                    Dim font_mono_val As New iTextSharp.text.Font(cbf, 12)
                    ' This is the standard Courier in bold rather than the embedded cbf, and it
                    ' marks the values in the WBGT tables.
                    Dim font_propri As New iTextSharp.text.Font(iTextSharp.text.Font.COURIER, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                    ' fp_val_wbgt is 16-pt Courier from cbf and is used only for the limits table
                    ' further down.
                    Dim fp_val_wbgt As New iTextSharp.text.Font(cbf, 16)

                    ' The first WBGT table is headed by StringaTesto(120), centred at 14 pt.
                    Dim p_titolo_wbgt As New Paragraph(Dizionario.StringaTesto(120)) 'WBGT data
                    p_titolo_wbgt.Font.Size = 14
                    p_titolo_wbgt.Alignment = Element.ALIGN_CENTER
                    doc.Add(p_titolo_wbgt)
                    ' Three columns with a locked total of 516 pt, aligned to the left margin.
                    Dim table_wbgt As New PdfPTable(3)
                    table_wbgt.HorizontalAlignment = 0
                    table_wbgt.TotalWidth = 516
                    table_wbgt.LockedWidth = True
                    ' The columns are 100 + 100 + 316 = 516 pt. Cells are added as symbol, value,
                    ' description, so the middle column holds the value.
                    Dim tblWidthsTable_wbgt As Single() = New Single() {100, 100, 316}
                    table_wbgt.SetWidths(tblWidthsTable_wbgt)

                    ' These are the label texts exactly as FormAmbientiCaldi shows them, so the
                    ' number format and units are whatever that form displays.
                    Dim Cell_wbgt As New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_sy_Ta.Text, font_mono_val))
                    Dim Cell_wbgt_descr As New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_text_Ta.Text, font_mono_val))
                    Dim Cell_wbgt_val As New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_val_Ta.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    ' The value cell is created last but added second, so it sits in the middle
                    ' column between the symbol and the description.
                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    ' The same three-cell pattern repeats for Tg, Tw, wbgti and wbgto, so this
                    ' table has five rows: the Ta row and these four.
                    Cell_wbgt = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_sy_Tg.Text, font_mono_val))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_text_Tg.Text, font_mono_val))
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_val_Tg.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    Cell_wbgt = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_sy_Tw.Text, font_mono_val))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_text_Tw.Text, font_mono_val))
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_val_Tw.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    Cell_wbgt = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_sy_wbgti.Text, font_mono_val))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_text_wbgti.Text, font_mono_val))
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_val_wbgti.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    Cell_wbgt = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_sy_wbgto.Text, font_mono_val))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_text_wbgto.Text, font_mono_val))
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.Lb_val_wbgto.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    ' SpacingBefore leaves 10 pt between the title and the first WBGT table.
                    table_wbgt.SpacingBefore = 10.0F

                    doc.Add(table_wbgt)
                    doc.Add(Chunk.NEWLINE)

                    ' The second table is headed by StringaTesto(121) and reuses the 100/100/316
                    ' widths of the first.
                    Dim p_titolo_wbgt_2 As New Paragraph(Dizionario.StringaTesto(121))
                    p_titolo_wbgt_2.Font.Size = 14
                    p_titolo_wbgt_2.Alignment = Element.ALIGN_CENTER
                    doc.Add(p_titolo_wbgt_2)

                    ' A new table is needed here because the first one is already in the document.
                    table_wbgt = New PdfPTable(3)
                    table_wbgt.HorizontalAlignment = 0
                    table_wbgt.TotalWidth = 516
                    table_wbgt.LockedWidth = True
                    table_wbgt.SetWidths(tblWidthsTable_wbgt)

                    ' Each row title is built as "name (unit)" from a pair of labels.
                    Dim testo As String = String.Format("{0} ({1})", FormAmbientiCaldi.Label22.Text, FormAmbientiCaldi.Label21.Text)
                    ' The value cells of the first two rows come from FormAmbientiCaldi text
                    ' boxes, so whatever the user typed there prints unchanged in bold Courier.
                    Cell_wbgt = New PdfPCell(New Phrase(testo, font_mono_val))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Label24.Text, font_mono_val))
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.TextBox3.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    testo = String.Format("{0} ({1})", FormAmbientiCaldi.Label18.Text, FormAmbientiCaldi.Label17.Text)
                    Cell_wbgt = New PdfPCell(New Phrase(testo, font_mono_val))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Label20.Text, font_mono_val))
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.TextBox4.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    testo = String.Format("{0} ({1})", FormAmbientiCaldi.L_12.Text, FormAmbientiCaldi.L_6.Text)
                    Cell_wbgt = New PdfPCell(New Phrase(testo, font_mono_val))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Label4.Text, font_mono_val))
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.Label5.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    testo = String.Format("{0} ({1})", FormAmbientiCaldi.L_14.Text, FormAmbientiCaldi.L_15.Text)
                    Cell_wbgt = New PdfPCell(New Phrase(testo, font_mono_val))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Label13.Text, font_mono_val))
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.Label16.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    testo = String.Format("{0} ({1})", FormAmbientiCaldi.Label23.Text, FormAmbientiCaldi.Label26.Text)
                    Cell_wbgt = New PdfPCell(New Phrase(testo, font_mono_val))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Label19.Text, font_mono_val))
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.Label25.Text, font_propri))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    ' The CAV row takes its unit from the combo box's current text rather than a
                    ' label, so the printed unit follows the selection on FormAmbientiCaldi.
                    Cell_wbgt = New PdfPCell(New Phrase(FormAmbientiCaldi.Label10.Text & " (" & FormAmbientiCaldi.ComboBox_CAV_UnitMeas.Text & ")", font_mono_val)) 'unit met cav
                    Cell_wbgt_descr = New PdfPCell(New Phrase(FormAmbientiCaldi.Label_CAV.Text, font_mono_val)) 'd. value cav
                    Cell_wbgt_val = New PdfPCell(New Phrase(FormAmbientiCaldi.TextBox_CAV_VAL.Text, font_propri)) '  value cav
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt_val.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 0
                    Cell_wbgt_val.HorizontalAlignment = 0

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_val)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    table_wbgt.SpacingBefore = 10.0F
                    doc.Add(table_wbgt)

                    doc.Add(Chunk.NEWLINE)
                    ' Three notes blocks follow. Each has a 12-pt left-aligned heading taken from
                    ' FormAmbientiCaldi and a justified body in font_mono_val.
                    Dim p_notes As New Paragraph(FormAmbientiCaldi.Label6.Text) 'titolo note
                    p_notes.Font.Size = 12
                    p_notes.Alignment = Element.ALIGN_LEFT
                    doc.Add(p_notes)

                    ' The body is built with font_mono_val, which is already 12 pt, so setting
                    ' Font.Size to 12 leaves its size unchanged.
                    Dim p_text_note As New Paragraph(FormAmbientiCaldi.TextBox1.Text, font_mono_val) 'valore note 
                    p_text_note.Font.Size = 12
                    p_text_note.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(p_text_note)

                    doc.Add(Chunk.NEWLINE)
                    p_notes = New Paragraph(FormAmbientiCaldi.Label15.Text) 'titolo note
                    p_notes.Font.Size = 12
                    p_notes.Alignment = Element.ALIGN_LEFT
                    doc.Add(p_notes)

                    p_text_note = New Paragraph(FormAmbientiCaldi.TextBox2.Text, font_mono_val) 'valore note 
                    p_text_note.Font.Size = 12
                    p_text_note.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(p_text_note)

                    doc.Add(Chunk.NEWLINE)
                    ' Label_CAV is used again as the heading of the third notes block, the same
                    ' text as the CAV description cell in the table above.
                    p_notes = New Paragraph(FormAmbientiCaldi.Label_CAV.Text) 'titolo note
                    p_notes.Font.Size = 12
                    p_notes.Alignment = Element.ALIGN_LEFT
                    doc.Add(p_notes)

                    p_text_note = New Paragraph(FormAmbientiCaldi.ComboBox_CAV_Ensemble.Text, font_mono_val) 'valore note 
                    p_text_note.Font.Size = 12
                    p_text_note.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(p_text_note)

                    ' The comment line is the Label14 text, then ": ", then the CAV comment text,
                    ' all in one justified paragraph.
                    p_text_note = New Paragraph(FormAmbientiCaldi.Label14.Text & ": " & FormAmbientiCaldi.TextBox_CAV_Comment.Text, font_mono_val) 'valore note 
                    p_text_note.Font.Size = 12
                    p_text_note.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(p_text_note)

                    doc.Add(Chunk.NEWLINE)
                    ' The GroupBox4 caption heads the three checkbox lines that follow, centred at
                    ' 14 pt.
                    Dim p_titolo_20986 As New Paragraph(FormAmbientiCaldi.GroupBox4.Text)
                    p_titolo_20986.Font.Size = 14
                    p_titolo_20986.Alignment = Element.ALIGN_CENTER
                    doc.Add(p_titolo_20986)

                    Dim testo_20988 As String = FormAmbientiCaldi.CheckBox1.Text
                    ' Each checkbox prints its own text followed by StringaTesto(153) when checked
                    ' or StringaTesto(154) when not.
                    If (FormAmbientiCaldi.CheckBox1.Checked) Then
                        testo_20988 &= ": " & Dizionario.StringaTesto(153)
                    Else
                        testo_20988 &= ": " & Dizionario.StringaTesto(154)
                    End If

                    Dim p_text_note_20988 As New Paragraph(testo_20988, font_mono_val) 'valore note 
                    p_text_note_20988.Font.Size = 12
                    p_text_note_20988.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(p_text_note_20988)

                    ' CheckBox2 and CheckBox3 follow the same rule as CheckBox1, one justified
                    ' paragraph each, so three lines always print whatever their states.
                    testo_20988 = FormAmbientiCaldi.CheckBox2.Text
                    If (FormAmbientiCaldi.CheckBox2.Checked) Then
                        testo_20988 &= ": " & Dizionario.StringaTesto(153)
                    Else
                        testo_20988 &= ": " & Dizionario.StringaTesto(154)
                    End If

                    p_text_note_20988 = New Paragraph(testo_20988, font_mono_val) 'valore note 
                    p_text_note_20988.Font.Size = 12
                    p_text_note_20988.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(p_text_note_20988)

                    testo_20988 = FormAmbientiCaldi.CheckBox3.Text
                    If (FormAmbientiCaldi.CheckBox3.Checked) Then
                        testo_20988 &= ": " & Dizionario.StringaTesto(153)
                    Else
                        testo_20988 &= ": " & Dizionario.StringaTesto(154)
                    End If

                    p_text_note_20988 = New Paragraph(testo_20988, font_mono_val) 'valore note 
                    p_text_note_20988.Font.Size = 12
                    p_text_note_20988.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(p_text_note_20988)

                    doc.Add(Chunk.NEWLINE)

                    ' The limits table starts on a new page, after the last checkbox line and a
                    ' blank line.
                    doc.NewPage()

                    ' Show raises the form's Load, so whatever the form sets up there runs before
                    ' its labels and zg1 are read below. Hide keeps it off screen.
                    Form_AmbientiCaldi_Tabella_WBGT_Limiti.Show()
                    Form_AmbientiCaldi_Tabella_WBGT_Limiti.Hide()
                    'disegno la tabella WBGT_Limits
                    Dim p_Tabella_WBGT_Title As New Paragraph(Dizionario.StringaTesto(488))
                    ' The limits title is StringaTesto(488), centred at 16 pt, above the
                    ' two-column table.
                    p_Tabella_WBGT_Title.Font.Size = 16
                    p_Tabella_WBGT_Title.Alignment = Element.ALIGN_CENTER
                    doc.Add(p_Tabella_WBGT_Title)

                    ' The columns are 400 + 116 = 516 pt. The ten cells below fill five complete
                    ' rows, and two of those rows have a blank right-hand cell.
                    table_wbgt = New PdfPTable(2)
                    ' Like the earlier tables, this one is locked to 516 pt and aligned to the
                    ' left margin.
                    table_wbgt.HorizontalAlignment = 0
                    table_wbgt.TotalWidth = 516
                    table_wbgt.LockedWidth = True
                    tblWidthsTable_wbgt = New Single() {400, 116}
                    table_wbgt.SetWidths(tblWidthsTable_wbgt)

                    ' The first row holds Label28 and Label30 of the limits form, in 16-pt
                    ' Courier.
                    Cell_wbgt = New PdfPCell(New Phrase(Form_AmbientiCaldi_Tabella_WBGT_Limiti.Label28.Text, fp_val_wbgt))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(Form_AmbientiCaldi_Tabella_WBGT_Limiti.Label30.Text, fp_val_wbgt))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    ' 0 is left and 1 is centre, so the right-hand column is centred.
                    Cell_wbgt_descr.HorizontalAlignment = 1

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    Cell_wbgt = New PdfPCell(New Phrase(Form_AmbientiCaldi_Tabella_WBGT_Limiti.Label31.Text, fp_val_wbgt)) 'ensemble
                    Cell_wbgt_descr = New PdfPCell(New Phrase(Form_AmbientiCaldi_Tabella_WBGT_Limiti.Label33.Text, fp_val_wbgt)) 'what type a intervention is necessary
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 1

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    ' The acclimatized result label fills the left column, and its right cell is a
                    ' blank " " so the row is complete.
                    Cell_wbgt = New PdfPCell(New Phrase(Form_AmbientiCaldi_Tabella_WBGT_Limiti.LabelRisultatoWBGT_Acc.Text, fp_val_wbgt)) 'early_acclimatized
                    Cell_wbgt_descr = New PdfPCell(New Phrase(" ", fp_val_wbgt)) 'valore risultato
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 1

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    Cell_wbgt = New PdfPCell(New Phrase(Form_AmbientiCaldi_Tabella_WBGT_Limiti.Label32.Text, fp_val_wbgt))
                    Cell_wbgt_descr = New PdfPCell(New Phrase(Form_AmbientiCaldi_Tabella_WBGT_Limiti.Label34.Text, fp_val_wbgt))
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 1

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    ' The non-acclimatized result row has the same shape: label on the left, blank
                    ' centred cell on the right.
                    Cell_wbgt = New PdfPCell(New Phrase(Form_AmbientiCaldi_Tabella_WBGT_Limiti.LabelRisultatoWBGT_NonAcc.Text, fp_val_wbgt)) 'early_not_acclimatized
                    Cell_wbgt_descr = New PdfPCell(New Phrase(" ", fp_val_wbgt)) 'valore risultato
                    Cell_wbgt.BorderWidth = 0
                    Cell_wbgt_descr.BorderWidth = 0
                    Cell_wbgt.HorizontalAlignment = 0
                    Cell_wbgt_descr.HorizontalAlignment = 1

                    table_wbgt.AddCell(Cell_wbgt)
                    table_wbgt.AddCell(Cell_wbgt_descr)

                    table_wbgt.SpacingBefore = 10.0F
                    ' SpacingBefore leaves 10 pt between the limits title and the table.
                    doc.Add(table_wbgt)

                    ' This is a file path, not a folder, and it sits outside resources\img. The
                    ' limits chart is therefore never deleted with the graph images and never
                    ' picked up by the graphs loop.
                    Dim folder_target As String = String.Format("{0}{1}resources{2}file_wbgt.png", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar)
                    ' GetDirectoryName gives the resources folder. CreateDirectory does nothing
                    ' when it already exists, so Save below always has a folder to write into.
                    Directory.CreateDirectory(Path.GetDirectoryName(folder_target))

                    With Form_AmbientiCaldi_Tabella_WBGT_Limiti
                        ' The same 1190 x 542 px, 96 dpi size is used as for the graph images.
                        Dim graf_width As Integer = 2 * Convert.ToInt32((PageSize.A4.Width))
                        Dim graf_height As Integer = 2 * Convert.ToInt32((PageSize.A4.Height - 300) / 2)
                        Dim graf_resolution As Single = 96

                        ' The limits chart is taken from zg1 at the same size as the graph images
                        ' and saved under a fixed name, so each run overwrites the file from the
                        ' previous one.
                        Using img As System.Drawing.Image = .zg1.GraphPane.GetImage(graf_width, graf_height, graf_resolution)
                            img.Save(folder_target)
                        End Using
                        ' The title is switched off after the image has been taken, so this
                        ' changes only the chart on the hidden form, not the saved file.
                        .zg1.GraphPane.Title.IsVisible = False
                    End With

                    '-----------------------------------------------------------
                    'load the image.
                    Dim image_Wbgt As Image = Image.GetInstance(folder_target)
                    ' The saved chart is 1190 x 542 px, wider than tall, so it takes the width
                    ' branch: 515 / 1190 is about 0.4328 and it prints at 515 x about 235 pt.
                    image_Wbgt.Alignment = Image.ALIGN_CENTER
                    ' An image taller than it is wide is scaled to 700 pt high. Any other image is
                    ' scaled to the 515-pt usable width.
                    If (image_Wbgt.Height > image_Wbgt.Width) Then
                        ' Height branch example: an image 1000 px high is scaled by 700 / 1000 =
                        ' 0.7, so ScalePercent receives 70.
                        Dim scala_height As Single = 0

                        'riduco in altezza
                        scala_height = 700 / image_Wbgt.Height
                        image_Wbgt.ScalePercent(scala_height * 100)
                    Else
                        Dim scala_width As Single = 0
                        'riduco in larghezza
                        scala_width = (iTextSharp.text.PageSize.A4.Width - 80) / image_Wbgt.Width
                        image_Wbgt.ScalePercent(scala_width * 100)
                    End If

                    doc.Add(image_Wbgt)
                    '------------------------------------------------------
                    Form_AmbientiCaldi_Tabella_WBGT_Limiti.Close()
                    ' The limits page ends here, so the next section starts on a page of its own.
                    doc.NewPage()

                    'aggiungo i grafici
                    '---------------------------------------------------------------------
                    If (Variabili.fg_CheckBox_stampa_grafici = True) Then
                        ' iText ignores NewPage on a page that has no content yet, so this second
                        ' call right after the previous one does not insert a blank page.
                        doc.NewPage()
                        Dim p_titolo_grafici As New Paragraph(Dizionario.StringaTesto(113)) '"grafici"
                        p_titolo_grafici.Font.Size = 16
                        p_titolo_grafici.Alignment = Element.ALIGN_CENTER
                        doc.Add(p_titolo_grafici)
                        doc.Add(Chunk.NEWLINE)


                        ' The path ends in a separator and names the same folder the export loop
                        ' filled at the start. That loop created it under the same flag, so the
                        ' folder exists when GetFiles runs.
                        Dim folder As String = String.Format("{0}{1}resources{2}img{3}", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar)
                        Dim searchFiles As DirectoryInfo
                        Dim searchFile As FileInfo
                        Dim arrFiles() As FileInfo
                        Dim fileImg As New List(Of String)


                        searchFiles = New DirectoryInfo(folder)
                        ' GetFiles lists every file in the folder, not only PNG files, and
                        ' IsValidImage decides which of them are used.
                        arrFiles = searchFiles.GetFiles
                        ' An empty folder or no match leaves fileImg empty, and the section then
                        ' holds only its title.
                        If (arrFiles.Length > 0) Then
                            For Each searchFile In arrFiles
                                If (IsValidImage(searchFile.FullName)) Then
                                    ' With the single-graph option on, only the one combined image
                                    ' selected below is printed, and every per-chart file_NN.png
                                    ' image is ignored.
                                    If (Variabili.fg_CheckBox_one_graph = True) Then
                                        ' As written, a False fg_CheckBox_Y_axis selects the
                                        ' file_all_with_y_axis image and a True one selects
                                        ' file_all_without_y_axis. Neither name is a substring of
                                        ' the other, so only one of them matches.
                                        If (Variabili.fg_CheckBox_Y_axis = False) Then
                                            If (searchFile.Name.Contains("file_all_with_y_axis")) Then
                                                fileImg.Add(searchFile.FullName)
                                            End If
                                        Else
                                            If (searchFile.Name.Contains("file_all_without_y_axis")) Then
                                                fileImg.Add(searchFile.FullName)
                                            End If
                                        End If
                                    Else
                                        If Not (searchFile.Name.Contains("file_all_with_y_axis") Or searchFile.Name.Contains("file_all_without_y_axis")) Then
                                            ' Without the single-graph option, every image except
                                            ' the two combined ones is printed. Pages follow the
                                            ' order in which GetFiles returns the files, which is
                                            ' not sorted here.
                                            fileImg.Add(searchFile.FullName)
                                        End If
                                    End If
                                End If
                            Next
                        End If

                        ' When no file was selected, the section holds only its title and a blank
                        ' line before the closing NewPage.
                        If (fileImg.Count > 0) Then
                            Dim image_grafici() As iTextSharp.text.Image
                            ' ReDim sizes the array to exactly fileImg.Count, so j covers every
                            ' selected file once.
                            ReDim image_grafici(fileImg.Count - 1)

                            For j As Integer = 0 To fileImg.Count - 1
                                'load the image.
                                image_grafici(j) = Image.GetInstance(fileImg(j))
                                ' Each image is loaded from its full path, centred, and added in
                                ' list order, so pages follow the order in which the files were
                                ' listed.
                                image_grafici(j).Alignment = Image.ALIGN_CENTER
                                ' Each image uses the same rule as the limits chart: 700 pt high
                                ' if taller than wide, otherwise the 515-pt usable width.
                                If (image_grafici(j).Height > image_grafici(j).Width) Then
                                    Dim scala_height As Single = 0

                                    'riduco in altezza
                                    scala_height = 700 / image_grafici(j).Height
                                    image_grafici(j).ScalePercent(scala_height * 100)
                                Else
                                    Dim scala_width As Single = 0
                                    'riduco in larghezza
                                    scala_width = (iTextSharp.text.PageSize.A4.Width - 80) / image_grafici(j).Width
                                    image_grafici(j).ScalePercent(scala_width * 100)
                                End If
                                doc.Add(image_grafici(j))
                            Next
                        End If
                        ' The graphs section always ends with NewPage, so the statistics that
                        ' follow start on a new page.
                        doc.NewPage()
                    End If

                    '-------------------------------------------------------------------------------------------------------------------------------
                    'DISEGNO DATA GRID STATISTICA
                    '-------------------------------------------------------------------------------------------------------------------------------
                    If (Variabili.fg_CheckBox_stampa_statistica = True) Then
                        ' As in the graphs section, this NewPage comes right after an empty page
                        ' and adds no blank page.
                        doc.NewPage()
                        doc.Add(Chunk.NEWLINE)
                        ' StringaTesto1(3691) is the section title, centred at 16 pt, and
                        ' StringaTesto1(4006) prints as a left-aligned 12-pt label under it, each
                        ' followed by a blank line.
                        Dim p_titolo_D_grid_stat As New Paragraph(Dizionario.StringaTesto1(3691)) '"aggiunto dati statistica extended"
                        p_titolo_D_grid_stat.Font.Size = 16
                        p_titolo_D_grid_stat.Alignment = Element.ALIGN_CENTER
                        doc.Add(p_titolo_D_grid_stat)
                        doc.Add(Chunk.NEWLINE)
                        Dim file_wbgt As New Paragraph(Dizionario.StringaTesto1(4006)) '"file wbgt:"
                        file_wbgt.Font.Size = 12
                        file_wbgt.Alignment = Element.ALIGN_LEFT
                        doc.Add(file_wbgt)
                        doc.Add(Chunk.NEWLINE)

                        'copio le celle del datagridview nel pdftable
                        '---------------------------------------------------------------------------------------
                        If (DataGridViewStatistica.Rows.Count > 0) Then
                            'per sapere il numero di colonne, scorro l'array delle variabili e controllo quante colonne hop attivato
                            Dim tot_cols As Integer = 0
                            ' Visibility is set in a first pass and counted in a second, so
                            ' tot_cols matches the Visible checks used later for both the header
                            ' and the cells.
                            For Each column As DataGridViewColumn In DataGridViewStatistica.Columns
                                ' This changes Visible on the on-screen statistics grid itself,
                                ' not on a copy. The grid stays filtered by report type after the
                                ' report is built.
                                column.Visible = VerificoTipoMisura(Variabili.TipoDiReport, column.Tag)
                            Next
                            For Each column As DataGridViewColumn In DataGridViewStatistica.Columns
                                If column.Visible Then
                                    tot_cols += 1
                                End If
                            Next

                            Dim pdftable_statistica As PdfPTable
                            ' If no column passes VerificoTipoMisura, tot_cols is 0, the PdfPTable
                            ' constructor throws, and the inner handler reports it.
                            pdftable_statistica = New PdfPTable(tot_cols)
                            ' The table is centred and spans the full usable width, with equal
                            ' column widths because SetWidths is never called.
                            pdftable_statistica.DefaultCell.Padding = 3
                            pdftable_statistica.WidthPercentage = 100
                            pdftable_statistica.HorizontalAlignment = Element.ALIGN_CENTER
                            pdftable_statistica.DefaultCell.BorderWidth = 1
                            'copio intestazione tabella
                            '---------------------------------------------------------------------------------------
                            For Each column As DataGridViewColumn In DataGridViewStatistica.Columns
                                ' Header cells are added in column order, one per visible column,
                                ' so together they fill the first row.
                                If column.Visible Then
                                    Dim cell As New PdfPCell(New Phrase(column.HeaderText, labelFont8))
                                    pdftable_statistica.AddCell(cell)
                                End If
                            Next
                            'copio dati tabella
                            '---------------------------------------------------------------------------------------
                            For j As Integer = 0 To DataGridViewStatistica.Rows.Count - 1
                                ' Cells are read by row and column index, and only visible columns
                                ' are written, so each grid row becomes exactly one PDF row of
                                ' tot_cols cells.
                                For i As Integer = 0 To DataGridViewStatistica.Columns.Count - 1
                                    If (DataGridViewStatistica.Columns(i).Visible) Then
                                        ' Each statistics cell must hold a value, because ToString
                                        ' on Nothing throws into the inner handler.
                                        Dim cell_pdf As New PdfPCell(New Phrase(Convert.ToString(DataGridViewStatistica.Rows(j).Cells(i).Value), labelFont8))
                                        pdftable_statistica.AddCell(cell_pdf)
                                    End If
                                Next
                            Next
                            'add pdftable to document pdf
                            '---------------------------------------------------------------------------------------
                            doc.Add(pdftable_statistica)
                        End If
                    End If

                    '-------------------------------------------------------------------------------------------------------------------------------
                    'DISEGNO DATA GRID TIPO REPORT DATI
                    '-------------------------------------------------------------------------------------------------------------------------------
                    If (Variabili.fg_CheckBox_stampa_dati = True) Then
                        ' The data table is always built above but is added to the document only
                        ' when this flag is set.
                        For index As Integer = 0 To pdftable_dati.Length - 1
                            ' A slot is Nothing only when the copied grid had no columns. Such a
                            ' slot prints neither a page nor a title.
                            If Not pdftable_dati(index) Is Nothing Then
                                ' Each data table gets its own page, headed by the Name of the
                                ' grid it was copied from, at 16 pt and centred.
                                doc.NewPage()
                                doc.Add(Chunk.NEWLINE)
                                Dim p_titolo_dati As New Paragraph(dgv_dati(index).Name)
                                p_titolo_dati.Font.Size = 16
                                p_titolo_dati.Alignment = Element.ALIGN_CENTER
                                doc.Add(p_titolo_dati)
                                doc.Add(Chunk.NEWLINE)
                                doc.Add(pdftable_dati(index))
                            End If
                        Next
                    End If
                    ' The document is closed before the stream, so the PDF is completed into fs.
                    ' The Using block disposes fs on every path.
                    doc.Close()
                    ' The stream is closed after doc.Close has finished writing. The end of the
                    ' Using block then disposes it again, which does nothing further to a
                    ' FileStream that is already closed.
                    fs.Close()
                End Using
            Catch ex As Exception
                ' A failure while writing the PDF shows its message here and leaves without the
                ' completion message or opening the file.
                MessageBox.Show(ex.Message)
                ' The cursor and the report button are restored here because Exit Sub skips the
                ' identical restore lines at the end of the method.
                Me.Cursor = Cursors.Default
                TSB_report.Enabled = True
                Exit Sub
            End Try

        Catch ex As Exception
            ' This outer handler catches failures in the grid copy and table building, before the
            ' PDF file exists, and restores the cursor and TSB_report in the same way as the inner
            ' handler.
            MessageBox.Show(ex.Message)
            Me.Cursor = Cursors.Default
            TSB_report.Enabled = True
            Exit Sub
        End Try

        ' The message shows dictionary text 3698, two line breaks and the file name, with
        ' StringaTesto1(4444) as the caption. It appears only when both Try blocks finished
        ' without an exception.
        MessageBox.Show(String.Format("{0}{1}{2} {3}", Dizionario.StringaTesto1(3698), vbCrLf, vbCrLf, file_pdf), Dizionario.StringaTesto1(4444), MessageBoxButtons.OK, MessageBoxIcon.Information)


        ' This points at the PDF just written under CartellaDiLavoro.
        filename = String.Format("{0}{1}{2}", Variabili.CartellaDiLavoro, System.IO.Path.DirectorySeparatorChar, file_pdf)
        ' VisualizzaReport receives the full path built from CartellaDiLavoro, a separator and
        ' file_pdf.
        Call VisualizzaReport(filename)

        ' The cursor and TSB_report are restored last. TSB_report is switched off inside the chart
        ' loop, which runs only when graphs are printed.
        Me.Cursor = Cursors.Default
        TSB_report.Enabled = True
    End Sub

End Class
