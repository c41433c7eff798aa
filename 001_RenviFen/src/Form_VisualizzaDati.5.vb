' Builds a PDF report with iTextSharp and opens it when it is done. The PDF mixes this form's data
' grid, its statistics grid, ZedGraph charts exported as PNG files, text from
' FormAmbientiSeveriCaldi and text boxes on the default instance of DocumentPdf_Setup. When chart
' printing is on, the charts are first drawn to files in resources/img under DirectFiles. The grid
' is copied into a detached DataGridView and turned into a PdfPTable, and only then is the PDF
' written section by section. The image section reads that folder back, so the export must come
' first. Flags (fg_CheckBox_*), texts (TextBox_*), TipoDiReport and CartellaDiLavoro are shared
' form state read along the way.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Math
Imports ZedGraph
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class Form_VisualizzaDati
#Region "	REPORT PHS"
    '***************************************************************************************************************
    '			REPORT
    '***************************************************************************************************************
    Public Sub StampaReportPHS()
        ' Two base fonts, Times-Roman and Courier, in the Cp1252 encoding, with the third argument
        ' of CreateFont asking for embedding. The Font objects built from them set only the point
        ' size, so every size used later comes from these lines.
        Dim NF1 As iTextSharp.text.pdf.BaseFont
        Dim NF2 As iTextSharp.text.pdf.BaseFont
        Dim FontTitolo16 As iTextSharp.text.Font
        Dim FFN1 As iTextSharp.text.Font
        Dim FFN2 As iTextSharp.text.Font
        Dim FontGRAFICO10 As iTextSharp.text.Font
        Dim FFNB As iTextSharp.text.Font
        Dim FFB As iTextSharp.text.Font
        Dim FGN As iTextSharp.text.Font
        NF1 = iTextSharp.text.pdf.BaseFont.CreateFont("Times-Roman", "Cp1252", True)
        NF2 = iTextSharp.text.pdf.BaseFont.CreateFont("Courier", "Cp1252", True)
        ' FontTitolo16 is 16 pt and is used in the company block. FFN1 (10 pt) and FFN2 (12 pt)
        ' fill the instrument, log-date and site tables. FFNB (12 pt) carries labels and comments,
        ' and FFB (bold 12 pt) carries the values in the summary tables.
        FontTitolo16 = New iTextSharp.text.Font(NF1, 16)
        FFN1 = New iTextSharp.text.Font(NF2, 10)
        FFN2 = New iTextSharp.text.Font(NF2, 12)
        FFNB = New iTextSharp.text.Font(NF2, 12)
        FFB = New iTextSharp.text.Font(iTextSharp.text.Font.COURIER, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)
        FGN = New iTextSharp.text.Font(iTextSharp.text.Font.COURIER, 16, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)
        ' Despite its name, FontGRAFICO10 is 16 pt. It is used with FGN (bold Courier 16 pt) in
        ' the last three-column table, near the end of the document.
        FontGRAFICO10 = New iTextSharp.text.Font(NF2, 16)
        ' The configuration file is loaded before any TextBox_* or fg_CheckBox_* value is read
        ' below, so whatever Load_configuration sets is already in place when the report texts are
        ' taken.
        Load_configuration(String.Format("{0}{1}conf.txt", DirectFiles, System.IO.Path.DirectorySeparatorChar))
        Dim titolo_stampa As String = TextBox_titolo
        ' A switched-off title or subtitle becomes a single space rather than an empty string. The
        ' Paragraph built from it on the cover still holds text and keeps its line.
        If fg_CheckBox_titolo = False Then titolo_stampa = " "
        Dim sottotitolo_stampa As String = TextBox_sottotitolo
        If fg_CheckBox_sottotitolo = False Then sottotitolo_stampa = " "
        Dim titolo_note_stampa As String = TextBox_titolo_note
        If fg_CheckBox_titolo_note = False Then titolo_note_stampa = " "
        Dim testo_note_stampa As String = TextBox_testo_note
        ' Switched-off notes become eight '#' characters. The Replace on the cover turns each '#'
        ' into a line break, so "########" prints as eight empty lines and the notes area keeps
        ' its height.
        If fg_CheckBox_testo_note = False Then testo_note_stampa = "########"
        Dim redatto As String = TextBox_redatto
        If fg_CheckBox_redatto = False Then redatto = ""
        Dim verificato As String = TextBox_verificato
        If fg_CheckBox_verificato = False Then verificato = ""
        Dim approvato As String = TextBox_approvato
        If fg_CheckBox_approvato = False Then approvato = ""
        Dim FontEIL16 As iTextSharp.text.Font
        Dim FFHelvetica16 As iTextSharp.text.Font
        Dim FFHelvetica12 As iTextSharp.text.Font
        Dim FFHelveticaBold12 As iTextSharp.text.Font
        FontEIL16 = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)
        FFHelvetica16 = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)
        FFHelvetica12 = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)
        FFHelveticaBold12 = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)

        Dim NF4 As iTextSharp.text.pdf.BaseFont
        Dim FFH8 As iTextSharp.text.Font
        NF4 = iTextSharp.text.pdf.BaseFont.CreateFont("Times-Roman", "Cp1252", True)
        ' FFH8 is 6 pt Times-Roman. Every header and value cell of the data table and the
        ' statistics table uses it, which keeps wide tables inside the page.
        FFH8 = New iTextSharp.text.Font(NF4, 6)
        Dim nomefile As String
        Dim Stringa_output_temp As String
        Dim Stringa_output As String
        Dim dir_in_ As String
        '
        'PREPARO LA STAMPA DELLE IMMAGINI DEI GRAFICI
        If fg_CheckBox_stampa_grafici = True Then
            ' The charts go to DirectFiles/resources/img, the same folder the image section reads
            ' again further down. An existing folder is passed to DeleteFilesFromFolder. The image
            ' section later adds every valid image it finds there, so any file still in the folder
            ' ends up in the report.
            dir_in_ = String.Format("{0}{1}resources{2}img", DirectFiles, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar)
            'Se non esiste la directory, la creo.
            If System.IO.Directory.Exists(dir_in_) = False Then
                System.IO.Directory.CreateDirectory(dir_in_)
            Else
                ' Se esiste  cancello i files gia presenti nella direcory
                DeleteFilesFromFolder(dir_in_)
            End If
            ' Start and end of the period: the calendar date comes from the date pickers and the
            ' time of day from the hour pickers.
            Dim DP As DateTime = DatePicker_DateFrom.Value
            Dim HP As DateTime = DatePicker_HourFrom.Value
            ' Each part is zero-padded to a fixed width: year to four digits, the others to two.
            ' For example, hour 7, minute 5 and second 0 give "07:05:00", in the form yyyy/MM/dd
            ' HH:mm:ss.
            Dim Stringa_data_iniziale As String = String.Format("{0:0000}", DP.Year()) + "/" + String.Format("{0:00}", DP.Month) + "/" + String.Format("{0:00}", DP.Day) + " " + String.Format("{0:00}", HP.Hour) + ":" + String.Format("{0:00}", HP.Minute) + ":" + String.Format("{0:00}", HP.Second)
            DP = DatePicker_DateTo.Value
            HP = DatePicker_HourTo.Value
            Dim Stringa_data_finale As String = String.Format("{0:0000}", DP.Year()) + "/" + String.Format("{0:00}", DP.Month) + "/" + String.Format("{0:00}", DP.Day) + " " + String.Format("{0:00}", HP.Hour) + ":" + String.Format("{0:00}", HP.Minute) + ":" + String.Format("{0:00}", HP.Second)
            ' Each chart's visibility is set again from VerificoTipoMisura for the current
            ' TipoDiReport and the chart's Tag. Only charts left visible are exported.
            For ii As Integer = 0 To zed.Length - 1
                ' Any exception for one chart, including one from VerificoTipoMisura, ends in the
                ' empty Catch at the bottom of the loop. That chart is skipped and the loop goes
                ' on with the next index.
                Try
                    zed(ii).Visible = VerificoTipoMisura(TipoDiReport, zed(ii).Tag)
                    ' The report button is disabled here, inside the chart loop. It is turned back
                    ' on by the success path at the end and by both Catch blocks.
                    TSB_report.Enabled = False
                    If zed(ii).Visible = True Then
                        Try
                            ' A chart is drawn only when myCurve has at least one element. If
                            ' myCurve is Nothing, reading Length throws, the inner Catch takes the
                            ' exception and no file is written for that chart.
                            If myCurve.Length > 0 Then
                                ' The image is twice the A4 width by twice half of (A4 height -
                                ' 300). With A4 at 595 x 842 points this gives 2 x 595 = 1190 and
                                ' 2 x 271 = 542, so each PNG is 1190 x 542 at the 96 dpi passed to
                                ' GetImage.
                                Dim width_immagine As Integer = 2 * Convert.ToInt32(iTextSharp.text.PageSize.A4.Width)
                                Dim height_immagine As Integer = 2 * Convert.ToInt32((iTextSharp.text.PageSize.A4.Height - 300) / 2)
                                Dim resolution As Single = 96.0F
                                '*********
                                zed(ii).GraphPane.Title.Text = String.Format("{0}  -  {1}", Stringa_data_iniziale, Stringa_data_finale)
                                zed(ii).GraphPane.Title.IsVisible = True
                                ' Indexes below 10 get a leading zero, so a name sort follows
                                ' index order up to 99. Index 3 becomes file_03.png and index 12
                                ' becomes file_12.png.
                                If ii < 10 Then
                                    Using img As System.Drawing.Image = zed(ii).GraphPane.GetImage(width_immagine, height_immagine, resolution)
                                        img.Save(String.Format("{0}{1}file_0{2}.png", dir_in_, System.IO.Path.DirectorySeparatorChar, ii))
                                    End Using
                                Else
                                    Using img As System.Drawing.Image = zed(ii).GraphPane.GetImage(width_immagine, height_immagine, resolution)
                                        img.Save(String.Format("{0}{1}file_{2}.png", dir_in_, System.IO.Path.DirectorySeparatorChar, ii))
                                    End Using
                                End If
                                '*********
                                zed(ii).GraphPane.Title.IsVisible = False
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Catch ex As Exception
                End Try
            Next
            ' ReLocationGraphs and Load_Graphs run once, after every chart has been exported and
            ' has had its visibility reset by the loop.
            ReLocationGraphs()
            Load_Graphs()
        End If
        '
        '
        '
        '************************************************************************************************************************
        '*************************************************************************************
        'INIZIO STAMPA PDF CON ITEXTSHARP 
        '*************************************************************************************
        Try
            ' dgv holds detached copies of grids and Pdf the matching tables, index for index. A
            ' Pdf slot left as Nothing is skipped when the data section is printed.
            Dim dgv() As DataGridView
            Dim Pdf() As iTextSharp.text.pdf.PdfPTable
            Dim myPdf As iTextSharp.text.pdf.PdfPTable
            Dim i As Integer, j As Integer, cont As Integer
            Dim col As DataGridViewColumn = Nothing
            ' NgRow_e is fixed at 1, so both arrays get a single slot at index 0. The same
            ' variable is used again later as a column index in the statistics loop.
            Dim NgRow_e As Integer = 1
            If NgRow_e > 0 Then
                ReDim dgv(NgRow_e - 1)
                ReDim Pdf(NgRow_e - 1)
            Else
                ReDim dgv(0)
                ReDim Pdf(0)
            End If
            i = 0
            ' The copy takes the source grid's name, which later becomes the heading above the
            ' data table. AllowUserToAddRows = False keeps the copy free of an empty new-row line,
            ' so every row printed holds data.
            dgv(i) = New DataGridView With {.Name = DataGridViewDati.Name, .AllowUserToAddRows = False}
            For Each column As DataGridViewColumn In DataGridViewDati.Columns
                If column.Visible Then
                    ' Only columns visible on screen are copied, together with their CellTemplate,
                    ' header, Name and Tag. The Tag must come along, because VerificoTipoMisura
                    ' later reads it from the copy to decide which columns print.
                    col = New DataGridViewColumn(column.CellTemplate) With {.HeaderText = column.HeaderText, .Name = column.Name, .Tag = column.Tag}
                    dgv(i).Columns.Add(col)
                End If
            Next
            If DataGridViewDati.Rows.Count > 0 Then
                ' RowCount is set up front so that row N of the copy can be addressed by the
                ' source row's Index. Values are matched by column Name, so every copied name must
                ' exist in the source row.
                dgv(i).RowCount = DataGridViewDati.RowCount
                For Each myrow As DataGridViewRow In DataGridViewDati.Rows
                    For Each column As DataGridViewColumn In dgv(i).Columns
                        If column.Visible Then dgv(i).Rows(myrow.Index).Cells(column.Name).Value = myrow.Cells(column.Name).Value
                    Next
                Next
            End If
            i = i + 1
            '
            '
            '
            'prepara la tabella per la successiva stampa
            For i = 0 To dgv.Length - 1
                ' A copy with no columns gets no table. Its Pdf slot stays Nothing and the data
                ' section leaves it out.
                If dgv(i).ColumnCount > 0 Then
                    cont = 0
                    ' Column 0 is always shown. The count starts at 1 for column 0, which the
                    ' loop below never filters. Every column from 1 on takes its visibility
                    ' from VerificoTipoMisura.
                    dgv(i).Columns(0).Visible = True
                    cont = cont + 1
                    For j = 1 To dgv(i).ColumnCount - 1
                        dgv(i).Columns(j).Visible = VerificoTipoMisura(TipoDiReport, dgv(i).Columns(j).Tag)
                        If dgv(i).Columns(j).Visible Then
                            cont = cont + 1
                        End If
                    Next
                    '
                    '
                    Pdf(i) = New iTextSharp.text.pdf.PdfPTable(cont)
                    Pdf(i).DefaultCell.Padding = 3
                    Pdf(i).WidthPercentage = 100
                    ' In iTextSharp the value 2 is right alignment. Since WidthPercentage is 100,
                    ' the table spans the whole text width either way.
                    Pdf(i).HorizontalAlignment = 2
                    Pdf(i).DefaultCell.BorderWidth = 1
                    '
                    'header della tabella 
                    For Each column As DataGridViewColumn In dgv(i).Columns
                        If column.Visible Then
                            ' The header row adds one cell per visible column, exactly cont cells,
                            ' so it fills the first table row. A PdfPTable places cells left to
                            ' right and wraps after cont cells.
                            Dim cell As New PdfPCell(New Phrase(column.HeaderText, FFH8))
                            Pdf(i).AddCell(cell)
                        End If
                    Next
                    'valori della tabella 
                    For Each row As DataGridViewRow In dgv(i).Rows
                        ' Each data row adds one cell per visible column, again cont cells, so
                        ' rows line up under the header. Adding a different number of cells would
                        ' shift later values into the wrong columns.
                        For Each cell As DataGridViewCell In row.Cells
                            If dgv(i).Columns(cell.ColumnIndex).Visible Then
                                ' A cell whose Value is Nothing is printed as an empty cell.
                                Dim cella As New PdfPCell(New Phrase(Convert.ToString(cell.Value), FFH8))
                                Pdf(i).AddCell(cella)
                            End If
                        Next
                    Next
                End If
            Next
            '
            '
            '
            'PREPARO IL DOCUMENTO PDF
            Dim ultimapath As String = CartellaDiLavoro
            'se non esiste  directory e la creo.
            If System.IO.Directory.Exists(ultimapath) = False Then
                ' The working folder is created on demand, so the FileStream below can always
                ' create its file in it.
                System.IO.Directory.CreateDirectory(ultimapath)
            End If
            'controllo se il path "ultimapath"  finisce con il carattere "\" se non ce lo metto
            If ultimapath.Trim().EndsWith(String.Format("{0}", System.IO.Path.DirectorySeparatorChar)) = False Then
                ' A missing trailing separator is appended, so "Reports" becomes "Reports"
                ' followed by the separator, and the file name can be joined directly.
                ultimapath = ultimapath + System.IO.Path.DirectorySeparatorChar
            End If
            ' The file name comes from the current local time. At 14:05:09 it ends in
            ' "@14-05-09.pdf", with dashes instead of colons because ':' is not allowed in Windows
            ' file names.
            Dim a1 As DateTime = Now()
            Dim anno As String = String.Format("{0:0000}", a1.Year())
            Dim mese As String = String.Format("{0:00}", a1.Month())
            Dim giorno As String = String.Format("{0:00}", a1.Day())
            Dim ora As String = String.Format("{0:00}", a1.Hour())
            Dim minuto As String = String.Format("{0:00}", a1.Minute())
            Dim secondi As String = String.Format("{0:00}", a1.Second())
            ' Two reports made in the same second get the same name. FileMode.Create below then
            ' replaces the earlier file.
            nomefile = String.Format("Doc_{0}-{1}-{2}@{3}-{4}-{5}.pdf", anno, mese, giorno, ora, minuto, secondi)
            Stringa_output = String.Format("{0}-{1}-{2} {3}:{4}:{5}", anno, mese, giorno, ora, minuto, secondi)
            Stringa_output_temp = ultimapath & "temp.pdf"
            'INIZIO STAMPA
            Try
                ' The Using block closes the stream even when an exception leaves it. The Catch
                ' that follows then reports the error.
                Using stream As New FileStream(ultimapath & nomefile, FileMode.Create)
                    ' A4 page with margins of 40 (left), 40 (right), 120 (top) and 60 (bottom)
                    ' points. The text width is 595 - 80 = 515 points, the width that landscape
                    ' images are scaled to further down.
                    Dim doc = New Document(iTextSharp.text.PageSize.A4, 40.0F, 40.0F, 120.0F, 60.0F)
                    Dim writer As iTextSharp.text.pdf.PdfWriter = PdfWriter.GetInstance(doc, stream)
                    ' The page-event handler is attached before doc.Open(). This way it also
                    ' receives the opening of the document and the start of the first page, which
                    ' it would miss if attached later.
                    writer.PageEvent = New ITextEvents
                    doc.Open()
                    '
                    '
                    'INIZIO COPERTINA
                    If fg_CheckBox_stampa_copertina = True Then
                        ' Two empty lines push the cover title down from the top margin.
                        doc.Add(Chunk.NEWLINE)
                        doc.Add(Chunk.NEWLINE)
                        'Titolo 18
                        Dim Titolo As Paragraph = New Paragraph(titolo_stampa)
                        ' Title and subtitle use the paragraph's default font, resized through its
                        ' own Font object: 18 pt for the title and 12 pt for the subtitle.
                        Titolo.Font.Size = 18
                        Titolo.Alignment = Element.ALIGN_CENTER
                        doc.Add(Titolo)
                        'sottotitolo
                        Dim Sottotitolo As Paragraph = New Paragraph(sottotitolo_stampa)
                        Sottotitolo.Font.Size = 12
                        Sottotitolo.Alignment = Element.ALIGN_CENTER
                        doc.Add(Sottotitolo)
                        doc.Add(Chunk.NEWLINE)
                        '***************************************************
                        'INFO DITTA 
                        With My.Forms.DocumentPdf_Setup
                            ' The company block depends on a check box on the default instance of
                            ' DocumentPdf_Setup and takes its five values from that form's text
                            ' boxes. That form instance must therefore still hold them when the
                            ' report runs.
                            If .Cb_head_report.Checked = True Then
                                ' create table 
                                Dim table As PdfPTable = New PdfPTable(2) With {
                                .HorizontalAlignment = Rectangle.ALIGN_LEFT,
                                .TotalWidth = 500.0F,
                                .LockedWidth = True
                            }
                                '
                                Dim widths() As Single = {150, 350}
                                ' Two columns, 150 and 350 points, with the total width locked at
                                ' 500. Each value sits in the right column, with a blank,
                                ' borderless cell on its left acting as an indent.
                                table.SetWidths(widths)
                                Dim pdfCell As PdfPCell
                                pdfCell = New PdfPCell(New Phrase(" ", FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                ' The cells alternate blank and value: five values make ten cells
                                ' and five full rows. PdfPTable does not print an unfinished last
                                ' row, so the blank/value pairing has to stay even.
                                table.AddCell(pdfCell)
                                pdfCell = New PdfPCell(New Phrase(.Val_int_ditta.Text, FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                table.AddCell(pdfCell)
                                pdfCell = New PdfPCell(New Phrase(" ", FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                table.AddCell(pdfCell)
                                '
                                pdfCell = New PdfPCell(New Phrase(.Val_int_ind.Text, FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                table.AddCell(pdfCell)
                                pdfCell = New PdfPCell(New Phrase(" ", FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                table.AddCell(pdfCell)
                                '
                                pdfCell = New PdfPCell(New Phrase(.Val_int_citta.Text, FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                table.AddCell(pdfCell)
                                pdfCell = New PdfPCell(New Phrase(" ", FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                table.AddCell(pdfCell)
                                '
                                '
                                pdfCell = New PdfPCell(New Phrase(.Val_int_prov.Text, FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                table.AddCell(pdfCell)
                                pdfCell = New PdfPCell(New Phrase(" ", FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                table.AddCell(pdfCell)
                                '
                                pdfCell = New PdfPCell(New Phrase(.Val_int_stato.Text, FontTitolo16)) With {
                                .BorderWidth = 0
                            }
                                table.AddCell(pdfCell)
                                '
                                table.SpacingBefore = 10.0F
                                ' SpacingBefore of 10 points separates the company block from the
                                ' subtitle area above it.
                                doc.Add(table)
                            End If
                        End With
                        '*****************************************************
                        'INFO REPORT 
                        doc.Add(Chunk.NEWLINE)
                        ' The notes title is printed even when switched off. In that case it is
                        ' the single space set earlier and only takes up a line.
                        Dim TitoloNote As Paragraph = New Paragraph(titolo_note_stampa)
                        TitoloNote.Font.Size = 16
                        TitoloNote.Alignment = Element.ALIGN_LEFT
                        doc.Add(TitoloNote)
                        '
                        testo_note_stampa = testo_note_stampa.Replace("#", vbNewLine)
                        Dim TestoNote As Paragraph = New Paragraph(testo_note_stampa)
                        TestoNote.Font.Size = 12
                        TestoNote.Alignment = Element.ALIGN_LEFT
                        doc.Add(TestoNote)
                        '
                        doc.Add(Chunk.NEWLINE)
                        'application scope
                        If fg_CheckBox_application_scope = True Then
                            ' The application-scope and standards blocks each print a heading from
                            ' StringaTesto1 and then the matching text box value, and appear only
                            ' when their own flag is set.
                            Dim Titolo_applicationscope As Paragraph = New Paragraph(StringaTesto1(4089))
                            Titolo_applicationscope.Font.Size = 16
                            Titolo_applicationscope.Alignment = Element.ALIGN_LEFT
                            doc.Add(Titolo_applicationscope)
                            '
                            Dim Testo_applicationscope As Paragraph = New Paragraph(TextBox_application_scope)
                            Testo_applicationscope.Font.Size = 12
                            Testo_applicationscope.Alignment = Element.ALIGN_LEFT
                            doc.Add(Testo_applicationscope)
                        End If
                        '
                        '
                        'standards 
                        If fg_CheckBox_standards = True Then
                            doc.Add(Chunk.NEWLINE)
                            Dim Titolo_standards As Paragraph = New Paragraph(StringaTesto1(4090))
                            Titolo_standards.Font.Size = 16
                            Titolo_standards.Alignment = Element.ALIGN_LEFT
                            doc.Add(Titolo_standards)
                            '
                            Dim Testo_standards As Paragraph = New Paragraph(TextBox_standards)
                            Testo_standards.Font.Size = 12
                            Testo_standards.Alignment = Element.ALIGN_LEFT
                            doc.Add(Testo_standards)
                        End If
                        doc.Add(Chunk.NEWLINE)
                        '
                        If fg_CheckBox_redatto = True Or fg_CheckBox_verificato = True Or fg_CheckBox_approvato = True Then
                            doc.Add(Chunk.NEWLINE)
                            ' W = 516 is the width of the whole signature block. With three
                            ' columns, each is 516 / 3 = 172 points.
                            Dim W As Single = 516
                            Dim table As PdfPTable = New PdfPTable(3) With {
                            .HorizontalAlignment = Rectangle.ALIGN_LEFT,
                            .TotalWidth = W,
                            .LockedWidth = True
                                }
                            ' The first table holds one row of three headings from StringaTesto1,
                            ' all printed with a top border. This row appears whenever at least
                            ' one of the three flags is on, not only for the flags that are set.
                            Dim widths() As Single = {W / 3, W / 3, W / 3}

                            table.SetWidths(widths)
                            AddCell(table, StringaTesto1(4065), Rectangle.TOP_BORDER, 12)
                            AddCell(table, StringaTesto1(4066), Rectangle.TOP_BORDER, 12)
                            AddCell(table, StringaTesto1(4067), Rectangle.TOP_BORDER, 12)
                            doc.Add(table)
                            '
                            '
                            table = New PdfPTable(6) With {
                            .HorizontalAlignment = Rectangle.ALIGN_LEFT,
                            .TotalWidth = W,
                            .LockedWidth = True
                                }
                            Dim widths6() As Single = {W / 6, W / 6, W / 6, W / 6, W / 6, W / 6}
                            ' The second table splits the same width into six columns of 516 / 6 =
                            ' 86 points. This gives two sub-columns under each heading.
                            table.SetWidths(widths6)
                            '
                            AddCell(table, StringaTesto1(4077), Rectangle.TOP_BORDER, 10)
                            ' The two labels alternate three times, one pair under each of the
                            ' three headings. Together with the six blank cells added next, that
                            ' makes twelve cells: two complete rows of six.
                            AddCell(table, StringaTesto1(4079), Rectangle.TOP_BORDER, 10)
                            AddCell(table, StringaTesto1(4077), Rectangle.TOP_BORDER, 10)
                            AddCell(table, StringaTesto1(4079), Rectangle.TOP_BORDER, 10)
                            AddCell(table, StringaTesto1(4077), Rectangle.TOP_BORDER, 10)
                            AddCell(table, StringaTesto1(4079), Rectangle.TOP_BORDER, 10)
                            '
                            AddCell(table, " ", Rectangle.BOTTOM_BORDER, 20)
                            ' The six blank cells carry only a bottom border. Each one prints as
                            ' an empty line under its label.
                            AddCell(table, " ", Rectangle.BOTTOM_BORDER, 20)
                            AddCell(table, " ", Rectangle.BOTTOM_BORDER, 20)
                            AddCell(table, " ", Rectangle.BOTTOM_BORDER, 20)
                            AddCell(table, " ", Rectangle.BOTTOM_BORDER, 20)
                            AddCell(table, " ", Rectangle.BOTTOM_BORDER, 20)
                            doc.Add(table)
                        End If
                    End If
                    'FINE COPERTINA
                    '
                    'INSERISCO INTESTAZIONE DOCUMENTO PAGINA 2
                    If TipoDiReport = 3 Then
                        ' TipoDiReport 3 adds instrument, probe, log-period and address pages on a
                        ' new page after the cover.
                        doc.NewPage()
                        Dim TitoloIntestazione As Paragraph = New Paragraph(StringaTesto(3344))
                        TitoloIntestazione.Font.Size = 14
                        TitoloIntestazione.Alignment = Element.ALIGN_CENTER
                        doc.Add(TitoloIntestazione)
                        '***************************************************
                        'Info generica
                        Dim table As PdfPTable = New PdfPTable(2)
                        Dim pdfCell As PdfPCell
                        ' Each row is a label from StringaTesto and a value from a Load_* string,
                        ' both 10 pt Courier with no border. There are five rows: model, firmware
                        ' version, firmware date, serial number and user id, in that order.
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(3346), FFN1))
                        Dim pdfCell2 As PdfPCell
                        pdfCell2 = New PdfPCell(New Phrase(Load_model_name_high, FFN1))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0

                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)
                        '
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(3347), FFN1))
                        pdfCell2 = New PdfPCell(New Phrase(Load_firmware_ver, FFN1))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0

                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)
                        '
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(3348), FFN1))
                        pdfCell2 = New PdfPCell(New Phrase(Load_firmware_date, FFN1))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0

                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)
                        '
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(3349), FFN1))
                        pdfCell2 = New PdfPCell(New Phrase(Load_sernum_rx, FFN1))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)
                        '
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(3350), FFN1))
                        pdfCell2 = New PdfPCell(New Phrase(Load_UserId, FFN1))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)
                        '
                        table.SpacingBefore = 10
                        doc.Add(table)
                        '***************************************************
                        'Info sonde
                        Dim TitoloSond As Paragraph = New Paragraph(StringaTesto(3345))
                        TitoloSond.Font.Size = 14
                        TitoloSond.Alignment = Element.ALIGN_CENTER
                        doc.Add(TitoloSond)
                        table = New PdfPTable(2)
                        ' The channel count is 3 unless the model name contains the string tested
                        ' here, in which case it is 8. DescriptionCh must hold at least that many
                        ' entries, or indexing it throws and the outer Catch ends the report.
                        Dim nn_ch As Integer = 3
                        If Load_model_name_high.Contains("HD32.1") = True Then
                            nn_ch = 8
                        End If
                        For ii As Integer = 0 To nn_ch - 1
                            ' Each channel starts with a heading row: a StringaTesto label
                            ' followed by the 1-based channel number, so index 0 prints as channel
                            ' 1. This row uses the default font and a blank right cell so that it
                            ' fills both columns.
                            pdfCell = New PdfPCell(New Phrase(String.Format("{0}{1}", StringaTesto(3340), ii + 1)))
                            pdfCell2 = New PdfPCell(New Phrase(" "))
                            pdfCell.BorderWidth = 0
                            pdfCell2.BorderWidth = 0

                            table.AddCell(pdfCell)
                            table.AddCell(pdfCell2)
                            'Probe
                            pdfCell = New PdfPCell(New Phrase(StringaTesto(3341), FFN1))
                            ' Each channel then adds three rows, with probe, calibration and
                            ' serial taken from DescriptionCh. Four rows per channel give 12 rows
                            ' for 3 channels and 32 rows for 8.
                            pdfCell2 = New PdfPCell(New Phrase(DescriptionCh(ii).ch_probe, FFN1))
                            pdfCell.BorderWidth = 0
                            pdfCell2.BorderWidth = 0

                            table.AddCell(pdfCell)
                            table.AddCell(pdfCell2)
                            'Cal
                            pdfCell = New PdfPCell(New Phrase(StringaTesto(3342), FFN1))
                            pdfCell2 = New PdfPCell(New Phrase(DescriptionCh(ii).ch_cal, FFN1))
                            pdfCell.BorderWidth = 0
                            pdfCell2.BorderWidth = 0

                            table.AddCell(pdfCell)
                            table.AddCell(pdfCell2)
                            'SNP
                            pdfCell = New PdfPCell(New Phrase(StringaTesto(3343), FFN1))
                            pdfCell2 = New PdfPCell(New Phrase(DescriptionCh(ii).ch_sn, FFN1))

                            pdfCell.BorderWidth = 0
                            pdfCell2.BorderWidth = 0

                            table.AddCell(pdfCell)
                            table.AddCell(pdfCell2)
                        Next
                        table.SpacingBefore = 10
                        doc.Add(table)
                        '***************************************************
                        '***************************************************
                        'Info Data di Log 
                        doc.NewPage()
                        Dim TitoloDateLog As Paragraph = New Paragraph(StringaTesto(3352))
                        TitoloDateLog.Font.Size = 14
                        TitoloDateLog.Alignment = Element.ALIGN_CENTER
                        doc.Add(TitoloDateLog)
                        table = New PdfPTable(2)
                        table.HorizontalAlignment = Rectangle.ALIGN_LEFT
                        table.TotalWidth = 516
                        table.LockedWidth = True
                        ' The widths array of 200 and 316 points (total 516) is declared once here
                        ' and reused by the site table and the autolog table below, so all three
                        ' have the same columns.
                        Dim widths() As Single = {200, 316}
                        table.SetWidths(widths)

                        pdfCell = New PdfPCell(New Phrase(StringaTesto(3355), FFN2))
                        ' The log period is the DateLog of PrimoCampione and of UltimoCampione,
                        ' printed as they are.
                        pdfCell2 = New PdfPCell(New Phrase(PrimoCampione.DateLog, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0

                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)
                        'Date/Time 
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(3356), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(UltimoCampione.DateLog, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0

                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)
                        '
                        table.SpacingBefore = 10
                        doc.Add(table)
                        '***************************************************
                        '***************************************************
                        'Info Sede 
                        Dim TitoloSede As Paragraph = New Paragraph(StringaTesto(3353))
                        TitoloSede.Font.Size = 14
                        TitoloSede.Alignment = Element.ALIGN_CENTER
                        doc.Add(TitoloSede)

                        table = New PdfPTable(2)
                        table.HorizontalAlignment = Rectangle.ALIGN_LEFT
                        table.TotalWidth = 516

                        table.LockedWidth = True
                        table.SetWidths(widths)

                        ' Eight label/value rows: labels StringaTesto(452) to StringaTesto(459),
                        ' values from the Val_sede_* boxes of DocumentPdf_Setup.
                        Dim Primoval As String = My.Forms.DocumentPdf_Setup.Val_sede_ditta.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(452), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_sede_ind.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(453), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_sede_citta.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(454), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_sede_prov.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(455), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_sede_stato.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(456), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_sede_ref.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(457), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_sede_tel.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(458), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_sede_mail.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(459), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)
                        '
                        table.SpacingBefore = 10
                        doc.Add(table)
                        '***************************************************
                        '***************************************************
                        'Info Autolog 
                        Dim TitoloAutolog As Paragraph = New Paragraph(StringaTesto(3354))
                        TitoloAutolog.Font.Size = 14
                        TitoloAutolog.Alignment = Element.ALIGN_CENTER
                        doc.Add(TitoloAutolog)
                        table = New PdfPTable(2)
                        table.HorizontalAlignment = Rectangle.ALIGN_LEFT
                        table.TotalWidth = 516
                        table.LockedWidth = True

                        table.SetWidths(widths)

                        ' Same eight labels as the site table, with values from the Val_aut_*
                        ' boxes of the same form.
                        Primoval = My.Forms.DocumentPdf_Setup.Val_aut_ditta.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(452), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_aut_ind.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(453), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_aut_citta.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(454), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_aut_prov.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(455), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_aut_stato.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(456), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_aut_ref.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(457), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_aut_tel.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(458), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        Primoval = My.Forms.DocumentPdf_Setup.Val_aut_mail.Text
                        pdfCell = New PdfPCell(New Phrase(StringaTesto(459), FFN2))
                        pdfCell2 = New PdfPCell(New Phrase(Primoval, FFN2))
                        pdfCell.BorderWidth = 0
                        pdfCell2.BorderWidth = 0
                        table.AddCell(pdfCell)
                        table.AddCell(pdfCell2)

                        table.SpacingBefore = 10.0F
                        doc.Add(table)
                        '***************************************************
                        'FINE INSERISCO INTESTAZIONE DOCUMENTO PAGINA 2
                        doc.NewPage()
                    End If
                    'INIZIO STAMPA MAX MIN MEDIO
                    Dim TitoloA As Paragraph = New Paragraph(StringaTesto(120))
                    ' The summary tables read the labels and grids of the default
                    ' FormAmbientiSeveriCaldi instance, so that form must already have been filled
                    ' before the report runs.
                    TitoloA.Font.Size = 14
                    TitoloA.Alignment = Element.ALIGN_CENTER
                    doc.Add(TitoloA)
                    ' Three columns of 100, 100 and 316 points, total width locked at 516.
                    Dim tablemaxmin As PdfPTable = New PdfPTable(3)
                    tablemaxmin.HorizontalAlignment = Rectangle.ALIGN_LEFT
                    tablemaxmin.TotalWidth = 516
                    tablemaxmin.LockedWidth = True
                    Dim widths20() As Single = {100, 100, 316}
                    tablemaxmin.SetWidths(widths20)
                    '
                    Dim pdfmaxminCell As PdfPCell
                    Dim pdfmaxminCell2 As PdfPCell
                    Dim pdfmaxminCell3 As PdfPCell
                    '
                    pdfmaxminCell = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_sy_Ta.Text, FFNB))
                    ' The cells are added in the order symbol, value, text (cell, cell3, cell2).
                    ' The bold value therefore sits in the narrow second column and the
                    ' description in the wide third one. The same order is used for all five rows.
                    pdfmaxminCell2 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_text_Ta.Text, FFNB))
                    pdfmaxminCell3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_val_Ta.Text, FFB))
                    pdfmaxminCell.BorderWidth = 0
                    pdfmaxminCell2.BorderWidth = 0
                    pdfmaxminCell3.BorderWidth = 0
                    ' 
                    pdfmaxminCell.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell3.HorizontalAlignment = Element.ALIGN_LEFT
                    tablemaxmin.AddCell(pdfmaxminCell)
                    tablemaxmin.AddCell(pdfmaxminCell3)
                    tablemaxmin.AddCell(pdfmaxminCell2)

                    pdfmaxminCell = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_sy_Tg.Text, FFNB))
                    pdfmaxminCell2 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_text_Tg.Text, FFNB))
                    pdfmaxminCell3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_val_Tg.Text, FFB))
                    pdfmaxminCell.BorderWidth = 0
                    pdfmaxminCell2.BorderWidth = 0
                    pdfmaxminCell3.BorderWidth = 0
                    ' 
                    pdfmaxminCell.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell3.HorizontalAlignment = Element.ALIGN_LEFT
                    tablemaxmin.AddCell(pdfmaxminCell)
                    tablemaxmin.AddCell(pdfmaxminCell3)
                    tablemaxmin.AddCell(pdfmaxminCell2)

                    pdfmaxminCell = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_sy_Tr.Text, FFNB))
                    pdfmaxminCell2 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_text_Tr.Text, FFNB))
                    pdfmaxminCell3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_val_Tr.Text, FFB))
                    pdfmaxminCell.BorderWidth = 0
                    pdfmaxminCell2.BorderWidth = 0
                    pdfmaxminCell3.BorderWidth = 0
                    ' 
                    pdfmaxminCell.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell3.HorizontalAlignment = Element.ALIGN_LEFT
                    tablemaxmin.AddCell(pdfmaxminCell)
                    tablemaxmin.AddCell(pdfmaxminCell3)
                    tablemaxmin.AddCell(pdfmaxminCell2)

                    pdfmaxminCell = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_sy_Va.Text, FFNB))
                    pdfmaxminCell2 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_text_Va.Text, FFNB))
                    pdfmaxminCell3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_val_Va.Text, FFB))
                    pdfmaxminCell.BorderWidth = 0
                    pdfmaxminCell2.BorderWidth = 0
                    pdfmaxminCell3.BorderWidth = 0
                    ' 
                    pdfmaxminCell.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell3.HorizontalAlignment = Element.ALIGN_LEFT
                    tablemaxmin.AddCell(pdfmaxminCell)
                    tablemaxmin.AddCell(pdfmaxminCell3)
                    tablemaxmin.AddCell(pdfmaxminCell2)
                    '
                    pdfmaxminCell = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_sy_RH.Text, FFNB))
                    pdfmaxminCell2 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_text_RH.Text, FFNB))
                    pdfmaxminCell3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Lb_val_RH.Text, FFB))
                    pdfmaxminCell.BorderWidth = 0
                    pdfmaxminCell2.BorderWidth = 0
                    pdfmaxminCell3.BorderWidth = 0
                    ' 
                    pdfmaxminCell.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell3.HorizontalAlignment = Element.ALIGN_LEFT
                    tablemaxmin.AddCell(pdfmaxminCell)
                    tablemaxmin.AddCell(pdfmaxminCell3)
                    tablemaxmin.AddCell(pdfmaxminCell2)
                    '
                    tablemaxmin.SpacingBefore = 10.0F
                    ' Five rows of three cells each complete the table. The same layout and
                    ' widths20 are used again for the two-row table that follows.
                    doc.Add(tablemaxmin)
                    '
                    doc.Add(Chunk.NEWLINE)
                    'INIZIO STAMPA DATA TIME ORARIO
                    Dim TitoloC As Paragraph = New Paragraph(StringaTesto(121))
                    TitoloC.Font.Size = 14
                    TitoloC.Alignment = Element.ALIGN_CENTER
                    doc.Add(TitoloC)
                    '
                    tablemaxmin = New PdfPTable(3)
                    ' The table variable is reused: a new three-column table replaces the one
                    ' already added to the document, so the earlier one is not affected.
                    tablemaxmin.HorizontalAlignment = Rectangle.ALIGN_LEFT
                    tablemaxmin.TotalWidth = 516
                    tablemaxmin.LockedWidth = True
                    '
                    tablemaxmin.SetWidths(widths20)
                    '
                    '
                    pdfmaxminCell = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.L_12.Text, FFNB))
                    ' Two rows taken from fixed labels on FormAmbientiSeveriCaldi, again added as
                    ' first, third, second.
                    pdfmaxminCell2 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Label_4.Text, FFNB))
                    pdfmaxminCell3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Label_5.Text, FFB))
                    pdfmaxminCell.BorderWidth = 0
                    pdfmaxminCell2.BorderWidth = 0
                    pdfmaxminCell3.BorderWidth = 0
                    ' 
                    pdfmaxminCell.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell3.HorizontalAlignment = Element.ALIGN_LEFT
                    tablemaxmin.AddCell(pdfmaxminCell)
                    tablemaxmin.AddCell(pdfmaxminCell3)
                    tablemaxmin.AddCell(pdfmaxminCell2)
                    '
                    pdfmaxminCell = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.L_14.Text, FFNB))
                    pdfmaxminCell2 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Label_13.Text, FFNB))
                    pdfmaxminCell3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Label_16.Text, FFB))
                    pdfmaxminCell.BorderWidth = 0
                    pdfmaxminCell2.BorderWidth = 0
                    pdfmaxminCell3.BorderWidth = 0
                    ' 
                    pdfmaxminCell.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdfmaxminCell3.HorizontalAlignment = Element.ALIGN_LEFT
                    tablemaxmin.AddCell(pdfmaxminCell)
                    tablemaxmin.AddCell(pdfmaxminCell3)
                    tablemaxmin.AddCell(pdfmaxminCell2)
                    tablemaxmin.SpacingBefore = 10.0F
                    '
                    '
                    doc.Add(tablemaxmin)
                    doc.Add(Chunk.NEWLINE)
                    '
                    '
                    'INIZIO STAMPA COMMENTO INIZIALE
                    Dim TitoloD As Object = New Paragraph(FormAmbientiSeveriCaldi.Label_12.Text)
                    ' TitoloD is declared As Object. With Option Strict Off, .Font.Size and
                    ' .Alignment are late-bound and resolved on the Paragraph at run time, and a
                    ' misspelled member would only fail then.
                    TitoloD.Font.Size = 12
                    TitoloD.Alignment = Element.ALIGN_LEFT
                    doc.Add(TitoloD)
                    ' Comment paragraphs take their text from TextBox_1 and TextBox_2 of
                    ' FormAmbientiSeveriCaldi, are set in FFNB and justified across the text
                    ' width.
                    Dim paragrafo_commento As Paragraph = New Paragraph(FormAmbientiSeveriCaldi.TextBox_1.Text, FFNB)
                    paragrafo_commento.Font.Size = 12
                    paragrafo_commento.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(paragrafo_commento)
                    doc.Add(Chunk.NEWLINE)
                    'INIZIO STAMPA COMMENTO FINALE
                    TitoloD = New Paragraph(FormAmbientiSeveriCaldi.Label_6.Text)
                    TitoloD.Font.Size = 12
                    TitoloD.Alignment = Element.ALIGN_LEFT
                    doc.Add(TitoloD)
                    paragrafo_commento = New Paragraph(FormAmbientiSeveriCaldi.TextBox_2.Text, FFNB)
                    paragrafo_commento.Font.Size = 12
                    paragrafo_commento.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(paragrafo_commento)
                    '
                    '
                    'INIZIO STAMPA TABELLA MAX MIN 
                    doc.Add(Chunk.NEWLINE)
                    '
                    '
                    tablemaxmin = New PdfPTable(3)
                    ' This table is 316, 100 and 100 points wide, and its cells are added in grid
                    ' order 0, 1, 2, unlike the tables above.
                    tablemaxmin.HorizontalAlignment = Rectangle.ALIGN_LEFT
                    tablemaxmin.TotalWidth = 516
                    tablemaxmin.LockedWidth = True
                    Dim widths2() As Single = {316, 100, 100}
                    tablemaxmin.SetWidths(widths2)
                    '
                    'Aggiungo i valori
                    For ii As Integer = 0 To FormAmbientiSeveriCaldi.DataGridView_1.Rows.Count - 1
                        ' One row per row of DataGridView_1, using cells 0 to 2. Convert.ToString
                        ' turns a Nothing value into an empty string, so an empty grid line prints
                        ' as a blank row. A grid with fewer than three cells per row throws and
                        ' ends the report in the Catch.
                        pdfmaxminCell = New PdfPCell(New Phrase(Convert.ToString(FormAmbientiSeveriCaldi.DataGridView_1.Rows(ii).Cells(0).Value), FFNB))
                        pdfmaxminCell2 = New PdfPCell(New Phrase(Convert.ToString(FormAmbientiSeveriCaldi.DataGridView_1.Rows(ii).Cells(1).Value), FFNB))
                        pdfmaxminCell3 = New PdfPCell(New Phrase(Convert.ToString(FormAmbientiSeveriCaldi.DataGridView_1.Rows(ii).Cells(2).Value), FFNB))
                        pdfmaxminCell.BorderWidth = 0
                        pdfmaxminCell2.BorderWidth = 0
                        pdfmaxminCell3.BorderWidth = 0
                        ' 
                        pdfmaxminCell.HorizontalAlignment = Element.ALIGN_LEFT
                        pdfmaxminCell2.HorizontalAlignment = Element.ALIGN_LEFT
                        pdfmaxminCell3.HorizontalAlignment = Element.ALIGN_LEFT
                        tablemaxmin.AddCell(pdfmaxminCell)
                        tablemaxmin.AddCell(pdfmaxminCell2)
                        tablemaxmin.AddCell(pdfmaxminCell3)
                    Next
                    tablemaxmin.SpacingBefore = 10
                    doc.Add(tablemaxmin)
                    doc.Add(Chunk.NEWLINE)
                    '
                    '
                    doc.NewPage()
                    '
                    '******************************** 
                    Dim Title_temp_con_Text_std As Paragraph = New Paragraph(FormAmbientiSeveriCaldi.Label_11.Text)
                    ' New page for the last three-column table. Its widths are 150, 286 and 80
                    ' points, adding up to the usual 516.
                    Title_temp_con_Text_std.Font.Size = 16
                    Title_temp_con_Text_std.Alignment = Element.ALIGN_CENTER
                    doc.Add(Title_temp_con_Text_std)
                    '*******************************
                    '
                    tablemaxmin = New PdfPTable(3)
                    tablemaxmin.HorizontalAlignment = Rectangle.ALIGN_LEFT
                    tablemaxmin.TotalWidth = 516
                    tablemaxmin.LockedWidth = True
                    Dim widths_temp_con_Text_std_() As Single = {150, 286, 80}
                    tablemaxmin.SetWidths(widths_temp_con_Text_std_)
                    '
                    Dim pdftemp_text_temp_Text_std As PdfPCell
                    Dim pdftemp_text_temp_Text_std2 As PdfPCell
                    Dim pdftemp_text_temp_Text_std3 As PdfPCell
                    '
                    Dim Temp_standard As String = FormAmbientiSeveriCaldi.Label42.Text
                    If Temp_standard.Contains("°") = False Then
                        Temp_standard = String.Format("°{0}", Temp_standard)
                    End If
                    Dim StrTemp_standard As String = String.Format("{0} ({1})", FormAmbientiSeveriCaldi.Label25.Text, Temp_standard)
                    pdftemp_text_temp_Text_std = New PdfPCell(New Phrase(StrTemp_standard, FontGRAFICO10))
                    pdftemp_text_temp_Text_std2 = New PdfPCell(New Phrase(StringaTesto(3392), FontGRAFICO10))
                    ' Third column values use FGN, bold 16 pt, while the first two columns use the
                    ' 16 pt regular FontGRAFICO10.
                    pdftemp_text_temp_Text_std3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Label10.Text, FGN))
                    pdftemp_text_temp_Text_std.BorderWidth = 0
                    pdftemp_text_temp_Text_std2.BorderWidth = 0
                    pdftemp_text_temp_Text_std3.BorderWidth = 0
                    pdftemp_text_temp_Text_std.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std3.HorizontalAlignment = Element.ALIGN_LEFT
                    ' 
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std2)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std3)
                    '
                    StrTemp_standard = String.Format("{0} ({1})", FormAmbientiSeveriCaldi.Label26.Text, FormAmbientiSeveriCaldi.Label43.Text)
                    ' Rows two to five follow the same pattern with their own labels and
                    ' StringaTesto(3393) to StringaTesto(3396). Their unit labels are used as they
                    ' are.
                    pdftemp_text_temp_Text_std = New PdfPCell(New Phrase(StrTemp_standard, FontGRAFICO10))
                    pdftemp_text_temp_Text_std2 = New PdfPCell(New Phrase(StringaTesto(3393), FontGRAFICO10))
                    pdftemp_text_temp_Text_std3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Label9.Text, FGN))
                    pdftemp_text_temp_Text_std.BorderWidth = 0
                    pdftemp_text_temp_Text_std2.BorderWidth = 0
                    pdftemp_text_temp_Text_std3.BorderWidth = 0
                    pdftemp_text_temp_Text_std.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std3.HorizontalAlignment = Element.ALIGN_LEFT
                    ' 
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std2)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std3)
                    '
                    StrTemp_standard = String.Format("{0} ({1})", FormAmbientiSeveriCaldi.Label27.Text, FormAmbientiSeveriCaldi.Label44.Text)
                    pdftemp_text_temp_Text_std = New PdfPCell(New Phrase(StrTemp_standard, FontGRAFICO10))
                    pdftemp_text_temp_Text_std2 = New PdfPCell(New Phrase(StringaTesto(3394), FontGRAFICO10))
                    pdftemp_text_temp_Text_std3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Label8.Text, FGN))
                    pdftemp_text_temp_Text_std.BorderWidth = 0
                    pdftemp_text_temp_Text_std2.BorderWidth = 0
                    pdftemp_text_temp_Text_std3.BorderWidth = 0
                    pdftemp_text_temp_Text_std.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std3.HorizontalAlignment = Element.ALIGN_LEFT
                    ' 
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std2)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std3)
                    '
                    StrTemp_standard = String.Format("{0} ({1})", FormAmbientiSeveriCaldi.Label28.Text, FormAmbientiSeveriCaldi.Label45.Text)
                    pdftemp_text_temp_Text_std = New PdfPCell(New Phrase(StrTemp_standard, FontGRAFICO10))
                    pdftemp_text_temp_Text_std2 = New PdfPCell(New Phrase(StringaTesto(3395), FontGRAFICO10))
                    pdftemp_text_temp_Text_std3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Label7.Text, FGN))
                    pdftemp_text_temp_Text_std.BorderWidth = 0
                    pdftemp_text_temp_Text_std2.BorderWidth = 0
                    pdftemp_text_temp_Text_std3.BorderWidth = 0
                    pdftemp_text_temp_Text_std.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std3.HorizontalAlignment = Element.ALIGN_LEFT
                    ' 
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std2)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std3)
                    '
                    StrTemp_standard = String.Format("{0} ({1})", FormAmbientiSeveriCaldi.Label29.Text, FormAmbientiSeveriCaldi.Label46.Text)
                    pdftemp_text_temp_Text_std = New PdfPCell(New Phrase(StrTemp_standard, FontGRAFICO10))
                    pdftemp_text_temp_Text_std2 = New PdfPCell(New Phrase(StringaTesto(3396), FontGRAFICO10))
                    pdftemp_text_temp_Text_std3 = New PdfPCell(New Phrase(FormAmbientiSeveriCaldi.Label3.Text, FGN))
                    pdftemp_text_temp_Text_std.BorderWidth = 0
                    pdftemp_text_temp_Text_std2.BorderWidth = 0
                    pdftemp_text_temp_Text_std3.BorderWidth = 0
                    pdftemp_text_temp_Text_std.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std2.HorizontalAlignment = Element.ALIGN_LEFT
                    pdftemp_text_temp_Text_std3.HorizontalAlignment = Element.ALIGN_LEFT
                    ' 
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std2)
                    tablemaxmin.AddCell(pdftemp_text_temp_Text_std3)
                    '
                    tablemaxmin.SpacingBefore = 10
                    doc.Add(tablemaxmin)
                    '
                    doc.NewPage()
                    ' Two NewPage calls in a row do not leave a blank page: iTextSharp ignores
                    ' NewPage when the current page has no content yet.
                    If fg_CheckBox_stampa_grafici = True Then
                        'INIZIO STAMPA GRAFICI SU PDF
                        doc.NewPage()
                        ' Heading of the chart section, followed by one image per file selected
                        ' from the export folder.
                        Dim TitoloTabella As Paragraph = New Paragraph(StringaTesto(113))
                        TitoloTabella.Font.Size = 16
                        TitoloTabella.Alignment = Element.ALIGN_CENTER
                        doc.Add(TitoloTabella)
                        doc.Add(Chunk.NEWLINE)
                        ' Creo la lista che conterrà i path delle immagini
                        Dim list As List(Of String) = New List(Of String)
                        'prelevo dal folder_temp e solo le immagini valide
                        Dim folder_temp As String = String.Format("{0}{1}resources{2}img{3}", DirectFiles, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar)
                        ' This is the folder the export loop wrote to, here with a trailing
                        ' separator. Files come in the order GetFiles returns them.
                        Dim di As New IO.DirectoryInfo(folder_temp)

                        Dim FIArray As IO.FileInfo() = di.GetFiles()
                        Dim FI As IO.FileInfo
                        If FIArray.Length > 0 Then
                            For Each FI In FIArray
                                ' Files that IsValidImage rejects are skipped. With
                                ' fg_CheckBox_one_graph set, only one named file is kept: the
                                ' "with_y_axis" file when fg_CheckBox_Y_axis is off, the
                                ' "without_y_axis" file when it is on.
                                If IsValidImage(FI.FullName) = True Then
                                    If fg_CheckBox_one_graph Then
                                        If Not fg_CheckBox_Y_axis Then
                                            If FI.Name.Contains("file_all_with_y_axis") Then
                                                list.Add(FI.FullName)
                                            End If
                                        Else
                                            If FI.Name.Contains("file_all_without_y_axis") Then
                                                list.Add(FI.FullName)
                                            End If
                                        End If
                                    Else
                                        ' Without fg_CheckBox_one_graph, every valid image is kept
                                        ' except the two combined files, so each per-chart
                                        ' file_NN.png is printed.
                                        If Not FI.Name.Contains("file_all_with_y_axis") And Not FI.Name.Contains("file_all_without_y_axis") Then
                                            list.Add(FI.FullName)
                                        End If
                                    End If
                                End If
                            Next
                        End If
                        ' Se la lista contiene dei nomifile, inserisco le immagini dei grafici
                        If list.Count > 0 Then
                            ' Creo una lista tipo array che conterrà le immagini (leggendo dalla lista "List(of string)"
                            Dim images() As iTextSharp.text.Image
                            ' The images array has one slot per selected file. The shared counter
                            ' i is reused as its index.
                            ReDim images(list.Count - 1)
                            For i = 0 To list.Count - 1
                                'Aggiungo l'immagine
                                images(i) = iTextSharp.text.Image.GetInstance(list(i))
                                images(i).Alignment = Element.ALIGN_CENTER
                                'Verifico che l'altezza sia maggiore della base (orientamento verticale) oppure il contrario
                                If images(i).Height > images(i).Width Then 'orientamento verticale
                                    ' Portrait images are scaled to 700 points of height.
                                    ' ScalePercent takes a percentage, so the ratio is multiplied
                                    ' by 100.
                                    Dim percentage As Single = 0
                                    percentage = 700 / images(i).Height
                                    images(i).ScalePercent(percentage * 100)

                                Else 'orientamento orizzzontale
                                    Dim percentage As Single = 0
                                    ' Landscape images are scaled to the 515-point text width. For
                                    ' a 1190-pixel-wide chart from the export, 515 / 1190 is about
                                    ' 0.433, so ScalePercent(43.3) prints it 515 points wide and
                                    ' about 235 points high.
                                    percentage = (iTextSharp.text.PageSize.A4.Width - 80) / images(i).Width
                                    images(i).ScalePercent(percentage * 100)
                                End If
                                ' Each image is added in turn. iTextSharp moves an image that no
                                ' longer fits to the next page.
                                doc.Add(images(i))
                            Next
                        End If
                        doc.NewPage()
                    End If
                    If fg_CheckBox_stampa_statistica Then
                        'INIZIO STAMPA TITOLO PAGINA STATISTICA
                        doc.NewPage()
                        ' The statistics section is placed on its own page, with a title and an
                        ' introduction text from StringaTesto1.
                        doc.Add(Chunk.NEWLINE)
                        Dim Titolo_statistica As Paragraph = New Paragraph(StringaTesto1(3691))
                        Titolo_statistica.Font.Size = 16
                        Titolo_statistica.Alignment = Element.ALIGN_CENTER
                        doc.Add(Titolo_statistica)
                        doc.Add(Chunk.NEWLINE)
                        Dim Testo_statistica As Paragraph = New Paragraph(StringaTesto1(4006))
                        Testo_statistica.Font.Size = 12
                        Testo_statistica.Alignment = Element.ALIGN_LEFT
                        doc.Add(Testo_statistica)
                        doc.Add(Chunk.NEWLINE)

                        '
                        'prepara la tabella per la successiva stampa
                        If DataGridViewStatistica.Rows.Count > 0 Then
                            ' Without statistics rows, only the title and the introduction are
                            ' printed.
                            Dim cont_statistica As Integer = 0
                            For Each column As DataGridViewColumn In DataGridViewStatistica.Columns
                                ' These columns belong to the on-screen DataGridViewStatistica, so
                                ' their visibility stays changed after the report. Unlike the data
                                ' table, column 0 is also filtered.
                                column.Visible = VerificoTipoMisura(TipoDiReport, column.Tag)
                            Next
                            For Each column As DataGridViewColumn In DataGridViewStatistica.Columns
                                If column.Visible Then
                                    cont_statistica = cont_statistica + 1
                                End If
                            Next
                            '
                            myPdf = New iTextSharp.text.pdf.PdfPTable(cont_statistica)
                            ' cont_statistica is the number of visible columns and sets the table
                            ' width in columns. If it is 0, the PdfPTable constructor rejects it
                            ' and the Catch below ends the report.
                            myPdf.DefaultCell.Padding = 3
                            myPdf.WidthPercentage = 100
                            ' In iTextSharp the value 1 is centre alignment.
                            myPdf.HorizontalAlignment = 1
                            myPdf.DefaultCell.BorderWidth = 1
                            '********************************************
                            ' header della tabella 
                            For Each column As DataGridViewColumn In DataGridViewStatistica.Columns
                                If column.Visible Then
                                    Dim cell As New PdfPCell(New Phrase(column.HeaderText, FFH8))
                                    myPdf.AddCell(cell)
                                End If
                            Next
                            '  valori della tabella 
                            For Rig As Integer = 0 To DataGridViewStatistica.Rows.Count - 1
                                ' Cells are chosen by column index, and only visible ones are
                                ' added. Each row therefore adds exactly cont_statistica cells,
                                ' matching the header.
                                For NgRow_e = 0 To DataGridViewStatistica.Columns.Count - 1
                                    If DataGridViewStatistica.Columns(NgRow_e).Visible Then
                                        ' Convert.ToString prints a Nothing value as an empty
                                        ' cell.
                                        Dim cella As New PdfPCell(New Phrase(Convert.ToString(DataGridViewStatistica.Rows(Rig).Cells(NgRow_e).Value), FFH8))
                                        myPdf.AddCell(cella)
                                    End If
                                Next
                            Next
                            doc.Add(myPdf)
                        End If
                    End If
                    '
                    '
                    If fg_CheckBox_stampa_dati Then
                        'INIZIO STAMPA  PDF
                        For nrt As Integer = 0 To Pdf.Length - 1
                            ' Each prepared table gets a new page, an empty line, the source
                            ' grid's name as a 16 pt heading and then the table. Empty slots are
                            ' skipped.
                            If Pdf(nrt) IsNot Nothing Then
                                doc.NewPage()
                                doc.Add(Chunk.NEWLINE)
                                Dim ParagrafoTabella As Paragraph = New Paragraph(dgv(nrt).Name)
                                ParagrafoTabella.Font.Size = 16
                                ParagrafoTabella.Alignment = Element.ALIGN_CENTER
                                doc.Add(ParagrafoTabella)
                                doc.Add(Chunk.NEWLINE)
                                doc.Add(Pdf(nrt))
                            End If
                        Next
                    End If
                    '
                    '-------------------------------
                    'FINE STAMPA IN PDF
                    '
                    '-------------------------------
                    doc.Close()
                    ' doc.Close() finishes the PDF before the stream is closed. Only then does the
                    ' file hold a complete document.
                    stream.Close()
                End Using
            Catch ex As Exception
                ' A failure while writing the PDF is shown here. The method then ends without the
                ' completion message and without opening the file.
                MessageBox.Show(ex.Message)
                ' Only the cursor reset and the button re-enabling happen here. The PDF file may
                ' already exist on disk, possibly incomplete.
                Me.Cursor = Cursors.Default
                TSB_report.Enabled = True
                Exit Sub
            End Try
        Catch EX As Exception
            ' Errors before the file is opened end here and are shown. The cursor is reset and
            ' TSB_report is enabled again before the method returns.
            MessageBox.Show(EX.Message)
            ' This Catch also gets errors from copying the grid and building its table, before any
            ' PDF file has been created.
            Me.Cursor = Cursors.Default
            TSB_report.Enabled = True
            Exit Sub
        End Try
        '*********************************************************
        ' MESSAGGIO DI REPORT COMPLETATO
        '*********************************************************
        MessageBox.Show(String.Format("{0}{1}{2} {3}", StringaTesto1(3698), vbNewLine, vbNewLine, nomefile), StringaTesto1(4444), MessageBoxButtons.OK, MessageBoxIcon.Information)
        '
        Stringa_output_temp = String.Format("{0}{1}{2}", CartellaDiLavoro, System.IO.Path.DirectorySeparatorChar, nomefile)
        ' After the confirmation message, which shows the file name after two line breaks, the
        ' path is rebuilt from CartellaDiLavoro, a separator and nomefile, and passed to
        ' VisualizzaReport.
        VisualizzaReport(Stringa_output_temp)
        '
        Me.Cursor = Cursors.Default
        ' The success path ends the same way as both Catch blocks: default cursor and report
        ' button enabled again.
        TSB_report.Enabled = True

    End Sub

#End Region

End Class
