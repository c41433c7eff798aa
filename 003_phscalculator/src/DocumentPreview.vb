' Lets the user edit three header lines and choose a logo, then builds a multi-page A4 report with
' MigraDocCore, renders it to PDF with PdfSharpCore, saves it where the user picks and opens it
' with the shell. On load, the header lines are read from inireport.txt and the logo name from
' Logo.txt, both in Variabili.directoryuser. Printing writes the header lines back to
' inireport.txt. The phase values come from the shared Variabili.phase_parameters array, the row
' captions and results from the labels of the default Form1 instance, and the charts from three
' bitmaps in the user directory. CaricaLogo is shared by form load and the logo button, and keeps
' Variabili.FileNameLogo and the picture box in step with Logo.txt.
Imports System.IO
Imports System.Diagnostics
Imports PdfSharpCore
Imports PdfSharpCore.Drawing
Imports PdfSharpCore.Pdf
Imports MigraDocCore
Imports MigraDocCore.DocumentObjectModel
Imports MigraDocCore.DocumentObjectModel.Tables
Imports MigraDocCore.Rendering
Imports MigraDocCore.DocumentObjectModel.MigraDoc.DocumentObjectModel.Shapes

Public Class DocumentPreview
    ''' <summary>
    ''' Page size converted to points at 72 per inch: 21 cm is about 595.3 pt and 29.7 cm is about
    ''' 841.9 pt.
    ''' </summary>
    Dim A4Width As Double = XUnit.FromCentimeter(21).Point
    Dim A4Height As Double = XUnit.FromCentimeter(29.7).Point

    ''' <summary>
    ''' Set True for the whole of the Load handler and False once the controls are filled, so it
    ''' marks the time while the form is still filling its fields.
    ''' </summary>
    Public fg_load As Boolean = True

    Private Sub DocumentPreview_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fg_load = True

        Me.Text = "Print report"
        Button_Apply.Text = "Print"
        Button_Exit.Text = "Exit"
        Label1B.Text = "Report setup"
        Button1B_1.Text = "Logo"
        Label1B_1.Text = "First row setup text"
        Label1B_2.Text = "Second row setup text"
        Label1B_3.Text = "Third row setup text"

        ' A missing settings file is created with four "-" lines, so the read below always finds a
        ' file and the first three header texts become "-".
        If File.Exists(Variabili.directoryuser & "\inireport.txt") = False Then
            Variabili.header_row_0_header = ""
            Variabili.header_row_1_header = ""
            Variabili.header_row_2_header = ""
            File.WriteAllText(Variabili.directoryuser & "\inireport.txt", "-" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf & "-", System.Text.Encoding.UTF8)
        End If

        Dim testo As String = File.ReadAllText(Variabili.directoryuser & "\inireport.txt", System.Text.Encoding.UTF8)
        ' The text is split on CR only, so each piece after the first starts with the LF of the
        ' CRLF pair; the Trim loop strips it, turning "A\r\nB" into "A" and "B".
        Dim righe_testo As String() = testo.Split(vbCr)

        ' With fewer than three pieces, the indexing below throws, and all three headers are reset
        ' to empty, even any already assigned.
        Try
            For i As Integer = 0 To righe_testo.Length - 1
                righe_testo(i) = righe_testo(i).Trim
            Next
            Variabili.header_row_0_header = righe_testo(0)
            Variabili.header_row_1_header = righe_testo(1)
            Variabili.header_row_2_header = righe_testo(2)
        Catch ex As Exception
            Variabili.header_row_0_header = ""
            Variabili.header_row_1_header = ""
            Variabili.header_row_2_header = ""
        End Try

        TextBox1B_1.Text = Variabili.header_row_0_header
        TextBox1B_2.Text = Variabili.header_row_1_header
        TextBox1B_3.Text = Variabili.header_row_2_header

        ' Loads the logo named in Logo.txt, or white.png, into the preview box and sets
        ' Variabili.FileNameLogo for the report.
        CaricaLogo(PictureBox1B_0)

        fg_load = False
    End Sub
    ''' <summary>
    ''' Builds the whole document first and only then asks for a file name; the wait cursor and the
    ''' disabled Print button are restored at the end, whether the user saves or cancels.
    ''' </summary>
    Private Sub stampa()
        Button_Apply.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' The work below runs on the UI thread, so a repaint is forced now to show the disabled
        ' button and wait cursor before it starts.
        Me.Refresh()

        ' The logo path uses the name that CaricaLogo or the logo button last stored, inside the
        ' user directory.
        Variabili.path_logo_report = Variabili.directoryuser & "\" & Variabili.FileNameLogo
        ' PdfSharpCore needs a global image loader before ImageSource.FromFile can read images;
        ' ImageSharp with Rgba32 pixels is set as that loader.
        ImageSource.ImageSourceImpl = New PdfSharpCore.Utils.ImageSharpImageSource(Of SixLabors.ImageSharp.PixelFormats.Rgba32)()

        Dim myDocument As Document = New Document
        Dim myParagraph As Paragraph
        myDocument.DefaultPageSetup.PageFormat = PageFormat.A4
        myDocument.DefaultPageSetup.Orientation = Orientation.Portrait
        ' The 50 mm top margin leaves room for the page header, which holds the date line plus the
        ' 24 mm logo and text table.
        myDocument.DefaultPageSetup.TopMargin = "50mm"
        myDocument.DefaultPageSetup.BottomMargin = "15mm"
        myDocument.DefaultPageSetup.LeftMargin = "15mm"
        myDocument.DefaultPageSetup.RightMargin = "15mm"

        ' The text box contents override the values read at load and are written straight back, so
        ' the next load shows them. Three lines each ending in CRLF leave an empty fourth piece
        ' after the split.
        Variabili.header_row_0_header = TextBox1B_1.Text
        Variabili.header_row_1_header = TextBox1B_2.Text
        Variabili.header_row_2_header = TextBox1B_3.Text

        Variabili.header_row_0_footer = "copyright 2026 - GALDETIX - ITALY - www.galdetix.com"
        File.WriteAllText(Variabili.directoryuser & "\inireport.txt", Variabili.header_row_0_header & vbCrLf & Variabili.header_row_1_header & vbCrLf & Variabili.header_row_2_header & vbCrLf, System.Text.Encoding.UTF8)

        myDocument.Info.Title = Variabili.document_Info_Title
        myDocument.Info.Subject = Variabili.document_Info_Subject
        myDocument.Info.Author = Variabili.document_Info_Author

        Dim mySection As Section = myDocument.Sections.AddSection
        ' Right-aligned 6 pt header line: date, time, then "page/total". These are fields filled
        ' at render time, so each page shows its own number and the final count.
        myParagraph = mySection.Headers.Primary.AddParagraph
        myParagraph.Format.Font.Size = 6
        myParagraph.Format.Alignment = ParagraphAlignment.Right

        myParagraph.AddDateField("yyyy/MM/dd")
        myParagraph.AddText("  ")
        myParagraph.AddDateField("HH:mm:ss")
        myParagraph.AddText("  -  ")
        myParagraph.AddPageField()
        myParagraph.AddText("/")
        myParagraph.AddNumPagesField()
        myParagraph.AddText(ControlChars.Tab)

        ' Two-column header table: logo 60 mm plus text 120 mm gives 180 mm, the 210 mm width less
        ' the two 15 mm margins.
        Dim myTable_coosima As Table = mySection.Headers.Primary.AddTable
        myTable_coosima.Borders.Visible = True
        Dim column_Coosima As Column

        column_Coosima = myTable_coosima.AddColumn()

        column_Coosima = myTable_coosima.AddColumn()

        ' This default of 24 points applies to rows without a height of their own; the single row
        ' below sets 24 mm instead.
        myTable_coosima.Rows.HeightRule = RowHeightRule.Exactly
        myTable_coosima.Rows.Height = 24

        Dim myRow_coosima As Row
        myRow_coosima = myTable_coosima.AddRow()
        myRow_coosima.Height = "24mm"

        Dim cellx As Cell
        cellx = myRow_coosima.Cells(0)
        ' The width is set through the cell's column, so it applies to the whole column.
        cellx.Column.Width = "60mm"
        cellx.Borders.Visible = True
        cellx.Borders.Width = 0.2

        ' The logo is stretched to 58 × 23 mm without keeping its proportions, so any image fills
        ' the 60 × 24 mm cell with a small margin.
        Dim imagex As Shapes.Image = cellx.AddImage(ImageSource.FromFile(Variabili.path_logo_report))
        imagex.LockAspectRatio = False
        imagex.Width = "58mm"
        imagex.Height = "23mm"

        cellx = myRow_coosima.Cells(1)
        cellx.Borders.Visible = True
        cellx.Borders.Width = 0.2
        cellx.Column.Width = "120mm"

        cellx.AddParagraph(Variabili.header_row_0_header)
        cellx.AddParagraph(Variabili.header_row_1_header)
        cellx.AddParagraph(Variabili.header_row_2_header)
        ' Set after the paragraphs are added; the cell format still applies to them at render
        ' because they set no size of their own. 5 mm is about 14.2 pt.
        cellx.Format.Font.Size = "5mm"

        Dim myParagraph_footer1 As Paragraph = mySection.Footers.Primary.AddParagraph
        myParagraph_footer1.AddText(Variabili.header_row_0_footer)
        myParagraph_footer1.Format.Font.Size = 7
        myParagraph_footer1.Format.Alignment = ParagraphAlignment.Center

        Dim mytable_output As Table
        mytable_output = mySection.AddTable
        mytable_output.Borders.Width = 0.2
        mytable_output.Borders.Visible = False
        mytable_output.Format.Font.Name = "Times"
        mytable_output.Format.Font.Size = 10

        mytable_output.AddColumn("180mm")

        ' Records whether the last printed phase ended with a page break, so no extra break is
        ' added before the charts.
        Dim fg_cambiopagina As Boolean = False
        For i As Integer = 0 To (Variabili.phase_parameters.Length - 1)
            ' Phases with a duration of zero or less are left out, but numbering still uses the
            ' array index: if the second entry has zero duration, the report shows "Phase 1" then
            ' "Phase 3".
            If Variabili.phase_parameters(i).durata > 0 Then

                ' One-column title table: the empty first row works as spacing above the "Phase n"
                ' row.
                Dim mytable_output0 As Table
                mytable_output0 = mySection.AddTable
                mytable_output0.Borders.Width = 0.2
                mytable_output0.Borders.Visible = False
                mytable_output0.Format.Font.Name = "Times"
                mytable_output0.Format.Font.Size = 12

                mytable_output0.AddColumn("180mm")

                Dim row0 As Row = mytable_output0.AddRow
                Dim row As Row = mytable_output0.AddRow
                row.VerticalAlignment = VerticalAlignment.Center
                row.Cells(0).AddParagraph("Phase " & (i + 1).ToString)

                ' Four columns give 35 + 20 + 20 + 105 = 180 mm: caption, value, unit and
                ' description. Rows with no unit (drinking, posture, permeability, covered skin,
                ' reflectivity) get an empty third cell.
                Dim mytable_output2 As Table
                mytable_output2 = mySection.AddTable
                mytable_output2.Borders.Width = 0.2
                mytable_output2.Borders.Visible = True
                mytable_output2.Format.Font.Name = "Times"
                mytable_output2.Format.Font.Size = 8

                mytable_output2.AddColumn("35mm")
                mytable_output2.AddColumn("20mm")
                mytable_output2.AddColumn("20mm")
                mytable_output2.AddColumn("105mm")

                ' Captions, units and descriptions are read from the current text of the main
                ' form's labels, so the report follows whatever that form displays. The values
                ' come from the shared phase array.
                With Form1

                    Dim row001 As Row = mytable_output2.AddRow
                    row001.VerticalAlignment = VerticalAlignment.Center
                    row001.Cells(0).AddParagraph(.Label26.Text)
                    row001.Cells(1).AddParagraph(Variabili.phase_parameters(i).durata.ToString)
                    row001.Cells(2).AddParagraph(.Label27.Text)
                    row001.Cells(3).AddParagraph(.Label28.Text)

                    Dim row002 As Row = mytable_output2.AddRow
                    row002.VerticalAlignment = VerticalAlignment.Center
                    row002.Cells(0).AddParagraph(.Label7.Text)
                    row002.Cells(1).AddParagraph(Variabili.phase_parameters(i).temperatura_aria.ToString)
                    row002.Cells(2).AddParagraph(.Label29.Text)
                    row002.Cells(3).AddParagraph(.Label30.Text)

                    Dim row003 As Row = mytable_output2.AddRow
                    row003.VerticalAlignment = VerticalAlignment.Center
                    row003.Cells(0).AddParagraph(.Label8.Text)
                    row003.Cells(1).AddParagraph(Variabili.phase_parameters(i).temperatura_radiante.ToString)
                    row003.Cells(2).AddParagraph(.Label31.Text)
                    row003.Cells(3).AddParagraph(.Label32.Text)

                    Dim row005 As Row = mytable_output2.AddRow
                    row005.VerticalAlignment = VerticalAlignment.Center
                    row005.Cells(0).AddParagraph(.Label10.Text) ' velocita
                    row005.Cells(1).AddParagraph(Variabili.phase_parameters(i).velocita_aria.ToString)
                    row005.Cells(2).AddParagraph(.Label33.Text)
                    row005.Cells(3).AddParagraph(.Label34.Text)

                    Dim row006 As Row = mytable_output2.AddRow
                    row006.VerticalAlignment = VerticalAlignment.Center
                    row006.Cells(0).AddParagraph(.Label9.Text)
                    row006.Cells(1).AddParagraph(Variabili.phase_parameters(i).press_vap.ToString)
                    row006.Cells(2).AddParagraph(.Label35.Text)
                    row006.Cells(3).AddParagraph(.Label36.Text)

                    Dim row0007 As Row = mytable_output2.AddRow
                    row0007.VerticalAlignment = VerticalAlignment.Center
                    row0007.Cells(0).AddParagraph(.Label11.Text)
                    row0007.Cells(1).AddParagraph(Variabili.phase_parameters(i).acclimatato.ToString)
                    row0007.Cells(2).AddParagraph(.Label37.Text)
                    row0007.Cells(3).AddParagraph(.Label38.Text)

                    Dim row007 As Row = mytable_output2.AddRow
                    row007.VerticalAlignment = VerticalAlignment.Center
                    row007.Cells(0).AddParagraph(.Label13.Text)
                    row007.Cells(1).AddParagraph(Variabili.phase_parameters(i).bere.ToString)
                    row007.Cells(2).AddParagraph("")
                    row007.Cells(3).AddParagraph(.Label40.Text)

                    Dim row008 As Row = mytable_output2.AddRow
                    row008.VerticalAlignment = VerticalAlignment.Center
                    row008.Cells(0).AddParagraph(.Label15.Text)
                    row008.Cells(1).AddParagraph(Variabili.phase_parameters(i).altezza.ToString)
                    row008.Cells(2).AddParagraph(.Label41.Text)
                    row008.Cells(3).AddParagraph(.Label42.Text)

                    Dim row009 As Row = mytable_output2.AddRow
                    row009.VerticalAlignment = VerticalAlignment.Center
                    row009.Cells(0).AddParagraph(.Label14.Text)
                    row009.Cells(1).AddParagraph(Variabili.phase_parameters(i).peso.ToString)
                    row009.Cells(2).AddParagraph(.Label43.Text)
                    row009.Cells(3).AddParagraph(.Label44.Text)

                    Dim row0010 As Row = mytable_output2.AddRow
                    row0010.VerticalAlignment = VerticalAlignment.Center
                    row0010.Cells(0).AddParagraph(.Label16.Text)
                    row0010.Cells(1).AddParagraph(Variabili.phase_parameters(i).metabolismo.ToString)
                    row0010.Cells(2).AddParagraph(.Label45.Text)
                    row0010.Cells(3).AddParagraph(.Label46.Text)

                    Dim row0011 As Row = mytable_output2.AddRow
                    row0011.VerticalAlignment = VerticalAlignment.Center
                    row0011.Cells(0).AddParagraph(.Label12.Text)
                    row0011.Cells(1).AddParagraph(Variabili.phase_parameters(i).isolamento_vestiario.ToString)
                    row0011.Cells(2).AddParagraph(.Label47.Text)
                    row0011.Cells(3).AddParagraph(.Label48.Text)

                    Dim row0012 As Row = mytable_output2.AddRow
                    row0012.VerticalAlignment = VerticalAlignment.Center
                    row0012.Cells(0).AddParagraph(.Label6.Text)
                    row0012.Cells(1).AddParagraph(Variabili.phase_parameters(i).postura.ToString)
                    row0012.Cells(2).AddParagraph("")
                    row0012.Cells(3).AddParagraph(.Label50.Text)

                    Dim row0015 As Row = mytable_output2.AddRow
                    row0015.VerticalAlignment = VerticalAlignment.Center
                    row0015.Cells(0).AddParagraph(.Label17.Text)
                    row0015.Cells(1).AddParagraph(Variabili.phase_parameters(i).indice_permeabilita.ToString)
                    row0015.Cells(2).AddParagraph("")
                    row0015.Cells(3).AddParagraph(.Label52.Text)

                    Dim row0016 As Row = mytable_output2.AddRow
                    row0016.VerticalAlignment = VerticalAlignment.Center
                    row0016.Cells(0).AddParagraph(.Label18.Text)
                    row0016.Cells(1).AddParagraph(Variabili.phase_parameters(i).pelle_coperta.ToString)
                    row0016.Cells(2).AddParagraph("")
                    row0016.Cells(3).AddParagraph(.Label54.Text)

                    Dim row0017 As Row = mytable_output2.AddRow
                    row0017.VerticalAlignment = VerticalAlignment.Center
                    row0017.Cells(0).AddParagraph(.Label19.Text)
                    row0017.Cells(1).AddParagraph(Variabili.phase_parameters(i).riflettivita_vestiti.ToString)
                    row0017.Cells(2).AddParagraph("")
                    row0017.Cells(3).AddParagraph(.Label56.Text)

                    Dim row0018 As Row = mytable_output2.AddRow
                    row0018.VerticalAlignment = VerticalAlignment.Center
                    row0018.Cells(0).AddParagraph(.Label20.Text)
                    row0018.Cells(1).AddParagraph(Variabili.phase_parameters(i).angolo_theta.ToString)
                    row0018.Cells(2).AddParagraph(.Label57.Text)
                    row0018.Cells(3).AddParagraph(.Label58.Text)

                    Dim row0019 As Row = mytable_output2.AddRow
                    row0019.VerticalAlignment = VerticalAlignment.Center
                    row0019.Cells(0).AddParagraph(.Label21.Text)
                    row0019.Cells(1).AddParagraph(Variabili.phase_parameters(i).velocita_cammino.ToString)
                    row0019.Cells(2).AddParagraph(.Label59.Text)
                    row0019.Cells(3).AddParagraph(.Label60.Text)

                    Dim row0020 As Row = mytable_output2.AddRow
                    row0020.VerticalAlignment = VerticalAlignment.Center
                    row0020.Cells(0).AddParagraph(.Label22.Text)
                    row0020.Cells(1).AddParagraph(Variabili.phase_parameters(i).lavoro_meccanico.ToString)
                    row0020.Cells(2).AddParagraph(.Label61.Text)
                    row0020.Cells(3).AddParagraph(.Label62.Text)

                End With

                ' Set after the rows exist, as a default of exactly 12 pt for every row that has
                ' no height of its own. Longer text in a row is clipped, not wrapped onto a taller
                ' row.
                mytable_output2.Rows.HeightRule = RowHeightRule.Exactly
                mytable_output2.Rows.Height = 12

                ' The break follows the array index, not the count of printed phases. A break
                ' comes after indices 1, 3, 5 and so on. If index 1 is skipped, the phases at
                ' indices 0 and 2 share a page and the next break comes after index 3.
                If (i + 1) Mod 2 = 0 Then
                    mySection.AddPageBreak()
                    fg_cambiopagina = True
                Else
                    fg_cambiopagina = False
                End If
            End If
        Next

        ' If the last printed phase did not already end with a break, one is added so the first
        ' chart starts on a new page. With no printed phase at all, the flag is still False and
        ' the break is added.
        If fg_cambiopagina = False Then
            mySection.AddPageBreak()
        End If

        ' Each chart bitmap from the user directory is placed 177 mm wide with its aspect ratio
        ' locked, so its height follows the image, and each one gets its own page.
        Dim image_wtb = New Shapes.Image
        image_wtb = mySection.AddImage(ImageSource.FromFile(Variabili.directoryuser & "\tre.bmp"))
        image_wtb.Width = "177mm"
        image_wtb.LockAspectRatio = True

        mySection.AddPageBreak()

        Dim image_swp = New Shapes.Image
        image_swp = mySection.AddImage(ImageSource.FromFile(Variabili.directoryuser & "\swp.bmp"))
        image_swp.Width = "177mm"
        image_swp.LockAspectRatio = True

        mySection.AddPageBreak()

        Dim image_wloss = New Shapes.Image
        image_wloss = mySection.AddImage(ImageSource.FromFile(Variabili.directoryuser & "\waterloss.bmp"))
        image_wloss.Width = "177mm"
        image_wloss.LockAspectRatio = True

        ' One-column heading table: two empty rows give spacing after the last chart before the 16
        ' pt "Results:" line.
        Dim mytable_output3 As Table
        mytable_output3 = mySection.AddTable
        mytable_output3.Borders.Width = 0.2
        mytable_output3.Borders.Visible = False
        mytable_output3.Format.Font.Name = "Times"
        mytable_output3.Format.Font.Size = 16

        mytable_output3.AddColumn("180mm")

        Dim row3 As Row = mytable_output3.AddRow
        Dim row4 As Row = mytable_output3.AddRow
        Dim row5 As Row = mytable_output3.AddRow
        row5.VerticalAlignment = VerticalAlignment.Center
        row5.Cells(0).AddParagraph("Results:")

        ' Two-column results table, 50 mm caption and 20 mm value. Both texts are copied from the
        ' main form's result labels, so nothing is recalculated here.
        Dim mytable_output4 As Table
        mytable_output4 = mySection.AddTable
        mytable_output4.Borders.Width = 0.2
        mytable_output4.Borders.Visible = True
        mytable_output4.Format.Font.Name = "Times"
        mytable_output4.Format.Font.Size = 12

        mytable_output4.AddColumn("50mm")
        mytable_output4.AddColumn("20mm")

        With Form1

            Dim row5_1 As Row = mytable_output4.AddRow
            row5_1.VerticalAlignment = VerticalAlignment.Center
            row5_1.Cells(0).AddParagraph(.Label_text_finaltre.Text)
            row5_1.Cells(1).AddParagraph(.Label_finaltre.Text)

            Dim row5_2 As Row = mytable_output4.AddRow
            row5_2.VerticalAlignment = VerticalAlignment.Center
            row5_2.Cells(0).AddParagraph(.Label_text_waterloss.Text)
            row5_2.Cells(1).AddParagraph(.Label_waterloss.Text)

            Dim row5_3 As Row = mytable_output4.AddRow
            row5_3.VerticalAlignment = VerticalAlignment.Center
            row5_3.Cells(0).AddParagraph(.Label_text_dlimtre.Text)
            row5_3.Cells(1).AddParagraph(.Label_dlimtre.Text)

            Dim row5_4 As Row = mytable_output4.AddRow
            row5_4.VerticalAlignment = VerticalAlignment.Center
            row5_4.Cells(0).AddParagraph(.Label_text_dlim50.Text)
            row5_4.Cells(1).AddParagraph(.Label_dlimloss50.Text)

            Dim row5_5 As Row = mytable_output4.AddRow
            row5_5.VerticalAlignment = VerticalAlignment.Center
            row5_5.Cells(0).AddParagraph(.Label_text_dlim95.Text)
            row5_5.Cells(1).AddParagraph(.Label_dlimloss95.Text)

        End With

        ' Starts empty, so the dialog opens without a proposed file name.
        Dim nome_salvataggio As String = ""
        Dim NomePdf As String = ""

        With SaveFileDialog1
            .InitialDirectory = Variabili.directoryuser
            .DefaultExt = "pdf"
            .FileName = nome_salvataggio
            .Filter = "PDF file (*.pdf)|*.pdf"
            .FilterIndex = 1
            .OverwritePrompt = True
            .Title = "Report"
        End With

        ' On Cancel nothing is rendered and the built document is dropped.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Any error while rendering, saving or opening the PDF is caught here, so the cursor
            ' and button are always restored below. Only a PDF that was not saved is reported.
            Dim salvato As Boolean = False
            Try
                nome_salvataggio = SaveFileDialog1.FileName
                ' The dialog returns a full path, and Path.Combine returns an absolute second
                ' argument unchanged, so the user's chosen folder wins over the user directory.
                NomePdf = System.IO.Path.Combine(Variabili.directoryuser, nome_salvataggio)

                ' The False argument selects non-Unicode text encoding for the rendered PDF.
                Dim renderer As PdfDocumentRenderer = New PdfDocumentRenderer(False)
                renderer.Document = myDocument
                renderer.RenderDocument()
                renderer.PdfDocument.Save(NomePdf)
                ' Marks that the PDF is on disk, so a later failure, such as no program to open
                ' PDFs, is not reported as an error.
                salvato = True

                Dim argomenti As String = ""
                Dim proc As New Process
                With proc
                    ' Shell execute opens the saved PDF with whatever program the system
                    ' associates with .pdf.
                    .StartInfo.UseShellExecute = True
                    .StartInfo.Arguments = argomenti
                    .StartInfo.FileName = NomePdf
                    .Start()
                End With
            Catch ex As Exception
                If Not salvato Then MessageBox.Show(ex.Message)
            End Try
        End If

        Me.Cursor = Cursors.Default
        Button_Apply.Enabled = True
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        stampa()
    End Sub
    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub

#Region "logo"
    ''' <summary>
    ''' Copies the chosen image into the user directory under its own file name, records that name
    ''' in Logo.txt and reloads the preview from there.
    ''' </summary>
    Private Sub Button1B_1_Click(sender As Object, e As EventArgs) Handles Button1B_1.Click
        Dim percorso As String = ""

        With OpenFileDialog1
            .Filter = "Image files (*.jpg)|*.jpg|(*.png)|*.png|(*.bmp)|*.bmp"
            .FilterIndex = 1
            .Title = "Scelta logo"
            .FileName = ""
            .InitialDirectory = Variabili.directoryuser
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try
                ' With overwrite off, an existing file of the same name is kept and the error is
                ' ignored. Choosing a file that is already in the user directory also lands here,
                ' since it would be copied onto itself.
                File.Copy(OpenFileDialog1.FileName, Variabili.directoryuser & "\" & OpenFileDialog1.SafeFileName, False)
            Catch ex As Exception
            End Try

            Try
                Variabili.FileNameLogo = OpenFileDialog1.SafeFileName

                ' The image is copied into a new Bitmap before the stream closes. Image.FromStream
                ' needs its stream for the image's whole life, and the copy lets the file be
                ' closed and not stay locked.
                Dim fs As New System.IO.FileStream(Variabili.directoryuser & "\" & OpenFileDialog1.SafeFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                PictureBox1B_0.Image = New System.Drawing.Bitmap(System.Drawing.Image.FromStream(fs))
                fs.Close()
            Catch ex As Exception
                Variabili.FileNameLogo = "white.png"
                Dim fs As New System.IO.FileStream(Variabili.directoryuser & "\white.png", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                PictureBox1B_0.Image = New System.Drawing.Bitmap(System.Drawing.Image.FromStream(fs))
                fs.Close()
            End Try

            ' Line one is the logo file name. A second line is written because CaricaLogo accepts
            ' the file only when it has at least two lines.
            File.WriteAllText(Variabili.directoryuser & "\Logo.txt", Variabili.FileNameLogo & vbCrLf & "True")

            ' Reloads through the same path as form load, so FileNameLogo and the picture box both
            ' reflect what Logo.txt now holds.
            CaricaLogo(PictureBox1B_0)

        End If
    End Sub
    ''' <summary>
    ''' The logo name is the first line of Logo.txt, but only when the file has two or more lines. A
    ''' shorter file, or any read error such as a missing file, falls back to white.png. The image
    ''' is then loaded with no handler, so a missing image file makes the caller throw.
    ''' </summary>
    Private Sub CaricaLogo(ByRef picLogo As PictureBox)
        ' Nome logo + visibile
        Try
            Dim righe_logo As String() = File.ReadAllLines(Variabili.directoryuser & "\Logo.txt")
            If righe_logo.Length >= 2 Then
                Variabili.FileNameLogo = righe_logo(0).Trim

            Else
                Variabili.FileNameLogo = "white.png"
            End If
        Catch ex As Exception
            Variabili.FileNameLogo = "white.png"
        End Try

        Dim fs As New System.IO.FileStream(Variabili.directoryuser & "\" & Variabili.FileNameLogo, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        picLogo.Image = New System.Drawing.Bitmap(System.Drawing.Image.FromStream(fs))
        fs.Close()
    End Sub
#End Region

End Class
