' Builds a PDF report for the IREQ view of this form, saves it in the working folder and then
' opens it. StampaReportIREQ first renders the visible ZedGraph panes to PNG files under
' resources/img. It then copies the visible columns of DataGridViewDati into an off-screen grid
' and turns that grid into a PdfPTable. Next it writes the document top to bottom: an optional
' cover, device pages for report type 4, the values shown on FormIREQ, the saved images, the
' statistics grid and the data table, each switched by Variabili flags. Text comes from Variabili,
' the Dizionario tables and the controls of DocumentPdf_Setup and FormIREQ, so those must be
' filled before the call.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.Ports
Imports System.Data.Odbc
Imports System.Resources
Imports MySql.Data.MySqlClient
Imports System.Environment
Imports Microsoft.VisualBasic.PowerPacks
Imports ZedGraph
Imports iTextSharp.text
Imports iTextSharp.text.html
Imports iTextSharp.text.pdf

Partial Public Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs as one long sequence on the calling thread: settings, graph images, off-screen data
    ''' grid, then the PDF written in page order. The report is stamped with the current time to the
    ''' second. TSB_report is disabled while graphs are saved and is enabled again at the end and in
    ''' both Catch blocks. Exceptions raised before the outer Try, for example while creating the
    ''' image folder or in ReLocationGraphs, are not handled in this method.
    ''' </summary>
    Public Sub StampaReportIREQ()

        ' Called before any of the Variabili report fields below is read. The path is DirectFiles,
        ' then the platform separator, then conf.txt.
        Load_configuration(String.Format("{0}{1}conf.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar))

        ' Each optional text follows the same rule: the stored value when its check box flag is
        ' True, otherwise a fixed replacement. Title, subtitle and note heading fall back to a
        ' single space.
        Dim Title_report_2 As String = Variabili.TextBox_titolo
        If Variabili.fg_CheckBox_titolo = False Then Title_report_2 = " "

        Dim Subtitle_report_2 As String = Variabili.TextBox_sottotitolo
        ' Same rule for the subtitle. The single space keeps the Paragraph built from it
        ' non-empty.
        If Variabili.fg_CheckBox_sottotitolo = False Then Subtitle_report_2 = " "

        Dim Note As String = Variabili.TextBox_titolo_note
        If Variabili.fg_CheckBox_titolo_note = False Then Note = " "

        ' The fallback here is eight '#' characters rather than a blank. The note text later has
        ' every '#' replaced by a line break, so a disabled note prints as eight empty lines on
        ' the cover.
        Dim Tx_note As String = Variabili.TextBox_testo_note
        If Variabili.fg_CheckBox_testo_note = False Then Tx_note = "########"

        Dim Redacted As String = Variabili.TextBox_redatto
        ' The three sign-off names fall back to an empty string rather than a space.
        If Variabili.fg_CheckBox_redatto = False Then Redacted = ""

        Dim Verified As String = Variabili.TextBox_verificato
        If Variabili.fg_CheckBox_verificato = False Then Verified = ""

        Dim Approved As String = Variabili.TextBox_approvato
        If Variabili.fg_CheckBox_approvato = False Then Approved = ""

        ' The Helvetica fonts on this and the next lines are black, 16 or 12 point, normal or
        ' bold.
        Dim sTitolo_18_n As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)

        Dim sTitolo_18_b As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)
        Dim sTitolo_12_n As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)
        Dim sTitolo_12_b As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)
        ' A Times Roman base font with CP1252 encoding, requested as embedded. It backs sTitolo_6
        ' on the next line.
        Dim sTitolo_font_dati As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.TIMES_ROMAN, iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        ' sTitolo_6 is the 6-point font of every header and value cell in the data and statistics
        ' tables, which keeps grids with many columns readable within the page width.
        Dim sTitolo_6 As iTextSharp.text.Font = New iTextSharp.text.Font(sTitolo_font_dati, 6)

        ' Graph images are produced only when graphs are to be printed. The same flag is tested
        ' again near the end to place them, so the two blocks must keep reading the same flag.
        If Variabili.fg_CheckBox_stampa_grafici = True Then

            '-------------------------------------------------------------------
            ' grafici
            Dim temp_dir_name As String = String.Format("{0}{1}resources{2}img", Variabili.DirectFiles, Path.DirectorySeparatorChar,
                                                        Path.DirectorySeparatorChar)

            'creo cartella temporanea (se non esiste)
            If Directory.Exists(temp_dir_name) = False Then

                'creo la cartella
                Directory.CreateDirectory(temp_dir_name)
            Else

                'se esiste cancello tutti i file
                DeleteFilesFromFolder(temp_dir_name)

            End If


            ' The From stamp takes year, month and day from DatePicker_DateFrom and hour, minute
            ' and second from DatePicker_HourFrom. The result has the shape yyyy/MM/dd HH:mm:ss
            ' with zero padding, so hour 9 and minute 5 become 09:05.
            Dim dataOd As Date = DatePicker_DateFrom.Value
            Dim timeOd As Date = DatePicker_HourFrom.Value
            Dim TimeCh As String = String.Format("{0:0000}", dataOd.Year) & "/" & String.Format("{0:00}", dataOd.Month) & "/" & String.Format("{0:00}", dataOd.Day) & " " & String.Format("{0:00}", timeOd.Hour) & ":" & String.Format("{0:00}", timeOd.Minute) & ":" & String.Format("{0:00}", timeOd.Second)

            ' The To stamp is built the same way from DatePicker_DateTo and DatePicker_HourTo. The
            ' two stamps together become each graph's title.
            Dim dataTo As Date = DatePicker_DateTo.Value
            Dim timeTo As Date = DatePicker_HourTo.Value
            Dim TimeCh_to As String = String.Format("{0:0000}", dataTo.Year) & "/" & String.Format("{0:00}", dataTo.Month) & "/" & String.Format("{0:00}", dataTo.Day) & " " & String.Format("{0:00}", timeTo.Hour) & ":" & String.Format("{0:00}", timeTo.Minute) & ":" & String.Format("{0:00}", timeTo.Second)


            ' Walks every graph control in zed by index. The index also becomes the number in the
            ' file name, so file names follow the order of the array.
            For ic = 0 To zed.Length - 1
                ' Any exception for one graph is swallowed here and the loop goes on with the next
                ' graph. A failing graph therefore only means its image is missing from the
                ' report.
                Try

                    ' VerificoTipoMisura receives Variabili.TipoDiReport and the graph's Tag and
                    ' decides whether the graph is shown. Only graphs it accepts are rendered to
                    ' file, and the control's on-screen visibility changes with it.
                    zed(ic).Visible = VerificoTipoMisura(Variabili.TipoDiReport, zed(ic).Tag)

                    ' The report button stays disabled from here until the method ends. It is set
                    ' again on every pass of the loop, which has no further effect.
                    TSB_report.Enabled = False
                    If zed(ic).Visible = True Then

                        Try
                            ' Nothing is saved unless myCurve holds at least one entry. If myCurve
                            ' is Nothing, reading Length throws, and the inner Catch swallows it.
                            If myCurve.Length > 0 Then

                                'dimensioni da usare in orizzontale
                                Dim sc1 As Integer = 2 * Convert.ToInt32(PageSize.A4.Width)
                                ' Image size in pixels is twice the A4 width by twice half of what
                                ' remains of the A4 height after 300 points. With iTextSharp's A4
                                ' of 595 × 842 points, sc1 = 1190 and sc2 = 2 ×
                                ' Convert.ToInt32(542 / 2) = 2 × 271 = 542.
                                Dim sc2 As Integer = 2 * Convert.ToInt32((PageSize.A4.Height - 300) / 2)

                                ' Resolution passed to GetImage together with the pixel size.
                                Dim res As Single = 96

                                ' The From - To title is switched on only while the image is
                                ' rendered and switched off again after Save, so the graph on
                                ' screen stays without a title.
                                zed(ic).GraphPane.Title.Text = String.Format("{0}  -  {1}", TimeCh, TimeCh_to)
                                zed(ic).GraphPane.Title.IsVisible = True

                                ' Indices below 10 get a leading zero, so file_00 to file_09 have
                                ' the same width as the names from file_10 on. For example, ic = 3
                                ' gives file_03.png and ic = 12 gives file_12.png.
                                If ic < 10 Then

                                    ' Using disposes each rendered bitmap right after Save, so
                                    ' only one image is held in memory at a time.
                                    Using img As System.Drawing.Image = zed(ic).GraphPane.GetImage(sc1, sc2, res)
                                        img.Save(String.Format("{0}{1}file_0{2}.png", temp_dir_name, Path.DirectorySeparatorChar, ic))
                                    End Using
                                Else

                                    Using img As System.Drawing.Image = zed(ic).GraphPane.GetImage(sc1, sc2, res)
                                        img.Save(String.Format("{0}{1}file_{2}.png", temp_dir_name, Path.DirectorySeparatorChar, ic))
                                    End Using
                                End If


                                ' Restores the untitled state even though the image has already
                                ' been written.
                                zed(ic).GraphPane.Title.IsVisible = False
                            End If
                        Catch ex As Exception

                        End Try

                    End If

                Catch ex As Exception

                End Try

            Next

            'riposiziono i grafici
            ReLocationGraphs()

            ' ReLocationGraphs and then Load_Graphs run after all images are saved and before the
            ' PDF is built. They still run only when graphs are to be printed.
            Load_Graphs()

        End If

        ' Declared outside the Try so that the success message and the viewer call after both
        ' Catch blocks can still use the report name.
        Dim NameReport As String
        Dim tempFile As String

        Try

            ' Reused for each column copied into the off-screen grid.
            Dim tmpColumns As System.Windows.Forms.DataGridViewColumn

            ' GridOverview does two jobs. It sets how many off-screen grids and PDF tables are
            ' made (one here), and it is the index of the column forced visible further on.
            Dim GridOverview As Integer = 1
            'ATTENZIONE : Vi sono varie tabelle

            Dim DataGridViewStorymore() As System.Windows.Forms.DataGridView

            Dim TableStorymore() As iTextSharp.text.pdf.PdfPTable

            ' With GridOverview above zero both arrays get GridOverview slots, otherwise one slot,
            ' so index 0 always exists. With the value 1, either branch yields one grid slot and
            ' one table slot.
            If GridOverview > 0 Then
                ReDim DataGridViewStorymore(GridOverview - 1)
                ReDim TableStorymore(GridOverview - 1)
            Else
                ReDim DataGridViewStorymore(0)
                ReDim TableStorymore(0)
            End If

            Dim idx As Integer = 0

            ' The off-screen copy takes the name of DataGridViewDati, which later becomes the
            ' heading above the data table. AllowUserToAddRows is off so that RowCount below
            ' matches the source rows exactly, with no blank new-row line.
            DataGridViewStorymore(idx) = New DataGridView With {
                .Name = DataGridViewDati.Name, .AllowUserToAddRows = False
            }

            ' Only columns visible on the form are copied. Each copy reuses the source cell
            ' template and keeps HeaderText, Name and Tag: Name is the key for copying values, and
            ' Tag is what VerificoTipoMisura tests later.
            For Each c As DataGridViewColumn In DataGridViewDati.Columns
                If c.Visible Then

                    tmpColumns = New DataGridViewColumn(c.CellTemplate) With {
                        .HeaderText = c.HeaderText,
                        .Name = c.Name,
                        .Tag = c.Tag
                    }
                    ' Columns are added in source order, so the copy keeps the on-screen
                    ' left-to-right order minus the hidden columns.
                    DataGridViewStorymore(idx).Columns.Add(tmpColumns)
                End If
            Next

            'ora visualizzo i dati nella griglia
            If DataGridViewDati.Rows.Count > 0 Then

                ' Setting RowCount creates all rows at once, so each source row can be written to
                ' the copy row that has the same index.
                DataGridViewStorymore(idx).RowCount = DataGridViewDati.RowCount

                For Each dRow As DataGridViewRow In DataGridViewDati.Rows
                    For Each cColumn As DataGridViewColumn In DataGridViewStorymore(idx).Columns
                        If cColumn.Visible Then

                            ' Values are matched by column name, so the copy needs no column
                            ' positions of its own. Every copied column exists in the source under
                            ' the same name.
                            DataGridViewStorymore(idx).Rows(dRow.Index).Cells(cColumn.Name).Value = dRow.Cells(cColumn.Name).Value

                        End If
                    Next
                Next
            End If

            idx += 1

            ' Turns each off-screen grid into a PdfPTable. A grid without columns leaves its table
            ' slot as Nothing, and the data section skips such slots.
            For id = 0 To DataGridViewStorymore.Length - 1

                If DataGridViewStorymore(id).ColumnCount > 0 Then

                    ' Counts the PDF columns for this grid.
                    Dim maxCount As Integer = 0

                    ' The column at index GridOverview (1) is set visible, then the loop from
                    ' index 1 re-tests every column from there on with VerificoTipoMisura, that
                    ' one included. Column 0 is not re-tested. It keeps the visibility it got on
                    ' creation, which is True for each copy, and is counted by the first
                    ' increment.
                    DataGridViewStorymore(id).Columns(GridOverview).Visible = True

                    'verifico quante colonne devo visualizzare

                    maxCount += 1
                    ' maxCount ends as 1 plus the number of columns from index 1 on that pass the
                    ' test. Example: five columns where only indices 2 and 4 pass give 1 + 2 = 3
                    ' PDF columns.
                    For inm = 1 To DataGridViewStorymore(id).ColumnCount - 1
                        DataGridViewStorymore(id).Columns(inm).Visible = VerificoTipoMisura(Variabili.TipoDiReport, DataGridViewStorymore(id).Columns(inm).Tag)
                        If DataGridViewStorymore(id).Columns(inm).Visible = True Then maxCount += 1
                    Next

                    ' PdfPTable places cells left to right and starts a new row every maxCount
                    ' cells. maxCount therefore has to equal the number of visible columns for
                    ' headers and values to line up.
                    TableStorymore(id) = New iTextSharp.text.pdf.PdfPTable(maxCount)

                    TableStorymore(id).DefaultCell.Padding = 3
                    ' The table spans the full width between the page margins and is aligned
                    ' right.
                    TableStorymore(id).WidthPercentage = 100
                    TableStorymore(id).HorizontalAlignment = iTextSharp.text.Element.ALIGN_RIGHT
                    TableStorymore(id).DefaultCell.BorderWidth = 1

                    'scrivo le intestazioni delle colonne
                    For Each c As DataGridViewColumn In DataGridViewStorymore(id).Columns
                        ' Header cells are written only for visible columns, in column order, so
                        ' together they make up exactly the first PDF row.
                        If c.Visible Then
                            Dim CellOverview As PdfPCell = New PdfPCell(New Phrase(c.HeaderText, sTitolo_6))
                            TableStorymore(id).AddCell(CellOverview)

                        End If
                    Next


                    ' Rows are written cell by cell in column order, skipping hidden columns. Each
                    ' row therefore adds maxCount cells, and the grid stays aligned with the
                    ' header row.
                    For Each dRow As DataGridViewRow In DataGridViewStorymore(id).Rows
                        For Each cCell As DataGridViewCell In dRow.Cells

                            If DataGridViewStorymore(id).Columns(cCell.ColumnIndex).Visible Then
                                ' A cell without a value is written as an empty text, so the row
                                ' keeps one cell per visible column.
                                Dim CellOverview As PdfPCell = New PdfPCell(New Phrase(Convert.ToString(cCell.Value), sTitolo_6))
                                TableStorymore(id).AddCell(CellOverview)

                            End If

                        Next

                    Next
                End If
            Next

            'nome e posizione report
            Dim DirectoryReport As String = Variabili.CartellaDiLavoro

            'creo cartella
            If Directory.Exists(DirectoryReport) = False Then

                ' The working folder is created on demand, so a missing folder does not stop the
                ' FileStream below.
                Directory.CreateDirectory(DirectoryReport)

            End If

            ' A separator is appended when missing, because the report path is built by plain
            ' string concatenation. A folder value ending in "Reports" becomes "Reports" plus the
            ' separator before the file name is added.
            If DirectoryReport.Trim.EndsWith(String.Format("{0}", Path.DirectorySeparatorChar)) = False Then
                DirectoryReport &= Path.DirectorySeparatorChar
            End If


            ' Now is read once and all six parts come from that single value, so the file name and
            ' the footer text show the same instant.
            Dim timeReport As Date = Now
            Dim sttYYYY As String = String.Format("{0:0000}", timeReport.Year)
            Dim sttMTH As String = String.Format("{0:00}", timeReport.Month)
            Dim sttDD As String = String.Format("{0:00}", timeReport.Day)
            Dim sttHH As String = String.Format("{0:00}", timeReport.Hour)
            Dim sttMM As String = String.Format("{0:00}", timeReport.Minute)
            Dim sttSS As String = String.Format("{0:00}", timeReport.Second)

            ' The name uses dashes and '@' in place of the slashes and colons of a normal
            ' date-time, since colons are not allowed in Windows file names. At 14:03:09 the time
            ' part is @14-03-09. Two reports made within the same second get the same name.
            NameReport = String.Format("Doc_{0}-{1}-{2}@{3}-{4}-{5}.pdf", sttYYYY, sttMTH, sttDD, sttHH, sttMM, sttSS)
            Dim myfooter As String = String.Format("{0}-{1}-{2} {3}:{4}:{5}", sttYYYY, sttMTH, sttDD, sttHH, sttMM, sttSS)

            tempFile = DirectoryReport + "temp.pdf"


            Try

                ' Both base fonts use the CP1252 encoding and are requested as embedded. Times
                ' Roman backs the 16-point CellNormal of the cover's owner table, and Courier
                ' backs the data fonts of the later pages.
                Dim baseFont As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.TIMES_ROMAN, iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.EMBEDDED)
                Dim baseFont_DATI As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.COURIER, iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.EMBEDDED)
                Dim CellNormal As iTextSharp.text.Font = New iTextSharp.text.Font(baseFont, 16)


                ' FileMode.Create makes a new file or truncates an existing one with the same
                ' name, so a report made in the same second replaces the earlier one. Using
                ' disposes the stream even when an exception ends the writing early.
                Using fstream = New FileStream(DirectoryReport + NameReport, FileMode.Create)
                    ' A4 with left and right margins of 40 points, a top margin of 120 and a
                    ' bottom margin of 60. The text width is 595 − 80 = 515 points, the figure the
                    ' image scaling further down uses.
                    Dim doc = New Document(PageSize.A4, 40, 40, 120, 60)
                    Dim writer = PdfWriter.GetInstance(doc, fstream)
                    ' The page event handler is attached before doc.Open, so it is already in
                    ' place for the first page.
                    writer.PageEvent = New ITextEvents() 'gestisce header e footer

                    ' Content can be added only after Open, and the order of the Add calls below
                    ' is the order of the pages.
                    doc.Open()

                    '#######################################################################################################
                    ' inserisco campi copertina report
                    If Variabili.fg_CheckBox_stampa_copertina = True Then

                        ' The cover runs only with the cover flag set. It opens with two empty
                        ' lines, then the title and the subtitle, centered at 18 and 12 points.
                        doc.Add(Chunk.NEWLINE)
                        doc.Add(Chunk.NEWLINE)

                        ' titolo report
                        Dim paragraph4 As Paragraph = New Paragraph(Title_report_2)
                        ' The size is set on the font the Paragraph was created with, after
                        ' construction, instead of passing a Font object.
                        paragraph4.Font.Size = 18
                        paragraph4.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph4)

                        'sottotitolo report
                        Dim paragraph5 As Paragraph = New Paragraph(Subtitle_report_2)
                        paragraph5.Font.Size = 12
                        paragraph5.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph5)

                        ' One empty line separates the subtitle from the owner block.
                        doc.Add(Chunk.NEWLINE)

                        '#############################################################################################
                        'inserico i dati del proprietario del report

                        'creo la tabella
                        Dim tableConf_intest As PdfPTable

                        With DocumentPdf_Setup

                            ' The owner block depends on the Cb_head_report check box of
                            ' DocumentPdf_Setup, read live from that form's control rather than
                            ' from Variabili.
                            If .Cb_head_report.Checked = True Then

                                tableConf_intest = New PdfPTable(2)

                                tableConf_intest.HorizontalAlignment = Element.ALIGN_LEFT
                                tableConf_intest.TotalWidth = 500
                                tableConf_intest.LockedWidth = True

                                Dim widths() As Single = New Single() {150, 350}
                                tableConf_intest.SetWidths(widths)


                                Dim cell01 As PdfPCell
                                Dim cell02 As PdfPCell

                                'riga vuota
                                cell01 = New PdfPCell(New Phrase(" ", CellNormal))
                                cell01.BorderWidth = 0
                                ' Five rows follow in fixed order. Each pairs a blank left cell
                                ' with the Text of one of the Val_int_ text boxes of
                                ' DocumentPdf_Setup, in the 16-point CellNormal font.
                                cell02 = New PdfPCell(New Phrase(.Val_int_ditta.Text, CellNormal))
                                cell02.BorderWidth = 0
                                ' Cells are added in pairs, so each pair fills one row of the
                                ' two-column table.
                                tableConf_intest.AddCell(cell01)
                                tableConf_intest.AddCell(cell02)

                                cell01 = New PdfPCell(New Phrase(" ", CellNormal))
                                cell01.BorderWidth = 0
                                cell02 = New PdfPCell(New Phrase(.Val_int_ind.Text, CellNormal))
                                cell02.BorderWidth = 0
                                tableConf_intest.AddCell(cell01)
                                tableConf_intest.AddCell(cell02)


                                'riga vuota
                                cell01 = New PdfPCell(New Phrase(" ", CellNormal))
                                cell01.BorderWidth = 0
                                cell02 = New PdfPCell(New Phrase(.Val_int_citta.Text, CellNormal))
                                cell02.BorderWidth = 0
                                tableConf_intest.AddCell(cell01)
                                tableConf_intest.AddCell(cell02)


                                cell01 = New PdfPCell(New Phrase(" ", CellNormal))
                                cell01.BorderWidth = 0
                                cell02 = New PdfPCell(New Phrase(.Val_int_prov.Text, CellNormal))
                                cell02.BorderWidth = 0
                                tableConf_intest.AddCell(cell01)
                                tableConf_intest.AddCell(cell02)


                                'riga vuota
                                cell01 = New PdfPCell(New Phrase(" ", CellNormal))
                                cell01.BorderWidth = 0
                                cell02 = New PdfPCell(New Phrase(.Val_int_stato.Text, CellNormal))
                                cell02.BorderWidth = 0
                                tableConf_intest.AddCell(cell01)
                                tableConf_intest.AddCell(cell02)


                                ' Leaves 10 points of space above the table.
                                tableConf_intest.SpacingBefore = 10
                                doc.Add(tableConf_intest)

                            End If

                        End With

                        doc.Add(Chunk.NEWLINE)

                        'note
                        Dim paragraph9 As Paragraph = New Paragraph(Note)
                        ' The note heading uses 16 points and the note body 12, both left aligned.
                        paragraph9.Font.Size = 16
                        paragraph9.Alignment = Element.ALIGN_LEFT
                        doc.Add(paragraph9)

                        'testo note
                        Tx_note = Tx_note.Replace("#", vbCrLf)
                        Dim paragraph10 As Paragraph = New Paragraph(Tx_note)
                        paragraph10.Font.Size = 12
                        paragraph10.Alignment = Element.ALIGN_LEFT
                        doc.Add(paragraph10)

                        doc.Add(Chunk.NEWLINE)


                        ' The scope and standards sections each add a 16-point heading from
                        ' Dizionario.StringaTesto1 and a 12-point text from Variabili. Each has
                        ' its own flag, independent of the other.
                        If Variabili.fg_CheckBox_application_scope Then
                            '--------------------------------------------

                            'ambito applicazione note
                            Dim paragraph11 As Paragraph = New Paragraph(Dizionario.StringaTesto1.Item(4089))
                            paragraph11.Font.Size = 16
                            paragraph11.Alignment = Element.ALIGN_LEFT
                            doc.Add(paragraph11)

                            'testo ambito application note
                            Dim paragraph12 As Paragraph = New Paragraph(Variabili.TextBox_application_scope)
                            paragraph12.Font.Size = 12
                            paragraph12.Alignment = Element.ALIGN_LEFT
                            doc.Add(paragraph12)
                        End If

                        ' The standards section adds an empty line before its heading; the scope
                        ' section does not.
                        If Variabili.fg_CheckBox_standards Then
                            '--------------------------------------------

                            doc.Add(Chunk.NEWLINE)

                            'applicazione standards note
                            Dim paragraph13 As Paragraph = New Paragraph(Dizionario.StringaTesto1.Item(4090))
                            paragraph13.Font.Size = 16
                            paragraph13.Alignment = Element.ALIGN_LEFT
                            doc.Add(paragraph13)

                            'testo standards
                            Dim paragraph14 As Paragraph = New Paragraph(Variabili.TextBox_standards)
                            paragraph14.Font.Size = 12
                            paragraph14.Alignment = Element.ALIGN_LEFT
                            doc.Add(paragraph14)
                        End If

                        doc.Add(Chunk.NEWLINE)


                        ' The sign-off grid appears when at least one of the three flags is set.
                        ' It is then drawn whole, with all three columns, even if only one flag is
                        ' True.
                        If Variabili.fg_CheckBox_redatto = True Or
                           Variabili.fg_CheckBox_verificato = True Or
                           Variabili.fg_CheckBox_approvato = True Then

                            doc.Add(Chunk.NEWLINE)

                            ' wCella = 516 points. The first table splits it into three columns of
                            ' 172 and the second into six of 86, so each heading sits over a pair
                            ' of cells.
                            Dim wCella As Single = 516
                            Dim tableListe As iTextSharp.text.pdf.PdfPTable = New iTextSharp.text.pdf.PdfPTable(3)
                            tableListe.HorizontalAlignment = Element.ALIGN_LEFT
                            tableListe.TotalWidth = wCella
                            tableListe.LockedWidth = True
                            Dim widths() = New Single() {wCella / 3, wCella / 3, wCella / 3}
                            tableListe.SetWidths(widths)
                            ' AddCell is this form's helper, taking the table, the text and two
                            ' numbers. The headings pass 1 and 12, the labels below pass 1 and 10,
                            ' and the blank boxes pass 2 and 20.
                            AddCell(tableListe, Dizionario.StringaTesto1.Item(4065), 1, 12)
                            AddCell(tableListe, Dizionario.StringaTesto1.Item(4066), 1, 12)
                            AddCell(tableListe, Dizionario.StringaTesto1.Item(4067), 1, 12)
                            doc.Add(tableListe)

                            Dim tableListe2 As iTextSharp.text.pdf.PdfPTable = New iTextSharp.text.pdf.PdfPTable(6)
                            tableListe2.HorizontalAlignment = Element.ALIGN_LEFT
                            tableListe2.TotalWidth = wCella
                            tableListe2.LockedWidth = True
                            Dim widthsListe2() = New Single() {wCella / 6, wCella / 6, wCella / 6, wCella / 6, wCella / 6, wCella / 6}
                            tableListe2.SetWidths(widthsListe2)
                            ' Two labels repeated three times fill the six columns, one pair under
                            ' each heading.
                            AddCell(tableListe2, Dizionario.StringaTesto1.Item(4077), 1, 10)
                            AddCell(tableListe2, Dizionario.StringaTesto1.Item(4079), 1, 10)
                            AddCell(tableListe2, Dizionario.StringaTesto1.Item(4077), 1, 10)
                            AddCell(tableListe2, Dizionario.StringaTesto1.Item(4079), 1, 10)
                            AddCell(tableListe2, Dizionario.StringaTesto1.Item(4077), 1, 10)
                            AddCell(tableListe2, Dizionario.StringaTesto1.Item(4079), 1, 10)

                            ' Six blank cells make one full row of the six-column table, giving an
                            ' empty box under each label.
                            AddCell(tableListe2, " ", 2, 20)
                            AddCell(tableListe2, " ", 2, 20)
                            AddCell(tableListe2, " ", 2, 20)
                            AddCell(tableListe2, " ", 2, 20)
                            AddCell(tableListe2, " ", 2, 20)
                            AddCell(tableListe2, " ", 2, 20)

                            ' Both sign-off tables are added back to back, so the label row sits
                            ' directly under the headings.
                            doc.Add(tableListe2)
                        End If

                    End If

                    '#######################################################################################################
                    ' se sto stampando un report statistico inserisco delle informazioni sulle sonde
                    ' estratte dal formato file
                    If Variabili.TipoDiReport = 4 Then

                        ' Starts the type-4 section on a new page, separate from the cover.
                        doc.NewPage()

                        ' These labels come from Dizionario.StringaTesto, a different table from
                        ' the StringaTesto1 used on the cover.
                        Dim paragraph11 As Paragraph = New Paragraph(Dizionario.StringaTesto.Item(3344))
                        paragraph11.Font.Size = 14
                        paragraph11.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph11)

                        ' Registers the system font directories with FontFactory. The fonts used
                        ' in this block are built from baseFont_DATI directly.
                        FontFactory.RegisterDirectories()
                        Dim sTitolo As iTextSharp.text.Font = New iTextSharp.text.Font(baseFont_DATI, 10)

                        'header
                        'inserisco una tabella
                        Dim table_header As PdfPTable = New PdfPTable(2)

                        'creo la prima cella
                        Dim Cell01 As PdfPCell = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3346), sTitolo))
                        ' Five borderless label/value rows. The values are
                        ' Variabili.Load_model_name_high, Load_firmware_ver, Load_firmware_date,
                        ' Load_sernum_rx and Load_UserId, all in 10-point Courier.
                        Dim Cell02 As PdfPCell = New PdfPCell(New Phrase(Variabili.Load_model_name_high, sTitolo))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table_header.AddCell(Cell01)
                        table_header.AddCell(Cell02)

                        'creo la seconda cella
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3347), sTitolo))
                        Cell02 = New PdfPCell(New Phrase(Variabili.Load_firmware_ver, sTitolo))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table_header.AddCell(Cell01)
                        table_header.AddCell(Cell02)

                        'creo la terza cella
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3348), sTitolo))
                        Cell02 = New PdfPCell(New Phrase(Variabili.Load_firmware_date, sTitolo))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table_header.AddCell(Cell01)
                        table_header.AddCell(Cell02)


                        'creo la quarta cella
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3349), sTitolo))
                        Cell02 = New PdfPCell(New Phrase(Variabili.Load_sernum_rx, sTitolo))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table_header.AddCell(Cell01)
                        table_header.AddCell(Cell02)


                        'creo la quinta cella
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3350), sTitolo))
                        Cell02 = New PdfPCell(New Phrase(Variabili.Load_UserId, sTitolo))

                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table_header.AddCell(Cell01)
                        table_header.AddCell(Cell02)

                        'aggiungo la tabella
                        table_header.SpacingBefore = 10
                        ' The device table is added before the channel heading, so they appear in
                        ' that order.
                        doc.Add(table_header)

                        'stampo intestazioni canali
                        Dim paragraph7 As Paragraph = New Paragraph(Dizionario.StringaTesto.Item(3345))
                        paragraph7.Font.Size = 14
                        paragraph7.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph7)


                        'inserisco una tabella
                        Dim table_canali As PdfPTable = New PdfPTable(2)

                        ' Three channels are listed by default, and eight when the model name
                        ' contains the marker tested on the next line. Variabili.DescriptionCh
                        ' must hold at least idxMAX entries; a shorter array throws, and the inner
                        ' Catch ends the method.
                        Dim idxMAX As Integer = 3
                        If Variabili.Load_model_name_high.Contains("HD32.1") Then idxMAX = 8

                        ' Each channel adds four two-cell rows: a heading made of a Dizionario
                        ' label plus the channel number jk + 1, then ch_probe, ch_cal and ch_sn of
                        ' DescriptionCh(jk). The heading uses the default font, the other rows the
                        ' 10-point Courier.
                        For jk = 0 To idxMAX - 1

                            'creo la prima cella
                            Cell01 = New PdfPCell(New Phrase(String.Format("{0}{1}", Dizionario.StringaTesto.Item(3340), jk + 1)))
                            Cell02 = New PdfPCell(New Phrase(" "))
                            Cell01.BorderWidth = 0
                            Cell02.BorderWidth = 0
                            table_canali.AddCell(Cell01)
                            table_canali.AddCell(Cell02)

                            'creo la seconda cella

                            Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3341), sTitolo))
                            Cell02 = New PdfPCell(New Phrase(Variabili.DescriptionCh(jk).ch_probe, sTitolo))
                            Cell01.BorderWidth = 0
                            Cell02.BorderWidth = 0
                            table_canali.AddCell(Cell01)
                            table_canali.AddCell(Cell02)

                            'creo la terza cella
                            Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3342), sTitolo))
                            Cell02 = New PdfPCell(New Phrase(Variabili.DescriptionCh(jk).ch_cal, sTitolo))
                            Cell01.BorderWidth = 0
                            Cell02.BorderWidth = 0
                            table_canali.AddCell(Cell01)
                            table_canali.AddCell(Cell02)


                            'creo la quarta cella
                            Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3343), sTitolo))
                            Cell02 = New PdfPCell(New Phrase(Variabili.DescriptionCh(jk).ch_sn, sTitolo))
                            Cell01.BorderWidth = 0
                            Cell02.BorderWidth = 0
                            table_canali.AddCell(Cell01)
                            table_canali.AddCell(Cell02)

                        Next

                        ' All channels share one table, added once the loop has finished.
                        table_canali.SpacingBefore = 10
                        doc.Add(table_canali)

                        ' The sampling range starts on a new page.
                        doc.NewPage()

                        'lista ditta storymore-----------------------------------------------
                        Dim paragraph3 As Paragraph = New Paragraph(Dizionario.StringaTesto.Item(3352))
                        paragraph3.Font.Size = 14
                        paragraph3.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph3)

                        FontFactory.RegisterDirectories()
                        ' The 12-point Courier used for the range, owner and authorized tables.
                        Dim sTitoloDati As iTextSharp.text.Font = New iTextSharp.text.Font(baseFont_DATI, 12)

                        'inserisco una tabella
                        Dim table6 As PdfPTable = New PdfPTable(2)

                        table6.HorizontalAlignment = Element.ALIGN_LEFT
                        table6.TotalWidth = 516
                        table6.LockedWidth = True

                        ' 200 + 316 = 516 points, locked. The owner and authorized tables reuse
                        ' this same array.
                        Dim widths21() = New Single() {200, 316}
                        table6.SetWidths(widths21)

                        'creo la prima cella
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3355), sTitoloDati))
                        ' First and last sample times are the DateLog values of PrimoCampione and
                        ' UltimoCampione, printed as they are stored.
                        Cell02 = New PdfPCell(New Phrase(Variabili.PrimoCampione.DateLog, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        'creo la seconda cella
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(3356), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(Variabili.UltimoCampione.DateLog, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        table6.SpacingBefore = 10
                        doc.Add(table6)
                        '-----------------------------------------------------------------------------------

                        Dim paragraph2 As Paragraph = New Paragraph(Dizionario.StringaTesto.Item(3353))
                        paragraph2.Font.Size = 14
                        paragraph2.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph2)


                        ' table6 is reassigned for each block. The earlier table has already been
                        ' added to the document, so the new object does not affect it.
                        table6 = New PdfPTable(2)

                        table6.HorizontalAlignment = Element.ALIGN_LEFT
                        table6.TotalWidth = 516
                        table6.LockedWidth = True

                        table6.SetWidths(widths21)

                        ' Eight rows from the Val_sede_ text boxes of DocumentPdf_Setup, labeled
                        ' by Dizionario entries 452 to 459. The authorized block below uses the
                        ' same labels with the Val_aut_ boxes.
                        Dim tmpIntestProprietario As String = DocumentPdf_Setup.Val_sede_ditta.Text

                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(452), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestProprietario, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestProprietario = DocumentPdf_Setup.Val_sede_ind.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(453), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestProprietario, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestProprietario = DocumentPdf_Setup.Val_sede_citta.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(454), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestProprietario, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestProprietario = DocumentPdf_Setup.Val_sede_prov.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(455), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestProprietario, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestProprietario = DocumentPdf_Setup.Val_sede_stato.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(456), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestProprietario, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestProprietario = DocumentPdf_Setup.Val_sede_ref.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(457), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestProprietario, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestProprietario = DocumentPdf_Setup.Val_sede_tel.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(458), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestProprietario, sTitoloDati))

                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestProprietario = DocumentPdf_Setup.Val_sede_mail.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(459), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestProprietario, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        table6.SpacingBefore = 10
                        ' Added with 10 points of space above it, like the other tables on these
                        ' pages.
                        doc.Add(table6)

                        '----------------------------------------------------------------------------------------

                        'lista ditta autorizzata
                        Dim paragraph1 As Paragraph = New Paragraph(Dizionario.StringaTesto.Item(3354))
                        paragraph1.Font.Size = 14
                        paragraph1.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph1)


                        'inserisco una tabella
                        table6 = New PdfPTable(2)

                        table6.HorizontalAlignment = Element.ALIGN_LEFT
                        table6.TotalWidth = 516
                        table6.LockedWidth = True

                        table6.SetWidths(widths21)


                        ' Same eight labels, widths and fonts as the owner table, filled from the
                        ' Val_aut_ text boxes.
                        Dim tmpIntestAutorizzato As String = DocumentPdf_Setup.Val_aut_ditta.Text

                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(452), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestAutorizzato, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestAutorizzato = DocumentPdf_Setup.Val_aut_ind.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(453), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestAutorizzato, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestAutorizzato = DocumentPdf_Setup.Val_aut_citta.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(454), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestAutorizzato, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestAutorizzato = DocumentPdf_Setup.Val_aut_prov.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(455), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestAutorizzato, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestAutorizzato = DocumentPdf_Setup.Val_aut_stato.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(456), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestAutorizzato, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestAutorizzato = DocumentPdf_Setup.Val_aut_ref.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(457), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestAutorizzato, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestAutorizzato = DocumentPdf_Setup.Val_aut_tel.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(458), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestAutorizzato, sTitoloDati))

                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        tmpIntestAutorizzato = DocumentPdf_Setup.Val_aut_mail.Text
                        Cell01 = New PdfPCell(New Phrase(Dizionario.StringaTesto.Item(459), sTitoloDati))
                        Cell02 = New PdfPCell(New Phrase(tmpIntestAutorizzato, sTitoloDati))
                        Cell01.BorderWidth = 0
                        Cell02.BorderWidth = 0
                        table6.AddCell(Cell01)
                        table6.AddCell(Cell02)

                        table6.SpacingBefore = 10
                        doc.Add(table6)


                        ' Ends the type-4 pages, so the IREQ values start on a page of their own.
                        doc.NewPage()

                    End If

                    '----------------------------------------------------------------------------------------

                    FontFactory.RegisterDirectories()
                    ' Courier fonts for the IREQ pages: 12 and 10 point from baseFont_DATI for
                    ' labels and table text, and a 12-point bold Courier for values. The 16-point
                    ' fonts defined on the next lines sit alongside them.
                    Dim sTesto As iTextSharp.text.Font = New iTextSharp.text.Font(baseFont_DATI, 12)
                    Dim sTesto1 As iTextSharp.text.Font = New iTextSharp.text.Font(baseFont_DATI, 10)
                    Dim sTesto2 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.COURIER, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                    Dim sTitle1 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.COURIER, 16, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                    Dim sTitolo2 As iTextSharp.text.Font = New iTextSharp.text.Font(baseFont_DATI, 16)

                    'prima pagina dei liquidi
                    Dim paragraph_1 As Paragraph = New Paragraph(Dizionario.StringaTesto.Item(120))
                    paragraph_1.Font.Size = 14
                    paragraph_1.Alignment = Element.ALIGN_CENTER
                    doc.Add(paragraph_1)


                    'inserisco una tabella
                    Dim tableList As PdfPTable = New PdfPTable(3)
                    tableList.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.TotalWidth = 516
                    tableList.LockedWidth = True
                    Dim widths2() = New Single() {100, 100, 316}
                    tableList.SetWidths(widths2)


                    Dim ICell01 As PdfPCell
                    Dim ICell02 As PdfPCell
                    Dim ICell03 As PdfPCell

                    'creo la prima cella
                    ICell01 = New PdfPCell(New Phrase(FormIREQ.Lb_sy_Ta.Text, sTesto))
                    ' Each row reads the Text of three FormIREQ labels as they are at the time of
                    ' the call, so FormIREQ must already show the results to be printed. The rows
                    ' cover Ta, Tg, Tr, Va, RH and WCI in that order.
                    ICell02 = New PdfPCell(New Phrase(FormIREQ.Lb_text_Ta.Text, sTesto))
                    ICell03 = New PdfPCell(New Phrase(FormIREQ.Lb_val_Ta.Text, sTesto2))

                    ' Borders are removed and all three cells are left aligned. The next five rows
                    ' repeat the same settings.
                    ICell01.BorderWidth = 0
                    ICell02.BorderWidth = 0
                    ICell03.BorderWidth = 0
                    ICell01.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell02.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell03.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.AddCell(ICell01)
                    tableList.AddCell(ICell03)
                    tableList.AddCell(ICell02)

                    'creo la seconda cella
                    ICell01 = New PdfPCell(New Phrase(FormIREQ.Lb_sy_Tg.Text, sTesto))
                    ICell02 = New PdfPCell(New Phrase(FormIREQ.Lb_text_Tg.Text, sTesto))
                    ICell03 = New PdfPCell(New Phrase(FormIREQ.Lb_val_Tg.Text, sTesto2))
                    ICell01.BorderWidth = 0
                    ICell02.BorderWidth = 0
                    ICell03.BorderWidth = 0
                    ICell01.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell02.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell03.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.AddCell(ICell01)
                    tableList.AddCell(ICell03)
                    tableList.AddCell(ICell02)

                    'creo la terza cella
                    ICell01 = New PdfPCell(New Phrase(FormIREQ.Lb_sy_Tr.Text, sTesto))
                    ICell02 = New PdfPCell(New Phrase(FormIREQ.Lb_text_Tr.Text, sTesto))
                    ICell03 = New PdfPCell(New Phrase(FormIREQ.Lb_val_Tr.Text, sTesto2))
                    ICell01.BorderWidth = 0
                    ICell02.BorderWidth = 0
                    ICell03.BorderWidth = 0
                    ICell01.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell02.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell03.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.AddCell(ICell01)
                    tableList.AddCell(ICell03)
                    tableList.AddCell(ICell02)


                    'creo la quarta cella
                    ICell01 = New PdfPCell(New Phrase(FormIREQ.Lb_sy_Va.Text, sTesto))
                    ICell02 = New PdfPCell(New Phrase(FormIREQ.Lb_text_Va.Text, sTesto))
                    ICell03 = New PdfPCell(New Phrase(FormIREQ.Lb_val_Va.Text, sTesto2))
                    ICell01.BorderWidth = 0
                    ICell02.BorderWidth = 0
                    ICell03.BorderWidth = 0
                    ICell01.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell02.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell03.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.AddCell(ICell01)
                    tableList.AddCell(ICell03)
                    tableList.AddCell(ICell02)


                    'creo la quarta cella
                    ICell01 = New PdfPCell(New Phrase(FormIREQ.Lb_sy_RH.Text, sTesto))
                    ICell02 = New PdfPCell(New Phrase(FormIREQ.Lb_text_RH.Text, sTesto))
                    ICell03 = New PdfPCell(New Phrase(FormIREQ.Lb_val_RH.Text, sTesto2))
                    ICell01.BorderWidth = 0
                    ICell02.BorderWidth = 0
                    ICell03.BorderWidth = 0
                    ICell01.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell02.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell03.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.AddCell(ICell01)
                    tableList.AddCell(ICell03)
                    tableList.AddCell(ICell02)


                    'creo la quarta cella
                    ICell01 = New PdfPCell(New Phrase(FormIREQ.Lb_sy_WCI.Text, sTesto))
                    ICell02 = New PdfPCell(New Phrase(FormIREQ.Lb_text_WCI.Text, sTesto))
                    ICell03 = New PdfPCell(New Phrase(FormIREQ.Lb_val_WCI.Text, sTesto2))
                    ICell01.BorderWidth = 0
                    ICell02.BorderWidth = 0
                    ICell03.BorderWidth = 0
                    ICell01.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell02.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell03.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.AddCell(ICell01)
                    tableList.AddCell(ICell03)
                    tableList.AddCell(ICell02)

                    tableList.SpacingBefore = 10
                    ' The six rows are added as one table with 10 points of space above.
                    doc.Add(tableList)

                    doc.Add(Chunk.NEWLINE)

                    '----------------------------------------
                    'inserisco informazioni comuni a tutti CH

                    Dim paragraph_0 As Paragraph = New Paragraph(Dizionario.StringaTesto.Item(121))
                    paragraph_0.Font.Size = 14
                    paragraph_0.Alignment = Element.ALIGN_CENTER
                    doc.Add(paragraph_0)

                    'inserisco una tabella
                    tableList = New PdfPTable(3)

                    tableList.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.TotalWidth = 516
                    tableList.LockedWidth = True
                    tableList.SetWidths(widths2)

                    'creo la prima cella
                    ICell01 = New PdfPCell(New Phrase(FormIREQ.L_12.Text, sTesto))
                    ' The labels of this row are L_12, Label_4 and Label_5, added as L_12,
                    ' Label_5, Label_4 to match the column order.
                    ICell02 = New PdfPCell(New Phrase(FormIREQ.Label_4.Text, sTesto))
                    ICell03 = New PdfPCell(New Phrase(FormIREQ.Label_5.Text, sTesto2))

                    ICell01.BorderWidth = 0
                    ICell02.BorderWidth = 0
                    ICell03.BorderWidth = 0
                    ICell01.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell02.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell03.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.AddCell(ICell01)
                    tableList.AddCell(ICell03)
                    tableList.AddCell(ICell02)

                    'creo la seconda cella
                    ICell01 = New PdfPCell(New Phrase(FormIREQ.L_14.Text, sTesto))
                    ICell02 = New PdfPCell(New Phrase(FormIREQ.Label_13.Text, sTesto))
                    ICell03 = New PdfPCell(New Phrase(FormIREQ.Label_16.Text, sTesto2))
                    ICell01.BorderWidth = 0
                    ICell02.BorderWidth = 0
                    ICell03.BorderWidth = 0
                    ICell01.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell02.HorizontalAlignment = Element.ALIGN_LEFT
                    ICell03.HorizontalAlignment = Element.ALIGN_LEFT
                    tableList.AddCell(ICell01)
                    tableList.AddCell(ICell03)
                    tableList.AddCell(ICell02)


                    tableList.SpacingBefore = 10
                    doc.Add(tableList)

                    doc.Add(Chunk.NEWLINE)

                    '----------------------------------------

                    'inserisco note per i canali liquidi
                    Dim paragraph As Object = New Paragraph(FormIREQ.Label_12.Text)
                    paragraph.Font.Size = 12
                    paragraph.Alignment = Element.ALIGN_LEFT
                    doc.Add(paragraph)


                    'inserisco note per i canali liquidi
                    Dim paragraph_text As Paragraph = New Paragraph(FormIREQ.TextBox_1.Text, sTesto)
                    paragraph_text.Font.Size = 12
                    paragraph_text.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(paragraph_text)

                    doc.Add(Chunk.NEWLINE)

                    'inserisco note per i canali liquidi
                    paragraph = New Paragraph(FormIREQ.Label_6.Text)
                    paragraph.Font.Size = 12
                    paragraph.Alignment = Element.ALIGN_LEFT

                    doc.Add(paragraph)

                    'inserisco note per i canali liquidi
                    paragraph_text = New Paragraph(FormIREQ.TextBox_2.Text, sTesto)
                    paragraph_text.Font.Size = 12
                    paragraph_text.Alignment = Element.ALIGN_JUSTIFIED
                    doc.Add(paragraph_text)

                    doc.Add(Chunk.NEWLINE)

                    '----------------------------------------
                    'inserisco note per il CH1
                    doc.NewPage()

                    ' A new page opens the per-channel table, headed by the Text of
                    ' FormIREQ.Label_87 at 16 points, centered.
                    Dim paragraph6 As Paragraph = New Paragraph(FormIREQ.Label_87.Text)
                    paragraph6.Font.Size = 16
                    paragraph6.Alignment = Element.ALIGN_CENTER
                    doc.Add(paragraph6)

                    '-----------------------------------------

                    'inserisco una tabella
                    Dim table14 As PdfPTable = New PdfPTable(5)

                    table14.HorizontalAlignment = Element.ALIGN_LEFT
                    table14.TotalWidth = 516
                    table14.LockedWidth = True

                    ' 316 + 4 × 50 = 516 points: one wide description column and four narrow ones.
                    Dim Wd() = New Single() {316, 50, 50, 50, 50}
                    table14.SetWidths(Wd)

                    'creo la prima cella
                    Dim XCell01s As PdfPCell
                    Dim XCell02s As PdfPCell
                    Dim XCell03s As PdfPCell
                    Dim XCell04s As PdfPCell
                    Dim XCell05s As PdfPCell


                    ' The first row is the header, Label82 to Label86. Every row in this table
                    ' adds exactly five cells, and 16 rows follow the header, so no row is left
                    ' short.
                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label82.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label83.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label84.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label85.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label86.Text, sTesto1))

                    ' These cells keep their default borders, unlike the borderless tables above,
                    ' so this table prints as a grid.
                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)


                    ' Each following row takes five FormIREQ labels in a fixed pairing. The
                    ' pairing goes by control name and follows no numeric pattern, so changing a
                    ' row means checking all five names.
                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label10.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label50.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label1.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label2.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label51.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)


                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label11.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label52.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label3.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label4.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label53.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)

                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label12.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label54.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label5.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label6.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label55.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)

                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label13.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label56.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label7.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label8.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label57.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)

                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label14.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label58.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label9.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label26.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label59.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)


                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label15.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label60.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label27.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label28.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label61.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)


                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label16.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label62.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label29.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label30.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label63.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)


                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label17.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label64.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label31.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label32.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label65.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)

                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label18.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label66.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label33.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label34.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label67.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)


                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label19.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label68.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label35.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label36.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label69.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)


                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label20.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label70.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label37.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label38.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label71.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)

                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label21.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label72.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label39.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label40.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label73.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)

                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label23.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label76.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label43.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label44.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label77.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)


                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label25.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label78.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label47.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label48.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label81.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)

                    XCell01s = New PdfPCell(New Phrase(FormIREQ.Label41.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.Label45.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.Label22.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase(FormIREQ.Label24.Text, sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.Label42.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)

                    ' The last row comes from the LbText_RT, LbName_RT, LbVal_RT and LbUm_RT
                    ' labels. Its fourth cell is an empty text, so the row still has five cells.
                    XCell01s = New PdfPCell(New Phrase(FormIREQ.LbText_RT.Text, sTesto1))
                    XCell02s = New PdfPCell(New Phrase(FormIREQ.LbName_RT.Text, sTesto1))
                    XCell03s = New PdfPCell(New Phrase(FormIREQ.LbVal_RT.Text, sTesto1))
                    XCell04s = New PdfPCell(New Phrase("", sTesto1))
                    XCell05s = New PdfPCell(New Phrase(FormIREQ.LbUm_RT.Text, sTesto1))

                    XCell01s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell02s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell03s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell04s.HorizontalAlignment = Element.ALIGN_LEFT
                    XCell05s.HorizontalAlignment = Element.ALIGN_LEFT

                    table14.AddCell(XCell01s)
                    table14.AddCell(XCell02s)
                    table14.AddCell(XCell03s)
                    table14.AddCell(XCell04s)
                    table14.AddCell(XCell05s)


                    table14.SpacingBefore = 10
                    ' The table is added as a whole after all 17 rows have been built.
                    doc.Add(table14)


                    ' Places the images saved at the start of the method. With the flag off, no
                    ' images were saved in this call either.
                    If Variabili.fg_CheckBox_stampa_grafici = True Then
                        'inserisco i grafici
                        doc.NewPage()

                        Dim paragraph7 As Paragraph = New Paragraph(Dizionario.StringaTesto.Item(113))
                        paragraph7.Font.Size = 16
                        paragraph7.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph7)
                        doc.Add(Chunk.NEWLINE)


                        'inserisco i grafici
                        Dim ourImgs As List(Of String) = New List(Of String)

                        ' Same folder the images were saved into, rebuilt here with a trailing
                        ' separator. The two paths must stay in step for the images to be found.
                        Dim dir As DirectoryInfo = New DirectoryInfo(String.Format("{0}{1}resources{2}img{3}", Variabili.DirectFiles,
                                                        Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar))

                        ' GetFiles lists every file in the folder, and images are added to the PDF
                        ' in the order this array returns them.
                        Dim finfo() As FileInfo = dir.GetFiles

                        If finfo.Length > 0 Then

                            For i = 0 To finfo.Length - 1
                                Dim fin As FileInfo = finfo(i)

                                ' IsValidImage filters out the files it rejects before any name
                                ' test is made.
                                If IsValidImage(fin.FullName) = True Then

                                    ' In one-graph mode a single combined image is chosen by name.
                                    ' With fg_CheckBox_Y_axis False the name must contain
                                    ' file_all_with_y_axis; with it True, file_all_without_y_axis.
                                    ' Neither marker contains the other, so each test picks only
                                    ' its own kind.
                                    If Variabili.fg_CheckBox_one_graph = True Then

                                        If Variabili.fg_CheckBox_Y_axis = False Then
                                            If fin.Name.Contains("file_all_with_y_axis") Then
                                                ourImgs.Add(fin.FullName)
                                            End If
                                        Else
                                            If fin.Name.Contains("file_all_without_y_axis") Then
                                                ourImgs.Add(fin.FullName)
                                            End If
                                        End If


                                    Else

                                        ' Otherwise every valid image except the two combined
                                        ' kinds is taken, which includes the file_NN images
                                        ' written above.
                                        If fin.Name.Contains("file_all_with_y_axis") = False And fin.Name.Contains("file_all_without_y_axis") = False Then
                                            ourImgs.Add(fin.FullName)
                                        End If

                                    End If

                                End If

                            Next

                        End If

                        ' With no matching image, the heading still prints but no image follows.
                        If ourImgs.Count > 0 Then

                            ' The array is sized from the list, one slot per chosen image.
                            Dim PDFimgs(ourImgs.Count - 1) As iTextSharp.text.Image

                            For i = 0 To ourImgs.Count - 1

                                PDFimgs(i) = iTextSharp.text.Image.GetInstance(ourImgs(i))
                                PDFimgs(i).Alignment = iTextSharp.text.Element.ALIGN_CENTER

                                ' Scaling keeps the aspect ratio. Images taller than wide are
                                ' scaled to 700 points high, the others to the 515-point text
                                ' width. An image reported 1190 wide gets 515 / 1190 ≈ 0.433, so
                                ' ScalePercent(43.3); one 1000 high gets 0.7, so ScalePercent(70).
                                If PDFimgs(i).Height > PDFimgs(i).Width Then
                                    Dim percentage As Single = 0.0F
                                    percentage = 700 / PDFimgs(i).Height
                                    PDFimgs(i).ScalePercent(percentage * 100)

                                Else
                                    Dim percentage As Single = 0.0F
                                    percentage = (PageSize.A4.Width - 80) / PDFimgs(i).Width
                                    PDFimgs(i).ScalePercent(percentage * 100)

                                End If

                                ' Each image is added as its own element, centered by the
                                ' Alignment set above.
                                doc.Add(PDFimgs(i))
                            Next
                        End If

                    End If


                    ' The statistics section reads DataGridViewStatistica on the form itself. Its
                    ' title and subtitle come from Dizionario.StringaTesto1.
                    If Variabili.fg_CheckBox_stampa_statistica = True Then
                        doc.NewPage()

                        doc.Add(Chunk.NEWLINE)

                        'inserisco titolo tabella
                        Dim paragraph7 As Paragraph = New Paragraph(Dizionario.StringaTesto1.Item(3691))
                        paragraph7.Font.Size = 16
                        paragraph7.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph7)
                        doc.Add(Chunk.NEWLINE)

                        'inserisco sottotitolo tabella
                        Dim paragraph8 As Paragraph = New Paragraph(Dizionario.StringaTesto1.Item(4006))
                        paragraph8.Font.Size = 12
                        paragraph8.Alignment = Element.ALIGN_LEFT
                        doc.Add(paragraph8)
                        doc.Add(Chunk.NEWLINE)


                        ' The table is built only when the grid has rows. With no rows, the title
                        ' and subtitle still print but no table follows.
                        Dim maxColumnsTable2 As Integer = 0

                        'verifico quante colonne sono visibili
                        If DataGridViewStatistica.Rows.Count > 0 Then

                            'FIRST
                            For Each tmpColumnsStatistica As DataGridViewColumn In DataGridViewStatistica.Columns
                                ' The first pass sets each statistics column's visibility on the
                                ' form from VerificoTipoMisura, so the on-screen grid changes too.
                                ' The second pass counts the visible columns for the table width.
                                tmpColumnsStatistica.Visible = VerificoTipoMisura(Variabili.TipoDiReport, tmpColumnsStatistica.Tag)
                            Next

                            'SECOND
                            For Each tmpColumnsStatistica As DataGridViewColumn In DataGridViewStatistica.Columns
                                If tmpColumnsStatistica.Visible Then maxColumnsTable2 += 1
                            Next

                            Dim TableStatistic As iTextSharp.text.pdf.PdfPTable
                            ' maxColumnsTable2 must equal the number of visible columns, so that
                            ' each data row fills exactly one PDF row.
                            TableStatistic = New iTextSharp.text.pdf.PdfPTable(maxColumnsTable2)

                            TableStatistic.DefaultCell.Padding = 3
                            TableStatistic.WidthPercentage = 100
                            TableStatistic.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                            TableStatistic.DefaultCell.BorderWidth = 1

                            'scrivo le intestazioni delle colonne
                            For Each c As DataGridViewColumn In DataGridViewStatistica.Columns
                                ' Headers for visible columns only, in column order, in the
                                ' 6-point sTitolo_6 font.
                                If c.Visible Then
                                    Dim CellWorkformation As PdfPCell = New PdfPCell(New Phrase(c.HeaderText, sTitolo_6))
                                    TableStatistic.AddCell(CellWorkformation)
                                End If
                            Next

                            'scrivo i dati nella tabella
                            Dim lrowma1 As Integer = DataGridViewStatistica.Rows.Count - 1
                            ' Rows and columns are walked by index. Convert.ToString turns an
                            ' empty cell value into an empty text, so each row still adds one cell
                            ' per visible column.
                            For i2 = 0 To lrowma1
                                Dim lcolma1 = DataGridViewStatistica.Columns.Count - 1
                                For k2 = 0 To lcolma1
                                    If DataGridViewStatistica.Columns(k2).Visible Then
                                        Dim CellWorkformation As PdfPCell = New PdfPCell(New Phrase(Convert.ToString(DataGridViewStatistica.Rows(i2).Cells(k2).Value), sTitolo_6))
                                        TableStatistic.AddCell(CellWorkformation)
                                    End If
                                Next
                            Next

                            ' Unlike the data table, this table is built and added in one step
                            ' inside the page flow.
                            doc.Add(TableStatistic)
                        End If

                    End If


                    ' The data table goes on a new page. Each table slot that is not Nothing adds
                    ' another NewPage, which iTextSharp ignores while the current page is still
                    ' empty, so no blank page appears before the first table.
                    If Variabili.fg_CheckBox_stampa_dati = True Then
                        'inserisco tabella dati in chiaro
                        doc.NewPage()

                        For ita = 0 To TableStorymore.Length - 1
                            If TableStorymore(ita) IsNot Nothing Then

                                doc.NewPage()

                                doc.Add(Chunk.NEWLINE)

                                ' The heading is the Name given to the off-screen grid, which is
                                ' the name of DataGridViewDati.
                                Dim paragraph7 As Paragraph = New Paragraph(DataGridViewStorymore(ita).Name)
                                paragraph7.Font.Size = 16
                                paragraph7.Alignment = Element.ALIGN_CENTER
                                doc.Add(paragraph7)

                                doc.Add(Chunk.NEWLINE)

                                'aggiungo tabella
                                doc.Add(TableStorymore(ita))

                            End If
                        Next
                    End If


                    ' doc.Close writes out the remaining content and ends the PDF. Only then is
                    ' the stream closed, and the Using block disposes it once more on leaving.
                    doc.Close()

                    fstream.Close()

                End Using
            Catch ex As System.Exception
                ' The error is shown and the method ends here, so the completion message and the
                ' viewer call below do not run.
                MessageBox.Show(ex.Message)
                Me.Cursor = Cursors.Default
                TSB_report.Enabled = True
                Exit Sub
            End Try

        Catch ex As System.Exception
            ' Leaves the method with the error's message and without opening a file. TSB_report is
            ' enabled again so that another report can be made.
            MessageBox.Show(ex.Message)
            Me.Cursor = Cursors.Default
            TSB_report.Enabled = True
            Exit Sub
        End Try


        ' Reached only when neither Catch ran. The message shows the completion text, two line
        ' breaks and the file name, with the title taken from Dizionario.StringaTesto1.
        MessageBox.Show(String.Format("{0}{1}{2} {3}", Dizionario.StringaTesto1.Item(3698), vbNewLine, vbNewLine, NameReport), Dizionario.StringaTesto1.Item(4444), MessageBoxButtons.OK, MessageBoxIcon.Information)
        'apro il report
        tempFile = String.Format("{0}{1}{2}", Variabili.CartellaDiLavoro, Path.DirectorySeparatorChar, NameReport)
        ' The path is rebuilt from Variabili.CartellaDiLavoro because DirectoryReport was declared
        ' inside the Try and is out of scope here. VisualizzaReport receives the full path of the
        ' file just written.
        VisualizzaReport(tempFile)

        ' The cursor and the button are restored last, after the report has been handed to
        ' VisualizzaReport.
        Me.Cursor = Cursors.Default
        TSB_report.Enabled = True

    End Sub


End Class
