' Builds a second chart window that plots up to four recorded measurement series against time with
' ZedGraph. On load the window sizes itself and then picks one loader from the instrument model
' and the operating program. Each MonitorTool_* routine sets up the pane, creates four rolling
' lists and binds them to four curves (blue, green, red, black) named after the selections in
' grafo_elaborazione entries 4 to 7. It then fills those curves from an XML file, a semicolon CSV
' file or one of the global measurement arrays. The per-value readers report a rejected value
' through the shared field fg_qualificatore, which each loader checks right after the call. At the
' end the axes are switched back to automatic ranges and the control is redrawn.
Imports ZedGraph
Public Class FormGrafico_2_elaborazione

    ''' <summary>
    ''' RollingPointPairList is a fixed-size circular buffer: once it is full, each Add drops the
    ''' oldest point. These initializers take NumeroCampioni as it is when the form is created; the
    ''' A, B and C monitors build new lists with NumeroCampioni as it is then. With capacity 100 and
    ''' 150 records, only the last 100 are drawn.
    ''' </summary>
    Dim List0 As RollingPointPairList = New RollingPointPairList(NumeroCampioni), List1 As RollingPointPairList = New RollingPointPairList(NumeroCampioni)
    Dim List2 As RollingPointPairList = New RollingPointPairList(NumeroCampioni), List3 As RollingPointPairList = New RollingPointPairList(NumeroCampioni)
    ''' <summary>
    ''' Curve handles returned by AddCurve. Each MonitorTool_* routine reassigns all four, with
    ''' curve0 to curve3 following grafo_elaborazione entries 4 to 7, and the loaders take their
    ''' Points lists from these fields.
    ''' </summary>
    Dim curve0 As LineItem, curve1 As LineItem, curve2 As LineItem, curve3 As LineItem
    ''' <summary>
    ''' Side channel between the per-value readers and the loaders. Each reader clears it on entry
    ''' and sets it when the value must be skipped. The loader reads it right after that call,
    ''' before the next reader call clears it again, so a new reader or loader has to keep the same
    ''' call-then-check order.
    ''' </summary>
    Dim fg_qualificatore As Boolean

    Private Sub FormGrafico_2_elaborazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'setto lo script di caricamento a FALSE per evitare che vengano cancellati
        'primi dati selezionati se ci si sofferma sul device
        flag_marker_elaborazione = False

        ' The caption comes from the StringaTesto table, as do the context menu captions in
        ' ZedGraphControl1_ContextMenuBuilder.
        Me.Text = StringaTesto(67) 'Controllo Funzionamento
        ' The form takes the full screen width and one third of the screen height. Height / 3 is a
        ' Double that is rounded when it is stored, so a 1080-pixel screen gives 360.
        Me.Width = My.Computer.Screen.Bounds.Width
        Me.Height = My.Computer.Screen.Bounds.Height / 3
        ' Placed at the left edge, with its top equal to FormGrafico_1_elaborazione's current
        ' height, so the two charts stack when that form sits at y = 0.
        Location = New Point(0, FormGrafico_1_elaborazione.Height)

        ' StartMonitor builds and fills the chart once per load. AddCurve appends to the pane's
        ' curve list rather than replacing it.
        StartMonitor()
    End Sub

    'Fa partire il relativo monitor procedura
    Private Sub StartMonitor()

        ' The model check stands apart from the ProgrammaOperativo checks. When the model name
        ' matches one of the three CO2 firmware names and the program is also A, B or C, both
        ' MonitorTool_IAQ and that program's monitor run, and the pane ends up with eight curves.
        If Load_model_name_high = NomeFirmwareCO2 Or Load_model_name_high = NomeFirmwareCO2Compatto Or Load_model_name_high = NomeFirmwareCO2CompattoNoRH Then
            MonitorTool_IAQ()
        End If

        If ProgrammaOperativo = Prog_A Then MonitorTool_A()
        If ProgrammaOperativo = Prog_B Then MonitorTool_B()
        If ProgrammaOperativo = Prog_C Then

            ' Program C splits on firmware: a high part containing "A" goes to C1 or C2 by the
            ' numeric low part, and anything else goes to MonitorTool_C. For example, a low part
            ' "09" converts to 9, which is below 11, so C1 runs; "11" or "12" leads to C2.
            ' Convert.ToInt16 throws on a low part that is not an integer.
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

    ''' <summary>
    ''' Reads the recording from an XML file and replaces error markers with 0. It then resets
    ''' NumeroCampioni to the row count and plots each selected column, looked up by name, against
    ''' the timestamp in column 1.
    ''' </summary>
    Private Sub MonitorTool_IAQ()
        Dim i, limite_sopra As Integer
        Dim DTR As System.Data.DataTable
        Dim currwFirstItem, NomeFileXml As String, TabellaDati As DataTable
        Dim DS As New System.Data.DataSet

        ' The XML file shares the .dlg file's name with the extension swapped, so rec.dlg becomes
        ' rec.xml, and it is looked up under DirectTemp in the xName subfolder. Replace changes
        ' every ".dlg" in the name, not only the one at the end.
        NomeFileXml = csiNameFile.Replace(".dlg", ".xml")
        currwFirstItem = DirectTemp & "\" & xName & "\" & NomeFileXml

        ' ReadSchema takes the column layout from the schema stored in the file, so the selection
        ' texts used later as column names must match the names in that file.
        DS.ReadXml(currwFirstItem, XmlReadMode.ReadSchema)

        ' TabellaDati and DTR point to the same table object. The "0" written through DTR is
        ' therefore what later reads through DTR return; no copy is made.
        TabellaDati = DS.Tables(0)
        DTR = DS.Tables(0)

        ' Walks every cell, column by column. A cell whose text is "ERR." or empty becomes the
        ' string "0", and if reading the cell throws, the catch writes "0" as well. After this
        ' pass the plot loop reads no "ERR." text from the table.
        For j = 0 To TabellaDati.Columns.Count - 1
            For i = 0 To TabellaDati.Rows.Count - 1

                Try
                    'cerco eventuali valori che siano ERR. per sostituirli con 0
                    If Convert.ToString(TabellaDati.Rows(i).Item(j)) = "ERR." Or Convert.ToString(TabellaDati.Rows(i).Item(j)) = "" Then
                        DTR.Rows(i).Item(j) = "0"
                    End If
                Catch ex As Exception
                    'carico eventuali valori che siano nulli per sostituirli con 0
                    DTR.Rows(i).Item(j) = "0"
                End Try

            Next
        Next


        'aggiorno il numero di campioni con il quantitativo di dati registrati nello strumento
        'in questo decodificatore le sigle hanno i valori in 1°> unita di misura 2°>decodificatore
        NumeroCampioni = DTR.Rows.Count

        'definizione di eventuali controlli da abilitare nella visualizzazione del grafico
        Dim myPane As GraphPane = Me.ZedGraphControl1.GraphPane
        ' This first block of axis settings is overwritten later in the method. The same
        ' properties are set again after the curves are added, Y2 then gets 600 to 1200 instead of
        ' 0 to 5000, and at the end all Min/Max values go back to automatic.
        myPane.XAxis.Type = AxisType.Date
        ' The tick label has two lines: day, month and year, then hours, minutes and seconds. The
        ' parts are joined by the separators held in SeparatoreData and SeparatoreOre.
        myPane.XAxis.Scale.Format = "dd" & SeparatoreData & "MM" & SeparatoreData & "yyyy" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"
        myPane.Title.IsVisible = False
        myPane.XAxis.Title.Text = ""
        myPane.YAxis.Title.Text = ""
        myPane.Y2Axis.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False
        ' On a Date axis the scale is measured in XDate days, so 0 to NumeroCampioni is not a
        ' sample range. These limits only hold until the X auto flags are switched on at the end
        ' of the method.
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 0
        myPane.Y2Axis.Scale.Max = 5000
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Inside
        ' Setting a Scale Min or Max in ZedGraph turns its auto flag off. These lines turn it back
        ' on, so the fixed ranges set above do not cap what AxisChange finally draws.
        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True
        Dim rotator As New ColorSymbolRotator
        Dim color(9) As Color


        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        ' The lists are rebuilt here, after NumeroCampioni was set to the row count, so each list
        ' can hold one point per row. For example, 250 rows give a capacity of 250, and no point
        ' rolls off.
        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)

        color(0) = System.Drawing.Color.Blue
        color(1) = System.Drawing.Color.Green
        color(2) = System.Drawing.Color.Red
        color(3) = System.Drawing.Color.Black

        ' Curve n takes the selection in grafo_elaborazione(4 + n). In this method that text is
        ' both the legend label and the column name read below. A slot set to "--" still gets a
        ' curve with that label, but it receives no points.
        curve0 = myPane.AddCurve(grafo_elaborazione(4).testo, List0, color(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(5).testo, List1, color(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(6).testo, List2, color(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(7).testo, List3, color(3), SymbolType.Default)

        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" & SeparatoreData & "MM" & SeparatoreData & "yyyy" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"
        ' Both ends of the gradient use the same colour, so the pane and the chart area get a flat
        ' background.
        myPane.Fill = New ZedGraph.Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45)
        myPane.Chart.Fill = New ZedGraph.Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45)
        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Inside
        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1
        limite_sopra = 0
        ' curveN.Points is the RollingPointPairList created above, reached through IPointListEdit,
        ' so each Add below fills List0 to List3.
        Dim pointList0 As IPointListEdit = curve0.Points
        Dim pointList1 As IPointListEdit = curve1.Points
        Dim pointList2 As IPointListEdit = curve2.Points
        Dim pointList3 As IPointListEdit = curve3.Points


        Dim Valore As Double
        ' One pass per row. Column 1 holds the timestamp text, which is trimmed and parsed by
        ' Convert.ToDateTime using the current culture. Each selected column is then read by name
        ' and converted to Double. A row whose timestamp does not parse, or a selection that is
        ' not a column name, throws and stops the load.
        For limite_sopra = 0 To NumeroCampioni - 1
            Dim timeStamp As XDate = Convert.ToDateTime(DTR.Rows(limite_sopra).Item(1).Trim)

            ' There is no quality flag here, unlike the CSV and array loaders. Every row of a
            ' selected column is plotted, and cells that held ERR. or nothing appear as 0.
            If grafo_elaborazione(4).testo <> "--" Then
                Valore = DTR.Rows(limite_sopra).Item(grafo_elaborazione(4).testo)
                pointList0.Add(timeStamp, Valore)

            End If
            If grafo_elaborazione(5).testo <> "--" Then
                Valore = DTR.Rows(limite_sopra).Item(grafo_elaborazione(5).testo)
                pointList1.Add(timeStamp, Valore)

            End If
            If grafo_elaborazione(6).testo <> "--" Then
                Valore = DTR.Rows(limite_sopra).Item(grafo_elaborazione(6).testo)
                pointList2.Add(timeStamp, Valore)

            End If
            If grafo_elaborazione(7).testo <> "--" Then
                Valore = DTR.Rows(limite_sopra).Item(grafo_elaborazione(7).testo)
                pointList3.Add(timeStamp, Valore)
            End If
        Next

        ' Switches all three axes back to automatic, so AxisChange fits them to the loaded points;
        ' Invalidate then repaints the control.
        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub

    ''' <summary>
    ''' Program A uses the same pane setup as the other monitors. Its lists are sized from
    ''' NumeroCampioni as it already stands, and CaricaDati fills them from dati.csv in DirectFiles.
    ''' </summary>
    Private Sub MonitorTool_A()

        Dim myPane As GraphPane = Me.ZedGraphControl1.GraphPane
        Dim rotator As New ColorSymbolRotator
        Dim color(9) As Color

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        ' Capacity is NumeroCampioni as it was set before this form opened. CaricaDati reads
        ' exactly that many records, so the lists fill to capacity without dropping a point.
        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)

        color(0) = System.Drawing.Color.Blue
        color(1) = System.Drawing.Color.Green
        color(2) = System.Drawing.Color.Red
        color(3) = System.Drawing.Color.Black

        curve0 = myPane.AddCurve(grafo_elaborazione(4).testo, List0, color(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(5).testo, List1, color(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(6).testo, List2, color(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(7).testo, List3, color(3), SymbolType.Default)

        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" & SeparatoreData & "MM" & SeparatoreData & "yyyy" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"
        myPane.Fill = New ZedGraph.Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45)
        myPane.Chart.Fill = New ZedGraph.Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45)
        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Inside

        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1

        ' NomeFile is not declared in this form, so this assignment changes that outside variable
        ' for the rest of the program, not only for the call below.
        NomeFile = DirectFiles & "\" & "dati.csv"
        CaricaDati(NomeFile)

        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Returns the timestamp of one CSV record. It takes field 1 of the semicolon-split line,
    ''' removes a "Date=" prefix, trims spaces and parses the result with Convert.ToDateTime in the
    ''' current culture. A record with fewer than two fields, or date text that does not parse,
    ''' throws, and nothing here catches it.
    ''' </summary>
    Private Function caricaData(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Date
        Dim records As String = strDato
        Dim fields() As String = records.Split(";")
        Dim rData As Date

        rData = Convert.ToDateTime(fields(1).Replace("Date=", "").Trim)

        Return rData
    End Function

    ''' <summary>
    ''' Returns one CSV field chosen by the selection text in grafo_elaborazione(i): Tw is field 2,
    ''' Tg 3, Ta 4, Pr 5, RH 6, Va 7, Tr 8, WBGT-i 9, WBGT-o 10 and WCI 11. The field text becomes a
    ''' Double by implicit conversion, which follows the current culture.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double

        ' Dots become the local decimal separator before the split, so "21.5" reads as 21.5 under
        ' a comma culture. caricaData gets the unchanged line, so the date text is not affected by
        ' this replacement.
        If SeparatoreDecimale <> "." Then
            strDato = Replace(strDato, ".", SeparatoreDecimale)
        End If

        Dim records As String = strDato
        Dim fields() As String = records.Split(";")
        Dim rDato As Double = 0

        ' Cleared on every call, so a failure on the previous slot does not carry over to this
        ' one.
        fg_qualificatore = False
        'Prendo il dato rispetto alla selezione

        Select Case grafo_elaborazione(i).testo

            ' A missing field in a short record, or text that is not a number, throws here. The
            ' catch sets the flag and leaves rDato at 0, and the caller then adds no point for
            ' this slot. For example, a record with only five fields and the selection "RH" needs
            ' fields(6), which throws, so that curve skips the record.
            Case "Tw"
                Try
                    rDato = fields(2)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

            Case "Tg"
                Try
                    rDato = fields(3)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

            Case "Ta"
                Try
                    rDato = fields(4)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

            Case "Pr"
                Try
                    rDato = fields(5)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

            Case "RH"
                Try
                    rDato = fields(6)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

            Case "Va"
                Try
                    rDato = fields(7)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

            Case "Tr"
                Try
                    rDato = fields(8)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

            Case "WBGT-i"
                Try
                    rDato = fields(9)
                Catch ex As Exception
                    fg_qualificatore = True

                End Try

            Case "WBGT-o"
                Try
                    rDato = fields(10)
                Catch ex As Exception
                    fg_qualificatore = True

                End Try

            Case "WCI"
                Try
                    rDato = fields(11)
                Catch ex As Exception
                    fg_qualificatore = True

                End Try


        End Select

        ' When the selection matched no Case, such as "CO2", this returns 0 with the flag still
        ' False, so the caller plots a point at 0 for that record.
        Return rDato
    End Function

    ''' <summary>
    ''' Fills the four curves from a semicolon CSV file, one timestamp per record shared by all
    ''' slots.
    ''' </summary>
    Private Sub CaricaDati(ByVal PathFile As String)
        Dim count As Integer
        Dim Stringa, Linee() As String

        ' Exits when the pane has no curves. The monitors add four curves before calling, so this
        ' only trips if that order changes.
        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then Exit Sub

        ' Selections Pr, CO2, CO and Patm are moved to the right-hand Y2 axis, so those series get
        ' a scale separate from the others. No other loader in this form sets IsY2Axis.
        If grafo_elaborazione(4).testo = "Pr" Or grafo_elaborazione(4).testo = "CO2" Or grafo_elaborazione(4).testo = "CO" Or grafo_elaborazione(4).testo = "Patm" Then curve0.IsY2Axis = True
        If grafo_elaborazione(5).testo = "Pr" Or grafo_elaborazione(5).testo = "CO2" Or grafo_elaborazione(5).testo = "CO" Or grafo_elaborazione(5).testo = "Patm" Then curve1.IsY2Axis = True
        If grafo_elaborazione(6).testo = "Pr" Or grafo_elaborazione(6).testo = "CO2" Or grafo_elaborazione(6).testo = "CO" Or grafo_elaborazione(6).testo = "Patm" Then curve2.IsY2Axis = True
        If grafo_elaborazione(7).testo = "Pr" Or grafo_elaborazione(7).testo = "CO2" Or grafo_elaborazione(7).testo = "CO" Or grafo_elaborazione(7).testo = "Patm" Then curve3.IsY2Axis = True


        ' Leaves only when all four curve fields are Nothing.
        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Exit Sub
                    End If
                End If
            End If
        End If
        Dim pointList0 As IPointListEdit = curve0.Points
        Dim pointList1 As IPointListEdit = curve1.Points
        Dim pointList2 As IPointListEdit = curve2.Points
        Dim pointList3 As IPointListEdit = curve3.Points

        ' The whole file is read at once. CRLF is folded to CR and the text is split on CR, so
        ' CRLF and CR line endings both work. For example, "h CRLF r1 CRLF r2 CRLF" gives h, r1,
        ' r2 and a final empty element.
        Stringa = My.Computer.FileSystem.ReadAllText(PathFile)

        Stringa = Stringa.Replace(vbCrLf, vbCr)
        Linee = Stringa.Split(vbCr)

        Dim A As Double
        count = 0


        ' Records are Linee(1) to Linee(NumeroCampioni), so Linee(0), the first line of the file,
        ' is never plotted. The file must hold at least NumeroCampioni + 1 lines, or Linee(count)
        ' throws. With NumeroCampioni 3 and lines h, r1, r2, r3, the points come from r1 to r3.
        For count = 1 To NumeroCampioni

            Dim dato As XDate
            ' The date is parsed once per record and shared by all four slots. A bad date stops
            ' the whole load, because caricaData does not catch.
            dato = caricaData(0, count, Linee(count))

            ' caricaDato sets fg_qualificatore for this slot only, and it is read before the next
            ' call clears it. A bad field therefore drops the point from one curve, while the
            ' other curves still get their points at the same timestamp.
            If grafo_elaborazione(4).testo <> "--" Then
                A = caricaDato(4, count, Linee(count))
                If fg_qualificatore = False Then
                    pointList0.Add(dato, A)
                End If
            End If
            If grafo_elaborazione(5).testo <> "--" Then
                A = caricaDato(5, count, Linee(count))
                If fg_qualificatore = False Then
                    pointList1.Add(dato, A)
                End If
            End If
            If grafo_elaborazione(6).testo <> "--" Then
                A = caricaDato(6, count, Linee(count))
                If fg_qualificatore = False Then
                    pointList2.Add(dato, A)
                End If
            End If
            If grafo_elaborazione(7).testo <> "--" Then
                A = caricaDato(7, count, Linee(count))
                If fg_qualificatore = False Then
                    pointList3.Add(dato, A)
                End If
            End If
        Next

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Renames the captions of ZedGraph's built-in context menu when the menu is built. It swaps
    ''' each known English caption for a StringaTesto entry by exact text match. A caption not
    ''' listed here, or one that differs in any character, stays in English.
    ''' </summary>
    Private Sub ZedGraphControl1_ContextMenuBuilder(ByVal sender As ZedGraph.ZedGraphControl, ByVal menuStrip As System.Windows.Forms.ContextMenuStrip, ByVal mousePt As System.Drawing.Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState) Handles ZedGraphControl1.ContextMenuBuilder
        Dim myMenuItem As ToolStripMenuItem
        Dim MyMenu As String

        For Each myMenuItem In menuStrip.Items

            MyMenu = myMenuItem.Text

            If MyMenu = "Un-Zoom" Then
                myMenuItem.Text = StringaTesto(100)
            End If
            If MyMenu = "Copy" Then
                myMenuItem.Text = StringaTesto(99)
            End If
            If MyMenu = "Save Image As..." Then
                myMenuItem.Text = StringaTesto(93)
            End If
            If MyMenu = "Page Setup..." Then
                myMenuItem.Text = StringaTesto(94)
            End If
            If MyMenu = "Print..." Then
                myMenuItem.Text = StringaTesto(95)
            End If
            If MyMenu = "Show Point Values" Then
                myMenuItem.Text = StringaTesto(96)
            End If
            If MyMenu = "Undo All Zoom/Pan" Then
                myMenuItem.Text = StringaTesto(97)
            End If
            If MyMenu = "Set Scale to Default" Then
                myMenuItem.Text = StringaTesto(98)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Program B uses the same setup as program A but sets no background fill, so the pane keeps
    ''' whatever fill it already has. Its points come from the MisDiscomfort array through
    ''' CaricaDatiProgB.
    ''' </summary>
    Private Sub MonitorTool_B()

        Dim myPane As GraphPane = Me.ZedGraphControl1.GraphPane
        Dim rotator As New ColorSymbolRotator
        Dim color(9) As Color

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)

        color(0) = System.Drawing.Color.Blue
        color(1) = System.Drawing.Color.Green
        color(2) = System.Drawing.Color.Red
        color(3) = System.Drawing.Color.Black

        curve0 = myPane.AddCurve(grafo_elaborazione(4).testo, List0, color(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(5).testo, List1, color(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(6).testo, List2, color(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(7).testo, List3, color(3), SymbolType.Default)

        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" & SeparatoreData & "MM" & SeparatoreData & "yyyy" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"

        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Inside

        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1

        CaricaDatiProgB(NomeFile)

        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub

    ''' <summary>
    ''' Fills the curves from the MisDiscomfort array at indices 0 to NumeroCampioni - 1, so the
    ''' array must hold at least that many entries. Each entry's DateLog carries a "Date=" prefix
    ''' that is removed before the text is parsed with Convert.ToDateTime.
    ''' </summary>
    Private Sub CaricaDatiProgB(ByVal PathFile As String)
        Dim count As Integer = 0
        Dim Valore As Double

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then Exit Sub


        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Exit Sub
                    End If
                End If
            End If
        End If
        Dim pointList0 As IPointListEdit = curve0.Points
        Dim pointList1 As IPointListEdit = curve1.Points
        Dim pointList2 As IPointListEdit = curve2.Points
        Dim pointList3 As IPointListEdit = curve3.Points


        ' For example, with NumeroCampioni 2 and slot 4 set to "Th", entries 0 and 1 each add one
        ' point to curve0 when their Th.qual is empty. An entry whose Th.qual holds any text adds
        ' nothing to curve0, but other slots can still add points for it.
        For count = 0 To NumeroCampioni - 1
            Dim timeStamp As XDate = Convert.ToDateTime(MisDiscomfort(count).DateLog.Replace("Date=", "").Trim)

            If grafo_elaborazione(4).testo <> "--" Then
                Valore = caricaDatoProgB(4, count)
                If Me.fg_qualificatore = False Then
                    pointList0.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(5).testo <> "--" Then
                Valore = caricaDatoProgB(5, count)
                If fg_qualificatore = False Then
                    pointList1.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(6).testo <> "--" Then
                Valore = caricaDatoProgB(6, count)
                If fg_qualificatore = False Then
                    pointList2.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(7).testo <> "--" Then
                Valore = caricaDatoProgB(7, count)
                If fg_qualificatore = False Then
                    pointList3.Add(timeStamp, Valore)
                End If
            End If
        Next

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Maps the selection to one measurement of entry count: Th, Tb, Tn, Tk, Tf, Tp or Dt. Each
    ''' measurement has a meas value and a qual text. Only an empty qual lets meas through; any
    ''' other qual sets fg_qualificatore, so the caller drops the point.
    ''' </summary>
    Private Function caricaDatoProgB(ByVal i As Integer, ByVal count As Integer) As Double
        Dim Valore As Double = 0
        fg_qualificatore = False

        Select Case grafo_elaborazione(i).testo

            Case "Th"
                If MisDiscomfort(count).Th.qual = "" Then
                    Valore = MisDiscomfort(count).Th.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tb"
                If MisDiscomfort(count).Tb.qual = "" Then
                    Valore = MisDiscomfort(count).Tb.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tn"
                If MisDiscomfort(count).Tn.qual = "" Then
                    Valore = MisDiscomfort(count).Tn.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tk"
                If MisDiscomfort(count).Tk.qual = "" Then
                    Valore = MisDiscomfort(count).Tk.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tf"
                If MisDiscomfort(count).Tf.qual = "" Then
                    Valore = MisDiscomfort(count).Tf.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tp"
                If MisDiscomfort(count).Tp.qual = "" Then
                    Valore = MisDiscomfort(count).Tp.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Dt"
                If MisDiscomfort(count).Dt.qual = "" Then
                    Valore = MisDiscomfort(count).Dt.meas
                Else
                    fg_qualificatore = True
                End If

        End Select

        ' A selection outside the seven cases returns 0 with the flag False, so that record is
        ' plotted at 0.
        Return Valore
    End Function

    ''' <summary>
    ''' Program C for firmware whose high part has no "A". Unlike the other monitors it also fixes
    ''' the X steps and colours both major grids with Colore_Assi_Grafici_Visualizzazione. Its
    ''' points come from MisuraC.
    ''' </summary>
    Private Sub MonitorTool_C()
        Dim myPane As GraphPane = Me.ZedGraphControl1.GraphPane
        Dim rotator As New ColorSymbolRotator
        Dim color(9) As Color

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)

        color(0) = System.Drawing.Color.Blue
        color(1) = System.Drawing.Color.Green
        color(2) = System.Drawing.Color.Red
        color(3) = System.Drawing.Color.Black

        curve0 = myPane.AddCurve(grafo_elaborazione(4).testo, List0, color(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(5).testo, List1, color(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(6).testo, List2, color(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(7).testo, List3, color(3), SymbolType.Default)

        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni
        ' Setting MinorStep and MajorStep turns their auto flags off. Only Min/Max are switched
        ' back to automatic at the end, so these steps stay in force when AxisChange runs.
        myPane.XAxis.Scale.MinorStep = 1
        myPane.XAxis.Scale.MajorStep = 5
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.YAxis.MajorGrid.Color = Colore_Assi_Grafici_Visualizzazione
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.Color = Colore_Assi_Grafici_Visualizzazione
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" & SeparatoreData & "MM" & SeparatoreData & "yyyy" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"

        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Inside

        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1

        CaricaDatiProgC(NomeFile)

        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub

    ''' <summary>
    ''' Uses the same loop as CaricaDatiProgB over the MisuraC array. MisuraC must hold at least
    ''' NumeroCampioni entries, each with a DateLog that parses after "Date=" is removed.
    ''' </summary>
    Private Sub CaricaDatiProgC(ByVal PathFile As String)
        Dim count As Integer = 0
        Dim Valore As Double

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then Exit Sub


        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Exit Sub
                    End If
                End If
            End If
        End If
        Dim pointList0 As IPointListEdit = curve0.Points
        Dim pointList1 As IPointListEdit = curve1.Points
        Dim pointList2 As IPointListEdit = curve2.Points
        Dim pointList3 As IPointListEdit = curve3.Points


        For count = 0 To NumeroCampioni - 1
            ' The timestamp is computed once per entry and used by all four slots. A DateLog that
            ' does not parse throws and stops the load.
            Dim timeStamp As XDate = Convert.ToDateTime(MisuraC(count).DateLog.Replace("Date=", "").Trim)

            If grafo_elaborazione(4).testo <> "--" Then
                Valore = caricaDatoProgC(4, count)
                If Me.fg_qualificatore = False Then
                    pointList0.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(5).testo <> "--" Then
                Valore = caricaDatoProgC(5, count)
                If fg_qualificatore = False Then
                    pointList1.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(6).testo <> "--" Then
                Valore = caricaDatoProgC(6, count)
                If fg_qualificatore = False Then
                    pointList2.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(7).testo <> "--" Then
                Valore = caricaDatoProgC(7, count)
                If fg_qualificatore = False Then
                    pointList3.Add(timeStamp, Valore)
                End If
            End If
        Next

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Selections Lx, Ta, Trh, Rh, Va, Flux and Tva map to MisuraC fields. An empty qual passes
    ''' meas; any qual text flags the point to be dropped; an unmatched selection returns 0 with no
    ''' flag.
    ''' </summary>
    Private Function caricaDatoProgC(ByVal i As Integer, ByVal count As Integer) As Double
        Dim Valore As Double = 0
        fg_qualificatore = False

        Select Case grafo_elaborazione(i).testo

            Case "Lx"
                If MisuraC(count).Lx.qual = "" Then
                    Valore = MisuraC(count).Lx.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Ta"
                If MisuraC(count).Ta.qual = "" Then
                    Valore = MisuraC(count).Ta.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Trh"
                If MisuraC(count).Trh.qual = "" Then
                    Valore = MisuraC(count).Trh.meas
                Else
                    fg_qualificatore = True
                End If

            ' The case text is "Rh" with a lowercase h, while the CSV reader matches "RH" and the
            ' field is named RH. A selection must use this exact spelling to be read here.
            Case "Rh"
                If MisuraC(count).RH.qual = "" Then
                    Valore = MisuraC(count).RH.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Va"
                If MisuraC(count).Va.qual = "" Then
                    Valore = MisuraC(count).Va.meas
                Else
                    fg_qualificatore = True
                End If

            ' The selection text and the field name differ here (Flux reads Fl, and Tva below
            ' reads Tv), so a new case must use the field name of MisuraC, not the selection text.
            Case "Flux"
                If MisuraC(count).Fl.qual = "" Then
                    Valore = MisuraC(count).Fl.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tva"
                If MisuraC(count).Tv.qual = "" Then
                    Valore = MisuraC(count).Tv.meas
                Else
                    fg_qualificatore = True
                End If

        End Select

        Return Valore
    End Function

    ''' <summary>
    ''' Program C for firmware whose high part contains "A" and whose low part is 11 or more. It
    ''' uses the same setup as C1, without MonitorTool_C's fixed steps and grid colours, and reads
    ''' from MisuraC2.
    ''' </summary>
    Private Sub MonitorTool_C2()
        Dim myPane As GraphPane = Me.ZedGraphControl1.GraphPane
        Dim rotator As New ColorSymbolRotator
        Dim color(9) As Color

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)

        color(0) = System.Drawing.Color.Blue
        color(1) = System.Drawing.Color.Green
        color(2) = System.Drawing.Color.Red
        color(3) = System.Drawing.Color.Black

        curve0 = myPane.AddCurve(grafo_elaborazione(4).testo, List0, color(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(5).testo, List1, color(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(6).testo, List2, color(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(7).testo, List3, color(3), SymbolType.Default)

        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" & SeparatoreData & "MM" & SeparatoreData & "yyyy" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"

        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Inside

        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1

        CaricaDatiProgC2(NomeFile)

        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub

    ''' <summary>
    ''' Uses the same loop over MisuraC2, which must hold at least NumeroCampioni entries. Each
    ''' slot's flag check follows its own reader call.
    ''' </summary>
    Private Sub CaricaDatiProgC2(ByVal PathFile As String)
        Dim count As Integer = 0
        Dim Valore As Double

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then Exit Sub


        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Exit Sub
                    End If
                End If
            End If
        End If
        Dim pointList0 As IPointListEdit = curve0.Points
        Dim pointList1 As IPointListEdit = curve1.Points
        Dim pointList2 As IPointListEdit = curve2.Points
        Dim pointList3 As IPointListEdit = curve3.Points


        For count = 0 To NumeroCampioni - 1
            ' "Date=" is removed and the rest is trimmed before parsing in the current culture, so
            ' DateLog must use a date layout that this culture accepts.
            Dim timeStamp As XDate = Convert.ToDateTime(MisuraC2(count).DateLog.Replace("Date=", "").Trim)

            If grafo_elaborazione(4).testo <> "--" Then
                Valore = caricaDatoProgC2(4, count)
                If Me.fg_qualificatore = False Then
                    pointList0.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(5).testo <> "--" Then
                Valore = caricaDatoProgC2(5, count)
                If fg_qualificatore = False Then
                    pointList1.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(6).testo <> "--" Then
                Valore = caricaDatoProgC2(6, count)
                If fg_qualificatore = False Then
                    pointList2.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(7).testo <> "--" Then
                Valore = caricaDatoProgC2(7, count)
                If fg_qualificatore = False Then
                    pointList3.Add(timeStamp, Valore)
                End If
            End If
        Next

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Covers Lx_1, Lx_2, Ta, Trh, Rh, Va, Flux, Tva, CO2 and CO for MisuraC2. It applies the same
    ''' rule as the other readers: an empty qual passes meas, any other qual flags the point, and an
    ''' unmatched selection returns 0 with no flag.
    ''' </summary>
    Private Function caricaDatoProgC2(ByVal i As Integer, ByVal count As Integer) As Double
        Dim Valore As Double = 0
        fg_qualificatore = False

        Select Case grafo_elaborazione(i).testo

            Case "Lx_1"
                If MisuraC2(count).Lx_1.qual = "" Then
                    Valore = MisuraC2(count).Lx_1.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Lx_2"
                If MisuraC2(count).Lx_2.qual = "" Then
                    Valore = MisuraC2(count).Lx_2.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Ta"
                If MisuraC2(count).Ta.qual = "" Then
                    Valore = MisuraC2(count).Ta.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Trh"
                If MisuraC2(count).Trh.qual = "" Then
                    Valore = MisuraC2(count).Trh.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Rh"
                If MisuraC2(count).RH.qual = "" Then
                    Valore = MisuraC2(count).RH.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Va"
                If MisuraC2(count).Va.qual = "" Then
                    Valore = MisuraC2(count).Va.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Flux"
                If MisuraC2(count).Fl.qual = "" Then
                    Valore = MisuraC2(count).Fl.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tva"
                If MisuraC2(count).Tv.qual = "" Then
                    Valore = MisuraC2(count).Tv.meas
                Else
                    fg_qualificatore = True
                End If

            Case "CO2"
                If MisuraC2(count).CO2.qual = "" Then
                    Valore = MisuraC2(count).CO2.meas
                Else
                    fg_qualificatore = True
                End If

            ' Only this reader has a CO case. Selecting CO on the C1 path falls through
            ' caricaDatoProgC1 and plots 0 for each entry.
            Case "CO"
                If MisuraC2(count).CO.qual = "" Then
                    Valore = MisuraC2(count).CO.meas
                Else
                    fg_qualificatore = True
                End If
        End Select

        Return Valore
    End Function


    ''' <summary>
    ''' Program C for firmware whose high part contains "A" and whose low part is below 11. It uses
    ''' the same setup as C2 but reads MisuraC1 through CaricaDatiProgC1.
    ''' </summary>
    Private Sub MonitorTool_C1()
        Dim myPane As GraphPane = Me.ZedGraphControl1.GraphPane
        Dim rotator As New ColorSymbolRotator
        Dim color(9) As Color

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)

        color(0) = System.Drawing.Color.Blue
        color(1) = System.Drawing.Color.Green
        color(2) = System.Drawing.Color.Red
        color(3) = System.Drawing.Color.Black

        curve0 = myPane.AddCurve(grafo_elaborazione(4).testo, List0, color(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(5).testo, List1, color(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(6).testo, List2, color(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(7).testo, List3, color(3), SymbolType.Default)

        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" & SeparatoreData & "MM" & SeparatoreData & "yyyy" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"

        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Inside

        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1

        CaricaDatiProgC1(NomeFile)

        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub

    ''' <summary>
    ''' Uses the same loop over MisuraC1, indices 0 to NumeroCampioni - 1. Each slot's value is
    ''' added only when caricaDatoProgC1 leaves fg_qualificatore False.
    ''' </summary>
    Private Sub CaricaDatiProgC1(ByVal PathFile As String)
        Dim count As Integer = 0
        Dim Valore As Double

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then Exit Sub


        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Exit Sub
                    End If
                End If
            End If
        End If
        Dim pointList0 As IPointListEdit = curve0.Points
        Dim pointList1 As IPointListEdit = curve1.Points
        Dim pointList2 As IPointListEdit = curve2.Points
        Dim pointList3 As IPointListEdit = curve3.Points


        For count = 0 To NumeroCampioni - 1
            Dim timeStamp As XDate = Convert.ToDateTime(MisuraC1(count).DateLog.Replace("Date=", "").Trim)

            If grafo_elaborazione(4).testo <> "--" Then
                Valore = caricaDatoProgC1(4, count)
                If Me.fg_qualificatore = False Then
                    pointList0.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(5).testo <> "--" Then
                Valore = caricaDatoProgC1(5, count)
                If fg_qualificatore = False Then
                    pointList1.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(6).testo <> "--" Then
                Valore = caricaDatoProgC1(6, count)
                If fg_qualificatore = False Then
                    pointList2.Add(timeStamp, Valore)
                End If
            End If
            If grafo_elaborazione(7).testo <> "--" Then
                Valore = caricaDatoProgC1(7, count)
                If fg_qualificatore = False Then
                    pointList3.Add(timeStamp, Valore)
                End If
            End If
        Next

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

    ''' <summary>
    ''' Lx_1, Lx_2, Ta, Trh, Rh, Va, Flux, Tva and CO2 map to MisuraC1 fields, with Flux reading Fl
    ''' and Tva reading Tv. An empty qual passes meas, and any other qual flags the point to be
    ''' dropped.
    ''' </summary>
    Private Function caricaDatoProgC1(ByVal i As Integer, ByVal count As Integer) As Double
        Dim Valore As Double = 0
        fg_qualificatore = False

        Select Case grafo_elaborazione(i).testo

            Case "Lx_1"
                If MisuraC1(count).Lx_1.qual = "" Then
                    Valore = MisuraC1(count).Lx_1.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Lx_2"
                If MisuraC1(count).Lx_2.qual = "" Then
                    Valore = MisuraC1(count).Lx_2.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Ta"
                If MisuraC1(count).Ta.qual = "" Then
                    Valore = MisuraC1(count).Ta.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Trh"
                If MisuraC1(count).Trh.qual = "" Then
                    Valore = MisuraC1(count).Trh.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Rh"
                If MisuraC1(count).RH.qual = "" Then
                    Valore = MisuraC1(count).RH.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Va"
                If MisuraC1(count).Va.qual = "" Then
                    Valore = MisuraC1(count).Va.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Flux"
                If MisuraC1(count).Fl.qual = "" Then
                    Valore = MisuraC1(count).Fl.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tva"
                If MisuraC1(count).Tv.qual = "" Then
                    Valore = MisuraC1(count).Tv.meas
                Else
                    fg_qualificatore = True
                End If

            Case "CO2"
                If MisuraC1(count).CO2.qual = "" Then
                    Valore = MisuraC1(count).CO2.meas
                Else
                    fg_qualificatore = True
                End If

        End Select

        ' Returns 0 with the flag False when the selection matched none of the nine cases, so that
        ' record is plotted at 0.
        Return Valore
    End Function

End Class
