Partial Public Class FormAnalisiDati
    Inherits System.Windows.Forms.Form

    Private Sub Form4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        flagScritte = False

        ' Each caption and its tooltip are read from the StringaTesto table by the same index, so
        ' a button shows identical caption and tooltip text; the trailing comments give the
        ' English text for each index.
        Me.Text = StringaTesto(5)  '(5)Analisi Dati
        ToolStripButton6.Text = StringaTesto(881)   '(881)"BAC"
        ToolStripButton6.ToolTipText = StringaTesto(881)      '"BAC"
        ConfigurazioneStandardToolStripMenuItem.Text = StringaTesto(882)    '(882)Standard
        ConfigurazioneStandardToolStripMenuItem.ToolTipText = StringaTesto(882)     '(882)Standard
        ConfigurazionePMVPPDToolStripMenuItem.Text = StringaTesto(883)      '(883)PMV PPD
        ConfigurazionePMVPPDToolStripMenuItem.ToolTipText = StringaTesto(883)     '(883)PMV PPD
        ToolStripButton3.Text = StringaTesto(111)   '(111)Statistiche Complessive
        ToolStripButton3.ToolTipText = StringaTesto(111)      '(111)Statistiche Complessive
        ToolStripButton2.Text = StringaTesto(112)    '(112)"Descrizione Canali"
        ToolStripButton2.ToolTipText = StringaTesto(112)      '"Descrizione Canali"
        ToolStripButton1.Text = StringaTesto(113)   '(113)Configurazione Grafici
        ToolStripButton1.ToolTipText = StringaTesto(113)    '(113)Configurazione Grafici
        ToolStripButton10.Text = StringaTesto(107)  '(107)"Discomfort Moderati"
        ToolStripButton10.ToolTipText = StringaTesto(107)    '"Discomfort Moderati"
        ToolStripButton9.Text = StringaTesto(108)  '(108)"Ambienti Moderati"
        ToolStripButton9.ToolTipText = StringaTesto(108)   '"Ambienti Moderati"
        ToolStripButton7.Text = StringaTesto(109)   '(109)"Ambienti Caldi"
        ToolStripButton7.ToolTipText = StringaTesto(109)     '"Ambienti Caldi"
        ToolStripButton8.Text = StringaTesto(110)   '(110)"Ambienti Severi Caldi"
        ToolStripButton8.ToolTipText = StringaTesto(110)     '"Ambienti Severi Caldi"
        ToolStripButton4.Text = StringaTesto(2601)
        ToolStripButton4.ToolTipText = StringaTesto(2601)
        ExportToolStripMenuItem.Text = StringaTesto(2602)
        ExportToolStripMenuItem.ToolTipText = StringaTesto(2602)
        SetupToolStripMenuItem.Text = StringaTesto(2603)
        SetupToolStripMenuItem.ToolTipText = StringaTesto(2603)
        ToolStripButton5.Text = StringaTesto(6)    '(6)Close
        ToolStripButton5.ToolTipText = StringaTesto(6)      '(6)Close

        ' The grids are hidden and AllCells autosizing is turned off while the table is filled.
        ' AllCells recomputes widths as cells change, so restoring it at the end sizes the columns
        ' once, after the data is in place.
        Me.Cursor = Cursors.WaitCursor
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.Visible = False
        DataGridView3.Visible = False


        SplitContainer1.Visible = False
        ' All four analysis buttons start disabled. The model and log-type branches below then
        ' enable only the ones that apply.
        ToolStripButton8.Enabled = False
        ToolStripButton7.Enabled = False
        ToolStripButton10.Enabled = False
        ToolStripButton9.Enabled = False
        ToolStripButton1.Enabled = True

        Me.WindowState = FormWindowState.Maximized
        ConfigurazionePMVPPDToolStripMenuItem.Checked = False
        ConfigurazioneStandardToolStripMenuItem.Checked = True
        ScrittePMV = False
        ' Two firmware names bypass the log-type rules. NomeFirmwareD leaves only button 7
        ' enabled, and NomeFirmwareE enables buttons 7 and 10.
        If Load_model_name_high = NomeFirmwareD Then
            ToolStripButton8.Enabled = False
            ToolStripButton7.Enabled = True
            ToolStripButton9.Enabled = False
            ToolStripButton10.Enabled = False
        ElseIf Load_model_name_high = NomeFirmwareE Then
            ToolStripButton8.Enabled = False
            ToolStripButton7.Enabled = True
            ToolStripButton9.Enabled = False
            ToolStripButton10.Enabled = True
        Else
            ' The log-type checks run in sequence, and the later ones overwrite the earlier ones.
            ' For example, with TipoFileLog "AB" and every Licenza flag true, the A block enables
            ' 7, 8, 9 and 10, then the B block clears them and re-enables only 10. A "C"
            ' afterwards would clear all four.
            If TipoFileLog.Contains("A") = True Or TipoFileLog.Contains("T") = True Then
                ToolStripButton10.Enabled = True
                ' Licenza(2) gates buttons 8 and 7 together, and Licenza(0) gates button 9.
                If Licenza(2) = True Then
                    ToolStripButton8.Enabled = True
                    ToolStripButton7.Enabled = True
                Else
                    ToolStripButton8.Enabled = False
                    ToolStripButton7.Enabled = False
                End If
                If Licenza(0) = True Then
                    ToolStripButton9.Enabled = True
                Else
                    ToolStripButton9.Enabled = False
                End If

            End If
            If TipoFileLog.Contains("B") = True Then
                ToolStripButton8.Enabled = False
                ToolStripButton7.Enabled = False
                ToolStripButton9.Enabled = False
                ToolStripButton10.Enabled = False
                ' For B logs, button 10 follows Licenza(1) alone.
                If Licenza(1) = True Then
                    ToolStripButton10.Enabled = True
                Else
                    ToolStripButton10.Enabled = False
                End If

            End If
            If TipoFileLog.Contains("C") = True Then
                ToolStripButton8.Enabled = False
                ToolStripButton7.Enabled = False
                ToolStripButton10.Enabled = False
                ToolStripButton9.Enabled = False
                ToolStripButton1.Enabled = True
            End If
        End If


        ' Models matching any of these four literal names skip filling the table here. Every other
        ' model gets InserisciDatiTabella at this point.
        If Load_model_name_high = "Model HD37AB1347" OrElse Load_model_name_high = "Model HD37B1347" OrElse Load_model_name_high = "Model HD21AB17" OrElse Load_model_name_high = "Model HD21AB" Then
        Else

            InserisciDatiTabella()
        End If

        ' The three CO2 firmware names fill the table in this block whatever the skip list above
        ' decided, and they have all four analysis buttons turned off.
        If Load_model_name_high = NomeFirmwareCO2 Or Load_model_name_high = NomeFirmwareCO2Compatto Or Load_model_name_high = NomeFirmwareCO2CompattoNoRH Then
            ToolStripButton7.Enabled = False
            ToolStripButton8.Enabled = False
            ToolStripButton9.Enabled = False
            ToolStripButton10.Enabled = False
            InserisciDatiTabella()
        End If

        SplitContainer1.Visible = True

        Me.Cursor = Cursors.Default
        ' Restores the AllCells autosizing switched off at the start, now that the grids are
        ' filled.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DataGridView1.Visible = True
        DataGridView3.Visible = True
        Me.Cursor = Cursors.Default

        ' Whatever the branches above decided, button 10 is enabled when loading finishes.
        ' Afterwards only the configuration menu handlers change it.
        ToolStripButton10.Enabled = True

        Dim MyArray() As String
        Dim Testosetup As String

        Try

            ' SetupText.txt in DirectFiles supplies the export separators, one per line, in this
            ' order: date, time, decimal, field. A missing or unreadable file throws, and the
            ' catch falls back to defaults.
            Testosetup = System.IO.File.ReadAllText(DirectFiles & "\SetupText.txt").Trim

            ' After the split, each piece is trimmed again, which strips whitespace left around
            ' it, such as the line feed of a CRLF pair when splitting on CR.
            MyArray = Testosetup.Split(CR)

            Separatore_Data_file_text = MyArray(0).Trim
            Separatore_Ora_file_text = MyArray(1).Trim
            Separatore_Decimale_file_text = MyArray(2).Trim
            ' A real tab would be removed by Trim, so the file writes the token "^t" instead and
            ' it is mapped to character 9 here.
            If MyArray(3).Trim = "^t" Then
                Separatore_Campo_file_text = Convert.ToChar(9)
            Else
                Separatore_Campo_file_text = MyArray(3).Trim
            End If

        Catch ex As Exception
            ' Fewer than four lines throws on the missing index, and every separator is then reset
            ' here. For example, a two-line file sets the date and time separators, fails at index
            ' 2, and ends with all four defaults, including the two already read.
            Separatore_Data_file_text = "/"
            Separatore_Ora_file_text = "."
            Separatore_Decimale_file_text = ","
            Separatore_Campo_file_text = ";"
        End Try

        ' flagScritte stays False for the whole load. Every handler in this form exits at once
        ' while it is False, so events raised during setup (rows removed while filling, menu item
        ' changes) are ignored.
        flagScritte = True
    End Sub


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If flagScritte = False Then Exit Sub
        ' Copies the model name into NomeProgramma before the description form opens.
        NomeProgramma = Load_model_name_high
        ' My.Forms returns the project's default instance, so repeated clicks show that same form
        ' instance.
        Call My.Forms.FormDescrizioneIngressi.Show()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If flagScritte = False Then Exit Sub
        Call My.Forms.FormVisualizzazioneGrafici.Show()
    End Sub


    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        If flagScritte = False Then Exit Sub

        ' B logs open the discomfort form. Any other log type goes through the environment
        ' selector below.
        If TipoFileLog.Contains("B") = True Then
            Call My.Forms.FormDiscomfortModerati.Show()
        Else


            ' The Select tests the value just assigned, so only case 1 runs. The assignment also
            ' leaves AnalisiTipoAmbiente at 1 after the click.
            AnalisiTipoAmbiente = 1

            Select Case AnalisiTipoAmbiente
                Case 1
                    Call My.Forms.FormAmbientiModerati.Show()
                Case 2
                    Call My.Forms.FormIREQ.Show()
                Case 3
                    Call My.Forms.FormAmbientiCaldi.Show()
                Case 4
                    Call My.Forms.FormAmbientiSeveriCaldi.Show()

            End Select

        End If

    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        If flagScritte = False Then Exit Sub

        ' Sets the shared AnalisiTipoAmbiente to 2, so the Select opens FormIREQ.
        AnalisiTipoAmbiente = 2

        Select Case AnalisiTipoAmbiente
            Case 1
                Call My.Forms.FormAmbientiModerati.Show()
            Case 2
                Call My.Forms.FormIREQ.Show()
            Case 3
                Call My.Forms.FormAmbientiCaldi.Show()
            Case 4
                Call My.Forms.FormAmbientiSeveriCaldi.Show()

        End Select

    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        If flagScritte = False Then Exit Sub

        ' Sets AnalisiTipoAmbiente to 3, so the Select opens FormAmbientiCaldi.
        AnalisiTipoAmbiente = 3

        Select Case AnalisiTipoAmbiente
            Case 1
                Call My.Forms.FormAmbientiModerati.Show()
            Case 2
                Call My.Forms.FormIREQ.Show()
            Case 3
                Call My.Forms.FormAmbientiCaldi.Show()
            Case 4
                Call My.Forms.FormAmbientiSeveriCaldi.Show()

        End Select

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        If flagScritte = False Then Exit Sub

        ' Sets AnalisiTipoAmbiente to 4, so the Select opens FormAmbientiSeveriCaldi.
        AnalisiTipoAmbiente = 4

        Select Case AnalisiTipoAmbiente
            Case 1
                Call My.Forms.FormAmbientiModerati.Show()
            Case 2
                Call My.Forms.FormIREQ.Show()
            Case 3
                Call My.Forms.FormAmbientiCaldi.Show()
            Case 4
                Call My.Forms.FormAmbientiSeveriCaldi.Show()

        End Select

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        If flagScritte = False Then Exit Sub

        ' Statistics index 0 serves A or T logs, and index 1 serves B logs. A log type holding
        ' both letters runs both, and one holding neither adds nothing.
        If TipoFileLog.Contains("A") = True Or TipoFileLog.Contains("T") = True Then
            InserimentoStatistica(0)
        End If

        If TipoFileLog.Contains("B") = True Then
            InserimentoStatistica(1)
        End If

        ' Turns AllCells autosizing back on, because removing rows switches it off.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If flagScritte = False Then Exit Sub
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' After loading, any row removal switches both grids to fixed widths. Column widths then stay
    ''' as they were until the statistics button sets AllCells again.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        If flagScritte = False Then Exit Sub
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
    End Sub

    ''' <summary>
    ''' Relabels both grids for the standard layout, hides the PMV-related columns, and rewrites the
    ''' header line of dati.csv to match. The firmware version picks between a layout without and
    ''' with the CO column.
    ''' </summary>
    Private Sub TestoConfigStandard()
        ' Load_firmware_ver_Low is parsed as a 16-bit integer, and a non-numeric value throws
        ' here. For example, "10" takes this older layout, and "11" or higher takes the layout
        ' with CO in column 12.
        If Convert.ToInt16(Load_firmware_ver_Low) < 11 Then

            With DataGridView1
                .Columns(0).HeaderText = " n. "
                .Columns(1).HeaderText = StringaTesto(42)    '(42)"Time"
                .Columns(2).HeaderText = " Lx_1 ( " & UnitMeasLux & " )"
                .Columns(3).HeaderText = " Lx_2 ( " & UnitMeasLux & " )"
                .Columns(4).HeaderText = " Ta ( " & UnitMeasTemp & " )"
                .Columns(5).HeaderText = " Trh ( " & UnitMeasTemp & " )"
                .Columns(6).HeaderText = " RH ( " & UnitMeasRh & " )"
                .Columns(7).HeaderText = " Va ( " & UnitMeasVelocity & " )"
                .Columns(8).HeaderText = " Flux ( " & UnitMeasFlusso & " )"
                .Columns(9).HeaderText = " Tva ( " & UnitMeasTemp & " )"
                .Columns(10).HeaderText = " CO2 ( " & UnitMeasCO2 & " )"
                .Columns(11).HeaderText = " Tr ( " & UnitMeasTemp & " )"

                ' In the older layout, DataGridView1 column 11 (Tr) and columns 12 and 13 are
                ' hidden. Their headers are not set in this branch, so any PMV and PPD headers
                ' stay from the last PMV relabel.
                .Columns(11).Visible = False
                .Columns(12).Visible = False
                .Columns(13).Visible = False
            End With

            ' DataGridView3 has no time column, so each field sits one index lower than in
            ' DataGridView1. For example, Tr is column 10 here and 11 there.
            With DataGridView3
                .Columns(0).HeaderText = StringaTesto(102)    '(102)"User Period n."
                .Columns(1).HeaderText = " Lx_1 ( " & UnitMeasLux & " )"
                .Columns(2).HeaderText = " Lx_2 ( " & UnitMeasLux & " )"
                .Columns(3).HeaderText = " Ta ( " & UnitMeasTemp & " )"
                .Columns(4).HeaderText = " Trh ( " & UnitMeasTemp & " )"
                .Columns(5).HeaderText = " RH ( " & UnitMeasRh & " )"
                .Columns(6).HeaderText = " Va ( " & UnitMeasVelocity & " )"
                .Columns(7).HeaderText = " Flux ( " & UnitMeasFlusso & " )"
                .Columns(8).HeaderText = " Tva ( " & UnitMeasTemp & " )"
                .Columns(9).HeaderText = " CO2 ( " & UnitMeasCO2 & " )"
                .Columns(10).HeaderText = " Tr ( " & UnitMeasTemp & " )"

                .Columns(10).Visible = False
                .Columns(11).Visible = False
                .Columns(12).Visible = False
            End With

            ' ReadAllLines throws if dati.csv does not exist, and an empty file has no element 0
            ' to replace. Either failure escapes this method.
            Dim objReader() As String = System.IO.File.ReadAllLines(DirectFiles & "\dati.csv", System.Text.Encoding.UTF8)

            If ScrittePMV = True Then
                ' The header is a semicolon-separated field list. The older standard layout has 12
                ' fields, and the version with Tg replaces the Ta/Trh pair with Tg/Ta.
                objReader(0) = "Counter;Date;Lx_1;Lx_2;Tg;Ta;RH;Va;Flux;Tva;CO2;Tr"
            Else
                objReader(0) = "Counter;Date;Lx_1;Lx_2;Ta;Trh;RH;Va;Flux;Tva;CO2;Tr"
            End If

            ' The file is deleted first because AppendAllText adds to existing content. The first
            ' append then recreates it, and each line is written back with CRLF in UTF-8.
            System.IO.File.Delete(DirectFiles & "\dati.csv")
            Dim Ciclo As Integer
            For Ciclo = 0 To objReader.Length - 1
                System.IO.File.AppendAllText(DirectFiles & "\dati.csv", objReader(Ciclo) & vbCrLf, System.Text.Encoding.UTF8)
            Next
        Else

            ' Newer firmware adds CO as column 12 of DataGridView1 and column 11 of DataGridView3,
            ' with PMV and PPD moving one place right.
            With DataGridView1
                .Columns(0).HeaderText = " n. "
                .Columns(1).HeaderText = StringaTesto(42)    '(42)"Time"
                .Columns(2).HeaderText = " Lx_1 ( " & UnitMeasLux & " )"
                .Columns(3).HeaderText = " Lx_2 ( " & UnitMeasLux & " )"
                .Columns(4).HeaderText = " Ta ( " & UnitMeasTemp & " )"
                .Columns(5).HeaderText = " Trh ( " & UnitMeasTemp & " )"
                .Columns(6).HeaderText = " RH ( " & UnitMeasRh & " )"
                .Columns(7).HeaderText = " Va ( " & UnitMeasVelocity & " )"
                .Columns(8).HeaderText = " Flux ( " & UnitMeasFlusso & " )"
                .Columns(9).HeaderText = " Tva ( " & UnitMeasTemp & " )"
                .Columns(10).HeaderText = " CO2 ( " & UnitMeasCO2 & " )"
                .Columns(11).HeaderText = " Tr ( " & UnitMeasTemp & " )"

                .Columns(12).HeaderText = " CO ( ppm ) "
                .Columns(13).HeaderText = " PMV "
                .Columns(14).HeaderText = " PPD ( % ) "


                ' Standard view hides Tr, PMV and PPD but leaves CO visible.
                .Columns(11).Visible = False
                .Columns(13).Visible = False
                .Columns(14).Visible = False
            End With

            With DataGridView3
                .Columns(0).HeaderText = StringaTesto(102)    '(102)"User Period n."
                .Columns(1).HeaderText = " Lx_1 ( " & UnitMeasLux & " )"
                .Columns(2).HeaderText = " Lx_2 ( " & UnitMeasLux & " )"
                .Columns(3).HeaderText = " Ta ( " & UnitMeasTemp & " )"
                .Columns(4).HeaderText = " Trh ( " & UnitMeasTemp & " )"
                .Columns(5).HeaderText = " RH ( " & UnitMeasRh & " )"
                .Columns(6).HeaderText = " Va ( " & UnitMeasVelocity & " )"
                .Columns(7).HeaderText = " Flux ( " & UnitMeasFlusso & " )"
                .Columns(8).HeaderText = " Tva ( " & UnitMeasTemp & " )"
                .Columns(9).HeaderText = " CO2 ( " & UnitMeasCO2 & " )"
                .Columns(10).HeaderText = " Tr ( " & UnitMeasTemp & " )"
                .Columns(11).HeaderText = " CO ( ppm ) "
                .Columns(12).HeaderText = " PMV "
                .Columns(13).HeaderText = " PPD ( % )"

                .Columns(10).Visible = False
                .Columns(12).Visible = False
                .Columns(13).Visible = False
            End With

            ' Same rewrite as the older branch, with CO appended to the field list, giving 13
            ' fields, or 15 with PMV and PPD.
            Dim objReader() As String = System.IO.File.ReadAllLines(DirectFiles & "\dati.csv", System.Text.Encoding.UTF8)

            If ScrittePMV = True Then
                objReader(0) = "Counter;Date;Lx_1;Lx_2;Tg;Ta;RH;Va;Flux;Tva;CO2;Tr;CO;PMV;PPD"
            Else
                objReader(0) = "Counter;Date;Lx_1;Lx_2;Ta;Trh;RH;Va;Flux;Tva;CO2;Tr;CO"
            End If

            System.IO.File.Delete(DirectFiles & "\dati.csv")
            Dim Ciclo As Integer
            For Ciclo = 0 To objReader.Length - 1
                System.IO.File.AppendAllText(DirectFiles & "\dati.csv", objReader(Ciclo) & vbCrLf, System.Text.Encoding.UTF8)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Mirrors TestoConfigStandard for the PMV/PPD view, showing the Tr, PMV and PPD columns. After
    ''' rewriting dati.csv it opens the five graph forms.
    ''' </summary>
    Private Sub TestoConfigPMV()
        If Convert.ToInt16(Load_firmware_ver_Low) < 11 Then

            With DataGridView1
                .Columns(0).HeaderText = " n. "
                .Columns(1).HeaderText = StringaTesto(42)    '(42)"Time"
                .Columns(2).HeaderText = " Lx_1 ( " & UnitMeasLux & " )"
                .Columns(3).HeaderText = " Lx_2 ( " & UnitMeasLux & " )"
                ' In this view the column that standard labels Ta is labelled Tg, and the column
                ' labelled Trh becomes Ta. Only headers change, not the data.
                .Columns(4).HeaderText = " Tg ( " & UnitMeasTemp & " )"
                .Columns(5).HeaderText = " Ta ( " & UnitMeasTemp & " )"
                .Columns(6).HeaderText = " RH ( " & UnitMeasRh & " )"
                .Columns(7).HeaderText = " Va ( " & UnitMeasVelocity & " )"
                .Columns(8).HeaderText = " Flux ( " & UnitMeasFlusso & " )"
                .Columns(9).HeaderText = " Tva ( " & UnitMeasTemp & " )"
                .Columns(10).HeaderText = " CO2 ( " & UnitMeasCO2 & " )"
                .Columns(11).HeaderText = " Tr ( " & UnitMeasTemp & " )"
                .Columns(12).HeaderText = " PMV "
                .Columns(13).HeaderText = " PPD ( % )"


                ' Tr, PMV and PPD become visible, reversing what the standard relabel hid.
                .Columns(11).Visible = True
                .Columns(12).Visible = True
                .Columns(13).Visible = True
            End With

            With DataGridView3
                .Columns(0).HeaderText = StringaTesto(102)    '(102)"User Period n."
                .Columns(1).HeaderText = " Lx_1 ( " & UnitMeasLux & " )"
                .Columns(2).HeaderText = " Lx_2 ( " & UnitMeasLux & " )"
                .Columns(3).HeaderText = " Tg ( " & UnitMeasTemp & " )"
                .Columns(4).HeaderText = " Ta ( " & UnitMeasTemp & " )"
                .Columns(5).HeaderText = " RH ( " & UnitMeasRh & " )"
                .Columns(6).HeaderText = " Va ( " & UnitMeasVelocity & " )"
                .Columns(7).HeaderText = " Flux ( " & UnitMeasFlusso & " )"
                .Columns(8).HeaderText = " Tva ( " & UnitMeasTemp & " )"
                .Columns(9).HeaderText = " CO2 ( " & UnitMeasCO2 & " )"
                .Columns(10).HeaderText = " Tr ( " & UnitMeasTemp & " )"
                .Columns(11).HeaderText = " PMV "
                .Columns(12).HeaderText = " PPD ( % )"

                .Columns(10).Visible = True
                .Columns(11).Visible = True
                .Columns(12).Visible = True
            End With

            Dim objReader() As String = System.IO.File.ReadAllLines(DirectFiles & "\dati.csv", System.Text.Encoding.UTF8)

            ' With ScrittePMV true, the older layout writes 14 fields, ending with PMV and PPD.
            If ScrittePMV = True Then
                objReader(0) = "Counter;Date;Lx_1;Lx_2;Tg;Ta;RH;Va;Flux;Tva;CO2;Tr;PMV;PPD"
            Else
                objReader(0) = "Counter;Date;Lx_1;Lx_2;Ta;Trh;RH;Va;Flux;Tva;CO2;Tr"
            End If

            ' Delete-then-append rewrite of dati.csv, as in TestoConfigStandard.
            System.IO.File.Delete(DirectFiles & "\dati.csv")
            Dim Ciclo As Integer
            For Ciclo = 0 To objReader.Length - 1
                System.IO.File.AppendAllText(DirectFiles & "\dati.csv", objReader(Ciclo) & vbCrLf, System.Text.Encoding.UTF8)
            Next

        Else

            With DataGridView1
                .Columns(0).HeaderText = " n. "
                .Columns(1).HeaderText = StringaTesto(42)    '(42)"Time"
                .Columns(2).HeaderText = " Lx_1 ( " & UnitMeasLux & " )"
                .Columns(3).HeaderText = " Lx_2 ( " & UnitMeasLux & " )"
                .Columns(4).HeaderText = " Tg ( " & UnitMeasTemp & " )"
                .Columns(5).HeaderText = " Ta ( " & UnitMeasTemp & " )"
                .Columns(6).HeaderText = " RH ( " & UnitMeasRh & " )"
                .Columns(7).HeaderText = " Va ( " & UnitMeasVelocity & " )"
                .Columns(8).HeaderText = " Flux ( " & UnitMeasFlusso & " )"
                .Columns(9).HeaderText = " Tva ( " & UnitMeasTemp & " )"
                .Columns(10).HeaderText = " CO2 ( " & UnitMeasCO2 & " )"
                .Columns(11).HeaderText = " Tr ( " & UnitMeasTemp & " )"
                .Columns(12).HeaderText = " CO ( ppm ) "

                .Columns(13).HeaderText = " PMV "
                .Columns(14).HeaderText = " PPD ( % )"

                ' Column 12 (CO) is left as it was, so CO visibility carries over from the
                ' standard view.
                .Columns(11).Visible = True
                .Columns(13).Visible = True
                .Columns(14).Visible = True
            End With

            With DataGridView3
                .Columns(0).HeaderText = StringaTesto(102)    '(102)"User Period n."
                .Columns(1).HeaderText = " Lx_1 ( " & UnitMeasLux & " )"
                .Columns(2).HeaderText = " Lx_2 ( " & UnitMeasLux & " )"
                .Columns(3).HeaderText = " Tg ( " & UnitMeasTemp & " )"
                .Columns(4).HeaderText = " Ta ( " & UnitMeasTemp & " )"
                .Columns(5).HeaderText = " RH ( " & UnitMeasRh & " )"
                .Columns(6).HeaderText = " Va ( " & UnitMeasVelocity & " )"
                .Columns(7).HeaderText = " Flux ( " & UnitMeasFlusso & " )"
                .Columns(8).HeaderText = " Tva ( " & UnitMeasTemp & " )"
                .Columns(9).HeaderText = " CO2 ( " & UnitMeasCO2 & " )"
                .Columns(10).HeaderText = " Tr ( " & UnitMeasTemp & " )"
                .Columns(11).HeaderText = " CO ( ppm ) "
                .Columns(12).HeaderText = " PMV "
                .Columns(13).HeaderText = " PPD ( % )"

                .Columns(10).Visible = True
                .Columns(12).Visible = True
                .Columns(13).Visible = True
            End With

            ' Newer firmware header, with CO placed between Tr and PMV.
            Dim objReader() As String = System.IO.File.ReadAllLines(DirectFiles & "\dati.csv", System.Text.Encoding.UTF8)

            If ScrittePMV = True Then
                objReader(0) = "Counter;Date;Lx_1;Lx_2;Tg;Ta;RH;Va;Flux;Tva;CO2;Tr;CO;PMV;PPD"
            Else
                objReader(0) = "Counter;Date;Lx_1;Lx_2;Ta;Trh;RH;Va;Flux;Tva;CO2;Tr;CO"
            End If

            System.IO.File.Delete(DirectFiles & "\dati.csv")
            Dim Ciclo As Integer
            For Ciclo = 0 To objReader.Length - 1
                System.IO.File.AppendAllText(DirectFiles & "\dati.csv", objReader(Ciclo) & vbCrLf, System.Text.Encoding.UTF8)
            Next
        End If

        ' The graph forms open only on the PMV path, after dati.csv has its new header.
        ' TestoConfigStandard opens none.
        Call My.Forms.FormGraphRep_Tg.Show()
        Call My.Forms.FormGraphRep_Ta.Show()
        Call My.Forms.FormGraphRep_RH.Show()
        Call My.Forms.FormGraphRep_Va.Show()
        Call My.Forms.FormGraphRep_Tr.Show()
    End Sub


    ''' <summary>
    ''' The two configuration items are kept mutually exclusive. The branch depends on this item's
    ''' Checked state when the handler runs: if unchecked, the PMV view is applied and button 10 is
    ''' enabled; otherwise the standard view is restored and button 10 is disabled.
    ''' </summary>
    Private Sub ConfigurazioneStandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurazioneStandardToolStripMenuItem.Click
        If flagScritte = False Then Exit Sub
        If ConfigurazioneStandardToolStripMenuItem.Checked = False Then
            ConfigurazionePMVPPDToolStripMenuItem.Checked = True
            ' ScrittePMV must be set before the relabel call, because that method reads it to
            ' choose the dati.csv header.
            ScrittePMV = True
            TestoConfigPMV()
            ToolStripButton10.Enabled = True
        Else
            ConfigurazionePMVPPDToolStripMenuItem.Checked = False
            ScrittePMV = False
            TestoConfigStandard()
            ToolStripButton10.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the standard handler. An unchecked PMV item switches to standard and disables
    ''' button 10, while a checked one applies the PMV view and enables it.
    ''' </summary>
    Private Sub ConfigurazionePMVPPDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurazionePMVPPDToolStripMenuItem.Click
        If flagScritte = False Then Exit Sub
        If ConfigurazionePMVPPDToolStripMenuItem.Checked = False Then
            ConfigurazioneStandardToolStripMenuItem.Checked = True
            ' Set before TestoConfigStandard runs so its header choice follows the new mode.
            ScrittePMV = False
            TestoConfigStandard()
            ToolStripButton10.Enabled = False
        Else
            ConfigurazioneStandardToolStripMenuItem.Checked = False
            ScrittePMV = True
            TestoConfigPMV()
            ToolStripButton10.Enabled = True
        End If

    End Sub

End Class
