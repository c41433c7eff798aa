Imports ExpTreeLib
Imports ZedGraph
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports System.Math


Partial Public Class Form_VisualizzaDati
    Inherits Form

    ' ********************************************************************************
    '
    '   REPORT DISCOMFORT TERMICO
    '
    ' ********************************************************************************


    Public Sub StampaReportDiscomfort()

        ' The fonts are looked up by file name. If a font file cannot be found, CreateFont throws
        ' before any Try block is entered, so the method stops before any file is written.
        ' Identity-H encoding lets any Unicode character in the form texts be drawn.
        Dim bf_consolas As BaseFont = BaseFont.CreateFont("arialuni.ttf", BaseFont.IDENTITY_H, Nothing)
        ' Together the two base fonts back every Font in the method: the Arial Unicode file behind
        ' bf_consolas serves the headings, notes and most table cells, while cour.ttf serves every
        ' font whose name starts with font_Courier.
        Dim bf_courier_new As BaseFont = BaseFont.CreateFont("cour.ttf", BaseFont.IDENTITY_H, Nothing)

        ' Most section headings below are built with this font and then given their own Font.Size
        ' of 12, 14, 16 or 18, so 16 here is only the starting size of those paragraphs.
        Dim font_normal_16 As New Font(bf_consolas, 16, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        Dim font_bold_16 As New Font(bf_consolas, 16, iTextSharp.text.Font.BOLD, BaseColor.BLACK)

        ' Used for the subtitle, the notes body and the body text of the scope and standards
        ' sections, which all keep size 12.
        Dim font_normal_12 As New Font(bf_consolas, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        Dim font_bold_12 As New Font(bf_consolas, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
        ' Going by its arguments, this is a 6 pt normal-weight font. Every header and data cell of
        ' the statistics table and of the data appendix uses it, so wide tables with many columns
        ' wrap less.
        Dim font_bold_7 As New Font(bf_consolas, 6, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)

        ' Built on the same Arial Unicode base font as the headings, and used only for the cells
        ' of the company block on the cover.
        Dim font_Times_No_16 As New Font(bf_consolas, 16, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)

        ' 10 pt Courier is used for the label and value cells of the two info tables printed for
        ' report type 1.
        Dim font_Courier_10 As New Font(bf_courier_new, 10, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        ' 12 pt Courier is used for the first and last sample table and for the site and author
        ' tables.
        Dim font_Courier_12 As New Font(bf_courier_new, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        ' Going by the style argument, this font is normal weight. It is used for symbol and
        ' description cells, the result lines and the subject texts.
        Dim font_Courier_12_Bold As New Font(bf_courier_new, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        ' Going by the style argument, this is the bold Courier font. It is used only for the
        ' value cells of the two parameter tables.
        Dim font_Courier_12_Norm As New Font(bf_courier_new, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
        Dim font_Courier_16 As New Font(bf_courier_new, 16, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)


        '############################################################################################

        Load_configuration(String.Format("{0}{1}conf.txt", DirectFiles, Path.DirectorySeparatorChar))

        ' Each text below is paired with an fg_CheckBox flag and replaced by a placeholder when
        ' the flag is False, so the cover code further down prints the title, subtitle and notes
        ' paragraphs without testing these flags again.
        Dim strTitolo_main As String = TextBox_titolo
        ' A disabled title or subtitle becomes a single space, not an empty string. The paragraph
        ' is still added, so the cover layout does not shift.
        If (fg_CheckBox_titolo = False) Then strTitolo_main = " "
        Dim strSottotitolo As String = TextBox_sottotitolo
        If (fg_CheckBox_sottotitolo = False) Then strSottotitolo = " "

        ' The notes title follows the same rule as the title: a single space when its flag is off,
        ' so an empty heading line is still printed.
        Dim strTitolo_notes As String = TextBox_titolo_note
        If (fg_CheckBox_titolo_note = False) Then strTitolo_notes = " "
        Dim strNotes As String = TextBox_testo_note
        ' A disabled notes text becomes eight '#' characters. Once each '#' is turned into a line
        ' break, this gives eight empty lines, so the notes area on the cover still takes eight
        ' lines.
        If (fg_CheckBox_testo_note = False) Then strNotes = "########"
        Dim strNameRedatto As String = TextBox_redatto
        If (fg_CheckBox_redatto = False) Then strNameRedatto = ""
        Dim strNameVerificato As String = TextBox_verificato
        If (fg_CheckBox_verificato = False) Then strNameVerificato = ""
        Dim strNameApprovato As String = TextBox_approvato
        If (fg_CheckBox_approvato = False) Then strNameApprovato = ""

        '############################################################################################


        Dim nome_file As String
        Dim nome_file_temp As String

        ' These three strings have no value until their branches assign them. start_date_mod and
        ' stop_date_mod are set only when charts are printed, and that is also the only case in
        ' which they are read, as chart titles.
        Dim start_date_mod As String
        Dim stop_date_mod As String
        Dim DataOra_mod As String

        ' The export runs before the PDF is opened. It writes one PNG per visible chart into the
        ' img folder, and the chart section later builds its image list by scanning that same
        ' folder rather than reading the charts again.
        If (fg_CheckBox_stampa_grafici = True) Then

            ' ****************************************************************
            ' cartella file grafici
            ' ****************************************************************

            Dim my_dir_name As String = String.Format("{0}{1}resources{2}img", DirectFiles, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)

            ' The chart section adds every valid image it finds in this folder, so a file left
            ' over from an earlier report could otherwise appear in this one.
            If (Not Directory.Exists(my_dir_name)) Then
                Directory.CreateDirectory(my_dir_name)
            Else
                ' cancello immagini precedenti
                DeleteFilesFromFolder(my_dir_name)
            End If

            ' ****************************************************************
            ' confiurazione data periodo e ora
            ' ****************************************************************

            Dim start_date As Date = DatePicker_DateFrom.Value
            Dim start_hour As Date = DatePicker_HourFrom.Value
            ' The date comes from one picker and the time from the other, formatted as yyyy/MM/dd
            ' HH:mm:ss with zero padding and a 24-hour clock.
            start_date_mod = String.Format("{0:0000}", start_date.Year) & "/" & String.Format("{0:00}", start_date.Month) & "/" & String.Format("{0:00}", start_date.Day) & " " & String.Format("{0:00}", start_hour.Hour) & ":" & String.Format("{0:00}", start_hour.Minute) & ":" & String.Format("{0:00}", start_hour.Second)

            ' The stop moment is built the same way from the two To pickers. Example of the
            ' padding: hour 9, minute 7 and second 3 print as 09:07:03, and month 3 prints as 03.
            Dim stop_date As Date = DatePicker_DateTo.Value
            Dim stop_hour As Date = DatePicker_HourTo.Value
            stop_date_mod = String.Format("{0:0000}", stop_date.Year) & "/" & String.Format("{0:00}", stop_date.Month) & "/" & String.Format("{0:00}", stop_date.Day) & " " & String.Format("{0:00}", stop_hour.Hour) & ":" & String.Format("{0:00}", stop_hour.Minute) & ":" & String.Format("{0:00}", stop_hour.Second)


            ' The index i both selects the chart and numbers its PNG, so file_NN.png always holds
            ' the image of zed(NN).
            For i As Integer = 0 To zed.Length - 1
                ' This outer Try swallows any error for a single chart, including one from
                ' VerificoTipoMisura or from reading Tag, and the loop goes on with the next
                ' chart. A chart that fails here keeps whatever visibility it had before.
                Try

                    ' Each chart is shown or hidden according to the report type and its Tag. Only
                    ' visible charts are exported, and only their axis titles are printed later.
                    zed(i).Visible = VerificoTipoMisura(TipoDiReport, zed(i).Tag)
                    ' The report button stays disabled until the end of the method.
                    TSB_report.Enabled = False

                    ' ****************************************************************
                    ' esporto grafici in png nella cartella img
                    ' ****************************************************************
                    If (zed(i).Visible = True) Then

                        ' A chart that fails to export is skipped silently. It simply has no PNG
                        ' in the folder, so it is missing from the report.
                        Try 'incluso perchè se premo ferma e poi stampa report in mezzo mi crasha...

                            ' The export depends on myCurve holding at least one element, not on
                            ' the chart's own curves. If myCurve is empty, no chart is exported at
                            ' all. If it is Nothing, reading Length throws and the inner catch
                            ' skips this chart.
                            If (myCurve.Length > 0) Then

                                ' The charts are rendered at twice the A4 point size and scaled
                                ' down when placed in the PDF. Example: A4 is 595 x 842 pt, so the
                                ' width is 2 * 595 = 1190 and the height is 2 * ((842 - 300) / 2)
                                ' = 2 * 271 = 542 pixels.
                                Dim pdfWidth As Integer = 2 * Convert.ToInt32(PageSize.A4.Width)
                                Dim pdfHeight As Integer = 2 * Convert.ToInt32((PageSize.A4.Height - 300) / 2)
                                ' GetImage receives the pixel size and this dpi. When the PNG is
                                ' placed in the PDF it is scaled from its reported Width and
                                ' Height, so changing the pixel sizes above changes the scale
                                ' factor used there.
                                Dim dpi As Single = 96.0F

                                ' The title shows the start and stop strings joined by two spaces,
                                ' a hyphen and two spaces. It is switched on just before the image
                                ' is taken and off again after the save.
                                zed(i).GraphPane.Title.Text = String.Format("{0}  -  {1}", start_date_mod, stop_date_mod)
                                ' The title must be visible at the moment GetImage draws the pane,
                                ' so that it ends up in the PNG.
                                zed(i).GraphPane.Title.IsVisible = True

                                ' Indexes below 10 get a leading zero, so names run file_00 to
                                ' file_99. Sorted by name, they then keep the chart order for up
                                ' to 100 charts.
                                If (i < 10) Then
                                    ' Using disposes the bitmap as soon as it is saved, so a run
                                    ' over many large charts does not keep every image in memory.
                                    Using bmp As System.Drawing.Image = zed(i).GraphPane.GetImage(pdfWidth, pdfHeight, dpi)
                                        ' Example: i = 3 gives file_03.png inside the img folder.
                                        bmp.Save(String.Format("{0}{1}file_0{2}.png", my_dir_name, Path.DirectorySeparatorChar, i))
                                    End Using
                                Else
                                    Using bmp As System.Drawing.Image = zed(i).GraphPane.GetImage(pdfWidth, pdfHeight, dpi)
                                        ' Example: i = 12 gives file_12.png. At i = 100 the name
                                        ' would be file_100.png, which sorts before file_11.png by
                                        ' name.
                                        bmp.Save(String.Format("{0}{1}file_{2}.png", my_dir_name, Path.DirectorySeparatorChar, i))
                                    End Using
                                End If

                                ' The title appears in the saved image. Hiding it here leaves the
                                ' chart on the form without one.
                                zed(i).GraphPane.Title.IsVisible = False

                            End If

                        Catch ex As Exception
                        End Try

                    End If

                Catch ex As Exception
                End Try

            Next

            ' These two calls run after every chart has been given its visibility and exported,
            ' and before any part of the PDF is built.
            ReLocationGraphs()
            Load_Graphs()

        End If

        ' From here on, two nested handlers end the method the same way: the message is shown, the
        ' cursor is reset and the report button is enabled again. In either case the success
        ' message and VisualizzaReport are not reached.
        Try

            ' ****************************************************************
            '   RIEMPIO DATAGRID PER EXPORT PDF
            ' ****************************************************************
            Dim table As DataTable()
            Dim column As DataColumn = Nothing
            Dim row As DataRow = Nothing
            ' One cell variable is reused for the appendix header and data cells, and later for
            ' the company block on the cover.
            Dim cell As PdfPCell
            ' t_tabella(k) is printed in the appendix under the heading table(k).TableName, so
            ' both arrays must keep the same size and order.
            Dim t_tabella As PdfPTable()

            ' t_table holds the statistics table. It is built only when statistics are printed.
            Dim t_table As PdfPTable
            Dim column_grid As DataGridViewColumn = Nothing


            ' Only one data grid is exported, so both arrays have a single slot at index 0.
            Dim numero_dgv_totali As Integer = 1

            ' Both arrays get numero_dgv_totali slots, and at least one slot either way. With the
            ' value 1, the only index is 0.
            If (numero_dgv_totali > 0) Then
                ReDim t_tabella(numero_dgv_totali - 1)
                ReDim table(numero_dgv_totali - 1)
            Else
                ReDim t_tabella(0)
                ReDim table(0)
            End If

            ' current_datagrid picks the slot being filled. It is 0 while the grid is copied and
            ' is raised to 1 afterwards.
            Dim current_datagrid As Integer = 0
            ' The table name is the grid name, which is printed as the heading of the data
            ' appendix.
            table(current_datagrid) = New DataTable With {.TableName = DataGridViewDati.Name}

            ' Only visible grid columns are copied, and the header text becomes the caption used
            ' for the PDF header row.
            For Each column_grid In DataGridViewDati.Columns
                If (column_grid.Visible = True) Then
                    ' ColumnName is the grid column's Name. A DataTable does not accept two
                    ' columns with the same name, so two visible grid columns sharing a Name would
                    ' throw here and end the method in the outer handler.
                    column = New DataColumn With {
                               .ColumnName = column_grid.Name, .Caption = column_grid.HeaderText}
                    table(current_datagrid).Columns.Add(column)
                End If
            Next

            ' i_dgv is the output column of the current row. It counts only the visible grid
            ' columns written so far.
            Dim i_dgv As Integer = 0
            Dim ii_dgv As Integer = 0

            ' If any row fails, filling stops at that row. Rows added so far stay in the table,
            ' and the last one may have empty cells. The rest of the report is still built.
            Try
                ' An empty grid leaves the table with its columns but no rows, so the appendix
                ' then prints the header row alone.
                If (DataGridViewDati.Rows.Count > 0) Then
                    For ii = 0 To DataGridViewDati.Rows.Count - 1
                        ' Rows.Add with no arguments appends a row whose fields are all DBNull.
                        ' The loop below fills only the fields that have a visible grid column.
                        table(current_datagrid).Rows.Add()
                        ' Reset for each row, so that the first visible grid column of every row
                        ' lands in table column 0.
                        i_dgv = 0
                        For kk = 0 To DataGridViewDati.Columns.Count - 1
                            If (DataGridViewDati.Columns(kk).Visible = True) Then
                                ' The value comes from dtDati at the grid's column index kk, not
                                ' from the grid cell. dtDati must therefore have the same column
                                ' order as DataGridViewDati and at least as many rows. The PDF
                                ' column is i_dgv, which counts only visible columns. For example,
                                ' if column 1 is hidden, dtDati column 2 goes to PDF column 1.
                                table(current_datagrid).Rows(ii)(i_dgv) = dtDati.Rows(ii)(kk).ToString
                                i_dgv += 1
                            End If
                        Next
                    Next
                End If
            Catch ex As Exception
            End Try

            ' After the single grid, the counter is 1, equal to numero_dgv_totali.
            current_datagrid += 1

            ' ridimensiono il datagrid in PDF
            For i = 0 To table.Length - 1
                ' A table with no columns, for example when every grid column is hidden, leaves
                ' t_tabella(i) as Nothing. The appendix checks for Nothing and prints nothing for
                ' it.
                If (table(i).Columns.Count > 0) Then

                    ' Cells are added row by row. The header cells come first, then each data row,
                    ' so the count of cells per row must equal the column count.
                    t_tabella(i) = New PdfPTable(table(i).Columns.Count)
                    'Set columns names in the pdf file
                    t_tabella(i).DefaultCell.Padding = 3
                    ' The table spans the full text width between the margins and, with no widths
                    ' set, every column gets an equal share. Example: 515 pt across 10 columns
                    ' gives 51.5 pt each.
                    t_tabella(i).WidthPercentage = 100
                    t_tabella(i).HorizontalAlignment = PdfPCell.ALIGN_RIGHT
                    ' These DefaultCell settings apply only to cells iText creates from a string
                    ' or phrase. The PdfPCell objects added below keep their own padding and
                    ' border, so padding 3 and border 1 do not reach them.
                    t_tabella(i).DefaultCell.BorderWidth = 1

                    'Add cell of table header
                    For j = 0 To table(i).Columns.Count - 1
                        ' The Caption holds the grid column's HeaderText, so the PDF header shows
                        ' what the grid shows, not the internal column Name.
                        cell = New PdfPCell(New Phrase(table(i).Columns(j).Caption, font_bold_7))
                        t_tabella(i).AddCell(cell)
                    Next

                    'Add cell to the pdf file
                    For j = 0 To table(i).Rows.Count - 1
                        For k = 0 To table(i).Columns.Count - 1
                            ' Each field is turned into text with ToString. A field left DBNull
                            ' because filling stopped early prints as an empty cell, since DBNull
                            ' gives an empty string.
                            cell = New PdfPCell(New Phrase(table(i).Rows(j)(k).ToString(), font_bold_7))
                            t_tabella(i).AddCell(cell)
                        Next
                    Next
                End If
            Next

            ' ****************************************************************
            ' nome cartella lavoro dove salvare PDF temporaneo
            ' ****************************************************************

            Dim work_folder As String = CartellaDiLavoro
            ' CreateDirectory also creates any missing parent folders of the work folder.
            If (Not Directory.Exists(work_folder)) Then Directory.CreateDirectory(work_folder)

            ' The path is forced to end with a separator, because the file paths below are built
            ' by plain concatenation.
            If (Not work_folder.Trim.EndsWith(String.Format("{0}", Path.DirectorySeparatorChar))) Then
                ' Example: a work folder of D:\Reports becomes D:\Reports\, so the report path
                ' below is D:\Reports\ followed by the Doc_ file name.
                work_folder = work_folder & Path.DirectorySeparatorChar
            End If

            ' ****************************************************************
            ' creazione file pdf con i grafici
            ' ****************************************************************

            Dim mod_DataOra As Date
            Dim userFolder As String

            ' Now is read once and all six parts come from that one value, so the date and time in
            ' the file name always belong to the same second.
            mod_DataOra = Now
            Dim strYear As String = String.Format("{0:0000}", mod_DataOra.Year)
            Dim strMonth As String = String.Format("{0:00}", mod_DataOra.Month)
            Dim strDay As String = String.Format("{0:00}", mod_DataOra.Day)
            Dim strHour As String = String.Format("{0:00}", mod_DataOra.Hour)
            Dim strMinutes As String = String.Format("{0:00}", mod_DataOra.Minute)
            Dim strSeconds As String = String.Format("{0:00}", mod_DataOra.Second)

            ' Colons are not allowed in Windows file names, so the time in the file name uses
            ' hyphens: Doc_yyyy-MM-dd@HH-mm-ss.pdf. DataOra_mod keeps the colons for display. Two
            ' reports made in the same second get the same name.
            nome_file = String.Format("Doc_{0}-{1}-{2}@{3}-{4}-{5}.pdf", strYear, strMonth, strDay, strHour, strMinutes, strSeconds)
            DataOra_mod = String.Format("{0}-{1}-{2} {3}:{4}:{5}", strYear, strMonth, strDay, strHour, strMinutes, strSeconds)

            nome_file_temp = work_folder & "temp.pdf"

            ' This inner handler covers writing the PDF. The FileStream has already created the
            ' file, so after an error a partly written report can remain in the work folder.
            Try

                ' FileMode.Create truncates an existing file, so a report with the same name is
                ' overwritten.
                Using stream As New FileStream(String.Format("{0}{1}", work_folder, nome_file), FileMode.Create)

                    ' Margins are left 40, right 40, top 120, bottom 60 pt. That leaves 515 pt of
                    ' width and 662 pt of height on A4 for content.
                    Dim pdfDoc As New Document(PageSize.A4, 40, 40, 120, 60)
                    ' GetInstance links the writer to both the document and the stream, so
                    ' everything added to pdfDoc from Open onwards is written into this file.
                    Dim writer As PdfWriter = PdfWriter.GetInstance(pdfDoc, stream)

                    ' The page event is attached before Open, so it also fires for the first page.
                    writer.PageEvent = New ITextEvents()

                    ' Open has to come after the writer and page event are set up and before the
                    ' first Add. iText refuses content added to a document that is not open.
                    pdfDoc.Open()


                    ' Without the cover flag, the document starts with the info pages for report
                    ' type 1, or with the parameter tables for any other type.
                    If (fg_CheckBox_stampa_copertina = True) Then
                        ' Two blank lines move the title further down below the 120 pt top margin.
                        pdfDoc.Add(Chunk.NEWLINE)
                        pdfDoc.Add(Chunk.NEWLINE)

                        Dim PdfParagrafo_titolo As New Paragraph(strTitolo_main, font_normal_16)
                        ' The size is set after the paragraph is created, so the title prints at
                        ' 18 pt although it starts from the 16 pt font.
                        PdfParagrafo_titolo.Font.Size = 18
                        PdfParagrafo_titolo.Alignment = Element.ALIGN_CENTER
                        pdfDoc.Add(PdfParagrafo_titolo)

                        Dim PdfParagrafo_sottotitolo As New Paragraph(strSottotitolo, font_normal_12)
                        PdfParagrafo_sottotitolo.Font.Size = 12
                        PdfParagrafo_sottotitolo.Alignment = Element.ALIGN_CENTER
                        pdfDoc.Add(PdfParagrafo_sottotitolo)

                        pdfDoc.Add(Chunk.NEWLINE)

                        ' The company block appears only when the setup form asks for it. The
                        ' empty 150 pt first column indents the five address lines.
                        With DocumentPdf_Setup

                            If (.Cb_head_report.Checked = True) Then

                                ' Two columns of 150 and 350 pt, 500 pt in all. LockedWidth makes
                                ' TotalWidth a fixed size in points instead of a share of the
                                ' page.
                                Dim pdf_table_azienda As New PdfPTable(2)
                                pdf_table_azienda.HorizontalAlignment = Element.ALIGN_LEFT
                                pdf_table_azienda.TotalWidth = 500.0F
                                pdf_table_azienda.LockedWidth = True
                                Dim widths_azienda As Single() = New Single() {150.0F, 350.0F}
                                pdf_table_azienda.SetWidths(widths_azienda)

                                cell = New PdfPCell(New Phrase(" ", font_Times_No_16))
                                cell.BorderWidth = 0

                                'Add cell of table header
                                pdf_table_azienda.AddCell(cell)
                                ' Cells fill rows left to right, two per row, so each value must
                                ' follow its spacer cell. Leaving a spacer out would move the
                                ' following values into the 150 pt column.
                                cell = New PdfPCell(New Phrase(.Val_int_ditta.Text, font_Times_No_16))
                                cell.BorderWidth = 0
                                pdf_table_azienda.AddCell(cell)

                                cell = New PdfPCell(New Phrase(" ", font_Times_No_16))
                                cell.BorderWidth = 0
                                pdf_table_azienda.AddCell(cell)
                                cell = New PdfPCell(New Phrase(.Val_int_ind.Text, font_Times_No_16))
                                cell.BorderWidth = 0
                                pdf_table_azienda.AddCell(cell)

                                cell = New PdfPCell(New Phrase(" ", font_Times_No_16))
                                cell.BorderWidth = 0
                                pdf_table_azienda.AddCell(cell)
                                cell = New PdfPCell(New Phrase(.Val_int_citta.Text, font_Times_No_16))
                                cell.BorderWidth = 0
                                pdf_table_azienda.AddCell(cell)

                                cell = New PdfPCell(New Phrase(" ", font_Times_No_16))
                                cell.BorderWidth = 0
                                pdf_table_azienda.AddCell(cell)
                                cell = New PdfPCell(New Phrase(.Val_int_prov.Text, font_Times_No_16))
                                cell.BorderWidth = 0
                                pdf_table_azienda.AddCell(cell)

                                cell = New PdfPCell(New Phrase(" ", font_Times_No_16))
                                cell.BorderWidth = 0
                                pdf_table_azienda.AddCell(cell)
                                cell = New PdfPCell(New Phrase(.Val_int_stato.Text, font_Times_No_16))
                                cell.BorderWidth = 0
                                pdf_table_azienda.AddCell(cell)

                                ' SpacingBefore puts 10 pt between the previous line and the
                                ' table.
                                pdf_table_azienda.SpacingBefore = 10
                                pdfDoc.Add(pdf_table_azienda)

                            End If

                        End With

                        pdfDoc.Add(Chunk.NEWLINE)

                        Dim PdfParagrafo_notes As New Paragraph(strTitolo_notes, font_normal_16)
                        PdfParagrafo_notes.Font.Size = 16
                        PdfParagrafo_notes.Alignment = Element.ALIGN_LEFT
                        pdfDoc.Add(PdfParagrafo_notes)

                        ' Every '#' becomes a new line, including any '#' typed in the notes
                        ' themselves.
                        strNotes = strNotes.Replace("#", vbNewLine)
                        ' Example: notes typed as 'First#Second' print as two lines, 'First' and
                        ' 'Second'.
                        Dim PdfParagrafo_text_note As New Paragraph(strNotes, font_normal_12)
                        PdfParagrafo_text_note.Font.Size = 12
                        PdfParagrafo_text_note.Alignment = Element.ALIGN_LEFT
                        pdfDoc.Add(PdfParagrafo_text_note)

                        pdfDoc.Add(Chunk.NEWLINE)

                        ' ****************************************************************
                        ' Application scope
                        ' ****************************************************************
                        If (fg_CheckBox_application_scope = True) Then

                            ' The scope heading is a fixed text looked up in StringaTesto1. The
                            ' body is TextBox_application_scope as typed, with none of the '#'
                            ' replacement done for the notes.
                            Dim PdfParagrafo_app_sc As New Paragraph(StringaTesto1(4089), font_normal_16)
                            PdfParagrafo_app_sc.Font.Size = 16
                            PdfParagrafo_app_sc.Alignment = Element.ALIGN_LEFT
                            pdfDoc.Add(PdfParagrafo_app_sc)

                            Dim PdfParagrafo_app_scope As New Paragraph(TextBox_application_scope, font_normal_12)
                            PdfParagrafo_app_scope.Font.Size = 12
                            PdfParagrafo_app_scope.Alignment = Element.ALIGN_LEFT
                            pdfDoc.Add(PdfParagrafo_app_scope)

                        End If

                        ' ****************************************************************
                        ' STANDARDS / REFERENCES
                        ' ****************************************************************
                        If (fg_CheckBox_standards = True) Then

                            ' This blank line is added whether or not the scope section was
                            ' printed above.
                            pdfDoc.Add(Chunk.NEWLINE)

                            Dim PdfParagrafo_standards As New Paragraph(StringaTesto1(4090), font_normal_16)
                            PdfParagrafo_standards.Font.Size = 16
                            PdfParagrafo_standards.Alignment = Element.ALIGN_LEFT
                            pdfDoc.Add(PdfParagrafo_standards)

                            ' The standards body, like the scope body, is printed as typed, and
                            ' any '#' characters in it stay as they are.
                            Dim PdfParagrafo_text_standards As New Paragraph(TextBox_standards, font_normal_12)
                            PdfParagrafo_text_standards.Font.Size = 12
                            PdfParagrafo_text_standards.Alignment = Element.ALIGN_LEFT
                            pdfDoc.Add(PdfParagrafo_text_standards)

                        End If


                        ' One blank line closes the cover text whether or not scope and standards
                        ' were printed.
                        pdfDoc.Add(Chunk.NEWLINE)

                        ' Any one of the three flags is enough to print the whole block. The block
                        ' always shows all three headings and the same labels, whichever flags are
                        ' set.
                        If (fg_CheckBox_redatto = True Or fg_CheckBox_verificato = True Or fg_CheckBox_approvato = True) Then

                            ' Three blank lines leave room above the signature headings.
                            pdfDoc.Add(Chunk.NEWLINE)
                            pdfDoc.Add(Chunk.NEWLINE)
                            pdfDoc.Add(Chunk.NEWLINE)

                            ' The width of 516 pt is split into three headings of 172 pt. The
                            ' second table has six columns of 86 pt, so each heading sits above
                            ' one pair of label cells.
                            Dim larghezza_tabella As Single = 516.0F
                            Dim pdf_table As PdfPTable
                            ' Three equal columns of 172 pt, fixed by LockedWidth so the heading
                            ' row lines up with the six-column table underneath.
                            pdf_table = New PdfPTable(3)
                            pdf_table.HorizontalAlignment = Element.ALIGN_LEFT
                            pdf_table.TotalWidth = larghezza_tabella
                            pdf_table.LockedWidth = True
                            Dim widths_title As Single() = New Single() {larghezza_tabella / 3, larghezza_tabella / 3, larghezza_tabella / 3}
                            pdf_table.SetWidths(widths_title)
                            ' Three calls to the class's AddCell helper, one per column, fill the
                            ' single heading row.
                            AddCell(pdf_table, StringaTesto1(4065), PdfPCell.ALIGN_CENTER, 12)
                            AddCell(pdf_table, StringaTesto1(4066), PdfPCell.ALIGN_CENTER, 12)
                            AddCell(pdf_table, StringaTesto1(4067), PdfPCell.ALIGN_CENTER, 12)

                            pdfDoc.Add(pdf_table)

                            Dim pdf_table_x As PdfPTable
                            ' Six columns of 516 / 6 = 86 pt, two under each 172 pt heading.
                            pdf_table_x = New PdfPTable(6)
                            pdf_table_x.HorizontalAlignment = Element.ALIGN_LEFT
                            pdf_table_x.TotalWidth = larghezza_tabella
                            pdf_table_x.LockedWidth = True
                            Dim widths_table As Single() = New Single() {larghezza_tabella / 6, larghezza_tabella / 6, larghezza_tabella / 6,
                                                                     larghezza_tabella / 6, larghezza_tabella / 6, larghezza_tabella / 6}
                            pdf_table_x.SetWidths(widths_table)

                            ' The labels alternate between two texts, so the pair under each
                            ' heading reads the same.
                            AddCell(pdf_table_x, StringaTesto1(4077), PdfPCell.ALIGN_CENTER, 10)
                            AddCell(pdf_table_x, StringaTesto1(4079), PdfPCell.ALIGN_CENTER, 10)
                            AddCell(pdf_table_x, StringaTesto1(4077), PdfPCell.ALIGN_CENTER, 10)
                            AddCell(pdf_table_x, StringaTesto1(4079), PdfPCell.ALIGN_CENTER, 10)
                            AddCell(pdf_table_x, StringaTesto1(4077), PdfPCell.ALIGN_CENTER, 10)
                            AddCell(pdf_table_x, StringaTesto1(4079), PdfPCell.ALIGN_CENTER, 10)

                            ' These six single-space cells form the empty row under the labels.
                            AddCell(pdf_table_x, " ", PdfPCell.ALIGN_RIGHT, 20)
                            AddCell(pdf_table_x, " ", PdfPCell.ALIGN_RIGHT, 20)
                            AddCell(pdf_table_x, " ", PdfPCell.ALIGN_RIGHT, 20)

                            AddCell(pdf_table_x, " ", PdfPCell.ALIGN_RIGHT, 20)
                            AddCell(pdf_table_x, " ", PdfPCell.ALIGN_RIGHT, 20)
                            AddCell(pdf_table_x, " ", PdfPCell.ALIGN_RIGHT, 20)

                            ' The label row and the empty row go into the document as one table,
                            ' right after the headings.
                            pdfDoc.Add(pdf_table_x)


                        End If
                    End If

                    ' ****************************************************************
                    ' Info periodo monitoraggio
                    ' ****************************************************************
                    If (TipoDiReport = 1) Then

                        ' Only report type 1 gets the info pages that follow. When the cover was
                        ' skipped the page is still empty and this NewPage has no effect, so the
                        ' info begins on the first page.
                        pdfDoc.NewPage()

                        Dim pdf_g_p_m As New Paragraph(StringaTesto(3344), font_normal_16)
                        ' Set to 14 pt, the size used for every section heading from here down to
                        ' the results.
                        pdf_g_p_m.Font.Size = 14
                        pdf_g_p_m.Alignment = Element.ALIGN_CENTER
                        pdfDoc.Add(pdf_g_p_m)

                        ' RegisterDirectories makes system fonts available to FontFactory by name.
                        ' The tables here use the Font objects built from BaseFont at the top, so
                        ' their look does not depend on this call.
                        FontFactory.RegisterDirectories()
                        ' No widths or width percentage are set, so iText's defaults apply: two
                        ' equal columns sharing 80 percent of the 515 pt text width, about 206 pt
                        ' each.
                        Dim pdf_table_3344 As New PdfPTable(2)

                        ' Each of the five rows is a StringaTesto label and a value from one of
                        ' the Load_ fields, both borderless in 10 pt Courier.
                        Dim cell1a As New PdfPCell(New Phrase(StringaTesto(3346), font_Courier_10))
                        Dim cell1b As New PdfPCell(New Phrase(Load_model_name_high, font_Courier_10))
                        cell1a.BorderWidth = 0
                        cell1b.BorderWidth = 0
                        pdf_table_3344.AddCell(cell1a)
                        pdf_table_3344.AddCell(cell1b)

                        Dim cell2a As New PdfPCell(New Phrase(StringaTesto(3347), font_Courier_10))
                        Dim cell2b As New PdfPCell(New Phrase(Load_firmware_ver, font_Courier_10))
                        cell2a.BorderWidth = 0
                        cell2b.BorderWidth = 0
                        pdf_table_3344.AddCell(cell2a)
                        pdf_table_3344.AddCell(cell2b)

                        Dim cell3a As New PdfPCell(New Phrase(StringaTesto(3348), font_Courier_10))
                        Dim cell3b As New PdfPCell(New Phrase(Load_firmware_date, font_Courier_10))
                        cell3a.BorderWidth = 0
                        cell3b.BorderWidth = 0
                        pdf_table_3344.AddCell(cell3a)
                        pdf_table_3344.AddCell(cell3b)

                        Dim cell4a As New PdfPCell(New Phrase(StringaTesto(3349), font_Courier_10))
                        Dim cell4b As New PdfPCell(New Phrase(Load_sernum_rx, font_Courier_10))
                        cell4a.BorderWidth = 0
                        cell4b.BorderWidth = 0
                        pdf_table_3344.AddCell(cell4a)
                        pdf_table_3344.AddCell(cell4b)

                        Dim cell5a As New PdfPCell(New Phrase(StringaTesto(3350), font_Courier_10))
                        Dim cell5b As New PdfPCell(New Phrase(Load_UserId, font_Courier_10))
                        cell5a.BorderWidth = 0
                        cell5b.BorderWidth = 0
                        pdf_table_3344.AddCell(cell5a)
                        pdf_table_3344.AddCell(cell5b)

                        ' 10 pt of space above the table separates it from the heading.
                        pdf_table_3344.SpacingBefore = 10

                        pdfDoc.Add(pdf_table_3344)


                        ' ****************************************************************
                        ' Info canali
                        ' ****************************************************************
                        Dim pdf_g_p_m_1 As New Paragraph(StringaTesto(3345), font_normal_16)
                        ' The channel heading uses the same 14 pt centred style.
                        pdf_g_p_m_1.Font.Size = 14
                        pdf_g_p_m_1.Alignment = Element.ALIGN_CENTER
                        pdfDoc.Add(pdf_g_p_m_1)

                        ' Same default layout as the table above: two equal columns at 80 percent
                        ' width. Each channel adds four rows, so eight channels give 32 rows and
                        ' 64 cells.
                        Dim pdf_table_3345 As New PdfPTable(2)
                        Dim num_campioni As Integer = 3
                        ' Exactly eight channels are always listed. DescriptionCh must have at
                        ' least eight entries, otherwise the index fails and the report stops in
                        ' the catch that shows the error message.
                        num_campioni = 8
                        ' kk runs from 0 to 7. The heading text is StringaTesto(3340) with kk + 1
                        ' appended, so DescriptionCh(0) is shown with the number 1 and
                        ' DescriptionCh(7) with the number 8.
                        For kk = 0 To num_campioni - 1
                            ' This heading cell and the blank cell next to it are built without a
                            ' font, so they use iText's default font rather than the Courier font
                            ' of the rows below.
                            Dim cell11a As New PdfPCell(New Phrase(String.Format("{0}{1}", StringaTesto(3340), kk + 1)))
                            Dim cell11b As New PdfPCell(New Phrase(" "))
                            cell11a.BorderWidth = 0
                            cell11b.BorderWidth = 0
                            pdf_table_3345.AddCell(cell11a)
                            ' The heading cell and its blank partner fill one whole row of the
                            ' two-column table, so the label and value pairs below stay in their
                            ' columns.
                            pdf_table_3345.AddCell(cell11b)

                            Dim cell12a As New PdfPCell(New Phrase(StringaTesto(3341), font_Courier_10))
                            ' ch_probe, ch_cal and ch_sn of the same DescriptionCh entry fill the
                            ' three label and value rows of this entry.
                            Dim cell12b As New PdfPCell(New Phrase(DescriptionCh(kk).ch_probe, font_Courier_10))
                            cell12a.BorderWidth = 0
                            cell12b.BorderWidth = 0
                            pdf_table_3345.AddCell(cell12a)
                            pdf_table_3345.AddCell(cell12b)

                            Dim cell13a As New PdfPCell(New Phrase(StringaTesto(3342), font_Courier_10))
                            Dim cell13b As New PdfPCell(New Phrase(DescriptionCh(kk).ch_cal, font_Courier_10))
                            cell13a.BorderWidth = 0
                            cell13b.BorderWidth = 0
                            pdf_table_3345.AddCell(cell13a)
                            pdf_table_3345.AddCell(cell13b)

                            Dim cell14a As New PdfPCell(New Phrase(StringaTesto(3343), font_Courier_10))
                            Dim cell14b As New PdfPCell(New Phrase(DescriptionCh(kk).ch_sn, font_Courier_10))
                            cell14a.BorderWidth = 0
                            cell14b.BorderWidth = 0
                            pdf_table_3345.AddCell(cell14a)
                            pdf_table_3345.AddCell(cell14b)

                        Next

                        ' 10 pt of space above the channel table.
                        pdf_table_3345.SpacingBefore = 10
                        pdfDoc.Add(pdf_table_3345)


                        ' ****************************************************************
                        ' Info primo e ultimo campione
                        ' ****************************************************************
                        pdfDoc.NewPage()

                        ' A fresh page starts the sample, site and author tables, which all use
                        ' the fixed 200 + 316 pt layout.
                        Dim pdf_g_p_m_3352 As New Paragraph(StringaTesto(3352), font_normal_16)
                        pdf_g_p_m_3352.Font.Size = 14
                        pdf_g_p_m_3352.Alignment = Element.ALIGN_CENTER
                        pdfDoc.Add(pdf_g_p_m_3352)

                        ' Each call repeats the scan of the font folders. The cells here still use
                        ' the BaseFont-based Courier font.
                        FontFactory.RegisterDirectories()
                        ' Unlike the two info tables, this table has a fixed width of 516 pt
                        ' instead of the 80 percent default.
                        Dim pdf_table_3352 As New PdfPTable(2)
                        pdf_table_3352.HorizontalAlignment = Element.ALIGN_LEFT
                        pdf_table_3352.TotalWidth = 516.0F
                        pdf_table_3352.LockedWidth = True
                        ' The widths add up to the locked 516 pt: 200 + 316. The same widths are
                        ' reused for the site and author tables.
                        Dim widths_3352 As Single() = New Single() {200.0F, 316.0F}
                        pdf_table_3352.SetWidths(widths_3352)

                        ' Primo Campione
                        Dim cell_a As New PdfPCell(New Phrase(StringaTesto(3355), font_Courier_12))
                        ' DateLog is printed exactly as PrimoCampione holds it, with no formatting
                        ' applied here.
                        Dim cell_b As New PdfPCell(New Phrase(PrimoCampione.DateLog, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        ' Ultimo Campione
                        cell_a = New PdfPCell(New Phrase(StringaTesto(3356), font_Courier_12))
                        ' The last sample uses the same two columns, giving a two-row table.
                        cell_b = New PdfPCell(New Phrase(UltimoCampione.DateLog, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        pdf_table_3352.SpacingBefore = 10
                        pdfDoc.Add(pdf_table_3352)


                        ' ****************************************************************
                        ' Sede
                        ' ****************************************************************
                        Dim pdf_g_p_m_334 As New Paragraph(StringaTesto(3353), font_normal_16)
                        pdf_g_p_m_334.Font.Size = 14
                        pdf_g_p_m_334.Alignment = Element.ALIGN_CENTER
                        pdfDoc.Add(pdf_g_p_m_334)

                        ' The variable is reused for a new table. The previous table is already in
                        ' the document.
                        pdf_table_3352 = New PdfPTable(2)
                        pdf_table_3352.HorizontalAlignment = Element.ALIGN_LEFT
                        pdf_table_3352.TotalWidth = 516.0F
                        pdf_table_3352.LockedWidth = True
                        pdf_table_3352.SetWidths(widths_3352)

                        ' Every site value comes from a text box on DocumentPdf_Setup. The author
                        ' table below reads the matching Val_aut_ boxes.
                        Dim stringa_ins As String = DocumentPdf_Setup.Val_sede_ditta.Text
                        ' The label texts 452 to 459 are shared by the site table and the author
                        ' table.
                        cell_a = New PdfPCell(New Phrase(StringaTesto(452), font_Courier_12))
                        ' Each row pairs one label text with the matching setup value, eight rows
                        ' in all.
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_sede_ind.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(453), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_sede_citta.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(454), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_sede_prov.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(455), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_sede_stato.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(456), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_sede_ref.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(457), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_sede_tel.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(458), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_sede_mail.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(459), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        pdf_table_3352.SpacingBefore = 10
                        pdfDoc.Add(pdf_table_3352)

                        ' ****************************************************************
                        ' AUtore
                        ' ****************************************************************
                        Dim pdf_g_p_m_335n As New Paragraph(StringaTesto(3354), font_normal_16)
                        pdf_g_p_m_335n.Font.Size = 14
                        pdf_g_p_m_335n.Alignment = Element.ALIGN_CENTER
                        pdfDoc.Add(pdf_g_p_m_335n)

                        ' A third table again reuses the variable, with the same 200 + 316 pt
                        ' layout and the same eight label texts.
                        pdf_table_3352 = New PdfPTable(2)
                        pdf_table_3352.HorizontalAlignment = Element.ALIGN_LEFT
                        pdf_table_3352.TotalWidth = 516.0F
                        pdf_table_3352.LockedWidth = True
                        pdf_table_3352.SetWidths(widths_3352)

                        ' Author values come from the Val_aut_ boxes of DocumentPdf_Setup, in the
                        ' same order as the site rows.
                        stringa_ins = DocumentPdf_Setup.Val_aut_ditta.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(452), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_aut_ind.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(453), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_aut_citta.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(454), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_aut_prov.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(455), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_aut_stato.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(456), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_aut_ref.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(457), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_aut_tel.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(458), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        stringa_ins = DocumentPdf_Setup.Val_aut_mail.Text
                        cell_a = New PdfPCell(New Phrase(StringaTesto(459), font_Courier_12))
                        cell_b = New PdfPCell(New Phrase(stringa_ins, font_Courier_12))
                        cell_a.BorderWidth = 0
                        cell_b.BorderWidth = 0
                        pdf_table_3352.AddCell(cell_a)
                        pdf_table_3352.AddCell(cell_b)

                        pdf_table_3352.SpacingBefore = 10
                        pdfDoc.Add(pdf_table_3352)

                        ' Ends the info pages, so the parameter section starts on a page of its
                        ' own.
                        pdfDoc.NewPage()
                    End If

                    ' Everything from here on is printed for every report type.
                    FontFactory.RegisterDirectories()
                    Dim PdfParagrafo_DdP As New Paragraph(StringaTesto(120), font_normal_16)
                    PdfParagrafo_DdP.Font.Size = 14
                    PdfParagrafo_DdP.Alignment = Element.ALIGN_CENTER
                    pdfDoc.Add(PdfParagrafo_DdP)

                    ' Three columns with fixed widths: 100 pt for the first, 100 pt for the second
                    ' and 316 pt for the wide third column.
                    Dim pdf_table_dati As New PdfPTable(3)
                    pdf_table_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.TotalWidth = 516.0
                    pdf_table_dati.LockedWidth = True

                    ' The widths add up to 516 pt: 100 + 100 + 316. widths_note is one column of
                    ' the same total width.
                    Dim widths_param_dati As Single() = New Single() {100.0F, 100.0F, 316.0F}
                    ' widths_note is reused by every one-column result table further down.
                    Dim widths_note As Single() = New Single() {516.0F}
                    pdf_table_dati.SetWidths(widths_param_dati)

                    ' Each row copies the texts currently shown by three labels on
                    ' FormDiscomfortModerati. Nothing is computed here, so the PDF shows whatever
                    ' those labels hold at this moment.
                    Dim cell_PD_param_dati As New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sy_Th.Text, font_Courier_12_Bold))
                    Dim cell_PD_01_dati As New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_text_Th.Text, font_Courier_12_Bold))
                    ' Only this cell uses the bold Courier font, so each row's value stands out
                    ' from the two normal-weight texts.
                    Dim cell_PD_02_dati As New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_val_Th.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    ' The cells are added as symbol, value (02), then description (01). So the
                    ' value sits in the second 100 pt column and the description in the wide 316
                    ' pt column. Keep this order in step with widths_param_dati.
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    ' Every row follows the same pattern and adds exactly three cells, so the
                    ' table stays complete row by row. There are seven rows in all: Th, Tb, Tn,
                    ' Tf, Tk, P and Dt.
                    cell_PD_param_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sy_Tb.Text, font_Courier_12_Bold))
                    cell_PD_01_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_text_Tb.Text, font_Courier_12_Bold))
                    cell_PD_02_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_val_Tb.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    cell_PD_param_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sy_Tn.Text, font_Courier_12_Bold))
                    cell_PD_01_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_text_Tn.Text, font_Courier_12_Bold))
                    cell_PD_02_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_val_Tn.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    cell_PD_param_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sy_Tf.Text, font_Courier_12_Bold))
                    cell_PD_01_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_text_Tf.Text, font_Courier_12_Bold))
                    cell_PD_02_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_val_Tf.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    cell_PD_param_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sy_Tk.Text, font_Courier_12_Bold))
                    cell_PD_01_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_text_Tk.Text, font_Courier_12_Bold))
                    cell_PD_02_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_val_Tk.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    cell_PD_param_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sy_P.Text, font_Courier_12_Bold))
                    cell_PD_01_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_text_P.Text, font_Courier_12_Bold))
                    cell_PD_02_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_val_P.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    ' The seventh and last row. Its cells bring the total to 21, which fills
                    ' exactly seven rows of three.
                    cell_PD_param_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sy_Dt.Text, font_Courier_12_Bold))
                    cell_PD_01_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_text_Dt.Text, font_Courier_12_Bold))
                    cell_PD_02_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_val_Dt.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    ' 10 pt of space above the table separates it from its heading.
                    pdf_table_dati.SpacingBefore = 10
                    pdfDoc.Add(pdf_table_dati)

                    pdfDoc.Add(Chunk.NEWLINE)

                    ' Second heading of the parameter page, again 14 pt and centred.
                    Dim PdfParagrafo_param As New Paragraph(StringaTesto(121), font_normal_16)
                    PdfParagrafo_param.Font.Size = 14
                    PdfParagrafo_param.Alignment = Element.ALIGN_CENTER
                    pdfDoc.Add(PdfParagrafo_param)

                    ' A new three-column table with the same 100/100/316 widths, holding three
                    ' rows.
                    pdf_table_dati = New PdfPTable(3)
                    pdf_table_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.TotalWidth = 516.0
                    pdf_table_dati.LockedWidth = True
                    pdf_table_dati.SetWidths(widths_param_dati)

                    ' Lb_sog_x0 goes in the first column, x2 in the second and x1 in the wide
                    ' third one, the same order used in the table above.
                    cell_PD_param_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sog_00.Text, font_Courier_12_Bold))
                    cell_PD_01_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sog_01.Text, font_Courier_12_Bold))
                    cell_PD_02_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sog_02.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    cell_PD_param_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sog_10.Text, font_Courier_12_Bold))
                    cell_PD_01_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sog_11.Text, font_Courier_12_Bold))
                    cell_PD_02_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sog_12.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    cell_PD_param_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sog_20.Text, font_Courier_12_Bold))
                    cell_PD_01_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sog_21.Text, font_Courier_12_Bold))
                    cell_PD_02_dati = New PdfPCell(New Phrase(FormDiscomfortModerati.Lb_sog_22.Text, font_Courier_12_Norm))
                    cell_PD_param_dati.BorderWidth = 0
                    cell_PD_01_dati.BorderWidth = 0
                    cell_PD_02_dati.BorderWidth = 0
                    cell_PD_param_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_01_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_02_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.AddCell(cell_PD_02_dati)
                    pdf_table_dati.AddCell(cell_PD_01_dati)

                    pdf_table_dati.SpacingBefore = 10
                    pdfDoc.Add(pdf_table_dati)

                    ' Two blank lines come before the two labelled text blocks.
                    pdfDoc.Add(Chunk.NEWLINE)
                    pdfDoc.Add(Chunk.NEWLINE)

                    ' The paragraph is declared As Object, so Font and Alignment are resolved at
                    ' run time. This compiles only with Option Strict Off.
                    Dim PdfParagrafo_sogg As Object = New Paragraph(FormDiscomfortModerati.Lb_soggetto_1.Text, font_normal_16)
                    ' As with the other headings, the size is changed after building, here to 12
                    ' pt.
                    PdfParagrafo_sogg.Font.Size = 12
                    PdfParagrafo_sogg.Alignment = Element.ALIGN_LEFT
                    pdfDoc.Add(PdfParagrafo_sogg)

                    ' The text box content is justified, so its full lines stretch across the text
                    ' width. iText leaves the last line of a justified paragraph left-aligned.
                    Dim PdfParagrafo_text_sogg As New Paragraph(FormDiscomfortModerati.Tb_soggetto_1.Text, font_Courier_12_Bold)
                    PdfParagrafo_text_sogg.Font.Size = 12
                    PdfParagrafo_text_sogg.Alignment = Element.ALIGN_JUSTIFIED
                    pdfDoc.Add(PdfParagrafo_text_sogg)

                    pdfDoc.Add(Chunk.NEWLINE)

                    ' The second label and text follow the same layout as the first.
                    PdfParagrafo_sogg = New Paragraph(FormDiscomfortModerati.Lb_soggetto_2.Text, font_normal_16)
                    PdfParagrafo_sogg.Font.Size = 12
                    PdfParagrafo_sogg.Alignment = Element.ALIGN_LEFT
                    pdfDoc.Add(PdfParagrafo_sogg)

                    PdfParagrafo_text_sogg = New Paragraph(FormDiscomfortModerati.Tb_soggetto_2.Text, font_Courier_12_Bold)
                    PdfParagrafo_text_sogg.Font.Size = 12
                    PdfParagrafo_text_sogg.Alignment = Element.ALIGN_JUSTIFIED
                    pdfDoc.Add(PdfParagrafo_text_sogg)

                    ' The result blocks start on a new page.
                    pdfDoc.NewPage()

                    ' ************************************************************************************
                    ' ************************************************************************************

                    Dim PdfParagrafo_param_1 As New Paragraph(FormDiscomfortModerati.Lb_tempPavimento_title.Text, font_normal_16)
                    ' Each result block is a 14 pt heading followed by a one-column table holding
                    ' the result line.
                    PdfParagrafo_param_1.Font.Size = 14
                    PdfParagrafo_param_1.Alignment = Element.ALIGN_LEFT
                    pdfDoc.Add(PdfParagrafo_param_1)

                    ' One column of 516 pt, set by widths_note, holding a single cell.
                    pdf_table_dati = New PdfPTable(1)
                    pdf_table_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.TotalWidth = 516.0
                    pdf_table_dati.LockedWidth = True
                    pdf_table_dati.SetWidths(widths_note)
                    ' strUnita is rebuilt for each result line below, in one With block per line.
                    Dim strUnita As String = ""
                    With FormDiscomfortModerati
                        ' Symbol, value and unit are joined with no separator, so any spacing must
                        ' already be in the label texts. The asymmetry rows further down insert ":
                        ' " after the symbol instead.
                        strUnita = .Lb_sy_PD_tempPavimento.Text & .Lb_val_PD_tempPavimento.Text & .Lb_um_PD_tempPavimento.Text
                    End With

                    ' Example of the join: symbol 'X=', value '1.5' and unit ' u' give 'X=1.5 u'.
                    ' The cell is borderless and left-aligned, then added through
                    ' cell_PD_param_dati.
                    Dim arCell_ As New PdfPCell(New Phrase(strUnita, font_Courier_12_Bold))
                    arCell_.BorderWidth = 0
                    arCell_.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_param_dati = arCell_

                    pdf_table_dati.AddCell(cell_PD_param_dati)

                    ' No space above the table, so the result line sits right under its heading,
                    ' unlike the 10 pt gap of the tables above.
                    pdf_table_dati.SpacingBefore = 0
                    pdfDoc.Add(pdf_table_dati)

                    pdfDoc.Add(Chunk.NEWLINE)

                    ' ************************************************************************************
                    ' ************************************************************************************

                    PdfParagrafo_param_1 = New Paragraph(FormDiscomfortModerati.Lb_deltaTtemp_title.Text, font_normal_16)
                    PdfParagrafo_param_1.Font.Size = 14
                    PdfParagrafo_param_1.Alignment = Element.ALIGN_LEFT
                    pdfDoc.Add(PdfParagrafo_param_1)

                    pdf_table_dati = New PdfPTable(1)
                    pdf_table_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.TotalWidth = 516.0
                    pdf_table_dati.LockedWidth = True
                    pdf_table_dati.SetWidths(widths_note)
                    With FormDiscomfortModerati
                        ' Same three-part join with no separator as the block above.
                        strUnita = .Lb_sy_PD_deltaTtemp.Text & .Lb_val_PD_deltaTtemp.Text & .Lb_um_PD_deltaTtemp.Text
                    End With

                    arCell_ = New PdfPCell(New Phrase(strUnita, font_Courier_12_Bold))
                    arCell_.BorderWidth = 0
                    arCell_.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_param_dati = arCell_

                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    pdf_table_dati.SpacingBefore = 0
                    pdfDoc.Add(pdf_table_dati)

                    pdfDoc.Add(Chunk.NEWLINE)

                    ' ************************************************************************************
                    ' ************************************************************************************

                    PdfParagrafo_param_1 = New Paragraph(FormDiscomfortModerati.Lb_asimmetria_title.Text, font_normal_16)
                    PdfParagrafo_param_1.Font.Size = 14
                    PdfParagrafo_param_1.Alignment = Element.ALIGN_LEFT
                    pdfDoc.Add(PdfParagrafo_param_1)

                    ' A second 14 pt paragraph follows the general heading straight away and
                    ' introduces the first pair of values.
                    PdfParagrafo_param_1 = New Paragraph(FormDiscomfortModerati.Lb_asimmetria_pav_soffitto_title.Text, font_normal_16)
                    PdfParagrafo_param_1.Font.Size = 14
                    PdfParagrafo_param_1.Alignment = Element.ALIGN_LEFT
                    pdfDoc.Add(PdfParagrafo_param_1)

                    pdf_table_dati = New PdfPTable(1)
                    pdf_table_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.TotalWidth = 516.0
                    pdf_table_dati.LockedWidth = True
                    pdf_table_dati.SetWidths(widths_note)

                    With FormDiscomfortModerati
                        ' Here ': ' goes between symbol and value. Example: symbol 'X', value
                        ' '2.0' and unit ' u' give 'X: 2.0 u'.
                        strUnita = .Lb_sy_PD_soffitto_caldo.Text & ": " & .Lb_val_PD_soffitto_caldo.Text & .Lb_um_PD_soffitto_caldo.Text
                    End With

                    ' The table gets two one-cell rows, one for each value of this pair.
                    Dim arCell_01 As New PdfPCell(New Phrase(strUnita, font_Courier_12_Bold))
                    arCell_01.BorderWidth = 0
                    arCell_01.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_param_dati = arCell_01

                    pdf_table_dati.AddCell(cell_PD_param_dati)

                    With FormDiscomfortModerati
                        strUnita = .Lb_sy_PD_soffitto_freddo.Text & ": " & .Lb_val_PD_soffitto_freddo.Text & .Lb_um_PD_soffitto_freddo.Text
                    End With

                    Dim arCell_02 As New PdfPCell(New Phrase(strUnita, font_Courier_12_Bold))
                    arCell_02.BorderWidth = 0
                    arCell_02.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_param_dati = arCell_02

                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    ' Both rows are added before the table goes into the document.
                    pdfDoc.Add(pdf_table_dati)

                    pdfDoc.Add(Chunk.NEWLINE)

                    ' ************************************************************************************
                    ' ************************************************************************************

                    PdfParagrafo_param_1 = New Paragraph(FormDiscomfortModerati.Lb_asimmetria_parete_parete_title.Text, font_normal_16)
                    ' Sub-heading for the second pair of values, in the same style.
                    PdfParagrafo_param_1.Font.Size = 14
                    PdfParagrafo_param_1.Alignment = Element.ALIGN_LEFT
                    pdfDoc.Add(PdfParagrafo_param_1)

                    pdf_table_dati = New PdfPTable(1)
                    pdf_table_dati.HorizontalAlignment = Element.ALIGN_LEFT
                    pdf_table_dati.TotalWidth = 516.0
                    pdf_table_dati.LockedWidth = True
                    pdf_table_dati.SetWidths(widths_note)

                    With FormDiscomfortModerati
                        ' Same ': ' join as for the first pair.
                        strUnita = .Lb_sy_PD_parete_calda.Text & ": " & .Lb_val_PD_parete_calda.Text & .Lb_um_PD_parete_calda.Text
                    End With

                    Dim arCell_03 As New PdfPCell(New Phrase(strUnita, font_Courier_12_Bold))
                    arCell_03.BorderWidth = 0
                    arCell_03.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_param_dati = arCell_03

                    pdf_table_dati.AddCell(cell_PD_param_dati)

                    With FormDiscomfortModerati
                        strUnita = .Lb_sy_PD_parete_fredda.Text & ": " & .Lb_val_PD_parete_fredda.Text & .Lb_um_PD_parete_fredda.Text
                    End With

                    Dim arCell_04 As New PdfPCell(New Phrase(strUnita, font_Courier_12_Bold))
                    arCell_04.BorderWidth = 0
                    arCell_04.HorizontalAlignment = Element.ALIGN_LEFT
                    cell_PD_param_dati = arCell_04

                    pdf_table_dati.AddCell(cell_PD_param_dati)
                    ' The second pair ends with a blank line, like the first.
                    pdfDoc.Add(pdf_table_dati)

                    pdfDoc.Add(Chunk.NEWLINE)

                    ' ************************************************************************************
                    ' ************************************************************************************

                    pdfDoc.NewPage()

                    ' ************************************************************************************
                    '   Stampo ora grafici
                    ' ************************************************************************************

                    pdfDoc.NewPage()

                    ' *** GRAFICI ***
                    If (fg_CheckBox_stampa_grafici = True) Then

                        ' iText does not start a new page when the current page is still empty. So
                        ' this call and the two just before it give a single page break, not blank
                        ' pages.
                        pdfDoc.NewPage()

                        ' The chart section heading is 16 pt, larger than the 14 pt section
                        ' headings before it.
                        Dim pdf_g_p_m_6 As New Paragraph(StringaTesto(113), font_normal_16)
                        pdf_g_p_m_6.Font.Size = 16
                        pdf_g_p_m_6.Alignment = Element.ALIGN_CENTER
                        pdfDoc.Add(pdf_g_p_m_6)

                        pdfDoc.Add(Chunk.NEWLINE)

                        ' ****************************************************************
                        ' Aggiungo testo assi Y
                        ' ****************************************************************

                        For i = 0 To zed.Length - 1
                            ' For each visible chart, every Y axis title is printed as an 8 pt
                            ' line in the colour of the matching curve, so each line can be
                            ' matched by colour with a curve in the images below.
                            Dim pdf_asse_y As Paragraph

                            If (zed(i).Visible = True) Then
                                ' A chart with no Y axes adds no line.
                                If (zed(i).GraphPane.YAxisList.Count > 0) Then
                                    For j = 0 To zed(i).GraphPane.YAxisList.Count - 1
                                        ' The paragraph has no explicit font, so iText's default
                                        ' font is used at the 8 pt size set next.
                                        pdf_asse_y = New Paragraph(zed(i).GraphPane.YAxisList(j).Title.Text)
                                        pdf_asse_y.Font.Size = 8
                                        ' The colour of axis title j is taken from curve j, so
                                        ' curve j is assumed to belong to axis j. If a pane has
                                        ' more Y axes than curves, this index raises an exception.
                                        ' The report then ends in the catch that shows the error
                                        ' message.
                                        pdf_asse_y.Font.Color = New BaseColor(zed(i).GraphPane.CurveList(j).Color.R, zed(i).GraphPane.CurveList(j).Color.G, zed(i).GraphPane.CurveList(j).Color.B)
                                        pdf_asse_y.Alignment = Element.ALIGN_LEFT
                                        pdfDoc.Add(pdf_asse_y)
                                    Next
                                End If
                            End If
                        Next

                        ' aggiungo le immagini salvate come png

                        Dim directory_immagini As String = String.Format("{0}{1}resources{2}img{3}", DirectFiles, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)
                        ' picFiles keeps full paths in the order the files are found, which
                        ' becomes the order of the images in the PDF.
                        Dim picFiles As New List(Of String)
                        ' The folder exists here because the same flag made the export block
                        ' create it if it was missing.
                        Dim Dir As New DirectoryInfo(directory_immagini)
                        ' Every file in the img folder is considered, not just the ones exported
                        ' above. .NET does not guarantee the order GetFiles returns, so the images
                        ' follow the order the file system gives.
                        Dim filess As FileInfo() = Dir.GetFiles()

                        If (filess.Length > 0) Then
                            For Each file As FileInfo In filess

                                ' Only files accepted by IsValidImage are considered. Any other
                                ' file in the folder is ignored.
                                If (IsValidImage(file.FullName) = True) Then

                                    ' In single-graph mode only a combined image is printed, and
                                    ' fg_CheckBox_Y_axis picks which one. Otherwise every valid
                                    ' image except the two combined ones is printed, which are the
                                    ' per-chart file_NN.png files. Neither combined name contains
                                    ' the other, so the two Contains tests never match the same
                                    ' file.
                                    If (fg_CheckBox_one_graph = True) Then
                                        If (fg_CheckBox_Y_axis = False) Then
                                            If (file.Name.Contains("file_all_with_y_axis") = True) Then
                                                picFiles.Add(file.FullName)
                                            End If
                                        Else
                                            ' The choice runs the other way round to the flag's
                                            ' name: with the flag set, the file without the Y axis
                                            ' text is taken. The axis title lines printed above
                                            ' appear in either case.
                                            If (file.Name.Contains("file_all_without_y_axis") = True) Then
                                                picFiles.Add(file.FullName)
                                            End If
                                        End If
                                    Else
                                        If (file.Name.Contains("file_all_with_y_axis") = False And file.Name.Contains("file_all_without_y_axis") = False) Then
                                            picFiles.Add(file.FullName)
                                        End If
                                    End If

                                End If

                            Next
                        End If

                        ' With no selected image, the chart section holds only its heading and the
                        ' axis title lines.
                        If (picFiles.Count > 0) Then
                            ' One slot per selected file.
                            Dim images As Image() = New Image(picFiles.Count - 1) {}
                            For i = 0 To picFiles.Count - 1
                                ' GetInstance reads the file from disk. An unreadable image raises
                                ' an exception that ends the report in the PDF error handler.
                                images(i) = Image.GetInstance(picFiles(i))
                                images(i).Alignment = Element.ALIGN_CENTER
                                ' Height above width counts as tall. A square image takes the Else
                                ' branch and is scaled to the text width.
                                If (images(i).Height > images(i).Width) Then
                                    Dim percentage As Single = 0.0F
                                    ' A tall image is scaled to a fixed height of 700 pt instead.
                                    ' ScalePercent takes a percentage, so the ratio is multiplied
                                    ' by 100.
                                    percentage = 700 / images(i).Height
                                    ' Example: an image 800 high gives 700 / 800 = 0.875, so
                                    ' ScalePercent(87.5) and a printed height of 700 pt.
                                    images(i).ScalePercent(percentage * 100)
                                Else
                                    Dim percentage As Single = 0.0F
                                    ' A wide image is scaled to the text width of the page. That
                                    ' is A4 width 595 minus the 40 + 40 side margins set at 269,
                                    ' so 515 pt. Example: for an image whose Width reads 1190, 515
                                    ' / 1190 is about 0.4328, giving ScalePercent(43.28).
                                    percentage = (PageSize.A4.Width - 80) / images(i).Width
                                    images(i).ScalePercent(percentage * 100)
                                End If

                                ' An image too tall for the space left on the page goes to the
                                ' next page. Example: a 1190 x 542 chart at 43.28 percent is about
                                ' 234.6 pt high, so two fit in the 662 pt content height of an
                                ' empty page.
                                pdfDoc.Add(images(i))

                            Next

                        End If

                        ' Closes the chart section, so statistics or the appendix begin on a new
                        ' page.
                        pdfDoc.NewPage()

                    End If

                    ' ************************************************************************************
                    ' ************************************************************************************
                    '   STAMPO ANALISI DI STATISTICA
                    ' ************************************************************************************

                    If (fg_CheckBox_stampa_statistica = True) Then

                        ' Right after the chart section's NewPage the page is still empty, so this
                        ' call does not add a blank page.
                        pdfDoc.NewPage()

                        pdfDoc.Add(Chunk.NEWLINE)

                        Dim PdfParagrafo_DdP_03 As New Paragraph(StringaTesto1(3691), font_normal_16)
                        PdfParagrafo_DdP_03.Font.Size = 16
                        PdfParagrafo_DdP_03.Alignment = Element.ALIGN_CENTER
                        pdfDoc.Add(PdfParagrafo_DdP_03)

                        pdfDoc.Add(Chunk.NEWLINE)

                        ' Sub-heading of the statistics section, at 12 pt.
                        Dim PdfParagrafo_grandezza As New Paragraph(StringaTesto1(4006), font_normal_16)
                        PdfParagrafo_grandezza.Font.Size = 12
                        PdfParagrafo_grandezza.Alignment = Element.ALIGN_LEFT
                        pdfDoc.Add(PdfParagrafo_grandezza)

                        pdfDoc.Add(Chunk.NEWLINE)


                        ' *** DATAGRID STATISTICA ***
                        If (DataGridViewStatistica.Rows.Count > 0) Then

                            Dim column_grid_s As DataGridViewColumn
                            ' i_col becomes the number of statistics columns left visible after
                            ' the report type is applied.
                            Dim i_col As Integer = 0

                            For Each column_grid_s In DataGridViewStatistica.Columns
                                ' This also changes which statistics columns are visible in the
                                ' form itself, not only in the PDF.
                                column_grid_s.Visible = VerificoTipoMisura(TipoDiReport, column_grid_s.Tag)
                            Next

                            ' If no column is visible, i_col stays 0. iText does not accept a
                            ' table with zero columns, so the report then ends in the PDF error
                            ' handler.
                            For Each column_grid_s In DataGridViewStatistica.Columns
                                If (column_grid_s.Visible = True) Then
                                    i_col += 1
                                End If
                            Next

                            ' The column count is the number of visible columns. Each row must add
                            ' exactly that many cells.
                            t_table = New PdfPTable(i_col)
                            t_table.DefaultCell.Padding = 3
                            ' Full text width with equal columns, as in the appendix table.
                            t_table.WidthPercentage = 100
                            t_table.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                            t_table.DefaultCell.BorderWidth = 1

                            Dim cell_table As PdfPCell
                            ' The header cells use the same Visible test and column order as the
                            ' data cells below, so each header sits above its values.
                            For Each column_stat As DataGridViewColumn In DataGridViewStatistica.Columns
                                If (column_stat.Visible = True) Then
                                    ' Header cells take the grid's HeaderText in the 6 pt font.
                                    cell_table = New PdfPCell(New Phrase(column_stat.HeaderText, font_bold_7))
                                    t_table.AddCell(cell_table)
                                End If
                            Next


                            ' Example: 4 visible columns and 3 grid rows give 4 header cells and
                            ' 12 data cells, which make four complete rows.
                            For Ire = 0 To DataGridViewStatistica.Rows.Count - 1
                                For Ica As Integer = 0 To DataGridViewStatistica.Columns.Count - 1
                                    ' Columns are walked by index, so Columns(Ica) and Cells(Ica)
                                    ' always refer to the same column.
                                    If (DataGridViewStatistica.Columns(Ica).Visible = True) Then
                                        ' A cell whose Value is Nothing raises an exception here,
                                        ' which ends the report in the catch that shows the error
                                        ' message.
                                        cell_table = New PdfPCell(New Phrase(Convert.ToString(DataGridViewStatistica.Rows(Ire).Cells(Ica).Value), font_bold_7))
                                        t_table.AddCell(cell_table)
                                    End If
                                Next
                            Next

                            ' The table goes into the document once all its cells are added.
                            pdfDoc.Add(t_table)

                        End If

                    End If

                    ' ************************************************************************************
                    ' ************************************************************************************
                    ' STAMPO DATAGRID IN ALLEGATO
                    ' ************************************************************************************

                    If (fg_CheckBox_stampa_dati = True) Then

                        ' Each slot of t_tabella is printed on its own page. Slots left as Nothing
                        ' are skipped.
                        For k = 0 To t_tabella.Length - 1
                            If (IsNothing(t_tabella(k)) = False) Then

                                'Stampa intestazione nuova pagina
                                pdfDoc.NewPage()
                                ' A blank line, the grid name as heading and another blank line
                                ' come before the table. iText splits a long table over as many
                                ' pages as needed.
                                pdfDoc.Add(Chunk.NEWLINE)

                                Dim PdfParagrafo_allegato_dati As New Paragraph(table(k).TableName, font_normal_16)
                                PdfParagrafo_allegato_dati.Font.Size = 16
                                PdfParagrafo_allegato_dati.Alignment = Element.ALIGN_CENTER
                                pdfDoc.Add(PdfParagrafo_allegato_dati)

                                pdfDoc.Add(Chunk.NEWLINE)

                                ' stampa tabella
                                pdfDoc.Add(t_tabella(k))

                            End If

                        Next

                    End If

                    ' Close writes the PDF trailer. Without it the file cannot be opened by a
                    ' reader.
                    pdfDoc.Close()
                    ' Closing the document also closes the writer and, by iText's default, the
                    ' stream. This second Close and the End Using that follows release the file
                    ' handle in any case.
                    stream.Close()

                End Using

            Catch ex As Exception
                ' The method ends here, so neither the success message nor VisualizzaReport runs
                ' after a PDF error.
                MessageBox.Show(ex.Message)
                ' The cursor and the report button are reset before leaving, as on the success
                ' path.
                Me.Cursor = Cursors.Default
                TSB_report.Enabled = True
                Exit Sub
            End Try

        Catch ex As Exception
            ' An error while building the data table ends the method here. The cursor is restored,
            ' the message is shown and no file is opened.
            MessageBox.Show(ex.Message)
            Me.Cursor = Cursors.Default
            TSB_report.Enabled = True
            Exit Sub
        End Try

        ' The message shows the text, two line breaks, then a space and the file name.
        MessageBox.Show(String.Format("{1}{0}{0} {2}", vbNewLine, StringaTesto1(3698), nome_file), StringaTesto1(4444), MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' This path is built from CartellaDiLavoro, not work_folder, so it adds its own separator
        ' before the file name.
        nome_file_temp = String.Format("{0}{1}{2}", CartellaDiLavoro, Path.DirectorySeparatorChar, nome_file)
        ' VisualizzaReport receives the full path of the file just written. It is reached only
        ' when neither handler caught an error.
        VisualizzaReport(nome_file_temp)


        ' The cursor and the button are reset only after VisualizzaReport returns.
        Me.Cursor = Cursors.Default
        TSB_report.Enabled = True


    End Sub

End Class
