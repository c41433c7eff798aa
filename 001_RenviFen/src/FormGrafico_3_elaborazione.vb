''' <summary>
''' Shows a set of logged measurements as a time chart of up to four curves in a ZedGraph pane, in a
''' window one third of the screen high, placed under two other graph forms. On load, StartMonitor
''' picks a path from the shared firmware model name, operating program and firmware version. The
''' IAQ path reads an XML DataSet, path A parses a semicolon-separated text file, and paths B, C, C1
''' and C2 read measurement arrays already in memory. Each path sets up the pane, adds four curves
''' for display slots 8 to 11 of grafo_elaborazione, fills their points through a loader that calls
''' a per-sample value reader, then autoscales and redraws. The value readers report a sample to
''' skip through the shared fg_qualificatore flag, which the loader reads right after each call.
''' </summary>
Public Class FormGrafico_3_elaborazione

    ''' <summary>
    ''' The capacity is fixed here, when the form is built. RollingPointPairList is a circular
    ''' buffer, so once more points than this are added the oldest are overwritten. The A, B, C, C1
    ''' and C2 paths build new lists with NumeroCampioni as it is then, so curves already on the
    ''' pane keep their own points.
    ''' </summary>
    Dim List0 As New ZedGraph.RollingPointPairList(NumeroCampioni)
    Dim List1 As New ZedGraph.RollingPointPairList(NumeroCampioni)
    Dim List2 As New ZedGraph.RollingPointPairList(NumeroCampioni)
    Dim List3 As New ZedGraph.RollingPointPairList(NumeroCampioni)
    ''' <summary>
    ''' curve0 to curve3 belong to display slots 8 to 11 of grafo_elaborazione, in that order, drawn
    ''' blue, green, red and black. The loaders add points only through their Points lists. Only
    ''' CaricaDati moves any of them to the Y2 axis.
    ''' </summary>
    Dim curve0 As ZedGraph.LineItem
    Dim curve1 As ZedGraph.LineItem
    Dim curve2 As ZedGraph.LineItem
    Dim curve3 As ZedGraph.LineItem
    ''' <summary>
    ''' Shared result flag between the caricaDato* readers and their loaders. Each reader clears it
    ''' on entry and sets it when the sample must not be plotted. The loader therefore has to test
    ''' it before the next reader call, which would overwrite it.
    ''' </summary>
    Dim fg_qualificatore As Boolean


    ''' <summary>
    ''' Sizes the window to the full screen width and one third of its height, then builds the chart
    ''' at once, so the data is loaded before the form is first shown.
    ''' </summary>
    Private Sub FormGrafico_2_elaborazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        flag_marker_elaborazione = False
        Me.Text = StringaTesto(68)
        Me.Width = My.Computer.Screen.Bounds.Width
        ' Screen height divided by 3 gives a Double that is converted to Integer for Height, e.g.
        ' 1080 gives 360 and 1000 gives 333.
        Me.Height = My.Computer.Screen.Bounds.Height / 3
        ' The top edge is the sum of the heights of the first two graph forms, so this window sits
        ' directly under them when they are stacked from y = 0, e.g. heights 360 and 360 put it at
        ' y = 720.
        Me.Location = New Point(0, FormGrafico_1_elaborazione.Height + FormGrafico_2_elaborazione.Height)
        StartMonitor()
    End Sub

    ''' <summary>
    ''' Each test here is a separate If, so more than one path can run and add its own four curves
    ''' to the same pane. An IAQ model name runs MonitorTool_IAQ whatever the program is. Prog_A,
    ''' Prog_B and Prog_C pick one of the others.
    ''' </summary>
    Private Sub StartMonitor()
        If Load_model_name_high = NomeFirmwareCO2 Or Load_model_name_high = NomeFirmwareCO2Compatto Or Load_model_name_high = NomeFirmwareCO2CompattoNoRH Then
            MonitorTool_IAQ()
        End If
        If ProgrammaOperativo = Prog_A Then MonitorTool_A()
        If ProgrammaOperativo = Prog_B Then MonitorTool_B()
        If ProgrammaOperativo = Prog_C Then
            ' A high version containing "A" (case-sensitive) splits on the low part: "10" gives
            ' C1, while "11" or "12" gives C2. The low part must parse as a 16-bit integer or
            ' Convert.ToInt16 throws. A high version without "A" goes to the plain C path.
            If Load_firmware_ver_High.Contains("A") Then
                If Convert.ToInt16(Load_firmware_ver_Low) < 11 Then
                    MonitorTool_C1()
                Else
                    MonitorTool_C2()
                End If
            Else
                MonitorTool_C()
            End If
        End If
    End Sub

#Region "MONITOR TOOL IAQ"
    ''' <summary>
    ''' Loads the logged table from an XML file with its schema and blanks bad cells to "0". It sets
    ''' NumeroCampioni to the row count, builds four curves and adds one point per row to each slot
    ''' that isn't "--", with the timestamp from column 1 on X. It then autoscales.
    ''' </summary>
    Private Sub MonitorTool_IAQ()
        Dim ds As New DataSet
        Dim dt, dt1 As DataTable
        Dim filepath As String
        ' The data file shares the base name of csiNameFile, with ".dlg" swapped for ".xml", and
        ' is looked up in the xName folder under DirectTemp.
        Dim NomeFileDat = csiNameFile.Replace(".dlg", ".xml")


        filepath = DirectTemp + "\" + xName + "\" + NomeFileDat
        ' ReadSchema applies the schema written inside the file, so the columns get their declared
        ' types, and Tables(0) is the table it defines.
        ds.ReadXml(filepath, XmlReadMode.ReadSchema)

        dt1 = ds.Tables(0)
        ' dt and dt1 refer to the same DataTable object, so a cell set through dt is seen by the
        ' loop that reads dt1.
        dt = ds.Tables(0)

        ' Walks every cell column by column. Text "ERR." and empty cells become "0". That includes
        ' DBNull cells, which Convert.ToString turns into "". The per-row conversion below then
        ' reads a number instead of failing.
        For colonna = 0 To dt1.Columns.Count - 1
            For riga = 0 To dt1.Rows.Count - 1
                Try
                    If Convert.ToString(dt1.Rows(riga)(colonna)) = "ERR." Or Convert.ToString(dt1.Rows(riga)(colonna)) = "" Then
                        dt.Rows(riga)(colonna) = "0"
                    End If
                Catch ex As Exception
                    dt.Rows(riga)(colonna) = "0"
                End Try
            Next
        Next

        ' Sets the shared NumeroCampioni to the row count. The lists below are sized from it, so a
        ' table of 120 rows gives four lists of capacity 120 and no point is overwritten. Code
        ' outside this path that reads NumeroCampioni then sees this count.
        NumeroCampioni = dt.Rows.Count

        'scala temperatura
        With ZedGraphControl1.GraphPane

            .XAxis.Type = ZedGraph.AxisType.Date
            ' Builds a two-line tick label, date above time, joined by CR LF. With separators "/"
            ' and ":" the format is "dd/MM/yyyy" then "HH:mm:ss".
            .XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + Chr(13) + Chr(10) + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"
            .Title.IsVisible = False
            .XAxis.Title.Text = ""
            .YAxis.Title.Text = ""
            .Y2Axis.Title.Text = ""
            .XAxis.Title.IsVisible = False
            .YAxis.Title.IsVisible = False
            .Y2Axis.Title.IsVisible = False

            'asse orizzontale
            .XAxis.Scale.Min = 0
            .XAxis.Scale.Max = NumeroCampioni
            .YAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.MinorGrid.IsVisible = False
            .IsFontsScaled = False


            ' asse verticale sinistro
            .YAxis.Scale.Min = -50
            .YAxis.Scale.Max = 150

            'asse verticale destro
            .Y2Axis.Scale.Min = 0
            .Y2Axis.Scale.Max = 5000
            .Y2Axis.IsVisible = True
            .Y2Axis.MajorTic.IsOpposite = False
            .Y2Axis.MinorTic.IsOpposite = False
            .Y2Axis.MajorGrid.IsVisible = False
            .Y2Axis.MinorGrid.IsVisible = False
            .Y2Axis.Scale.Align = ZedGraph.AlignP.Center


            ' Autoscale flags are switched back on here after the fixed ranges above. The values
            ' these flags hold when AxisChange runs decide how the axes are scaled.
            .YAxis.Scale.MinAuto = True
            .YAxis.Scale.MaxAuto = True
            .Y2Axis.Scale.MinAuto = True
            .Y2Axis.Scale.MaxAuto = True

            Dim symbolRotator As New ZedGraph.ColorSymbolRotator
            Dim cvals(9) As Color


            .Title.IsVisible = False
            .XAxis.Title.IsVisible = False
            .YAxis.Title.IsVisible = False
            .Y2Axis.Title.IsVisible = False

            ' New lists are made on every call, sized to the row count just read, so the capacity
            ' given when the form was built does not limit this path.
            List0 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List1 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List2 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List3 = New ZedGraph.RollingPointPairList(NumeroCampioni)

            cvals(0) = Color.Blue
            cvals(1) = Color.Green
            cvals(2) = Color.Red
            cvals(3) = Color.Black

            ' A curve is added for every slot, including slots set to "--". Such a curve gets no
            ' points and only a legend entry with that text.
            curve0 = .AddCurve(grafo_elaborazione(8).testo, List0, cvals(0), ZedGraph.SymbolType.Default)
            curve1 = .AddCurve(grafo_elaborazione(9).testo, List1, cvals(1), ZedGraph.SymbolType.Default)
            curve2 = .AddCurve(grafo_elaborazione(10).testo, List2, cvals(2), ZedGraph.SymbolType.Default)
            curve3 = .AddCurve(grafo_elaborazione(11).testo, List3, cvals(3), ZedGraph.SymbolType.Default)

            .YAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.MinorGrid.IsVisible = False
            .IsFontsScaled = False

            ' Manually set the axis range
            .XAxis.Type = ZedGraph.AxisType.Date
            .XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + Chr(13) + Chr(10) + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"
            ' Both ends of the fill use the same color, so the 45 degree gradient draws as a plain
            ' background behind the pane and the chart area.
            .Fill = New ZedGraph.Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45.0F)
            .Chart.Fill = New ZedGraph.Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45.0F)

            .YAxis.Scale.Min = -50
            .YAxis.Scale.Max = 150

            .Y2Axis.Scale.Min = 0
            .Y2Axis.Scale.Max = 5000
            .Y2Axis.IsVisible = True
            .Y2Axis.MajorTic.IsOpposite = False
            .Y2Axis.MinorTic.IsOpposite = False
            .Y2Axis.MajorGrid.IsVisible = False
            .Y2Axis.MinorGrid.IsVisible = False
            .Y2Axis.Scale.Align = ZedGraph.AlignP.Center


            curve0.Line.Width = 1
            curve1.Line.Width = 1
            curve2.Line.Width = 1
            curve3.Line.Width = 1
            Dim index As Integer = 0

            Dim tlist0, tlist1, tlist2, tlist3 As ZedGraph.IPointListEdit
            tlist0 = curve0.Points
            tlist1 = curve1.Points
            tlist2 = curve2.Points
            tlist3 = curve3.Points
            Dim val As Double
            Dim TempoLog As ZedGraph.XDate


            ' Row index runs from 0 to NumeroCampioni - 1, one point per row per active slot. An
            ' empty table makes the loop run zero times.
            For index = 0 To (NumeroCampioni - 1)
                ' Column 1 holds the sample time as text. Convert.ToDateTime parses it with the
                ' current culture, so its day and month order must match the machine settings.
                TempoLog = Convert.ToDateTime(dt.Rows(index).Item(1).Trim)
                If grafo_elaborazione(8).testo <> "--" Then
                    ' The slot text is used as a column name, so slot 8 set to "CO2" reads column
                    ' "CO2", and a name that isn't a column makes the row lookup throw. The cell
                    ' is converted to Double late-bound, so a cell blanked to "0" plots at zero.
                    val = dt.Rows(index).Item(grafo_elaborazione(8).testo)
                    ' XDate converts to a Double day count with the time of day as the fraction. A
                    ' sample at noon lands at .5 past its day's whole number, which the Date axis
                    ' turns back into the label format.
                    tlist0.Add(CType(TempoLog, Double), val)
                End If

                If grafo_elaborazione(9).testo <> "--" Then
                    val = dt.Rows(index).Item(grafo_elaborazione(9).testo)
                    tlist1.Add(CType(TempoLog, Double), val)
                End If

                If grafo_elaborazione(10).testo <> "--" Then
                    val = dt.Rows(index).Item(grafo_elaborazione(10).testo)
                    tlist2.Add(CType(TempoLog, Double), val)
                End If

                If grafo_elaborazione(11).testo <> "--" Then
                    val = dt.Rows(index).Item(grafo_elaborazione(11).testo)
                    tlist3.Add(CType(TempoLog, Double), val)
                End If

            Next



            ' Set after all points are in, so that AxisChange computes X, Y and Y2 ranges from the
            ' loaded data.
            .YAxis.Scale.MinAuto = True
            .YAxis.Scale.MaxAuto = True
            .Y2Axis.Scale.MinAuto = True
            .Y2Axis.Scale.MaxAuto = True
            .XAxis.Scale.MinAuto = True
            .XAxis.Scale.MaxAuto = True

            ' AxisChange recomputes scales and tick layout from the current points, and Invalidate
            ' schedules the repaint that shows them.
            ZedGraphControl1.AxisChange()
            ZedGraphControl1.Invalidate()

        End With
    End Sub


#End Region

#Region "MONITOR TOOL PROGRAMMA A"
    ''' <summary>
    ''' Path A has the same pane setup as IAQ, but points come from dati.csv in DirectFiles through
    ''' CaricaDati, which also moves pressure and gas curves to the right axis.
    ''' </summary>
    Private Sub MonitorTool_A()
        With ZedGraphControl1.GraphPane
            Dim symbolRotator As New ZedGraph.ColorSymbolRotator
            Dim cvals(9) As Color


            .Title.IsVisible = False
            .XAxis.Title.IsVisible = False
            .YAxis.Title.IsVisible = False
            .Y2Axis.Title.IsVisible = False

            List0 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List1 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List2 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List3 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            cvals(0) = Color.Blue
            cvals(1) = Color.Green
            cvals(2) = Color.Red
            cvals(3) = Color.Black

            curve0 = .AddCurve(grafo_elaborazione(8).testo, List0, cvals(0), ZedGraph.SymbolType.Default)
            curve1 = .AddCurve(grafo_elaborazione(9).testo, List1, cvals(1), ZedGraph.SymbolType.Default)
            curve2 = .AddCurve(grafo_elaborazione(10).testo, List2, cvals(2), ZedGraph.SymbolType.Default)
            curve3 = .AddCurve(grafo_elaborazione(11).testo, List3, cvals(3), ZedGraph.SymbolType.Default)

            .XAxis.Scale.Min = 0
            .XAxis.Scale.Max = NumeroCampioni
            .YAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.MinorGrid.IsVisible = False
            .IsFontsScaled = False
            ' Manually set the axis range
            .XAxis.Type = ZedGraph.AxisType.Date
            .XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + Chr(13) + Chr(10) + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"
            .Fill = New ZedGraph.Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45.0F)
            .Chart.Fill = New ZedGraph.Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45.0F)
            .YAxis.Scale.Min = -50
            .YAxis.Scale.Max = 150

            .Y2Axis.Scale.Min = 600
            .Y2Axis.Scale.Max = 1200
            .Y2Axis.IsVisible = True
            .Y2Axis.MajorTic.IsOpposite = False
            .Y2Axis.MinorTic.IsOpposite = False
            .Y2Axis.MajorGrid.IsVisible = False
            .Y2Axis.MinorGrid.IsVisible = False
            .Y2Axis.Scale.Align = ZedGraph.AlignP.Center

            curve0.Line.Width = 1
            curve1.Line.Width = 1
            curve2.Line.Width = 1
            curve3.Line.Width = 1


            ' Writes the shared NomeFile. The B and C paths pass NomeFile on as they find it and
            ' do not set it.
            NomeFile = DirectFiles + "\" + "dati.csv"

            CaricaDati(NomeFile)

            ' Autoscale is enabled only after CaricaDati has filled the curves, so AxisChange fits
            ' the axes to the parsed values.
            .YAxis.Scale.MinAuto = True
            .YAxis.Scale.MaxAuto = True
            .Y2Axis.Scale.MinAuto = True
            .Y2Axis.Scale.MaxAuto = True
            .XAxis.Scale.MinAuto = True
            .XAxis.Scale.MaxAuto = True

            ZedGraphControl1.AxisChange()
            ZedGraphControl1.Invalidate()

        End With
    End Sub

    ''' <summary>
    ''' Returns the time of one text line: field 1 after splitting on ';', with the "Date=" prefix
    ''' removed and spaces trimmed, e.g. "x;Date= 10:15:00;..." yields 10:15 today. i and count take
    ''' no part in the result.
    ''' </summary>
    Private Function caricaData(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Date
        Dim valore_letto As String = strDato
        Dim s() As String
        Dim val As Date

        s = valore_letto.Split(";"c)
        val = Convert.ToDateTime(s(1).Replace("Date=", "").Trim)

        Return val
    End Function

    ''' <summary>
    ''' Returns the value of one text line for slot i, picking the field by the slot's label. It
    ''' sets fg_qualificatore instead when that field is missing or isn't a number.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double
        Dim s() As String
        Dim val As Double

        'controllo separatore decimale
        If SeparatoreDecimale <> "." Then
            strDato = Replace(strDato, ".", SeparatoreDecimale)
        End If

        s = strDato.Split(";"c)

        val = Nothing
        fg_qualificatore = False
        ' Fixed column map by label: Tw 2, Tg 3, Ta 4, Pr 5, RH 6, Va 7, Tr 8, WBGT-i 9, WBGT-o
        ' 10, WCI 11. Matching is case-sensitive, so "Rh" matches none of them.
        Select Case grafo_elaborazione(i).testo
            Case "Tw"
                Try
                    val = CDbl(s(2))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Tg"
                Try
                    val = CDbl(s(3))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Ta"
                Try
                    val = CDbl(s(4))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Pr"
                Try
                    val = CDbl(s(5))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "RH"
                Try
                    val = CDbl(s(6))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Va"
                Try
                    val = CDbl(s(7))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Tr"
                Try
                    val = CDbl(s(8))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "WBGT-i"
                Try
                    val = CDbl(s(9))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "WBGT-o"
                Try
                    val = CDbl(s(10))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "WCI"
                Try
                    val = CDbl(s(11))
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
        End Select
        ' A label with no case here returns 0 with the flag clear, so the caller plots a point at
        ' zero for it.
        Return val
    End Function

    ''' <summary>
    ''' Fills the four curves from a semicolon-separated text file, one line per sample. Lines are
    ''' read from index 1 up to NumeroCampioni, and a slot gets a point only when its reader leaves
    ''' fg_qualificatore clear.
    ''' </summary>
    Private Sub CaricaDati(ByVal PathFile As String)
        Dim TotText As String
        Dim Valori() As String
        Dim index As Integer = 0

        Dim TempoLog As ZedGraph.XDate
        Dim tlist0, tlist1, tlist2, tlist3 As ZedGraph.IPointListEdit

        ' With no curves on the pane there is nothing to fill, so the file is not even read.
        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If

        ' A curve moves to the right axis when its own slot (8 to 11) holds Pr, CO2, CO or
        ' Patm. IsY2Axis is only ever set True
        ' here, never back to False. This is the only place that assigns curves to Y2. The IAQ, B
        ' and C paths leave every curve on the left axis.
        If grafo_elaborazione(8).testo = "Pr" Or grafo_elaborazione(8).testo = "CO2" Or grafo_elaborazione(8).testo = "CO" Or grafo_elaborazione(8).testo = "Patm" Then curve0.IsY2Axis = True
        If grafo_elaborazione(9).testo = "Pr" Or grafo_elaborazione(9).testo = "CO2" Or grafo_elaborazione(9).testo = "CO" Or grafo_elaborazione(9).testo = "Patm" Then curve1.IsY2Axis = True
        If grafo_elaborazione(10).testo = "Pr" Or grafo_elaborazione(10).testo = "CO2" Or grafo_elaborazione(10).testo = "CO" Or grafo_elaborazione(10).testo = "Patm" Then curve2.IsY2Axis = True
        If grafo_elaborazione(11).testo = "Pr" Or grafo_elaborazione(11).testo = "CO2" Or grafo_elaborazione(11).testo = "CO" Or grafo_elaborazione(11).testo = "Patm" Then curve3.IsY2Axis = True


        ' Returns only when all four curves are Nothing. If any one exists the code goes on and
        ' uses all four Points lists.
        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then Return
                End If
            End If
        End If

        tlist0 = curve0.Points
        tlist1 = curve1.Points
        tlist2 = curve2.Points
        tlist3 = curve3.Points

        TotText = My.Computer.FileSystem.ReadAllText(PathFile)
        ' CR LF pairs become lone CR, so splitting on CR gives one entry per line for either
        ' ending. E.g. "h<CR><LF>a<CR><LF>b" gives "h", "a", "b". A bare LF is kept inside its
        ' line.
        TotText = TotText.Replace(vbCrLf, vbCr)
        Valori = TotText.Split(Chr(13))

        Dim val As Double

        ' Starts at 1, so entry 0 is never plotted. The file must have at least NumeroCampioni + 1
        ' lines, or Valori(index) is out of range.
        For index = 1 To NumeroCampioni
            TempoLog = caricaData(0, index, Valori(index))

            If grafo_elaborazione(8).testo <> "--" Then
                val = caricaDato(8, index, Valori(index))
                ' A skipped sample adds no point, so the line joins the points on either side of
                ' it.
                If fg_qualificatore = False Then tlist0.Add(CType(TempoLog, Double), val)
            End If

            If grafo_elaborazione(9).testo <> "--" Then
                val = caricaDato(9, index, Valori(index))
                If fg_qualificatore = False Then tlist1.Add(CType(TempoLog, Double), val)
            End If

            If grafo_elaborazione(10).testo <> "--" Then
                val = caricaDato(10, index, Valori(index))
                If fg_qualificatore = False Then tlist2.Add(CType(TempoLog, Double), val)
            End If

            If grafo_elaborazione(11).testo <> "--" Then
                val = caricaDato(11, index, Valori(index))
                If fg_qualificatore = False Then tlist3.Add(CType(TempoLog, Double), val)
            End If
        Next


        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub
    ''' <summary>
    ''' Replaces ZedGraph's built-in English context menu captions with the program's localized
    ''' strings from StringaTesto. Items whose caption is not listed keep their text.
    ''' </summary>
    Private Sub ZedGraphControl1_ContextMenuBuilder(ByVal sender As ZedGraph.ZedGraphControl, ByVal menuStrip As System.Windows.Forms.ContextMenuStrip, ByVal mousePt As System.Drawing.Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState) Handles ZedGraphControl1.ContextMenuBuilder
        Dim menuItem As ToolStripMenuItem
        For Each menuItem In menuStrip.Items
            Dim stringa As String
            ' The caption is captured before any change and each test compares against it, so at
            ' most one replacement applies per item.
            stringa = menuItem.Text
            If stringa = "Un-Zoom" Then menuItem.Text = StringaTesto(100)
            If stringa = "Copy" Then menuItem.Text = StringaTesto(99)
            If stringa = "Save Image As..." Then menuItem.Text = StringaTesto(93)
            If stringa = "Page Setup..." Then menuItem.Text = StringaTesto(94)
            If stringa = "Print..." Then menuItem.Text = StringaTesto(95)
            If stringa = "Show Point Values" Then menuItem.Text = StringaTesto(96)
            If stringa = "Undo All Zoom/Pan" Then menuItem.Text = StringaTesto(97)
            If stringa = "Set Scale to Default" Then menuItem.Text = StringaTesto(98)
        Next
    End Sub
#End Region

#Region "GRAFICO MONITOR PROGRAMMA B"

    ''' <summary>
    ''' Path B has the same pane setup as A without the background fill, and it reads the
    ''' MisDiscomfort array through CaricaDatiProgB. No curve here is moved to the Y2 axis.
    ''' </summary>
    Private Sub MonitorTool_B()
        With ZedGraphControl1.GraphPane
            Dim symbolRotator As New ZedGraph.ColorSymbolRotator
            Dim cvals(9) As Color

            .Title.IsVisible = False
            .XAxis.Title.IsVisible = False
            .YAxis.Title.IsVisible = False
            .Y2Axis.Title.IsVisible = False
            List0 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List1 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List2 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List3 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            cvals(0) = Color.Blue
            cvals(1) = Color.Green
            cvals(2) = Color.Red
            cvals(3) = Color.Black

            curve0 = .AddCurve(grafo_elaborazione(8).testo, List0, cvals(0), ZedGraph.SymbolType.Default)
            curve1 = .AddCurve(grafo_elaborazione(9).testo, List1, cvals(1), ZedGraph.SymbolType.Default)
            curve2 = .AddCurve(grafo_elaborazione(10).testo, List2, cvals(2), ZedGraph.SymbolType.Default)
            curve3 = .AddCurve(grafo_elaborazione(11).testo, List3, cvals(3), ZedGraph.SymbolType.Default)

            .XAxis.Scale.Min = 0
            .XAxis.Scale.Max = NumeroCampioni
            .YAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.MinorGrid.IsVisible = False
            .IsFontsScaled = False
            ' Manually set the axis range
            .XAxis.Type = ZedGraph.AxisType.Date
            .XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + Chr(13) + Chr(10) + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"
            .YAxis.Scale.Min = -50
            .YAxis.Scale.Max = 150

            .Y2Axis.Scale.Min = 600
            .Y2Axis.Scale.Max = 1200
            .Y2Axis.IsVisible = True
            .Y2Axis.MajorTic.IsOpposite = False
            .Y2Axis.MinorTic.IsOpposite = False
            .Y2Axis.MajorGrid.IsVisible = False
            .Y2Axis.MinorGrid.IsVisible = False
            .Y2Axis.Scale.Align = ZedGraph.AlignP.Center

            curve0.Line.Width = 1
            curve1.Line.Width = 1
            curve2.Line.Width = 1
            curve3.Line.Width = 1
            CaricaDatiProgB(NomeFile)

            .YAxis.Scale.MinAuto = True
            .YAxis.Scale.MaxAuto = True
            .Y2Axis.Scale.MinAuto = True
            .Y2Axis.Scale.MaxAuto = True
            .XAxis.Scale.MinAuto = True
            .XAxis.Scale.MaxAuto = True

            ZedGraphControl1.AxisChange()
            ZedGraphControl1.Invalidate()

        End With
    End Sub

    ''' <summary>
    ''' Fills the four curves from MisDiscomfort entries 0 to NumeroCampioni - 1. The array must
    ''' hold at least that many entries. PathFile is not read.
    ''' </summary>
    Private Sub CaricaDatiProgB(ByVal PathFile As String)
        Dim index As Integer = 0
        Dim TempoLog As ZedGraph.XDate
        Dim tlist0, tlist1, tlist2, tlist3 As ZedGraph.IPointListEdit

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If

        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then Return
                End If
            End If
        End If

        tlist0 = curve0.Points
        tlist1 = curve1.Points
        tlist2 = curve2.Points
        tlist3 = curve3.Points

        Dim val As Double
        For index = 0 To (NumeroCampioni - 1)
            ' DateLog keeps a "Date=" prefix, which is removed before parsing with the current
            ' culture.
            TempoLog = Convert.ToDateTime(MisDiscomfort(index).DateLog.Replace("Date=", "").Trim)
            If grafo_elaborazione(8).testo <> "--" Then
                val = caricaDatoProgB(8, index)
                If fg_qualificatore = False Then tlist0.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(9).testo <> "--" Then
                val = caricaDatoProgB(9, index)
                If fg_qualificatore = False Then tlist1.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(10).testo <> "--" Then
                val = caricaDatoProgB(10, index)
                If fg_qualificatore = False Then tlist2.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(11).testo <> "--" Then
                val = caricaDatoProgB(11, index)
                If fg_qualificatore = False Then tlist3.Add(CType(TempoLog, Double), val)
            End If
        Next

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Returns the measurement for slot i from MisDiscomfort(count) by label: Th, Tb, Tn, Tk, Tf,
    ''' Tp or Dt. Any other label returns 0 with fg_qualificatore clear.
    ''' </summary>
    Private Function caricaDatoProgB(ByVal i As Integer, ByVal count As Integer) As Double
        Dim val As Double

        val = Nothing
        fg_qualificatore = False
        Select Case grafo_elaborazione(i).testo
            Case "Th"
                ' An empty qual marks a usable reading. Any qualifier text sets the flag and
                ' leaves val at 0, so the loader adds no point for that sample.
                If MisDiscomfort(count).Th.qual = "" Then val = MisDiscomfort(count).Th.meas Else fg_qualificatore = True
            Case "Tb"
                If MisDiscomfort(count).Tb.qual = "" Then val = MisDiscomfort(count).Tb.meas Else fg_qualificatore = True
            Case "Tn"
                If MisDiscomfort(count).Tn.qual = "" Then val = MisDiscomfort(count).Tn.meas Else fg_qualificatore = True
            Case "Tk"
                If MisDiscomfort(count).Tk.qual = "" Then val = MisDiscomfort(count).Tk.meas Else fg_qualificatore = True
            Case "Tf"
                If MisDiscomfort(count).Tf.qual = "" Then val = MisDiscomfort(count).Tf.meas Else fg_qualificatore = True
            Case "Tp"
                If MisDiscomfort(count).Tp.qual = "" Then val = MisDiscomfort(count).Tp.meas Else fg_qualificatore = True
            Case "Dt"
                If MisDiscomfort(count).Dt.qual = "" Then val = MisDiscomfort(count).Dt.meas Else fg_qualificatore = True
        End Select
        Return val
    End Function

#End Region

#Region "GRAFICO MONITOR PROGRAMMA C"
    ''' <summary>
    ''' Path C has the same pane setup as B, but values come from the MisuraC array through
    ''' CaricaDatiProgC. It is used when the high firmware version has no "A".
    ''' </summary>
    Private Sub MonitorTool_C()
        With ZedGraphControl1.GraphPane
            Dim symbolRotator As New ZedGraph.ColorSymbolRotator
            Dim cvals(9) As Color

            .Title.IsVisible = False
            .XAxis.Title.IsVisible = False
            .YAxis.Title.IsVisible = False
            .Y2Axis.Title.IsVisible = False
            List0 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List1 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List2 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List3 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            cvals(0) = Color.Blue
            cvals(1) = Color.Green
            cvals(2) = Color.Red
            cvals(3) = Color.Black

            curve0 = .AddCurve(grafo_elaborazione(8).testo, List0, cvals(0), ZedGraph.SymbolType.Default)
            curve1 = .AddCurve(grafo_elaborazione(9).testo, List1, cvals(1), ZedGraph.SymbolType.Default)
            curve2 = .AddCurve(grafo_elaborazione(10).testo, List2, cvals(2), ZedGraph.SymbolType.Default)
            curve3 = .AddCurve(grafo_elaborazione(11).testo, List3, cvals(3), ZedGraph.SymbolType.Default)

            .XAxis.Scale.Min = 0
            .XAxis.Scale.Max = NumeroCampioni
            .YAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.MinorGrid.IsVisible = False
            .IsFontsScaled = False
            ' Manually set the axis range
            .XAxis.Type = ZedGraph.AxisType.Date
            .XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + Chr(13) + Chr(10) + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"
            .YAxis.Scale.Min = -50
            .YAxis.Scale.Max = 150

            .Y2Axis.Scale.Min = 600
            .Y2Axis.Scale.Max = 1200
            .Y2Axis.IsVisible = True
            .Y2Axis.MajorTic.IsOpposite = False
            .Y2Axis.MinorTic.IsOpposite = False
            .Y2Axis.MajorGrid.IsVisible = False
            .Y2Axis.MinorGrid.IsVisible = False
            .Y2Axis.Scale.Align = ZedGraph.AlignP.Center

            curve0.Line.Width = 1
            curve1.Line.Width = 1
            curve2.Line.Width = 1
            curve3.Line.Width = 1
            CaricaDatiProgC(NomeFile)

            .YAxis.Scale.MinAuto = True
            .YAxis.Scale.MaxAuto = True
            .Y2Axis.Scale.MinAuto = True
            .Y2Axis.Scale.MaxAuto = True
            .XAxis.Scale.MinAuto = True
            .XAxis.Scale.MaxAuto = True

            ZedGraphControl1.AxisChange()
            ZedGraphControl1.Invalidate()

        End With
    End Sub

    ''' <summary>
    ''' Same loop as CaricaDatiProgB over MisuraC entries 0 to NumeroCampioni - 1, using
    ''' caricaDatoProgC for values. PathFile is not read.
    ''' </summary>
    Private Sub CaricaDatiProgC(ByVal PathFile As String)
        Dim index As Integer = 0
        Dim TempoLog As ZedGraph.XDate
        Dim tlist0, tlist1, tlist2, tlist3 As ZedGraph.IPointListEdit

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If

        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then Return
                End If
            End If
        End If

        tlist0 = curve0.Points
        tlist1 = curve1.Points
        tlist2 = curve2.Points
        tlist3 = curve3.Points

        Dim val As Double
        For index = 0 To (NumeroCampioni - 1)
            TempoLog = Convert.ToDateTime(MisuraC(index).DateLog.Replace("Date=", "").Trim)
            If grafo_elaborazione(8).testo <> "--" Then
                val = caricaDatoProgC(8, index)
                If fg_qualificatore = False Then tlist0.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(9).testo <> "--" Then
                val = caricaDatoProgC(9, index)
                If fg_qualificatore = False Then tlist1.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(10).testo <> "--" Then
                val = caricaDatoProgC(10, index)
                If fg_qualificatore = False Then tlist2.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(11).testo <> "--" Then
                val = caricaDatoProgC(11, index)
                If fg_qualificatore = False Then tlist3.Add(CType(TempoLog, Double), val)
            End If
        Next

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Label to field map for MisuraC: Lx, Ta, Trh, Rh reads RH, Va, Flux reads Fl, and Tva reads
    ''' Tv. A qualifier skips the sample, and an unlisted label returns 0.
    ''' </summary>
    Private Function caricaDatoProgC(ByVal i As Integer, ByVal count As Integer) As Double
        Dim val As Double

        val = Nothing
        fg_qualificatore = False
        Select Case grafo_elaborazione(i).testo
            Case "Lx"
                If MisuraC(count).Lx.qual = "" Then val = MisuraC(count).Lx.meas Else fg_qualificatore = True
            Case "Ta"
                If MisuraC(count).Ta.qual = "" Then val = MisuraC(count).Ta.meas Else fg_qualificatore = True
            Case "Trh"
                If MisuraC(count).Trh.qual = "" Then val = MisuraC(count).Trh.meas Else fg_qualificatore = True
            Case "Rh"
                If MisuraC(count).RH.qual = "" Then val = MisuraC(count).RH.meas Else fg_qualificatore = True
            Case "Va"
                If MisuraC(count).Va.qual = "" Then val = MisuraC(count).Va.meas Else fg_qualificatore = True
            Case "Flux"
                If MisuraC(count).Fl.qual = "" Then val = MisuraC(count).Fl.meas Else fg_qualificatore = True
            Case "Tva"
                If MisuraC(count).Tv.qual = "" Then val = MisuraC(count).Tv.meas Else fg_qualificatore = True
        End Select
        Return val
    End Function

#End Region

#Region "GRAFICO MONITOR PROGRAMMA C2"
    ''' <summary>
    ''' Path C2 is chosen for an "A" high version with low part 11 or more. Its setup matches C, and
    ''' data comes from MisuraC2 through CaricaDatiProgC2.
    ''' </summary>
    Private Sub MonitorTool_C2()
        With ZedGraphControl1.GraphPane
            Dim symbolRotator As New ZedGraph.ColorSymbolRotator
            Dim cvals(9) As Color

            .Title.IsVisible = False
            .XAxis.Title.IsVisible = False
            .YAxis.Title.IsVisible = False
            .Y2Axis.Title.IsVisible = False
            List0 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List1 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List2 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List3 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            cvals(0) = Color.Blue
            cvals(1) = Color.Green
            cvals(2) = Color.Red
            cvals(3) = Color.Black

            curve0 = .AddCurve(grafo_elaborazione(8).testo, List0, cvals(0), ZedGraph.SymbolType.Default)
            curve1 = .AddCurve(grafo_elaborazione(9).testo, List1, cvals(1), ZedGraph.SymbolType.Default)
            curve2 = .AddCurve(grafo_elaborazione(10).testo, List2, cvals(2), ZedGraph.SymbolType.Default)
            curve3 = .AddCurve(grafo_elaborazione(11).testo, List3, cvals(3), ZedGraph.SymbolType.Default)

            .XAxis.Scale.Min = 0
            .XAxis.Scale.Max = NumeroCampioni
            .YAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.MinorGrid.IsVisible = False
            .IsFontsScaled = False
            ' Manually set the axis range
            .XAxis.Type = ZedGraph.AxisType.Date
            .XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + Chr(13) + Chr(10) + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"
            .YAxis.Scale.Min = -50
            .YAxis.Scale.Max = 150

            .Y2Axis.Scale.Min = 600
            .Y2Axis.Scale.Max = 1200
            .Y2Axis.IsVisible = True
            .Y2Axis.MajorTic.IsOpposite = False
            .Y2Axis.MinorTic.IsOpposite = False
            .Y2Axis.MajorGrid.IsVisible = False
            .Y2Axis.MinorGrid.IsVisible = False
            .Y2Axis.Scale.Align = ZedGraph.AlignP.Center

            curve0.Line.Width = 1
            curve1.Line.Width = 1
            curve2.Line.Width = 1
            curve3.Line.Width = 1
            CaricaDatiProgC2(NomeFile)


            .YAxis.Scale.MinAuto = True
            .YAxis.Scale.MaxAuto = True
            .Y2Axis.Scale.MinAuto = True
            .Y2Axis.Scale.MaxAuto = True
            .XAxis.Scale.MinAuto = True
            .XAxis.Scale.MaxAuto = True

            ZedGraphControl1.AxisChange()
            ZedGraphControl1.Invalidate()

        End With
    End Sub

    ''' <summary>
    ''' Same loop as CaricaDatiProgC but over MisuraC2, with values from caricaDatoProgC2.
    ''' </summary>
    Private Sub CaricaDatiProgC2(ByVal PathFile As String)
        Dim index As Integer = 0
        Dim TempoLog As ZedGraph.XDate
        Dim tlist0, tlist1, tlist2, tlist3 As ZedGraph.IPointListEdit

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If

        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then Return
                End If
            End If
        End If

        tlist0 = curve0.Points
        tlist1 = curve1.Points
        tlist2 = curve2.Points
        tlist3 = curve3.Points

        Dim val As Double
        For index = 0 To (NumeroCampioni - 1)
            TempoLog = Convert.ToDateTime(MisuraC2(index).DateLog.Replace("Date=", "").Trim)
            If grafo_elaborazione(8).testo <> "--" Then
                val = caricaDatoProgC2(8, index)
                If fg_qualificatore = False Then tlist0.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(9).testo <> "--" Then
                val = caricaDatoProgC2(9, index)
                If fg_qualificatore = False Then tlist1.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(10).testo <> "--" Then
                val = caricaDatoProgC2(10, index)
                If fg_qualificatore = False Then tlist2.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(11).testo <> "--" Then
                val = caricaDatoProgC2(11, index)
                If fg_qualificatore = False Then tlist3.Add(CType(TempoLog, Double), val)
            End If
        Next
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub


    ''' <summary>
    ''' Extends the C map with Lx_1, CO2 and CO, and has no plain Lx case. Labels and qualifier
    ''' handling otherwise match caricaDatoProgC.
    ''' </summary>
    Private Function caricaDatoProgC2(ByVal i As Integer, ByVal count As Integer) As Double
        Dim val As Double

        val = Nothing
        fg_qualificatore = False
        Select Case grafo_elaborazione(i).testo
            Case "Lx_1"
                If MisuraC2(count).Lx_1.qual = "" Then val = MisuraC2(count).Lx_1.meas Else fg_qualificatore = True
            Case "Ta"
                If MisuraC2(count).Ta.qual = "" Then val = MisuraC2(count).Ta.meas Else fg_qualificatore = True
            Case "Trh"
                If MisuraC2(count).Trh.qual = "" Then val = MisuraC2(count).Trh.meas Else fg_qualificatore = True
            Case "Rh"
                If MisuraC2(count).RH.qual = "" Then val = MisuraC2(count).RH.meas Else fg_qualificatore = True
            Case "Va"
                If MisuraC2(count).Va.qual = "" Then val = MisuraC2(count).Va.meas Else fg_qualificatore = True
            Case "Flux"
                If MisuraC2(count).Fl.qual = "" Then val = MisuraC2(count).Fl.meas Else fg_qualificatore = True
            Case "Tva"
                If MisuraC2(count).Tv.qual = "" Then val = MisuraC2(count).Tv.meas Else fg_qualificatore = True
            Case "CO2"
                If MisuraC2(count).CO2.qual = "" Then val = MisuraC2(count).CO2.meas Else fg_qualificatore = True
            Case "CO"
                If MisuraC2(count).CO.qual = "" Then val = MisuraC2(count).CO.meas Else fg_qualificatore = True
        End Select
        Return val
    End Function
#End Region

#Region "GRAFICO MONITOR PROGRAMMA C1"
    ''' <summary>
    ''' Path C1 is chosen for an "A" high version with low part below 11, e.g. "10". Its setup
    ''' matches C, and data comes from MisuraC1 through CaricaDatiProgC1.
    ''' </summary>
    Private Sub MonitorTool_C1()
        With ZedGraphControl1.GraphPane
            Dim symbolRotator As New ZedGraph.ColorSymbolRotator
            Dim cvals(9) As Color

            .Title.IsVisible = False
            .XAxis.Title.IsVisible = False
            .YAxis.Title.IsVisible = False
            .Y2Axis.Title.IsVisible = False
            List0 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List1 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List2 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            List3 = New ZedGraph.RollingPointPairList(NumeroCampioni)
            cvals(0) = Color.Blue
            cvals(1) = Color.Green
            cvals(2) = Color.Red
            cvals(3) = Color.Black

            curve0 = .AddCurve(grafo_elaborazione(8).testo, List0, cvals(0), ZedGraph.SymbolType.Default)
            curve1 = .AddCurve(grafo_elaborazione(9).testo, List1, cvals(1), ZedGraph.SymbolType.Default)
            curve2 = .AddCurve(grafo_elaborazione(10).testo, List2, cvals(2), ZedGraph.SymbolType.Default)
            curve3 = .AddCurve(grafo_elaborazione(11).testo, List3, cvals(3), ZedGraph.SymbolType.Default)

            .XAxis.Scale.Min = 0
            .XAxis.Scale.Max = NumeroCampioni
            .YAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.MinorGrid.IsVisible = False
            .IsFontsScaled = False
            ' Manually set the axis range
            .XAxis.Type = ZedGraph.AxisType.Date
            .XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + Chr(13) + Chr(10) + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"
            .YAxis.Scale.Min = -50
            .YAxis.Scale.Max = 150

            .Y2Axis.Scale.Min = 600
            .Y2Axis.Scale.Max = 1200
            .Y2Axis.IsVisible = True
            .Y2Axis.MajorTic.IsOpposite = False
            .Y2Axis.MinorTic.IsOpposite = False
            .Y2Axis.MajorGrid.IsVisible = False
            .Y2Axis.MinorGrid.IsVisible = False
            .Y2Axis.Scale.Align = ZedGraph.AlignP.Center

            curve0.Line.Width = 1
            curve1.Line.Width = 1
            curve2.Line.Width = 1
            curve3.Line.Width = 1
            CaricaDatiProgC1(NomeFile)


            .YAxis.Scale.MinAuto = True
            .YAxis.Scale.MaxAuto = True
            .Y2Axis.Scale.MinAuto = True
            .Y2Axis.Scale.MaxAuto = True
            .XAxis.Scale.MinAuto = True
            .XAxis.Scale.MaxAuto = True

            ZedGraphControl1.AxisChange()
            ZedGraphControl1.Invalidate()

        End With
    End Sub

    ''' <summary>
    ''' Same loop as CaricaDatiProgC but over MisuraC1, with values from caricaDatoProgC1.
    ''' </summary>
    Private Sub CaricaDatiProgC1(ByVal PathFile As String)
        Dim index As Integer = 0
        Dim TempoLog As ZedGraph.XDate
        Dim tlist0, tlist1, tlist2, tlist3 As ZedGraph.IPointListEdit

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If

        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then Return
                End If
            End If
        End If

        tlist0 = curve0.Points
        tlist1 = curve1.Points
        tlist2 = curve2.Points
        tlist3 = curve3.Points

        Dim val As Double
        For index = 0 To (NumeroCampioni - 1)
            TempoLog = Convert.ToDateTime(MisuraC1(index).DateLog.Replace("Date=", "").Trim)
            If grafo_elaborazione(8).testo <> "--" Then
                val = caricaDatoProgC1(8, index)
                If fg_qualificatore = False Then tlist0.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(9).testo <> "--" Then
                val = caricaDatoProgC1(9, index)
                If fg_qualificatore = False Then tlist1.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(10).testo <> "--" Then
                val = caricaDatoProgC1(10, index)
                If fg_qualificatore = False Then tlist2.Add(CType(TempoLog, Double), val)
            End If
            If grafo_elaborazione(11).testo <> "--" Then
                val = caricaDatoProgC1(11, index)
                If fg_qualificatore = False Then tlist3.Add(CType(TempoLog, Double), val)
            End If
        Next

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Same labels as caricaDatoProgC2 minus CO: a slot labelled "CO" matches no case and returns 0
    ''' with the flag clear.
    ''' </summary>
    Private Function caricaDatoProgC1(ByVal i As Integer, ByVal count As Integer) As Double
        Dim val As Double

        val = Nothing
        fg_qualificatore = False
        Select Case grafo_elaborazione(i).testo
            Case "Lx_1"
                If MisuraC1(count).Lx_1.qual = "" Then val = MisuraC1(count).Lx_1.meas Else fg_qualificatore = True
            Case "Ta"
                If MisuraC1(count).Ta.qual = "" Then val = MisuraC1(count).Ta.meas Else fg_qualificatore = True
            Case "Trh"
                If MisuraC1(count).Trh.qual = "" Then val = MisuraC1(count).Trh.meas Else fg_qualificatore = True
            Case "Rh"
                If MisuraC1(count).RH.qual = "" Then val = MisuraC1(count).RH.meas Else fg_qualificatore = True
            Case "Va"
                If MisuraC1(count).Va.qual = "" Then val = MisuraC1(count).Va.meas Else fg_qualificatore = True
            Case "Flux"
                If MisuraC1(count).Fl.qual = "" Then val = MisuraC1(count).Fl.meas Else fg_qualificatore = True
            Case "Tva"
                If MisuraC1(count).Tv.qual = "" Then val = MisuraC1(count).Tv.meas Else fg_qualificatore = True
            Case "CO2"
                If MisuraC1(count).CO2.qual = "" Then val = MisuraC1(count).CO2.meas Else fg_qualificatore = True
        End Select
        Return val
    End Function


#End Region


End Class
