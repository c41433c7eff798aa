' Builds a multi-section PDF report with iTextSharp, saves it in the working folder under a name
' stamped with the current time, then reports the file name and passes the path to
' VisualizzaReport. When chart printing is enabled, each ZedGraph chart is first exported as a PNG
' into the resources\img folder under DirectFiles. That folder is scanned again near the end of
' the document. The chosen columns of DataGridViewDati are copied into a DataTable and turned into
' a PDF table before the file is opened. The sections are then written in a fixed order: optional
' cover, optional instrument pages, PMV tables, PMV chart, stored charts, statistics and data
' table. Section flags come from Variabili, and most text is read from FormAmbientiModerati,
' DocumentPdf_Setup and this form's grids.
Imports System.Globalization

Imports RenviFen.Arc
Imports RenviFen.dB10
Imports RenviFen.ExpTree.AllNodes
Imports RenviFen.ExpTree.ExpNode
Imports RenviFen.ExpTree.ExpTree
Imports RenviFen.Rain
Imports RenviFen.WrapZedGraph
Imports RenviFen.WrapZedGraph.Pie
Imports RenviFen.WrapZedGraph.Scatter

Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports System.Math
Imports System.Threading.Timer
Imports MySql.Data.MySqlClient

Imports ZedGraph

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Imports System.Xml.XPath
Imports System.Xml.Serialization

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports RenviFen.Variabili
Imports RenviFen.PercorsIni
Imports RenviFen.CallBack
Imports RenviFen.Form_grafici
Imports RenviFen.Form_statistica
Imports RenviFen.Form_google_map


Partial Public Class Form_VisualizzaDati
	Inherits System.Windows.Forms.Form

#Region "Gestione report (creazione e visualizzazione di un documento HTML)."
#Region "Report PMV"
	Public Sub StampaReportPMV()

		' Index over the zed chart array during image export; its value also becomes the number in
		' each PNG file name.
		Dim diz As Integer

		' Each font is created for a fixed size. The 6-point font serves the data and statistics
		' tables, FontTesto the instrument tables, font12/font12B the PMV tables and fonttextboxzg
		' the result table.
		Dim fontTitolo1 As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)
		Dim fontTitolo1_B As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)

		Dim fontTitolo2 As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)
		Dim fontTitolo2_B As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)

		' Built-in Times-Roman and Courier base fonts with the Windows-1252 encoding. The sized
		' Font objects below wrap them.
		Dim bf As BaseFont = BaseFont.CreateFont("Times-Roman", BaseFont.CP1252, True)
		Dim font As New iTextSharp.text.Font(bf, 6)

		Dim bf1 As BaseFont = BaseFont.CreateFont("Times-Roman", BaseFont.CP1252, True)
		Dim bf2 As BaseFont = BaseFont.CreateFont("Courier", BaseFont.CP1252, True)
		Dim fontTitolo As New iTextSharp.text.Font(bf1, 16)
		Dim FontTesto As New iTextSharp.text.Font(bf2, 10)
		Dim font12 As New iTextSharp.text.Font(bf2, 12)
		Dim font12B As New iTextSharp.text.Font(iTextSharp.text.Font.COURIER, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)

		Dim fonttextboxzg As New iTextSharp.text.Font(bf2, 16)
		Dim fonttextboxzgDesctiption As New iTextSharp.text.Font(bf2, 12)


		'Carica le informazioni relative all'intestazione del report.
		Load_configuration(String.Format("{0}{1}conf.txt", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar))
		' Each header text is replaced when its checkbox is off. Titles become a single space, the
		' notes become eight '#' characters and the three signature names become empty.
		Dim str_titolo As String = Variabili.TextBox_titolo
		If Variabili.fg_CheckBox_titolo = False Then str_titolo = " "
		Dim str_sottotitolo As String = Variabili.TextBox_sottotitolo
		If Variabili.fg_CheckBox_sottotitolo = False Then str_sottotitolo = " "
		Dim str_titolo_note As String = Variabili.TextBox_titolo_note
		If Variabili.fg_CheckBox_titolo_note = False Then str_titolo_note = " "
		Dim str_testo_note As String = Variabili.TextBox_testo_note
		If Variabili.fg_CheckBox_testo_note = False Then str_testo_note = "########"
		Dim str_redatto As String = Variabili.TextBox_redatto
		If Variabili.fg_CheckBox_redatto = False Then str_redatto = ""
		Dim str_verificato As String = Variabili.TextBox_verificato
		If Variabili.fg_CheckBox_verificato = False Then str_verificato = ""
		Dim str_approvato As String = Variabili.TextBox_approvato
		If Variabili.fg_CheckBox_approvato = False Then str_approvato = ""


		Dim NameReport As String
		Dim FileReport As String
		Dim DataCreazioneDoc As String
		Dim PathImage As String

		'Grafici (immagini).
		If Variabili.fg_CheckBox_stampa_grafici = True Then
			' Export target for the chart images, DirectFiles\resources\img. The PDF's chart
			' section later reads back every file in this same folder.
			PathImage = String.Format("{0}{1}resources{2}img", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar)


			'Verifica se la cartella con le immagini esiste.
			If Not System.IO.Directory.Exists(PathImage) Then
				' Creao la cartella di lavoro.
				System.IO.Directory.CreateDirectory(PathImage)
			Else
				'La cartella è già stata creata (dovrebbe essere vuota).
				DeleteFilesFromFolder(PathImage)
			End If


			'Stampa dei grafici (zedgraph) intestati con una data di archivio.
			Dim d As Date = DatePicker_DateFrom.Value
			' Date and time come from separate pickers. The date part is taken from one and the
			' hour, minute and second from the other.
			Dim h As Date = DatePicker_HourFrom.Value
			' Builds the range start as yyyy/MM/dd HH:mm:ss with zero padding. The end of the
			' range below uses the same pattern, and together they become the chart title.
			Dim From = String.Format("{0:0000}", d.Year) & "/" & String.Format("{0:00}", d.Month) & "/" & String.Format("{0:00}", d.Day) & " " & String.Format("{0:00}", h.Hour) & ":" & String.Format("{0:00}", h.Minute) & ":" & String.Format("{0:00}", h.Second)

			' Reuses d and h for the end of the range, read from the second pair of pickers.
			d = DatePicker_DateTo.Value
			h = DatePicker_HourTo.Value
			Dim [To] = String.Format("{0:0000}", d.Year) & "/" & String.Format("{0:00}", d.Month) & "/" & String.Format("{0:00}", d.Day) & " " & String.Format("{0:00}", h.Hour) & ":" & String.Format("{0:00}", h.Minute) & ":" & String.Format("{0:00}", h.Second)

			'                                     **************************
			'                                   * PASSO 0:                 *
			'                                   * SALVO I TITOLI DEGLI    *
			'                                   * ZEDGRAPH GENERATI.      *
			'                                   **************************

			For diz = 0 To zed.Length - 1 'Se c'è più di un grafico, elimino il precedente e ricreo un nuovo grafico.          
				' Each chart has its own Try, so a failure on one chart skips only that chart and
				' the loop goes on with the next index.
				Try
					' VerificoTipoMisura decides from the report type and the chart's Tag whether
					' the chart is shown. Only visible charts are exported, and the visibility
					' also changes on screen.
					zed(diz).Visible = VerificoTipoMisura(Variabili.TipoDiReport, zed(diz).Tag)
					' The report button stays disabled until the method ends. The normal end and
					' both error exits enable it again.
					TSB_report.Enabled = False

					If zed(diz).Visible Then
						Try
							' Nothing is exported while myCurve holds no curves.
							If myCurve.Length > 0 Then
								' A4 is 595 by 842 points in iTextSharp. This gives 2*595 = 1190
								' and 2*((842-300)/2) = 542. GetImage takes width first, so the
								' PNG is 1190 pixels wide and 542 high.
								Dim Height As Integer = 2 * System.Convert.ToInt32(iTextSharp.text.PageSize.A4.Width)
								Dim Width As Integer = 2 * System.Convert.ToInt32(((iTextSharp.text.PageSize.A4.Height) - 300F) / 2)

								Dim ImageResolution As Single = 96
								' The title shows the range, for example "from  -  to" with two
								' spaces on each side of the dash. It is made visible only for the
								' export.
								zed(diz).GraphPane.Title.Text = String.Format("{0}  -  {1}", From, [To])
								zed(diz).GraphPane.Title.IsVisible = True


								' Indexes below 10 get a leading zero so every name has two
								' digits. Index 7 gives file_07.png and index 12 gives
								' file_12.png.
								If diz < 10 Then
									Using img As System.Drawing.Image = zed(diz).GraphPane.GetImage(Height, Width, ImageResolution)
										img.Save(String.Format("{0}{1}file_0{2}.png", PathImage, System.IO.Path.DirectorySeparatorChar, diz))
									End Using
								Else
									Using img As System.Drawing.Image = zed(diz).GraphPane.GetImage(Height, Width, ImageResolution)
										img.Save(String.Format("{0}{1}file_{2}.png", PathImage, System.IO.Path.DirectorySeparatorChar, diz))
									End Using
								End If

								' Hides the title again so the on-screen chart returns to its
								' untitled look once its image is saved.
								zed(diz).GraphPane.Title.IsVisible = False
							End If
						Catch ex As Exception

						End Try
					End If
				Catch ex As Exception

				End Try
			Next
			' Called once after every chart has been exported. This happens only when chart
			' printing is on.
			ReLocationGraphs()
			Load_Graphs()

		End If

		' Everything from the table copy to the finished PDF runs inside this Try. Any exception
		' shows a message and leaves without opening a report.
		Try

#Region "Controllo la presenza degli elementi all'interno della tabella."
			' One DataTable and one PdfPTable are held per slot. The slot count comes from
			' NumeroCampioniPerTabella.
			Dim dtReport() As DataTable
			Dim dcColonna As DataColumn
			Dim drRiga As DataRow
			Dim dgcDati As DataGridViewColumn

			Dim ptGrid() As PdfPTable
			Dim pdfGridReport As PdfPTable

			dcColonna = Nothing
			drRiga = Nothing
			dgcDati = Nothing

			' With the value 1, both arrays get a single slot, index 0, and the whole grid goes
			' into one table.
			Dim NumeroCampioniPerTabella As Integer = 1

			If NumeroCampioniPerTabella > 0 Then
				ReDim ptGrid(NumeroCampioniPerTabella - 1)
				ReDim dtReport(NumeroCampioniPerTabella - 1)
			Else
				ReDim ptGrid(0)
				ReDim dtReport(0)
			End If

			' Selects the slot being filled. Only slot 0 is written before the PDF tables are
			' built.
			Dim Page As Integer = 0

			' The table takes the grid control's Name, which later prints as the heading of the
			' data section.
			dtReport(Page) = New DataTable With {
				.TableName = DataGridViewDati.Name
			}

			' The column counter declared here is not read further down.
			Dim i As Integer = 0
			Dim Coll As Integer = 0

			' A failure while copying is caught here, and the PDF tables are built from whatever
			' columns and rows exist at that moment.
			Try

				' With an empty grid the DataTable keeps zero columns, so no PDF table is built
				' for it and the data section stays empty.
				If DataGridViewDati.Rows.Count > 0 Then
					Dim Colonne As Integer = 0
					If DataGridViewDati.Columns.Count > 0 Then
						' Column 0 is always copied, so only columns from index 1 are tested. A
						' column counts when it is visible and its lowercased header contains one
						' of the substrings tg, ta, rh, va or tr.
						For Col As Integer = 1 To DataGridViewDati.Columns.Count - 1
							If DataGridViewDati.Columns(Col).Visible = True Then
								If DataGridViewDati.Columns(Col).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("tg") Or
																	DataGridViewDati.Columns(Col).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("ta") Or
																	DataGridViewDati.Columns(Col).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("rh") Or
																	DataGridViewDati.Columns(Col).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("va") Or
																	DataGridViewDati.Columns(Col).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("tr") Then
									'Nuove colonne da inserire.
									Colonne = Colonne + 1
								End If
							End If
						Next
					End If

					' Creates Colonne+1 placeholder columns: one for column 0 and one per matching
					' column. Visible headers Time, Ta, Tg, RH plus a hidden Va give Colonne = 3
					' and four columns named Colonna0 to Colonna3.
					For ColonneFisse As Integer = 0 To Colonne
						dtReport(Page).Columns.Add("Colonna" & ColonneFisse.ToString)
					Next

					' Walks every grid row and adds one DataTable row for each, so rows keep their
					' order and index.
					For Row As Integer = 0 To DataGridViewDati.Rows.Count - 1
						dtReport(Page).Rows.Add()
						Dim ColonneAggiunte As Integer = 0
						' The placeholder names are replaced by the grid header texts. This
						' renaming repeats on every row with the same result.
						dtReport(Page).Columns(0).ColumnName = DataGridViewDati.Columns(0).HeaderCell.Value.ToString
						' Values are read from dtDati at the same row and column indexes as the
						' grid. This holds only while dtDati and DataGridViewDati keep the same
						' column order and row count.
						dtReport(Page).Rows(Row).Item(0) = dtDati.Rows.Item(Row).Item(0).ToString
						ColonneAggiunte = ColonneAggiunte + 1

						' Repeats the same visibility and header test as the counting loop. The
						' ColonneAggiunte-th DataTable column therefore matches the
						' ColonneAggiunte-th selected grid column.
						For c As Integer = 1 To DataGridViewDati.Columns.Count - 1
							If DataGridViewDati.Columns(c).Visible = True Then
								If DataGridViewDati.Columns(c).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("tg") Or
																	DataGridViewDati.Columns(c).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("ta") Or
																	DataGridViewDati.Columns(c).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("rh") Or
																	DataGridViewDati.Columns(c).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("va") Or
																	DataGridViewDati.Columns(c).HeaderCell.Value.ToString.ToLower(CultureInfo.InvariantCulture).Contains("tr") Then
									' ColonneAggiunte starts at 1 after the first column. Matching
									' grid columns fill slots 1, 2, 3 in order, whatever their
									' grid index.
									dtReport(Page).Columns(ColonneAggiunte).ColumnName = DataGridViewDati.Columns(c).HeaderCell.Value.ToString
									dtReport(Page).Rows(Row).Item(ColonneAggiunte) = dtDati.Rows.Item(Row).Item(c).ToString
									ColonneAggiunte = ColonneAggiunte + 1
								End If
							End If
						Next
					Next
				End If

			Catch ex As Exception

			End Try


			Page = Page + 1
			' Each DataTable with columns becomes a PdfPTable with the same column count. Slots
			' with no columns keep a Nothing entry, which the data section later skips.
			For Count As Integer = 0 To dtReport.Length - 1
				If dtReport(Count).Columns.Count > 0 Then
					' PdfPTable fills cells left to right and starts a new row after every N
					' cells. The header cells followed by row-major data cells therefore form the
					' grid.
					ptGrid(Count) = New PdfPTable(dtReport(Count).Columns.Count)
					ptGrid(Count).DefaultCell.Padding = 3
					ptGrid(Count).WidthPercentage = 100
					ptGrid(Count).HorizontalAlignment = Element.ALIGN_RIGHT
					ptGrid(Count).DefaultCell.BorderWidth = 1

					' write table Header
					For Col As Integer = 0 To dtReport(Count).Columns.Count - 1
						' Caption returns ColumnName when no caption was set, so the header shows
						' the renamed grid header texts.
						Dim pdfCell As New PdfPCell(New Phrase(dtReport(Count).Columns(Col).Caption, font))
						ptGrid(Count).AddCell(pdfCell)
					Next


					' write table data
					For Row As Integer = 0 To dtReport(Count).Rows.Count - 1
						For Col As Integer = 0 To dtReport(Count).Columns.Count - 1
							' Every value was stored as a string during the copy, so ToString only
							' passes it through, in the 6-point font.
							Dim pdfCell As New PdfPCell(New Phrase(dtReport(Count).Rows(Row).Item(Col).ToString, font))
							ptGrid(Count).AddCell(pdfCell)
						Next
					Next
				End If
			Next
#End Region


			'Verifica che la cartella di lavoro sia ok.
			Dim strCartellaLogo As String = Variabili.CartellaDiLavoro

			'Verifica se la cartella esiste.
			If Not System.IO.Directory.Exists(strCartellaLogo) Then
				' Creao la cartella di lavoro.
				System.IO.Directory.CreateDirectory(strCartellaLogo)
			End If

			' Makes sure the folder ends with a separator before a name is appended. A folder
			' without a trailing separator gets one added, and one that has it stays as is.
			If Not strCartellaLogo.Trim.EndsWith(String.Format("{0}", System.IO.Path.DirectorySeparatorChar)) Then strCartellaLogo = strCartellaLogo + System.IO.Path.DirectorySeparatorChar


			' Now is read once, so the file name and the creation string show the same instant.
			Dim DT As DateTime = Now
			Dim anno As String = String.Format("{0:0000}", DT.Year)
			Dim mese As String = String.Format("{0:00}", DT.Month)
			Dim giorno As String = String.Format("{0:00}", DT.Day)
			Dim ora As String = String.Format("{0:00}", DT.Hour)
			Dim minuti As String = String.Format("{0:00}", DT.Minute)
			Dim secondi As String = String.Format("{0:00}", DT.Second)


			' The name follows Doc_yyyy-MM-dd@HH-mm-ss.pdf. Two reports made within the same
			' second get the same name, and FileMode.Create replaces the earlier file.
			NameReport = String.Format("Doc_{0}-{1}-{2}@{3}-{4}-{5}.pdf", anno, mese, giorno, ora, minuti, secondi)
			DataCreazioneDoc = String.Format("{0}-{1}-{2} {3}:{4}:{5}", anno, mese, giorno, ora, minuti, secondi)

			FileReport = strCartellaLogo & "temp.pdf"

			Try
				' The stream is closed explicitly after the document and disposed again when Using
				' ends. An exception inside reaches the catch below with the stream disposed.
				Using fs As New FileStream(strCartellaLogo & NameReport, FileMode.Create)
					'Inizializzo il documento.
					Dim document As New Document(iTextSharp.text.PageSize.A4, 40, 40, 120, 60)

					' step 2: 
					Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)

					' ITextEvents receives the writer's page events for every page. The 120-point
					' top and 60-point bottom margins leave space above and below the body.
					Dim ITe As New ITextEvents()
					writer.PageEvent = ITe

					' step 3: we open the document
					document.Open()

					' step 4: we add a paragraph to the document
					If Variabili.fg_CheckBox_stampa_copertina = True Then
						' Two blank lines push the cover title down from the top margin.
						document.Add(Chunk.NEWLINE)
						document.Add(Chunk.NEWLINE)

						' When the title checkbox is off, this paragraph holds a single space and
						' only adds vertical space.
						Dim p As New Paragraph(str_titolo)
						p.Font.Size = 18
						p.Alignment = Element.ALIGN_CENTER
						document.Add(p)

						Dim pp As New Paragraph(str_sottotitolo)
						pp.Font.Size = 12
						pp.Alignment = Element.ALIGN_CENTER
						document.Add(pp)


						'Stampo le informazioni relative all'azienda.
						document.Add(Chunk.NEWLINE)
						' The company block is printed only when Cb_head_report is checked on
						' DocumentPdf_Setup. Its five text boxes fill the value column.
						With DocumentPdf_Setup
							If .Cb_head_report.Checked = True Then

								' Two columns with a locked total of 500 points, split 150 and 350
								' by the widths set below.
								Dim table As New PdfPTable(2) With {
									.HorizontalAlignment = Element.ALIGN_LEFT,
									.TotalWidth = 500.0F,
									.LockedWidth = True
								}


								' The widths must sum to TotalWidth, since LockedWidth fixes it:
								' 150 + 350 = 500.
								Dim tblTitles As Single() = New Single(1) {}

								tblTitles(0) = 150.0F
								tblTitles(1) = 350.0F
								table.SetWidths(tblTitles)

								' A borderless blank cell fills the left column of each row, so
								' every value sits indented in the right column.
								Dim cellNull As New PdfPCell(New Phrase(" ", fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cellNull)

								Dim cell_ditta As New PdfPCell(New Phrase(.Val_int_ditta.Text, fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cell_ditta)

								Dim cellNull2 As New PdfPCell(New Phrase(" ", fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cellNull2)

								Dim cell_ind As New PdfPCell(New Phrase(.Val_int_ind.Text, fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cell_ind)

								Dim cellNull3 As New PdfPCell(New Phrase(" ", fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cellNull3)


								Dim cell_citta As New PdfPCell(New Phrase(.Val_int_citta.Text, fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cell_citta)

								Dim cellNull4 As New PdfPCell(New Phrase(" ", fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cellNull4)


								Dim cell_prov As New PdfPCell(New Phrase(.Val_int_prov.Text, fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cell_prov)

								Dim cellNull5 As New PdfPCell(New Phrase(" ", fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cellNull5)

								Dim cell_stato As New PdfPCell(New Phrase(.Val_int_stato.Text, fontTitolo)) With {
									.BorderWidth = 0
								}
								table.AddCell(cell_stato)

								' Adds 10 points above the company table.
								table.SpacingBefore = 10.0F

								' step 5: we add the table
								'Stampo l'intestazione.
								document.Add(table)
							End If
						End With

						document.Add(Chunk.NEWLINE)


						' Notes title and text are printed only on the cover.
						Dim p2 As New Paragraph(str_titolo_note)
						p2.Font.Size = 16
						p2.Alignment = Element.ALIGN_LEFT
						document.Add(p2)

						' Each '#' becomes a line break. The eight '#' placed when the notes
						' checkbox is off turn into eight empty lines, and a note like "a#b"
						' prints on two lines.
						str_testo_note = str_testo_note.Replace("#", vbCrLf)
						Dim pp2 As New Paragraph(str_testo_note)
						pp2.Font.Size = 12
						pp2.Alignment = Element.ALIGN_LEFT
						document.Add(pp2)

						document.Add(Chunk.NEWLINE)

						' PART 1. Application scope.
						'*************************************

						If Variabili.fg_CheckBox_application_scope Then
							' Scope and standards sections appear only when their flags are set.
							' Each has a 16-point title from StringaTesto1 and a 12-point body
							' from Variabili.
							Dim p2Sezione1 As New Paragraph(StringaTesto1(4089))
							p2Sezione1.Font.Size = 16
							p2Sezione1.Alignment = Element.ALIGN_LEFT
							document.Add(p2Sezione1)
							Dim pp2Sezione1 As New Paragraph(Variabili.TextBox_application_scope)
							pp2Sezione1.Font.Size = 12
							pp2Sezione1.Alignment = Element.ALIGN_LEFT
							document.Add(pp2Sezione1)
						End If


						' PART 2. Standard.
						'*************************************

						If Variabili.fg_CheckBox_standards Then
							' A blank line separates the standards section from the scope section
							' above it.
							document.Add(Chunk.NEWLINE)

							Dim p2Sezione2 As New Paragraph(StringaTesto1(4090))
							p2Sezione2.Font.Size = 16
							p2Sezione2.Alignment = Element.ALIGN_LEFT
							document.Add(p2Sezione2)
							Dim pp2Sezione2 As New Paragraph(Variabili.TextBox_standards)
							pp2Sezione2.Font.Size = 12
							pp2Sezione2.Alignment = Element.ALIGN_LEFT
							document.Add(pp2Sezione2)
						End If


						document.Add(Chunk.NEWLINE)
						' The signature block appears when at least one of the three checkboxes is
						' set. The names read earlier are not placed in it.
						If Variabili.fg_CheckBox_redatto = True Or
									Variabili.fg_CheckBox_verificato = True Or
									Variabili.fg_CheckBox_approvato = True Then

							'Aggiunge le informazioni di chi ha redatto il documento.
							document.Add(Chunk.NEWLINE)
							document.Add(Chunk.NEWLINE)
							document.Add(Chunk.NEWLINE)
							' create object dynamically at run time
							Dim tt As Single = 516.0F
							' Three equal columns in a locked 516-point table, each 516/3 = 172
							' points.
							Dim tableReport As New PdfPTable(3) With {
								.HorizontalAlignment = Element.ALIGN_LEFT,
								.TotalWidth = tt,
								.LockedWidth = True
							}

							' Width array for the three columns; SetWidths needs one entry per
							' column.
							Dim myValues(2) As Single
							myValues(0) = tt / 3
							myValues(1) = tt / 3
							myValues(2) = tt / 3
							tableReport.SetWidths(myValues)
							'add columns to table
							AddCell(tableReport, StringaTesto1(4065), 1, 12)
							AddCell(tableReport, StringaTesto1(4066), 1, 12)
							AddCell(tableReport, StringaTesto1(4067), 1, 12)
							document.Add(tableReport)

							' Six columns of 516/6 = 86 points, two under each of the three
							' columns above.
							Dim tableReport2 As New PdfPTable(6) With {
								.HorizontalAlignment = Element.ALIGN_LEFT,
								.TotalWidth = tt,
								.LockedWidth = True
							}

							' One width entry for each of the six columns.
							Dim myValues2(5) As Single
							myValues2(0) = tt / 6
							myValues2(1) = tt / 6
							myValues2(2) = tt / 6
							myValues2(3) = tt / 6
							myValues2(4) = tt / 6
							myValues2(5) = tt / 6
							tableReport2.SetWidths(myValues2)
							'add columns to table
							AddCell(tableReport2, StringaTesto1(4077), 1, 10)
							AddCell(tableReport2, StringaTesto1(4079), 1, 10)
							AddCell(tableReport2, StringaTesto1(4077), 1, 10)
							AddCell(tableReport2, StringaTesto1(4079), 1, 10)
							AddCell(tableReport2, StringaTesto1(4077), 1, 10)
							AddCell(tableReport2, StringaTesto1(4079), 1, 10)

							' Six blank cells with different numeric arguments fill the second row
							' of the six-column table.
							AddCell(tableReport2, " ", 2, 20)
							AddCell(tableReport2, " ", 2, 20)
							AddCell(tableReport2, " ", 2, 20)
							AddCell(tableReport2, " ", 2, 20)
							AddCell(tableReport2, " ", 2, 20)
							AddCell(tableReport2, " ", 2, 20)
							document.Add(tableReport2)


						End If

					End If
					'Pagina successiva.
					If Variabili.TipoDiReport = 0 Then

						' Only report type 0 adds the instrument pages. They start on a fresh page
						' after the cover.
						document.NewPage()
						' START. TITLE: HEADER
						Dim p3 As New Paragraph(StringaTesto(3344))
						p3.Font.Size = 14
						p3.Alignment = Element.ALIGN_CENTER
						document.Add(p3)

						' create object dynamically at run time
						Dim table3 As New PdfPTable(2)
						' A borderless two-column table of label and value. Each pair of AddCell
						' calls fills one row.
						Dim cell3_type_text As New PdfPCell(New Phrase(StringaTesto(3346), FontTesto))
						Dim cell3_val_name_model As New PdfPCell(New Phrase(Variabili.Load_model_name_high, FontTesto))
						cell3_type_text.BorderWidth = 0
						cell3_val_name_model.BorderWidth = 0

						table3.AddCell(cell3_type_text)
						table3.AddCell(cell3_val_name_model)

						Dim cell4_type_text As New PdfPCell(New Phrase(StringaTesto(3347), FontTesto))
						Dim cell4_val_fw_version As New PdfPCell(New Phrase(Variabili.Load_firmware_ver, FontTesto))
						cell4_type_text.BorderWidth = 0
						cell4_val_fw_version.BorderWidth = 0

						table3.AddCell(cell4_type_text)
						table3.AddCell(cell4_val_fw_version)

						Dim cell5_type_text As New PdfPCell(New Phrase(StringaTesto(3348), FontTesto))
						Dim cell5_val_fw_version_date As New PdfPCell(New Phrase(Variabili.Load_firmware_date, FontTesto))
						cell5_type_text.BorderWidth = 0
						cell5_val_fw_version_date.BorderWidth = 0

						table3.AddCell(cell5_type_text)
						table3.AddCell(cell5_val_fw_version_date)

						Dim cell6_type_text As New PdfPCell(New Phrase(StringaTesto(3349), FontTesto))
						Dim cell6_val_fw_version_date As New PdfPCell(New Phrase(Variabili.Load_sernum_rx, FontTesto))
						cell6_type_text.BorderWidth = 0
						cell6_val_fw_version_date.BorderWidth = 0

						table3.AddCell(cell6_type_text)
						table3.AddCell(cell6_val_fw_version_date)


						Dim cell7_type_text As New PdfPCell(New Phrase(StringaTesto(3350), FontTesto))
						Dim cell7_val_fw_version_date As New PdfPCell(New Phrase(Variabili.Load_UserId, FontTesto))
						cell7_type_text.BorderWidth = 0
						cell7_val_fw_version_date.BorderWidth = 0
						table3.AddCell(cell7_type_text)
						table3.AddCell(cell7_val_fw_version_date)
						table3.SpacingBefore = 10.0F
						' step 5: we add the table
						document.Add(table3)
						' END. TITLE: HEADER

						' START. TITLE: CH HEADER
						Dim p4 As New Paragraph(StringaTesto(3345))
						p4.Font.Size = 14
						p4.Alignment = Element.ALIGN_CENTER
						document.Add(p4)
						' create object dynamically at run time
						Dim table4 As New PdfPTable(2)
						Dim MaxCh As Integer = 3
						' When the model name contains the literal tested here, eight channel
						' blocks are printed; otherwise three. DescriptionCh needs at least that
						' many entries.
						If Variabili.Load_model_name_high.Contains("HD32.1") = True Then MaxCh = 8
						' Each channel adds four rows: a heading row and three label/value rows
						' for probe, calibration and serial text.
						For Canale As Integer = 0 To MaxCh - 1
							' The heading is the label text followed by the 1-based channel
							' number, so Canale 0 prints with 1 appended.
							Dim cell00_type_text As New PdfPCell(New Phrase(String.Format("{0}{1}", StringaTesto(3340), Canale + 1)))
							Dim cell0 As New PdfPCell(New Phrase(" "))
							cell00_type_text.BorderWidth = 0
							cell0.BorderWidth = 0
							table4.AddCell(cell00_type_text)
							table4.AddCell(cell0)

							Dim cell01_type_text As New PdfPCell(New Phrase(StringaTesto(3341), FontTesto))
							Dim cell1 As New PdfPCell(New Phrase(DescriptionCh(Canale).ch_probe, FontTesto))
							cell01_type_text.BorderWidth = 0
							cell1.BorderWidth = 0
							table4.AddCell(cell01_type_text)
							table4.AddCell(cell1)

							Dim cell02_type_text As New PdfPCell(New Phrase(StringaTesto(3342), FontTesto))
							Dim cell2 As New PdfPCell(New Phrase(DescriptionCh(Canale).ch_cal, FontTesto))
							cell02_type_text.BorderWidth = 0
							cell2.BorderWidth = 0
							table4.AddCell(cell02_type_text)
							table4.AddCell(cell2)

							Dim cell03_type_text As New PdfPCell(New Phrase(StringaTesto(3343), FontTesto))
							Dim cell3 As New PdfPCell(New Phrase(DescriptionCh(Canale).ch_sn, FontTesto))
							cell03_type_text.BorderWidth = 0
							cell3.BorderWidth = 0
							table4.AddCell(cell03_type_text)
							table4.AddCell(cell3)
						Next
						table4.SpacingBefore = 10.0F
						' step 5: we add the table
						document.Add(table4)
						' END. TITLE: CH HEADER


						' START. IMPORT RECORD REPORT
						'A new page with scans import report.
						document.NewPage()
						' Import record section on its own page, showing the first and last sample
						' timestamps.
						Dim p6 As New Paragraph(StringaTesto(3352))
						p6.Font.Size = 14
						p6.Alignment = Element.ALIGN_CENTER
						document.Add(p6)

						' Two columns, 200 and 316 points, locked to 516 in total.
						Dim tableImport As New PdfPTable(2) With {
							.HorizontalAlignment = Element.ALIGN_LEFT,
							.TotalWidth = 516.0F,
							.LockedWidth = True
						}
						' Widths 200 + 316 = 516. The same array is reused for the office and
						' authority tables.
						Dim tblImportTitles As Single() = New Single(1) {200.0F, 316.0F}
						tableImport.SetWidths(tblImportTitles)

						Dim c1_firstSample As New PdfPCell(New Phrase(StringaTesto(3355), fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						' PrimoCampione and UltimoCampione supply the DateLog strings printed as
						' values.
						Dim c2_FirstSample As New PdfPCell(New Phrase(Variabili.PrimoCampione.DateLog, fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						tableImport.AddCell(c1_firstSample)
						tableImport.AddCell(c2_FirstSample)

						Dim c3_firstSample As New PdfPCell(New Phrase(StringaTesto(3356), fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						Dim c4_FirstSample As New PdfPCell(New Phrase(Variabili.UltimoCampione.DateLog, fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						tableImport.AddCell(c3_firstSample)
						tableImport.AddCell(c4_FirstSample)

						tableImport.SpacingBefore = 10.0F
						document.Add(tableImport)
						' END. IMPORT RECORD REPORT


						' START. OFFICE REPORT
						Dim p5 As New Paragraph(StringaTesto(3353))
						p5.Font.Size = 14
						p5.Alignment = Element.ALIGN_CENTER
						document.Add(p5)

						'create object dynamically at run time
						Dim tabletox As New PdfPTable(2) With {
							.HorizontalAlignment = Element.ALIGN_LEFT,
							.TotalWidth = 516.0F,
							.LockedWidth = True
						}
						' Same 200/316 split as the import table, so the three tables line up.
						tabletox.SetWidths(tblImportTitles)

						Dim strvalue As String
						' strvalue is reused for each row. It is read from DocumentPdf_Setup just
						' before the row's two cells are built.
						strvalue = DocumentPdf_Setup.Val_sede_ditta.Text
						Dim cell_sede_ditta As New PdfPCell(New Phrase(StringaTesto(452), fonttextboxzgDesctiption))
						Dim cell1_sede_ditta As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_sede_ditta.BorderWidth = 0
						cell1_sede_ditta.BorderWidth = 0
						tabletox.AddCell(cell_sede_ditta)
						tabletox.AddCell(cell1_sede_ditta)

						strvalue = DocumentPdf_Setup.Val_sede_ind.Text
						Dim cell_int_ind As New PdfPCell(New Phrase(StringaTesto(453), fonttextboxzgDesctiption))
						Dim cell1_int_ind As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_ind.BorderWidth = 0
						cell1_int_ind.BorderWidth = 0
						tabletox.AddCell(cell_int_ind)
						tabletox.AddCell(cell1_int_ind)

						strvalue = DocumentPdf_Setup.Val_sede_citta.Text
						Dim cell_int_citta As New PdfPCell(New Phrase(StringaTesto(454), fonttextboxzgDesctiption))
						Dim cell1_int_citta As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_citta.BorderWidth = 0
						cell1_int_citta.BorderWidth = 0
						tabletox.AddCell(cell_int_citta)
						tabletox.AddCell(cell1_int_citta)

						strvalue = DocumentPdf_Setup.Val_sede_prov.Text
						Dim cell_int_prov As New PdfPCell(New Phrase(StringaTesto(455), fonttextboxzgDesctiption))
						Dim cell1_int_prov As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_prov.BorderWidth = 0
						cell1_int_prov.BorderWidth = 0
						tabletox.AddCell(cell_int_prov)
						tabletox.AddCell(cell1_int_prov)

						strvalue = DocumentPdf_Setup.Val_sede_stato.Text
						Dim cell_int_stato As New PdfPCell(New Phrase(StringaTesto(456), fonttextboxzgDesctiption))
						Dim cell1_int_stato As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_stato.BorderWidth = 0
						cell1_int_stato.BorderWidth = 0
						tabletox.AddCell(cell_int_stato)
						tabletox.AddCell(cell1_int_stato)

						strvalue = DocumentPdf_Setup.Val_sede_ref.Text
						Dim cell_int_ref As New PdfPCell(New Phrase(StringaTesto(457), fonttextboxzgDesctiption))
						Dim cell1_int_ref As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_ref.BorderWidth = 0
						cell1_int_ref.BorderWidth = 0
						tabletox.AddCell(cell_int_ref)
						tabletox.AddCell(cell1_int_ref)


						strvalue = DocumentPdf_Setup.Val_sede_tel.Text
						' These rows set BorderWidth in the initializer. The result matches the
						' rows above that set it after construction.
						Dim cell_int_tel As New PdfPCell(New Phrase(StringaTesto(458), fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						Dim cell1_int_tel As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						tabletox.AddCell(cell_int_tel)
						tabletox.AddCell(cell1_int_tel)

						strvalue = DocumentPdf_Setup.Val_sede_mail.Text
						Dim cell_int_mail As New PdfPCell(New Phrase(StringaTesto(459), fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						Dim cell1_int_mail As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						tabletox.AddCell(cell_int_mail)
						tabletox.AddCell(cell1_int_mail)

						tabletox.SpacingBefore = 10.0F
						document.Add(tabletox)
						' END. OFFICE REPORT


						' START. AUTHORITY REPORT
						Dim p8 As New Paragraph(StringaTesto(3354))
						p8.Font.Size = 14
						p8.Alignment = Element.ALIGN_CENTER
						document.Add(p8)

						'create object dynamically at run time
						Dim tableauth As New PdfPTable(2) With {
							.HorizontalAlignment = Element.ALIGN_LEFT,
							.TotalWidth = 516.0F,
							.LockedWidth = True
						}
						tableauth.SetWidths(tblImportTitles)

						' Each row pairs a label text with the matching authority text box; the
						' labels are shared with the office table.
						strvalue = DocumentPdf_Setup.Val_aut_ditta.Text
						Dim cell_aut_ditta As New PdfPCell(New Phrase(StringaTesto(452), fonttextboxzgDesctiption))
						Dim cell1_aut_ditta As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_aut_ditta.BorderWidth = 0
						cell1_aut_ditta.BorderWidth = 0
						tableauth.AddCell(cell_aut_ditta)
						tableauth.AddCell(cell1_aut_ditta)

						strvalue = DocumentPdf_Setup.Val_aut_ind.Text
						Dim cell_int_ind2 As New PdfPCell(New Phrase(StringaTesto(453), fonttextboxzgDesctiption))
						Dim cell1_int_ind2 As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_ind2.BorderWidth = 0
						cell1_int_ind2.BorderWidth = 0
						tableauth.AddCell(cell_int_ind2)
						tableauth.AddCell(cell1_int_ind2)

						strvalue = DocumentPdf_Setup.Val_aut_citta.Text
						Dim cell_int_citta2 As New PdfPCell(New Phrase(StringaTesto(454), fonttextboxzgDesctiption))
						Dim cell1_int_citta2 As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_citta2.BorderWidth = 0
						cell1_int_citta2.BorderWidth = 0
						tableauth.AddCell(cell_int_citta2)
						tableauth.AddCell(cell1_int_citta2)

						strvalue = DocumentPdf_Setup.Val_aut_prov.Text
						Dim cell_int_prov2 As New PdfPCell(New Phrase(StringaTesto(455), fonttextboxzgDesctiption))
						Dim cell1_int_prov2 As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_prov2.BorderWidth = 0
						cell1_int_prov2.BorderWidth = 0
						tableauth.AddCell(cell_int_prov2)
						tableauth.AddCell(cell1_int_prov2)

						strvalue = DocumentPdf_Setup.Val_aut_stato.Text
						Dim cell_int_stato2 As New PdfPCell(New Phrase(StringaTesto(456), fonttextboxzgDesctiption))
						Dim cell1_int_stato2 As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_stato2.BorderWidth = 0
						cell1_int_stato2.BorderWidth = 0
						tableauth.AddCell(cell_int_stato2)
						tableauth.AddCell(cell1_int_stato2)

						strvalue = DocumentPdf_Setup.Val_aut_ref.Text
						Dim cell_int_ref2 As New PdfPCell(New Phrase(StringaTesto(457), fonttextboxzgDesctiption))
						Dim cell1_int_ref2 As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption))
						cell_int_ref2.BorderWidth = 0
						cell1_int_ref2.BorderWidth = 0
						tableauth.AddCell(cell_int_ref2)
						tableauth.AddCell(cell1_int_ref2)

						strvalue = DocumentPdf_Setup.Val_aut_tel.Text
						Dim cell_int_tel2 As New PdfPCell(New Phrase(StringaTesto(458), fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						Dim cell1_int_tel2 As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						tableauth.AddCell(cell_int_tel2)
						tableauth.AddCell(cell1_int_tel2)

						strvalue = DocumentPdf_Setup.Val_aut_mail.Text
						Dim cell_int_mail2 As New PdfPCell(New Phrase(StringaTesto(459), fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						Dim cell1_int_mail2 As New PdfPCell(New Phrase(strvalue, fonttextboxzgDesctiption)) With {
							.BorderWidth = 0
						}
						tableauth.AddCell(cell_int_mail2)
						tableauth.AddCell(cell1_int_mail2)

						tableauth.SpacingBefore = 10.0F
						' Ends the type-0 pages. NewPage below starts the PMV part on a fresh
						' page.
						document.Add(tableauth)
						' END. AUTHORITY REPORT


						document.NewPage()

					End If

					' PHARI PMV CHART START REPORT

					Dim p7 As New Paragraph(StringaTesto(120), fontTitolo1)
					' The paragraph keeps its Font object, so this size change sets the heading to
					' 14 points.
					p7.Font.Size = 14
					p7.Alignment = Element.ALIGN_CENTER
					document.Add(p7)

					' create object dynamically at run time
					Dim table2 As New PdfPTable(3) With {
						.HorizontalAlignment = Element.ALIGN_LEFT,
						.TotalWidth = 516.0F,
						.LockedWidth = True
					}
					' Columns of 100, 100 and 316 points, summing to the 516-point locked width.
					' The PMV and clothing tables share them.
					Dim widths As Single() = New Single(2) {100.0F, 100.0F, 316.0F}
					table2.SetWidths(widths)

					' Cells are built as symbol, description and value, but added as symbol,
					' value, description. The bold value lands in the middle column and the
					' description in the wide third one.
					Dim cell30_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sy_Ta.Text, font12))
					Dim cell31_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_text_Ta.Text, font12))
					Dim cell32_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val_Ta.Text, font12B))
					cell30_type_text.BorderWidth = 0
					cell31_type_text.BorderWidth = 0
					cell32_type_text.BorderWidth = 0
					cell30_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell31_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell32_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					' Add order fixes the column: first cell in column 1, second in column 2,
					' third in column 3.
					table2.AddCell(cell30_type_text)
					table2.AddCell(cell32_type_text)
					table2.AddCell(cell31_type_text)


					Dim cell40_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sy_Tg.Text, font12))
					Dim cell41_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_text_Tg.Text, font12))
					Dim cell42_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val_Tg.Text, font12B))
					cell40_type_text.BorderWidth = 0
					cell41_type_text.BorderWidth = 0
					cell42_type_text.BorderWidth = 0
					cell40_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell41_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell42_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					table2.AddCell(cell40_type_text)
					table2.AddCell(cell42_type_text)
					table2.AddCell(cell41_type_text)


					Dim cell50_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sy_Tr.Text, font12))
					Dim cell51_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_text_Tr.Text, font12))
					Dim cell52_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val_Tr.Text, font12B))
					cell50_type_text.BorderWidth = 0
					cell51_type_text.BorderWidth = 0
					cell52_type_text.BorderWidth = 0
					cell50_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell51_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell52_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					table2.AddCell(cell50_type_text)
					table2.AddCell(cell52_type_text)
					table2.AddCell(cell51_type_text)


					Dim cell60_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sy_Va.Text, font12))
					Dim cell61_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_text_Va.Text, font12))
					Dim cell62_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val_Va.Text, font12B))
					cell60_type_text.BorderWidth = 0
					cell61_type_text.BorderWidth = 0
					cell62_type_text.BorderWidth = 0
					cell60_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell61_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell62_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					table2.AddCell(cell60_type_text)
					table2.AddCell(cell62_type_text)
					table2.AddCell(cell61_type_text)

					Dim cell70_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sy_RH.Text, font12))
					Dim cell71_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_text_RH.Text, font12))
					Dim cell72_type_text As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val_RH.Text, font12B))
					cell70_type_text.BorderWidth = 0
					cell71_type_text.BorderWidth = 0
					cell72_type_text.BorderWidth = 0
					cell70_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell71_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					cell72_type_text.HorizontalAlignment = Element.ALIGN_LEFT
					table2.AddCell(cell70_type_text)
					table2.AddCell(cell72_type_text)
					table2.AddCell(cell71_type_text)


					' Adds 10 points above the five measurement rows.
					table2.SpacingBefore = 10.0F
					' step 5: we add the table
					document.Add(table2)
					document.Add(Chunk.NEWLINE)
					' PHARI PMV CHART END


					'*******************************************************************

					' INSERT CLOTHING AND METABOLIC RATE START TABLE 
					Dim p2_CM As New Paragraph(StringaTesto(121), fontTitolo1)
					p2_CM.Font.Size = 14
					p2_CM.Alignment = Element.ALIGN_CENTER
					document.Add(p2_CM)

					' create object dynamically at run time
					Dim table2_CM As New PdfPTable(3) With {
						.HorizontalAlignment = Element.ALIGN_LEFT,
						.TotalWidth = 516.0F,
						.LockedWidth = True
					}
					' Same three widths as the measurement table, so both tables align.
					table2_CM.SetWidths(widths)

					' Same order rule as above. The bold third label goes in the middle column and
					' the second label in the wide third column.
					Dim cell30_CMtext As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sog_00.Text, font12))
					Dim cell31_CMtext As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sog_01.Text, font12))
					Dim cell32_CMtext As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sog_02.Text, font12B))
					cell30_CMtext.BorderWidth = 0
					cell31_CMtext.BorderWidth = 0
					cell32_CMtext.BorderWidth = 0
					cell30_CMtext.HorizontalAlignment = Element.ALIGN_LEFT
					cell31_CMtext.HorizontalAlignment = Element.ALIGN_LEFT
					cell32_CMtext.HorizontalAlignment = Element.ALIGN_LEFT
					table2_CM.AddCell(cell30_CMtext)
					table2_CM.AddCell(cell32_CMtext)
					table2_CM.AddCell(cell31_CMtext)


					Dim cell40_CMtext As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sog_10.Text, font12))
					Dim cell41_CMtext As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sog_11.Text, font12))
					Dim cell42_CMtext As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sog_12.Text, font12B))
					cell40_CMtext.BorderWidth = 0
					cell41_CMtext.BorderWidth = 0
					cell42_CMtext.BorderWidth = 0
					cell40_CMtext.HorizontalAlignment = Element.ALIGN_LEFT
					cell41_CMtext.HorizontalAlignment = Element.ALIGN_LEFT
					cell42_CMtext.HorizontalAlignment = Element.ALIGN_LEFT
					table2_CM.AddCell(cell40_CMtext)
					table2_CM.AddCell(cell42_CMtext)
					table2_CM.AddCell(cell41_CMtext)


					Dim cell50_CMtext As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sog_20.Text, font12))
					Dim cell51_CMtext As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sog_21.Text, font12))
					Dim cell52_CMtext As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_sog_22.Text, font12B))
					cell50_CMtext.BorderWidth = 0
					cell51_CMtext.BorderWidth = 0
					cell52_CMtext.BorderWidth = 0
					cell50_CMtext.HorizontalAlignment = Element.ALIGN_LEFT
					cell51_CMtext.HorizontalAlignment = Element.ALIGN_LEFT
					cell52_CMtext.HorizontalAlignment = Element.ALIGN_LEFT
					table2_CM.AddCell(cell50_CMtext)
					table2_CM.AddCell(cell52_CMtext)
					table2_CM.AddCell(cell51_CMtext)


					table2_CM.SpacingBefore = 10.0F

					' step 5: we add the table
					document.Add(table2_CM)

					' Two blank lines separate the clothing table from the subject paragraphs.
					document.Add(Chunk.NEWLINE)
					document.Add(Chunk.NEWLINE)


					' Declared As Object, so Font.Size and Alignment are resolved at run time
					' through late binding.
					Dim p9 As Object = New Paragraph(FormAmbientiModerati.Lb_soggetto_1.Text)
					p9.Font.Size = 12
					p9.Alignment = Element.ALIGN_LEFT
					document.Add(p9)
					' Body text is justified and uses font12, while its heading above keeps the
					' default paragraph font.
					Dim pp3 As New Paragraph(FormAmbientiModerati.Tb_soggetto_1.Text, font12)
					pp3.Font.Size = 12
					pp3.Alignment = Element.ALIGN_JUSTIFIED
					document.Add(pp3)
					document.Add(Chunk.NEWLINE)

					Dim p10 As Object = New Paragraph(FormAmbientiModerati.Lb_soggetto_2.Text)
					p10.Font.Size = 12
					p10.Alignment = Element.ALIGN_LEFT
					document.Add(p10)
					Dim pp4 As New Paragraph(FormAmbientiModerati.Tb_soggetto_2.Text, font12)
					pp4.Font.Size = 12
					pp4.Alignment = Element.ALIGN_JUSTIFIED
					document.Add(pp4)
					document.Add(Chunk.NEWLINE)

					' The same StringaTesto index heads the result page below.
					Dim p17 As New Paragraph(StringaTesto(122))
					p17.Font.Size = 14
					p17.Alignment = Element.ALIGN_CENTER
					document.Add(p17)

					'*******************************************************************

					' INSERT CLOTHING AND METABOLIC RATE PARAMTER START TABLE
					Dim table3_Parameter As New PdfPTable(3)
					' The locked total width for the parameter table, 516 points.
					Dim widths_Parameter As Single = 516.0F

					' Three columns of parameter name, bold value and unit of measure.
					Dim table4_Parameter As New PdfPTable(3) With {
						.HorizontalAlignment = Element.ALIGN_LEFT,
						.TotalWidth = widths_Parameter,
						.LockedWidth = True
					}
					' 384 + 66 + 66 = 516, giving most of the width to the parameter name.
					Dim width_par_t4_Parameter As Single() = New Single(2) {384.0F, 66.0F, 66.0F}
					table4_Parameter.SetWidths(width_par_t4_Parameter)


					Dim c_par01_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par01.Text, font12))
					Dim c_val01_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val01.Text, font12B))
					' The first parameter row has no unit label, so a blank cell fills the third
					' column and keeps later rows aligned.
					Dim c0_t4_Parameter As New PdfPCell(New Phrase(" ", font12))
					c_par01_t4_Parameter.BorderWidth = 0
					c0_t4_Parameter.BorderWidth = 0
					c_val01_t4_Parameter.BorderWidth = 0
					c_par01_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val01_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c0_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par01_t4_Parameter)
					table4_Parameter.AddCell(c_val01_t4_Parameter)
					table4_Parameter.AddCell(c0_t4_Parameter)

					' Rows two to ten follow one pattern: Lb_parNN, Lb_valNN and Lb_umNN, added in
					' that order.
					Dim c_par02_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par02.Text, font12))
					Dim c_val02_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val02.Text, font12B))
					Dim c_um02_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_um02.Text, font12))
					c_par02_t4_Parameter.BorderWidth = 0
					c_um02_t4_Parameter.BorderWidth = 0
					c_val02_t4_Parameter.BorderWidth = 0
					c_par02_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val02_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_um02_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par02_t4_Parameter)
					table4_Parameter.AddCell(c_val02_t4_Parameter)
					table4_Parameter.AddCell(c_um02_t4_Parameter)


					Dim c_par03_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par03.Text, font12))
					Dim c_val03_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val03.Text, font12B))
					Dim c_um03_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_um03.Text, font12))
					c_par03_t4_Parameter.BorderWidth = 0
					c_um03_t4_Parameter.BorderWidth = 0
					c_val03_t4_Parameter.BorderWidth = 0
					c_par03_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val03_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_um03_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par03_t4_Parameter)
					table4_Parameter.AddCell(c_val03_t4_Parameter)
					table4_Parameter.AddCell(c_um03_t4_Parameter)


					Dim c_par04_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par04.Text, font12))
					Dim c_val04_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val04.Text, font12B))
					Dim c_um04_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_um04.Text, font12))
					c_par04_t4_Parameter.BorderWidth = 0
					c_um04_t4_Parameter.BorderWidth = 0
					c_val04_t4_Parameter.BorderWidth = 0
					c_par04_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val04_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_um04_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par04_t4_Parameter)
					table4_Parameter.AddCell(c_val04_t4_Parameter)
					table4_Parameter.AddCell(c_um04_t4_Parameter)


					Dim c_par05_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par05.Text, font12))
					Dim c_val05_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val05.Text, font12B))
					Dim c_um05_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_um05.Text, font12))
					c_par05_t4_Parameter.BorderWidth = 0
					c_um05_t4_Parameter.BorderWidth = 0
					c_val05_t4_Parameter.BorderWidth = 0
					c_par05_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val05_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_um05_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par05_t4_Parameter)
					table4_Parameter.AddCell(c_val05_t4_Parameter)
					table4_Parameter.AddCell(c_um05_t4_Parameter)


					Dim c_par06_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par06.Text, font12))
					Dim c_val06_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val06.Text, font12B))
					Dim c_um06_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_um06.Text, font12))
					c_par06_t4_Parameter.BorderWidth = 0
					c_um06_t4_Parameter.BorderWidth = 0
					c_val06_t4_Parameter.BorderWidth = 0
					c_par06_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val06_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_um06_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par06_t4_Parameter)
					table4_Parameter.AddCell(c_val06_t4_Parameter)
					table4_Parameter.AddCell(c_um06_t4_Parameter)

					Dim c_par07_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par07.Text, font12))
					Dim c_val07_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val07.Text, font12B))
					Dim c_um07_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_um07.Text, font12))
					c_par07_t4_Parameter.BorderWidth = 0
					c_um07_t4_Parameter.BorderWidth = 0
					c_val07_t4_Parameter.BorderWidth = 0
					c_par07_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val07_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_um07_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par07_t4_Parameter)
					table4_Parameter.AddCell(c_val07_t4_Parameter)
					table4_Parameter.AddCell(c_um07_t4_Parameter)

					Dim c_par08_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par08.Text, font12))
					Dim c_val08_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val08.Text, font12B))
					Dim c_um08_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_um08.Text, font12))
					c_par08_t4_Parameter.BorderWidth = 0
					c_um08_t4_Parameter.BorderWidth = 0
					c_val08_t4_Parameter.BorderWidth = 0
					c_par08_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val08_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_um08_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par08_t4_Parameter)
					table4_Parameter.AddCell(c_val08_t4_Parameter)
					table4_Parameter.AddCell(c_um08_t4_Parameter)

					Dim c_par09_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par09.Text, font12))
					Dim c_val09_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val09.Text, font12B))
					Dim c_um09_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_um09.Text, font12))
					c_par09_t4_Parameter.BorderWidth = 0
					c_um09_t4_Parameter.BorderWidth = 0
					c_val09_t4_Parameter.BorderWidth = 0
					c_par09_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val09_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_um09_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par09_t4_Parameter)
					table4_Parameter.AddCell(c_val09_t4_Parameter)
					table4_Parameter.AddCell(c_um09_t4_Parameter)

					Dim c_par10_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_par10.Text, font12))
					Dim c_val10_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_val10.Text, font12B))
					Dim c_um10_t4_Parameter As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_um10.Text, font12))
					c_par10_t4_Parameter.BorderWidth = 0
					c_um10_t4_Parameter.BorderWidth = 0
					c_val10_t4_Parameter.BorderWidth = 0
					c_par10_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_val10_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT
					c_um10_t4_Parameter.HorizontalAlignment = Element.ALIGN_LEFT

					table4_Parameter.AddCell(c_par10_t4_Parameter)
					table4_Parameter.AddCell(c_val10_t4_Parameter)
					table4_Parameter.AddCell(c_um10_t4_Parameter)

					' Adds 10 points above the parameter table.
					table4_Parameter.SpacingBefore = 10.0F
					' step 5: we add the table
					document.Add(table4_Parameter)
					'*******************************************************************


					'*******************************************************************

					' INSERT CLOTHING RESULT START TABLE
					document.NewPage()
					' Result section on a new page with a 16-point heading.
					Dim p_Cloth As Paragraph
					p_Cloth = New Paragraph(StringaTesto(122))

					p_Cloth.Font.Size = 16
					p_Cloth.Alignment = Element.ALIGN_CENTER
					document.Add(p_Cloth)


					Dim table2_Cloth As New PdfPTable(3) With {
						.HorizontalAlignment = Element.ALIGN_LEFT,
						.TotalWidth = 516.0F,
						.LockedWidth = True
					}
					' 50 + 66 + 400 = 516 points, for name, value and unit text.
					Dim Cloth_widths As Single() = New Single(2) {50.0F, 66.0F, 400.0F}
					table2_Cloth.SetWidths(Cloth_widths)

					' All cells use the 16-point fonttextboxzg so the two results stand out. The
					' value is centered in its narrow column.
					Dim cell_name_Cloth As New PdfPCell(New Phrase(FormAmbientiModerati.Label7.Text, fonttextboxzg))
					Dim cell_val_Cloth As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_result_PMV.Text, fonttextboxzg))
					Dim cell_um_Cloth As New PdfPCell(New Phrase(StringaTesto(3377), fonttextboxzg))
					cell_name_Cloth.BorderWidth = 0
					cell_val_Cloth.BorderWidth = 0
					cell_um_Cloth.BorderWidth = 0
					cell_name_Cloth.HorizontalAlignment = Element.ALIGN_LEFT
					cell_val_Cloth.HorizontalAlignment = Element.ALIGN_CENTER
					cell_um_Cloth.HorizontalAlignment = Element.ALIGN_LEFT
					table2_Cloth.AddCell(cell_name_Cloth)
					table2_Cloth.AddCell(cell_val_Cloth)
					table2_Cloth.AddCell(cell_um_Cloth)


					Dim cell_name_Cloth2 As New PdfPCell(New Phrase(FormAmbientiModerati.Label8.Text, fonttextboxzg))
					Dim cell_val_Cloth2 As New PdfPCell(New Phrase(FormAmbientiModerati.Lb_result_PPD.Text, fonttextboxzg))
					Dim cell_um_Cloth2 As New PdfPCell(New Phrase(StringaTesto(3378), fonttextboxzg))
					cell_name_Cloth2.BorderWidth = 0
					cell_val_Cloth2.BorderWidth = 0
					cell_um_Cloth2.BorderWidth = 0
					cell_name_Cloth2.HorizontalAlignment = Element.ALIGN_LEFT
					cell_val_Cloth2.HorizontalAlignment = Element.ALIGN_CENTER
					cell_um_Cloth2.HorizontalAlignment = Element.ALIGN_LEFT
					table2_Cloth.AddCell(cell_name_Cloth2)
					table2_Cloth.AddCell(cell_val_Cloth2)
					table2_Cloth.AddCell(cell_um_Cloth2)


					table2_Cloth.SpacingBefore = 10.0F
					' step 5: we add the table
					document.Add(table2_Cloth)

					document.Add(Chunk.NEWLINE)
					'Risultato Pari PMV.
					Dim pp1 As New Paragraph(StringaTesto(125))
					pp1.Font.Size = 16
					pp1.Alignment = Element.ALIGN_CENTER
					document.Add(pp1)

					Dim pp11 As New Paragraph(FormAmbientiModerati.Tb_result_PMV.Text)
					pp11.Font.Size = 16
					pp11.Alignment = Element.ALIGN_CENTER
					document.Add(pp11)

					document.Add(Chunk.NEWLINE)
					document.Add(Chunk.NEWLINE)

					' The PMV chart goes to resources\file_pmv.png, outside the img folder. It is
					' not picked up again by the chart scan below.
					Dim pathImgPMV As String = String.Format("{0}{1}resources{2}file_pmv.png", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar)
					' CreateDirectory makes resources if it is missing and does nothing when it
					' exists.
					Directory.CreateDirectory(Path.GetDirectoryName(pathImgPMV))


					With FormAmbientiModerati

						' Same size as the chart exports: 1190 wide by 542 high at 96 dpi.
						Dim Height As Integer = 2 * System.Convert.ToInt32(iTextSharp.text.PageSize.A4.Width)
						Dim Width As Integer = 2 * System.Convert.ToInt32(((iTextSharp.text.PageSize.A4.Height) - 300F) / 2)

						Dim ImageResolution As Single = 96
						' The image is disposed right after saving, so the PNG file is closed
						' before iTextSharp reads it.
						Using img As System.Drawing.Image = .zg_PMV.GraphPane.GetImage(Height, Width, ImageResolution)
							img.Save(pathImgPMV)
						End Using
						' Only the title visibility is changed. The chart's title text is left as
						' it is.
						.zg_PMV.GraphPane.Title.IsVisible = False

					End With


					' Loads the PNG back from disk to place it in the PDF.
					Dim pdfImg_zg_PMV As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(pathImgPMV)
					pdfImg_zg_PMV.Alignment = Element.ALIGN_CENTER

					' Portrait images are scaled to 700 points high. Wider images are scaled to
					' the page width minus 80, 595 - 80 = 515 points, the room between the
					' 40-point side margins.
					If pdfImg_zg_PMV.Height > pdfImg_zg_PMV.Width Then
						Dim percentage2 As Single = 0.0F

						percentage2 = 700 / pdfImg_zg_PMV.Height
						pdfImg_zg_PMV.ScalePercent(percentage2 * 100)
					Else
						Dim percentage2 As Single = 0.0F
						percentage2 = (iTextSharp.text.PageSize.A4.Width - 80) / pdfImg_zg_PMV.Width
						pdfImg_zg_PMV.ScalePercent(percentage2 * 100)
					End If
					document.Add(pdfImg_zg_PMV)


					' iText ignores NewPage on a page with no content, so the second NewPage below
					' does not add a blank page.
					document.NewPage()
					'Grafici (immagini).
					If Variabili.fg_CheckBox_stampa_grafici Then
						document.NewPage()
						Dim p3_graph As New Paragraph(StringaTesto(113))
						p3_graph.Font.Size = 16
						p3_graph.Alignment = Element.ALIGN_CENTER
						document.Add(p3_graph)
						document.Add(Chunk.NEWLINE)

						' Collects the full paths of the images to print, in the order GetFiles
						' returns them.
						Dim FileStorici As New List(Of String)

						' Same img folder as the export target, here with a trailing separator.
						Dim DirectoryGrafici1 As New DirectoryInfo(String.Format("{0}{1}resources{2}img{3}", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar, System.IO.Path.DirectorySeparatorChar))
						' Every file in the folder is considered. That includes any file left
						' there that was not written by the export loop.
						Dim FilesGrafici() As FileInfo = DirectoryGrafici1.GetFiles()
						If FilesGrafici.Length > 0 Then
							For IndiceFile As Integer = 0 To FilesGrafici.Length - 1
								Dim FileGrafici As FileInfo = FilesGrafici(IndiceFile)
								' IsValidImage filters the files before the name tests.
								If IsValidImage(FileGrafici.FullName) Then
									' With the one-graph option, a single combined file is kept.
									' The Y-axis flag picks between names containing
									' file_all_with_y_axis and file_all_without_y_axis.
									If fg_CheckBox_one_graph Then
										If fg_CheckBox_Y_axis = False Then
											If FileGrafici.Name.Contains("file_all_with_y_axis") Then FileStorici.Add(FileGrafici.FullName)
										Else
											If FileGrafici.Name.Contains("file_all_without_y_axis") Then FileStorici.Add(FileGrafici.FullName)
										End If
									Else
										' Without that option, every valid image is kept except
										' the two combined kinds.
										If FileGrafici.Name.Contains("file_all_with_y_axis") = False And FileGrafici.Name.Contains("file_all_without_y_axis") = False Then FileStorici.Add(FileGrafici.FullName)
									End If
								End If

							Next
						End If
						' The images are loaded only when at least one file passed the filters;
						' otherwise the section keeps only its heading.
						If FileStorici.Count > 0 Then
							Dim AggiuntaImmagine As iTextSharp.text.Image() = New iTextSharp.text.Image(FileStorici.Count - 1) {}
							For IndiceImmagine As Integer = 0 To FileStorici.Count - 1

								AggiuntaImmagine(IndiceImmagine) = iTextSharp.text.Image.GetInstance(FileStorici(IndiceImmagine))
								AggiuntaImmagine(IndiceImmagine).Alignment = Element.ALIGN_CENTER
								' Same scaling as the PMV chart: 700 points high for portrait
								' images, 515 points wide otherwise.
								If AggiuntaImmagine(IndiceImmagine).Height > AggiuntaImmagine(IndiceImmagine).Width Then
									Dim percentage As Single = 0.0F

									percentage = 700 / AggiuntaImmagine(IndiceImmagine).Height
									AggiuntaImmagine(IndiceImmagine).ScalePercent(percentage * 100)
								Else
									Dim percentage As Single = 0.0F
									percentage = (iTextSharp.text.PageSize.A4.Width - 80) / AggiuntaImmagine(IndiceImmagine).Width
									AggiuntaImmagine(IndiceImmagine).ScalePercent(percentage * 100)
								End If

								document.Add(AggiuntaImmagine(IndiceImmagine))
							Next
						End If
						' Closes the chart section so the next section starts on a fresh page.
						document.NewPage()
					End If

					'Capitolo: Statistica.
					If Variabili.fg_CheckBox_stampa_statistica Then
						' Statistics section on a new page with a title and a 12-point intro
						' paragraph.
						document.NewPage()
						document.Add(Chunk.NEWLINE)
						Dim p4_Statistica As New Paragraph(StringaTesto1(3691))
						p4_Statistica.Font.Size = 16
						p4_Statistica.Alignment = Element.ALIGN_CENTER
						document.Add(p4_Statistica)
						document.Add(Chunk.NEWLINE)

						'Inserimento dei dati estratti.
						Dim pp41 As New Paragraph(StringaTesto1(4006))
						pp41.Font.Size = 12
						pp41.Alignment = Element.ALIGN_LEFT
						document.Add(pp41)
						document.Add(Chunk.NEWLINE)

						' With no statistics rows, the section has only its title and intro.
						If DataGridViewStatistica.Rows.Count > 0 Then
							Dim Col As Integer = 0
							For Each Ch As DataGridViewColumn In DataGridViewStatistica.Columns
								' Visibility is set again from the report type. This also changes
								' which columns the on-screen grid shows.
								Ch.Visible = VerificoTipoMisura(Variabili.TipoDiReport, Ch.Tag)
							Next
							' Counts the visible columns to size the table. Each row below adds
							' exactly that many cells, so rows stay aligned.
							For Each Fields As DataGridViewColumn In DataGridViewStatistica.Columns
								If Fields.Visible = True Then
									Col = Col + 1
								End If
							Next

							' One PDF column for each visible statistics column.
							pdfGridReport = New PdfPTable(Col)
							pdfGridReport.DefaultCell.Padding = 3
							pdfGridReport.WidthPercentage = 100
							pdfGridReport.HorizontalAlignment = Element.ALIGN_CENTER
							pdfGridReport.DefaultCell.BorderWidth = 1

							' write table Header
							For Each Fields As DataGridViewColumn In DataGridViewStatistica.Columns
								If Fields.Visible = True Then
									Dim pdfCell As New PdfPCell(New Phrase(Fields.HeaderText, font))
									pdfGridReport.AddCell(pdfCell)
								End If
							Next


							For Row As Integer = 0 To DataGridViewStatistica.Rows.Count - 1
								For c As Integer = 0 To DataGridViewStatistica.Columns.Count - 1
									If DataGridViewStatistica.Columns(c).Visible = True Then
										' Convert.ToString turns Nothing into an empty string, so
										' empty cells print blank.
										Dim pdfCell As New PdfPCell(New Phrase(Convert.ToString(DataGridViewStatistica.Rows(Row).Cells(c).Value), font))
										pdfGridReport.AddCell(pdfCell)
									End If
								Next
							Next

							document.Add(pdfGridReport)
						End If

					End If

					'Stampo tutte le tabelle esportate.

					If Variabili.fg_CheckBox_stampa_dati Then
						' Prints each built data table on its own page under its DataTable name.
						' Slots left as Nothing, such as from an empty grid, are skipped.
						For IndiceTabella As Integer = 0 To ptGrid.Length - 1
							If Not ptGrid(IndiceTabella) Is Nothing Then
								document.NewPage()
								document.Add(Chunk.NEWLINE)
								Dim p_Collector1 As New Paragraph(dtReport(IndiceTabella).TableName)
								p_Collector1.Font.Size = 16
								p_Collector1.Alignment = Element.ALIGN_CENTER
								document.Add(p_Collector1)
								document.Add(Chunk.NEWLINE)
								document.Add(ptGrid(IndiceTabella))
							End If
						Next
					End If


					' step 6: we close the document
					document.Close()
					' Closing the document first writes the remaining PDF content to the stream.
					fs.Close()
				End Using
			Catch ex As Exception
				' After this message the method leaves without the completion message and does not
				' open the report file.
				MessageBox.Show(ex.Message)
				Me.Cursor = Cursors.Default
				TSB_report.Enabled = True
				Exit Sub
			End Try

		Catch ex As Exception
			' Any failure outside the PDF writing block, such as the table copy or folder
			' creation, shows the error, restores the cursor and the button, and leaves with no report.
			MessageBox.Show(ex.Message)
			Me.Cursor = Cursors.Default
			TSB_report.Enabled = True
			Exit Sub
		End Try

		' The completion message shows the file name after two line breaks. It is reached only
		' when neither catch above returned.
		MessageBox.Show(String.Format("{0}{1}{2} {3}", StringaTesto1(3698), vbCrLf, vbCrLf, NameReport), StringaTesto1(4444), MessageBoxButtons.OK, MessageBoxIcon.Information)

		' Rebuilds the full path from the working folder and the report name, then passes it to
		' VisualizzaReport.
		FileReport = String.Format("{0}{1}{2}", Variabili.CartellaDiLavoro, System.IO.Path.DirectorySeparatorChar, NameReport)

		'Visualizza il file.
		VisualizzaReport(FileReport)

		' Restores the default cursor, as the two error exits also do.
		Me.Cursor = Cursors.Default

		' Enabled again when the method reaches its end; the early exits above also enable it
		' again.
		TSB_report.Enabled = True

	End Sub

#End Region

#End Region


End Class
