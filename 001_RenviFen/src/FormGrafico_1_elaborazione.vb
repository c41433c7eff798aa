' Loads up to four measured quantities and plots them against time in a ZedGraph chart as soon as
' the form loads. StartMonitor picks the data source from the loaded model name and the operating
' program: an XML table for the listed CO2 models, a semicolon-separated text file for program A,
' or in-memory record arrays for programs B and C. Each monitor path creates four curves, styles
' the pane and then calls a loader. The loader walks NumeroCampioni samples and adds a point to
' every curve whose label in grafo_elaborazione is not "--". The per-value lookups report unusable
' values through the shared fg_qualificatore flag, and each path ends by rescaling and repainting
' the pane.
Imports ZedGraph

Public Class FormGrafico_1_elaborazione

    ''' <summary>
    ''' RollingPointPairList is a ring buffer. Its size comes from NumeroCampioni when the form is
    ''' created, and once it is full each Add drops the oldest point. Each monitor path builds new
    ''' lists of NumeroCampioni points before adding its curves, so curves already on the pane
    ''' keep their own points.
    ''' </summary>
    Dim List0 As New RollingPointPairList(NumeroCampioni)
    Dim List1 As New RollingPointPairList(NumeroCampioni)
    Dim List2 As New RollingPointPairList(NumeroCampioni)
    Dim List3 As New RollingPointPairList(NumeroCampioni)

    ''' <summary>
    ''' Curve handles for the four chart slots, indexed like grafo_elaborazione. Each monitor path
    ''' reassigns them to the curves it has just added. The loaders append points through these
    ''' handles, so a path must assign them before its loader runs.
    ''' </summary>
    Dim curve0 As LineItem
    Dim curve1 As LineItem
    Dim curve2 As LineItem
    Dim curve3 As LineItem
    ''' <summary>
    ''' Shared result flag for the value lookups. Every caricaDato* call clears it on entry and sets
    ''' it when the requested value cannot be used. The caller reads it right after that call,
    ''' before the next lookup overwrites it.
    ''' </summary>
    Dim fg_qualificatore As Boolean

    Private Sub FormGrafico_1_elaborazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared before any chart is built, so the form always starts with this flag off.
        flag_marker_elaborazione = False
        Me.Text = StringaTesto(66)
        ' The form spans the full screen width and one third of its height. On a 1920x1080 screen
        ' that gives 1920x360, placed at the top-left corner.
        Me.Width = My.Computer.Screen.Bounds.Width
        Me.Height = My.Computer.Screen.Bounds.Height / 3
        Me.Location = New System.Drawing.Point(0, 0)
        ' Runs after the size is set, so the chart and its first AxisChange already have the final
        ' form size.
        StartMonitor()
    End Sub
    Private Sub StartMonitor()
        ' These checks are separate Ifs, not an ElseIf chain. A CO2 model running program A, for
        ' example, runs both MonitorTool_IAQ and MonitorTool_A, and the pane then holds eight
        ' curves.
        If Load_model_name_high = NomeFirmwareCO2 Or _
            Load_model_name_high = NomeFirmwareCO2Compatto Or _
            Load_model_name_high = NomeFirmwareCO2CompattoNoRH Then
            MonitorTool_IAQ()
        End If
        If ProgrammaOperativo = Prog_A Then
            MonitorTool_A()
        End If
        If ProgrammaOperativo = Prog_B Then
            MonitorTool_B()
        End If
        If ProgrammaOperativo = Prog_C Then
            ' For program C, a high firmware part containing an uppercase "A" selects by the low
            ' part. For example "09" gives 9, which is below 11, so C1 runs; "12" runs C2. Any
            ' other high part runs the plain C path.
            If Load_firmware_ver_High.Contains("A") Then
                ' Convert.ToInt16 throws FormatException if the low part is not an integer string,
                ' and Load would then stop before any curve is drawn.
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
    Private Sub MonitorTool_IAQ()
        Dim dataxml As New DataSet
        Dim nometabella As String
        Dim CurrentFileDataName As String
        ' The data table sits next to the log under a temp folder: "run.dlg" becomes "run.xml",
        ' read from DirectTemp\xName\run.xml.
        nometabella = csiNameFile.Replace(".dlg", ".xml")
        CurrentFileDataName = DirectTemp + "\" + xName + "\" + nometabella
        ' ReadSchema applies the schema written inside the file, so column names and types come
        ' from the file itself. Only the first table is used.
        dataxml.ReadXml(CurrentFileDataName, XmlReadMode.ReadSchema)
        Dim data As DataTable = dataxml.Tables(0)
        ' data and datai name the same DataTable object, so the cleanup below writes straight into
        ' the table it is scanning.
        Dim datai As DataTable = dataxml.Tables(0)
        'correzione dei dati riportati come testo ERR. con int
        For c = 0 To data.Columns.Count - 1
            For r = 0 To data.Rows.Count - 1
                Try
                    ' Convert.ToString turns DBNull into an empty string, so null cells are also
                    ' replaced with "0" here.
                    If Convert.ToString(data.Rows(r).Item(c)) = "ERR." Or Convert.ToString(data.Rows(r).Item(c)) = "" Then
                        datai.Rows(r).Item(c) = "0"
                    End If
                Catch ex As Exception
                    ' Any cell whose read throws is also forced to "0" instead of stopping the
                    ' load.
                    datai.Rows(r).Item(c) = "0"
                End Try
            Next
        Next
        ' The sample count becomes the row count. This is a shared value, and the four lists
        ' created below take it as their capacity.
        NumeroCampioni = datai.Rows.Count
        Dim myPane = ZedGraphControl1.GraphPane
        ' Date axis: X values are XDate numbers built from the row timestamps, and the scale
        ' format turns them back into text.
        myPane.XAxis.Type = AxisType.Date
        ' Two-line tick labels, date above time. With "/" and ":" as separators the format is
        ' dd/MM/yyyy, then a line break, then HH:mm:ss.
        myPane.XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + vbCrLf + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"
        myPane.Title.IsVisible = False
        myPane.XAxis.Title.Text = ""
        myPane.YAxis.Title.Text = ""
        myPane.Y2Axis.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False
        ' These fixed limits are temporary. The MinAuto/MaxAuto flags set at the end put the axes
        ' back on auto scaling, and AxisChange then fits them to the data.
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False

        ' Left axis starts at -50..150 and the right axis at 0..5000 for this path. The other
        ' paths use 600..1200 on the right axis. The closing auto flags replace these ranges.
        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 0
        myPane.Y2Axis.Scale.Max = 5000
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Center

        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True

        Dim rotator As New ColorSymbolRotator()
        Dim colori(9) As Color

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        ' Fresh ring buffers sized to the row count, so nothing is dropped. For example, 240 rows
        ' give a capacity of 240 and at most 240 adds per list.
        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)

        colori(0) = Color.Blue
        colori(1) = Color.Green
        colori(2) = Color.Red
        colori(3) = Color.Black
        ' A curve is added for every slot, even one labelled "--". Such a curve stays empty
        ' because the loop below skips its slot.
        curve0 = myPane.AddCurve(grafo_elaborazione(0).testo, List0, colori(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(1).testo, List1, colori(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(2).testo, List2, colori(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(3).testo, List3, colori(3), SymbolType.Default)

        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + vbCrLf + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"

        'sfondo
        myPane.Fill = New Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45.0F)
        myPane.Chart.Fill = New Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45.0F)

        'questa istruzione serve a correggere uno strano comportamento rilevato per cui (legato forse al filtraggio) i dati acquisiti non coprono tutto l'asse x del grafico

        myPane.YAxis.Scale.Min = -50
        ' No curve in this path is moved to the right axis, so all four plot against the left Y
        ' axis even though Y2 is visible.
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 0
        myPane.Y2Axis.Scale.Max = 5000
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Center

        ' Thin lines keep dense sample series readable when they overlap.
        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1

        Dim start As Integer = 0

        ' Points returns the list passed to AddCurve, seen through IPointListEdit. Adding here
        ' fills List0..List3 and the curves that draw them.
        Dim xwk0 As IPointListEdit = curve0.Points
        Dim xwk1 As IPointListEdit = curve1.Points
        Dim xwk2 As IPointListEdit = curve2.Points
        Dim xwk3 As IPointListEdit = curve3.Points

        '-----------------------------
        Dim yval As Double = 0
        Dim xdata As XDate
        '-------------------------------------
        For start = 0 To NumeroCampioni - 1
            ' Column index 1 holds the timestamp text. It is trimmed, parsed with the current
            ' culture and converted implicitly to XDate.
            xdata = Convert.ToDateTime(datai.Rows(start)(1).Trim)

            'salvataggio delle 4 grandezze monitorate------------------------------------- 

            If grafo_elaborazione(0).testo <> "--" Then
                ' The cell converts implicitly to Double. A cell cleaned to "0" plots as zero, not
                ' as a gap.
                yval = datai.Rows(start).Item(grafo_elaborazione(0).testo)
                xwk0.Add(xdata, yval)
            End If

            If grafo_elaborazione(1).testo <> "--" Then
                yval = datai.Rows(start).Item(grafo_elaborazione(1).testo)
                xwk1.Add(xdata, yval)
            End If

            If grafo_elaborazione(2).testo <> "--" Then
                yval = datai.Rows(start).Item(grafo_elaborazione(2).testo)
                xwk2.Add(xdata, yval)
            End If

            If grafo_elaborazione(3).testo <> "--" Then
                yval = datai.Rows(start).Item(grafo_elaborazione(3).testo)
                xwk3.Add(xdata, yval)
            End If
        Next

        ' Auto limits on all three axes replace the fixed ranges set earlier, so the final scale
        ' follows the loaded data.
        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        ' AxisChange recalculates scales from the current points, and Invalidate makes the control
        ' repaint with them.
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub
    ''' <summary>
    ''' Program A path: sets up four curves with the common styling, then fills them from a
    ''' semicolon-separated text file through CaricaDati. The list capacity is the current
    ''' NumeroCampioni, which this path does not change.
    ''' </summary>
    Private Sub MonitorTool_A()
        Dim rotator As New ColorSymbolRotator()
        Dim colori(9) As Color

        Dim myPane = ZedGraphControl1.GraphPane

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        ' New lists are built so that curves already on the pane keep their own points.
        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)
        colori(0) = Color.Blue
        colori(1) = Color.Green
        colori(2) = Color.Red
        colori(3) = Color.Black
        ' The curves must exist before CaricaDati runs, because it returns at once on an empty
        ' curve list.
        curve0 = myPane.AddCurve(grafo_elaborazione(0).testo, List0, colori(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(1).testo, List1, colori(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(2).testo, List2, colori(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(3).testo, List3, colori(3), SymbolType.Default)
        ' Provisional X range from 0 to the sample count. It is overridden by the auto flags
        ' before the final AxisChange.
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni

        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + vbCrLf + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"

        'sfondo
        myPane.Fill = New Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45.0F)
        myPane.Chart.Fill = New Fill(Colore_Sfondo_Grafici_Visualizzazione, Colore_Sfondo_Grafici_Visualizzazione, 45.0F)

        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        ' Right-axis starting range of 600..1200. It matters only until the auto flags are
        ' applied.
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Center

        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1
        'carico il file csv con lavalutazione dei parametri
        NomeFile = DirectFiles + "\" + "dati.csv"
        ' Reads and plots the file. Curves whose label is a pressure or gas quantity are moved to
        ' the right axis inside this call.
        CaricaDati(NomeFile)

        ' Auto scaling is restored after the points exist, so AxisChange fits every axis to the
        ' loaded file.
        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.Y2Axis.Scale.MinAuto = True
        myPane.Y2Axis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub
#Region " CaricaData"
    ''' <summary>
    ''' Takes the timestamp from one text line: the second ";" field, minus its "Date=" prefix,
    ''' trimmed and parsed with the current culture. A line with fewer than two fields throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Function caricaData(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As DateTime
        Dim CampiDato As String() = strDato.Split(";")
        Dim ris As DateTime = Convert.ToDateTime(CampiDato(1).Replace("Date=", "").Trim)
        Return ris
    End Function
#End Region
#Region " CaricaDato"
    ''' <summary>
    ''' Returns one slot's numeric value from a text line, chosen by that slot's label. When the
    ''' field is missing or not a number, it returns 0 and raises fg_qualificatore.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double
        'Date in file of log has DateSeparator + OraSeparatore + NumberDecimalSeparator

        If SeparatoreDecimale <> "." Then
            ' Dots become the local decimal separator before parsing. With "," as separator,
            ' "21.5" becomes "21,5" and then converts to 21.5. The change only affects this call's
            ' copy of the line.
            strDato = Replace(strDato, ".", SeparatoreDecimale)
        End If

        ' Fields are ";"-separated; index 0 and index 1 (the date) are not read here.
        Dim CampiDato As String() = strDato.Split(";")
        Dim ris As Double = 0
        Dim qualificatore As String

        ' Cleared on every call, so a flag raised for an earlier slot or line does not carry over.
        fg_qualificatore = False
        qualificatore = grafo_elaborazione(i).testo
        ' Label to field index: Tw 2, Tg 3, Ta 4, Pr 5, RH 6, Va 7, Tr 8, WBGT-i 9, WBGT-o 10, WCI
        ' 11. A label not listed, such as CO2, returns 0 with the flag clear, so the caller still
        ' plots a zero.
        Select Case qualificatore
            Case "Tw"
                Try
                    ris = CampiDato(2)
                Catch ex As Exception
                    ' Reached when the field index is past the end of the line or the text does
                    ' not convert to Double. The flag tells the caller to skip this point.
                    fg_qualificatore = True
                End Try
            Case "Tg"
                Try
                    ris = CampiDato(3)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Ta"
                Try
                    ris = CampiDato(4)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Pr"
                Try
                    ris = CampiDato(5)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "RH"
                Try
                    ris = CampiDato(6)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Va"
                Try
                    ris = CampiDato(7)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

            Case "Tr"
                Try
                    ris = CampiDato(8)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

            Case "WBGT-i"
                Try
                    ris = CampiDato(9)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "WBGT-o"
                Try
                    ris = CampiDato(10)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "WCI"
                Try
                    ris = CampiDato(11)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try

        End Select
        ' ris keeps 0 whenever no case assigned it.
        Return ris
    End Function
#End Region
#Region " CaricaDati"
    ''' <summary>
    ''' Reads the whole text file at PathFile and adds, for each of NumeroCampioni lines, one point
    ''' per active slot. The time comes from caricaData and the value from caricaDato on the same
    ''' line.
    ''' </summary>
    Private Sub CaricaDati(ByVal PathFile As String)
        ' Without curves on the pane there is nothing to fill, so the file is not even opened.
        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If
        ' Labels Pr, CO2, CO and Patm are plotted against the right axis. All other labels stay on
        ' the left axis with its different scale.
        If grafo_elaborazione(0).testo = "Pr" Or grafo_elaborazione(0).testo = "CO2" Or grafo_elaborazione(0).testo = "CO" Or grafo_elaborazione(0).testo = "Patm" Then
            curve0.IsY2Axis = True
        End If
        If grafo_elaborazione(1).testo = "Pr" Or grafo_elaborazione(1).testo = "CO2" Or grafo_elaborazione(1).testo = "CO" Or grafo_elaborazione(1).testo = "Patm" Then
            curve1.IsY2Axis = True
        End If
        If grafo_elaborazione(2).testo = "Pr" Or grafo_elaborazione(2).testo = "CO2" Or grafo_elaborazione(2).testo = "CO" Or grafo_elaborazione(2).testo = "Patm" Then
            curve2.IsY2Axis = True
        End If
        If grafo_elaborazione(3).testo = "Pr" Or grafo_elaborazione(3).testo = "CO2" Or grafo_elaborazione(3).testo = "CO" Or grafo_elaborazione(3).testo = "Patm" Then
            curve3.IsY2Axis = True
        End If


        ' These nested checks return only when all four curve handles are Nothing.
        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Return
                    End If
                End If
            End If
        End If

        Dim xwk0 As IPointListEdit = curve0.Points
        Dim xwk1 As IPointListEdit = curve1.Points
        Dim xwk2 As IPointListEdit = curve2.Points
        Dim xwk3 As IPointListEdit = curve3.Points


        '-----------------------------
        Dim yval As Double
        Dim xdata As XDate
        '-------------------------------------
        '-------------------------------------

        'carico il file csv con lavalutazione dei parametri
        Dim datasaple As String
        ' The whole file is read into one string and then split into lines in memory.
        datasaple = My.Computer.FileSystem.ReadAllText(PathFile)
        ' CRLF is folded to CR so that one split handles both CRLF and CR line endings.
        datasaple = datasaple.Replace(vbCrLf, vbCr)
        Dim RigheDati = datasaple.Split(vbCr)


        Dim start As Integer = 0
        For start = 1 To NumeroCampioni
            ' The timestamp is parsed from the line as read, before caricaDato changes any dots in
            ' its own copy.
            xdata = Me.caricaData(0, start, RigheDati(start))

            'salvataggio delle 4 grandezze monitorate------------------------------------- 

            If grafo_elaborazione(0).testo <> "--" Then
                ' The value is added only when the lookup left fg_qualificatore clear. The flag
                ' must be checked right after this call and before the next slot's lookup.
                yval = Me.caricaDato(0, start, RigheDati(start))
                If Not fg_qualificatore Then
                    xwk0.Add(xdata, yval)
                End If
            End If

            If grafo_elaborazione(1).testo <> "--" Then
                yval = Me.caricaDato(1, start, RigheDati(start))
                If Not Me.fg_qualificatore Then
                    xwk1.Add(xdata, yval)
                End If
            End If

            If grafo_elaborazione(2).testo <> "--" Then
                yval = Me.caricaDato(2, start, RigheDati(start))
                If Not Me.fg_qualificatore Then
                    xwk2.Add(xdata, yval)
                End If
            End If

            If grafo_elaborazione(3).testo <> "--" Then
                yval = Me.caricaDato(3, start, RigheDati(start))
                If Not Me.fg_qualificatore Then
                    xwk3.Add(xdata, yval)
                End If
            End If

        Next
        ' Scales are recalculated and the pane repainted once, after all lines are in.
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub
#End Region
    ''' <summary>
    ''' ZedGraph raises this event before it shows its right-click menu. Items are matched by their
    ''' built-in English captions and renamed with entries from StringaTesto.
    ''' </summary>
    Private Sub ZedGraphControl1_ContextMenuBuilder(ByVal sender As ZedGraph.ZedGraphControl, ByVal menuStrip As System.Windows.Forms.ContextMenuStrip, ByVal mousePt As System.Drawing.Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState) Handles ZedGraphControl1.ContextMenuBuilder
        Dim item As ToolStripMenuItem
        For Each item In menuStrip.Items
            ' The caption is captured before any change, so each item matches at most one of the
            ' checks below.
            Dim str As String = item.Text
            If (str = "Un-Zoom") Then
                item.Text = StringaTesto(100)
            End If
            If (str = "Copy") Then
                item.Text = StringaTesto(99)
            End If
            If (str = "Save Image As...") Then
                item.Text = StringaTesto(93)
            End If
            If (str = "Page Setup...") Then
                item.Text = StringaTesto(94)
            End If
            If (str = "Print...") Then
                item.Text = StringaTesto(95)
            End If
            If (str = "Show Point Values") Then
                item.Text = StringaTesto(96)
            End If
            If (str = "Undo All Zoom/Pan") Then
                item.Text = StringaTesto(97)
            End If
            If (str = "Set Scale to Default") Then
                item.Text = StringaTesto(98)
            End If
        Next
    End Sub

#Region "Monitor Progetto B"
    ''' <summary>
    ''' Program B path: the same curve and axis setup as program A, but the points come from the
    ''' MisDiscomfort record array instead of a file.
    ''' </summary>
    Private Sub MonitorTool_B()
        Dim rotator As New ColorSymbolRotator()
        Dim colori(9) As Color

        Dim myPane = ZedGraphControl1.GraphPane

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)
        colori(0) = Color.Blue
        colori(1) = Color.Green
        colori(2) = Color.Red
        colori(3) = Color.Black
        curve0 = myPane.AddCurve(grafo_elaborazione(0).testo, List0, colori(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(1).testo, List1, colori(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(2).testo, List2, colori(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(3).testo, List3, colori(3), SymbolType.Default)
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni

        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + vbCrLf + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"

        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Center

        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1
        ' The curves must already be on the pane here, because the loader returns at once when the
        ' curve list is empty.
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
    ''' Adds one point per active slot for each of the first NumeroCampioni records of
    ''' MisDiscomfort. Unlike CaricaDati it moves no curve to the right axis, so every curve plots
    ''' on the left axis.
    ''' </summary>
    Private Sub CaricaDatiProgB(ByVal PathFile As String)
        Dim start As Integer = 0
        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If
        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Return
                    End If
                End If
            End If
        End If
        Dim xwk0 As IPointListEdit = curve0.Points
        Dim xwk1 As IPointListEdit = curve1.Points
        Dim xwk2 As IPointListEdit = curve2.Points
        Dim xwk3 As IPointListEdit = curve3.Points

        Dim yval As Double
        Dim xdata As XDate

        ' Zero-based walk: MisDiscomfort must hold at least NumeroCampioni records.
        For start = 0 To NumeroCampioni - 1
            ' DateLog carries a "Date=" prefix that is stripped before the culture-based date
            ' parse.
            xdata = Convert.ToDateTime(MisDiscomfort(start).DateLog.Replace("Date=", "").Trim)
            'salvataggio delle 4 grandezze monitorate------------------------------------- 

            If grafo_elaborazione(0).testo <> "--" Then
                yval = caricaDatoProgB(0, start)
                ' A record value whose quality mark is set is skipped, which leaves a gap in that
                ' curve only.
                If fg_qualificatore = False Then
                    xwk0.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(1).testo <> "--" Then
                yval = caricaDatoProgB(1, start)
                If Not fg_qualificatore Then
                    xwk1.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(2).testo <> "--" Then
                yval = caricaDatoProgB(2, start)
                If Not fg_qualificatore Then
                    xwk2.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(3).testo <> "--" Then
                yval = caricaDatoProgB(3, start)
                If Not fg_qualificatore Then
                    xwk3.Add(xdata, yval)
                End If
            End If


        Next
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub
    ''' <summary>
    ''' Picks a slot's value from record number count by label: Th, Tb, Tn, Tk, Tf, Tp or Dt. The
    ''' measured value is used only when its quality string is empty; otherwise fg_qualificatore is
    ''' raised. Any other label returns 0 with the flag clear.
    ''' </summary>
    Private Function caricaDatoProgB(ByVal i As Integer, ByVal count As Integer) As Double
        Dim ris As Double = 0

        fg_qualificatore = False

        Select Case grafo_elaborazione(i).testo
            Case "Th"
                ' An empty qual means the measurement is usable. Any text there marks it, and the
                ' point is dropped.
                If MisDiscomfort(count).Th.qual = "" Then
                    ris = MisDiscomfort(count).Th.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Tb"
                If MisDiscomfort(count).Tb.qual = "" Then
                    ris = MisDiscomfort(count).Tb.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Tn"
                If MisDiscomfort(count).Tn.qual = "" Then
                    ris = MisDiscomfort(count).Tn.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tk"
                If MisDiscomfort(count).Tk.qual = "" Then
                    ris = MisDiscomfort(count).Tk.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tf"
                If MisDiscomfort(count).Tf.qual = "" Then
                    ris = MisDiscomfort(count).Tf.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tp"
                If MisDiscomfort(count).Tp.qual = "" Then
                    ris = MisDiscomfort(count).Tp.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Dt"
                If MisDiscomfort(count).Dt.qual = "" Then
                    ris = MisDiscomfort(count).Dt.meas
                Else
                    fg_qualificatore = True
                End If
        End Select
        Return ris
    End Function
#End Region
#Region "Monitor Progetto C"
    ''' <summary>
    ''' Program C path for firmware whose high part has no "A". It uses the same setup as the other
    ''' paths and takes points from the MisuraC record array.
    ''' </summary>
    Private Sub MonitorTool_C()
        Dim rotator As New ColorSymbolRotator()
        Dim colori(9) As Color

        Dim myPane = ZedGraphControl1.GraphPane

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)
        colori(0) = Color.Blue
        colori(1) = Color.Green
        colori(2) = Color.Red
        colori(3) = Color.Black
        curve0 = myPane.AddCurve(grafo_elaborazione(0).testo, List0, colori(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(1).testo, List1, colori(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(2).testo, List2, colori(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(3).testo, List3, colori(3), SymbolType.Default)
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni

        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + vbCrLf + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"

        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Center

        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1
        ' The curves exist at this point, so CaricaDatiProgC fills the lists created above through
        ' curve0..curve3.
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
    ''' Adds one point per active slot for each of the first NumeroCampioni records of MisuraC,
    ''' timed by each record's DateLog. All curves stay on the left axis.
    ''' </summary>
    Private Sub CaricaDatiProgC(ByVal PathFile As String)
        Dim start As Integer = 0
        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If
        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Return
                    End If
                End If
            End If
        End If

        Dim xwk0 As IPointListEdit = curve0.Points
        Dim xwk1 As IPointListEdit = curve1.Points
        Dim xwk2 As IPointListEdit = curve2.Points
        Dim xwk3 As IPointListEdit = curve3.Points

        Dim yval As Double
        Dim xdata As XDate

        For start = 0 To NumeroCampioni - 1
            ' The same "Date=" stripping as in the other record loaders. MisuraC must hold at
            ' least NumeroCampioni records.
            xdata = Convert.ToDateTime(MisuraC(start).DateLog.Replace("Date=", "").Trim)

            'salvataggio delle 4 grandezze monitorate------------------------------------- 
            If grafo_elaborazione(0).testo <> "--" Then
                yval = caricaDatoProgC(0, start)
                If Not fg_qualificatore Then
                    xwk0.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(1).testo <> "--" Then
                yval = caricaDatoProgC(1, start)
                If Not fg_qualificatore Then
                    xwk1.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(2).testo <> "--" Then
                yval = caricaDatoProgC(2, start)
                If Not fg_qualificatore Then
                    xwk2.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(3).testo <> "--" Then
                yval = caricaDatoProgC(3, start)
                If Not fg_qualificatore Then
                    xwk3.Add(xdata, yval)
                End If
            End If

        Next
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub
    ''' <summary>
    ''' Value lookup for MisuraC records. Labels Lx, Ta, Trh, Rh, Va, Flux and Tva are read from
    ''' fields Lx, Ta, Trh, RH, Va, Fl and Tv. Only values with an empty qual are returned.
    ''' </summary>
    Private Function caricaDatoProgC(ByVal i As Integer, ByVal count As Integer) As Double
        Dim ris As Double = 0

        fg_qualificatore = False

        ' Labels are compared exactly, so "RH" (the spelling used in caricaDato) matches no case
        ' here and returns 0 with the flag clear.
        Select Case grafo_elaborazione(i).testo
            Case "Lx"
                If MisuraC(count).Lx.qual = "" Then
                    ris = MisuraC(count).Lx.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Ta"
                If MisuraC(count).Ta.qual = "" Then
                    ris = MisuraC(count).Ta.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Trh"
                If MisuraC(count).Trh.qual = "" Then
                    ris = MisuraC(count).Trh.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Rh"
                If MisuraC(count).RH.qual = "" Then
                    ris = MisuraC(count).RH.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Va"
                If MisuraC(count).Va.qual = "" Then
                    ris = MisuraC(count).Va.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Flux"
                If MisuraC(count).Fl.qual = "" Then
                    ris = MisuraC(count).Fl.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tva"
                If MisuraC(count).Tv.qual = "" Then
                    ris = MisuraC(count).Tv.meas
                Else
                    fg_qualificatore = True
                End If
        End Select
        Return ris
    End Function
#End Region
#Region "Monitor Progetto C modello 2 - C firm > B11"
    ''' <summary>
    ''' Program C path for "A" firmware whose low part is 11 or more. It uses MisuraC2, whose
    ''' records add two Lx channels, CO2 and CO.
    ''' </summary>
    Private Sub MonitorTool_C2()
        Dim rotator As New ColorSymbolRotator()
        Dim colori(9) As Color
        Dim myPane = ZedGraphControl1.GraphPane

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)
        colori(0) = Color.Blue
        colori(1) = Color.Green
        colori(2) = Color.Red
        colori(3) = Color.Black
        curve0 = myPane.AddCurve(grafo_elaborazione(0).testo, List0, colori(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(1).testo, List1, colori(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(2).testo, List2, colori(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(3).testo, List3, colori(3), SymbolType.Default)
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni

        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + vbCrLf + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"

        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Center

        curve0.Line.Width = 1
        curve1.Line.Width = 1
        curve2.Line.Width = 1
        curve3.Line.Width = 1
        ' Runs after the curves exist, like the other loaders. Only CaricaDati moves CO2 or CO
        ' curves to the right axis, so here they share the left axis.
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
    ''' Adds one point per active slot for each of the first NumeroCampioni records of MisuraC2.
    ''' Skipped values leave gaps only in their own curve.
    ''' </summary>
    Private Sub CaricaDatiProgC2(ByVal PathFile As String)
        Dim start As Integer = 0

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If
        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Return
                    End If
                End If
            End If
        End If

        Dim xwk0 As IPointListEdit = curve0.Points
        Dim xwk1 As IPointListEdit = curve1.Points
        Dim xwk2 As IPointListEdit = curve2.Points
        Dim xwk3 As IPointListEdit = curve3.Points

        Dim yval As Double
        Dim xdata As XDate

        For start = 0 To NumeroCampioni - 1
            ' MisuraC2 must hold at least NumeroCampioni records, each with a DateLog that parses
            ' once its "Date=" prefix is removed.
            xdata = Convert.ToDateTime(MisuraC2(start).DateLog.Replace("Date=", "").Trim)
            'salvataggio delle 4 grandezze monitorate------------------------------------- 

            If grafo_elaborazione(0).testo <> "--" Then
                yval = caricaDatoProgC2(0, start)
                If Not fg_qualificatore Then
                    xwk0.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(1).testo <> "--" Then
                yval = caricaDatoProgC2(1, start)
                If Not fg_qualificatore Then
                    xwk1.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(2).testo <> "--" Then
                yval = caricaDatoProgC2(2, start)
                If Not fg_qualificatore Then
                    xwk2.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(3).testo <> "--" Then
                yval = caricaDatoProgC2(3, start)
                If Not fg_qualificatore Then
                    xwk3.Add(xdata, yval)
                End If
            End If


        Next
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub
    ''' <summary>
    ''' Value lookup for MisuraC2 records. It covers Lx_1, Lx_2, Ta, Trh, Rh, Va, Flux, Tva, CO2 and
    ''' CO, with Flux read from Fl and Tva from Tv. A plain "Lx" label has no case and returns 0.
    ''' </summary>
    Private Function caricaDatoProgC2(ByVal i As Integer, ByVal count As Integer) As Double
        Dim ris As Double = 0

        fg_qualificatore = False

        ' As in the other lookups, a value is used only when its qual string is empty; otherwise
        ' fg_qualificatore tells the loader to skip the point.
        Select Case grafo_elaborazione(i).testo
            Case "Lx_1"
                If MisuraC2(count).Lx_1.qual = "" Then
                    ris = MisuraC2(count).Lx_1.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Lx_2"
                If MisuraC2(count).Lx_2.qual = "" Then
                    ris = MisuraC2(count).Lx_2.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Ta"
                If MisuraC2(count).Ta.qual = "" Then
                    ris = MisuraC2(count).Ta.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Trh"
                If MisuraC2(count).Trh.qual = "" Then
                    ris = MisuraC2(count).Trh.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Rh"
                If MisuraC2(count).RH.qual = "" Then
                    ris = MisuraC2(count).RH.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Va"
                If MisuraC2(count).Va.qual = "" Then
                    ris = MisuraC2(count).Va.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Flux"
                If MisuraC2(count).Fl.qual = "" Then
                    ris = MisuraC2(count).Fl.meas
                Else
                    fg_qualificatore = True
                End If

            Case "Tva"
                If MisuraC2(count).Tv.qual = "" Then
                    ris = MisuraC2(count).Tv.meas
                Else
                    fg_qualificatore = True
                End If

            Case "CO2"
                If MisuraC2(count).CO2.qual = "" Then
                    ris = MisuraC2(count).CO2.meas
                Else
                    fg_qualificatore = True
                End If
            Case "CO"
                If MisuraC2(count).CO.qual = "" Then
                    ris = MisuraC2(count).CO.meas
                Else
                    fg_qualificatore = True
                End If

        End Select
        Return ris
    End Function
#End Region

#Region "Monitor Progetto C modello 2 - C firm < B10"
    ''' <summary>
    ''' Program C path for "A" firmware whose low part is below 11. It reads the MisuraC1 record
    ''' array and uses the same curve and axis setup.
    ''' </summary>
    Private Sub MonitorTool_C1()
        Dim rotator As New ColorSymbolRotator()
        Dim colori(9) As Color
        Dim myPane = ZedGraphControl1.GraphPane

        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False

        List0 = New RollingPointPairList(NumeroCampioni)
        List1 = New RollingPointPairList(NumeroCampioni)
        List2 = New RollingPointPairList(NumeroCampioni)
        List3 = New RollingPointPairList(NumeroCampioni)
        colori(0) = Color.Blue
        colori(1) = Color.Green
        colori(2) = Color.Red
        colori(3) = Color.Black
        curve0 = myPane.AddCurve(grafo_elaborazione(0).testo, List0, colori(0), SymbolType.Default)
        curve1 = myPane.AddCurve(grafo_elaborazione(1).testo, List1, colori(1), SymbolType.Default)
        curve2 = myPane.AddCurve(grafo_elaborazione(2).testo, List2, colori(2), SymbolType.Default)
        curve3 = myPane.AddCurve(grafo_elaborazione(3).testo, List3, colori(3), SymbolType.Default)
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni

        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Date
        myPane.XAxis.Scale.Format = "dd" + SeparatoreData + "MM" + SeparatoreData + "yyyy" + vbCrLf + "HH" + SeparatoreOre + "mm" + SeparatoreOre + "ss"

        myPane.YAxis.Scale.Min = -50
        myPane.YAxis.Scale.Max = 150
        myPane.Y2Axis.Scale.Min = 600
        myPane.Y2Axis.Scale.Max = 1200
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = False
        myPane.Y2Axis.MinorGrid.IsVisible = False
        myPane.Y2Axis.Scale.Align = AlignP.Center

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
    ''' Adds one point per active slot for each of the first NumeroCampioni records of MisuraC1.
    ''' MisuraC1 must hold at least that many records.
    ''' </summary>
    Private Sub CaricaDatiProgC1(ByVal PathFile As String)
        Dim start As Integer = 0

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If
        If curve0 Is Nothing Then
            If curve1 Is Nothing Then
                If curve2 Is Nothing Then
                    If curve3 Is Nothing Then
                        Return
                    End If
                End If
            End If
        End If

        Dim xwk0 As IPointListEdit = curve0.Points
        Dim xwk1 As IPointListEdit = curve1.Points
        Dim xwk2 As IPointListEdit = curve2.Points
        Dim xwk3 As IPointListEdit = curve3.Points

        Dim yval As Double
        Dim xdata As XDate

        For start = 0 To NumeroCampioni - 1
            ' The timestamp comes from the record's DateLog after its "Date=" prefix is removed,
            ' parsed with the current culture.
            xdata = Convert.ToDateTime(MisuraC1(start).DateLog.Replace("Date=", "").Trim)
            'salvataggio delle 4 grandezze monitorate------------------------------------- 

            If grafo_elaborazione(0).testo <> "--" Then
                yval = caricaDatoProgC1(0, start)
                If Not fg_qualificatore Then
                    xwk0.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(1).testo <> "--" Then
                yval = caricaDatoProgC1(1, start)
                If Not fg_qualificatore Then
                    xwk1.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(2).testo <> "--" Then
                yval = caricaDatoProgC1(2, start)
                If Not fg_qualificatore Then
                    xwk2.Add(xdata, yval)
                End If
            End If
            If grafo_elaborazione(3).testo <> "--" Then
                yval = caricaDatoProgC1(3, start)
                If Not fg_qualificatore Then
                    xwk3.Add(xdata, yval)
                End If
            End If


        Next
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub
    ''' <summary>
    ''' Value lookup for MisuraC1 records: the same labels as the MisuraC2 lookup except CO. A CO
    ''' slot therefore returns 0 with the flag clear and plots as zeros.
    ''' </summary>
    Private Function caricaDatoProgC1(ByVal i As Integer, ByVal count As Integer) As Double
        Dim ris As Double = 0

        fg_qualificatore = False

        Select Case grafo_elaborazione(i).testo
            Case "Lx_1"
                If MisuraC1(count).Lx_1.qual = "" Then
                    ris = MisuraC1(count).Lx_1.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Lx_2"
                If MisuraC1(count).Lx_2.qual = "" Then
                    ris = MisuraC1(count).Lx_2.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Ta"
                If MisuraC1(count).Ta.qual = "" Then
                    ris = MisuraC1(count).Ta.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Trh"
                If MisuraC1(count).Trh.qual = "" Then
                    ris = MisuraC1(count).Trh.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Rh"
                If MisuraC1(count).RH.qual = "" Then
                    ris = MisuraC1(count).RH.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Va"
                If MisuraC1(count).Va.qual = "" Then
                    ris = MisuraC1(count).Va.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Flux"
                If MisuraC1(count).Fl.qual = "" Then
                    ris = MisuraC1(count).Fl.meas
                Else
                    fg_qualificatore = True
                End If
            Case "Tva"
                If MisuraC1(count).Tv.qual = "" Then
                    ris = MisuraC1(count).Tv.meas
                Else
                    fg_qualificatore = True
                End If
            ' CO2 is the last label handled for MisuraC1 records. A usable value needs an empty
            ' qual, just like the other fields.
            Case "CO2"
                If MisuraC1(count).CO2.qual = "" Then
                    ris = MisuraC1(count).CO2.meas
                Else
                    fg_qualificatore = True
                End If
        End Select
        Return ris
    End Function
#End Region
End Class
