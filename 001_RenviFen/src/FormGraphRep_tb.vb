' Draws the Tb series as a ZedGraph line chart and saves it as a bitmap with no user input. Load
' tags graph slot 0 as "Tb". MonitorTool then sets up the pane and curve. CaricaDati fills the
' curve point by point through caricaDato. The finished chart is written to Graph_Tb.bmp in
' DirectFiles before the form closes. caricaDato and CaricaDati share the fg_qualificatore flag,
' which each caricaDato call resets and may set.
Imports ZedGraph

Public Class FormGraphRep_tb
    ''' <summary>
    ''' Rolling list sized to NumeroCampioni, so once full the oldest point is dropped for each new
    ''' one; MonitorTool clears it before each load.
    ''' </summary>
    Dim List0 As New RollingPointPairList(NumeroCampioni)
    Dim curve0 As LineItem
    ''' <summary>
    ''' Set by every caricaDato call when the chosen quantity has a non-empty qualifier; CaricaDati
    ''' must read it before the next call overwrites it.
    ''' </summary>
    Dim fg_qualificatore As Boolean

    Private Sub FormGraphRep_tb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run before StartMonitor, because MonitorTool builds the Y axis title from this text
        ' and caricaDato picks the MisDiscomfort field by it.
        Variabili.grafo_elaborazione(0).indice = 2
        Variabili.grafo_elaborazione(0).testo = "Tb"

        StartMonitor()
        Me.Close()

    End Sub
    Private Sub StartMonitor()
        MonitorTool()
    End Sub
    Private Sub MonitorTool()
        Dim myPane As GraphPane

        Dim sc As New ColorSymbolRotator

        myPane = ZedGraphControl1.GraphPane
        myPane.Title.Text = Dizionario.StringaTesto(421)
        myPane.Title.IsVisible = True

        myPane.XAxis.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False

        ' With text "Tb" and a unit of C, the title reads "Tb (C)".
        myPane.YAxis.Title.Text = grafo_elaborazione(0).testo & " (" & UnitMeasTemp & ")"

        List0.Clear()

        ' curve0 has to be set here, since CaricaDati exits early if it is Nothing.
        curve0 = myPane.AddCurve("", List0, Color.Black, SymbolType.Default)

        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni
        myPane.XAxis.Scale.MinorStep = 5
        myPane.XAxis.Scale.MajorStep = 5
        myPane.YAxis.MajorGrid.IsVisible = False
        myPane.XAxis.MajorGrid.IsVisible = False
        myPane.XAxis.MinorGrid.IsVisible = False

        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Linear

        ' Few style settings
        myPane.Fill = New Fill(System.Drawing.Color.White, System.Drawing.Color.White, 45.0F)
        myPane.Chart.Fill = New Fill(System.Drawing.Color.White, System.Drawing.Color.White, 45.0F)
        myPane.Border.Color = System.Drawing.Color.AliceBlue
        myPane.XAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.XAxis.Title.FontSpec.FontColor = Color.Black

        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True

        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        myPane.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.YAxis.Title.FontSpec.FontColor = Color.Black

        ' Tell ZedGraph to calculate the axis ranges
        ZedGraphControl1.AxisChange()

        curve0.Line.Width = 1.0F 'linee in bianco e nero

        NomeFile = DirectFiles & "\dati.csv"

        CaricaDati(NomeFile)
        ' Make sure the Graph gets redrawn
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

        ' GetImage returns the pane as an image, which the Using block disposes after saving it as
        ' BMP.
        Using img As Image = ZedGraphControl1.GetImage
            img.Save(DirectFiles & "\Graph_Tb.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
        End Using

    End Sub
    ''' <summary>
    ''' Returns the measurement of the quantity named by grafo_elaborazione(i).testo for sample
    ''' count. If that sample's qualifier is non-empty, it returns 0 and sets fg_qualificatore. Text
    ''' matching no case also returns 0, but leaves the flag False, so that sample is plotted as 0.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double
        Dim dato As Double

        If SeparatoreDecimale <> "." Then 'sostituisce il punto con il separatore decimale
            strDato = Replace(strDato, ".", SeparatoreDecimale)
        End If

        dato = 0 'in caso di dato non qualificato
        fg_qualificatore = False
        Select Case grafo_elaborazione(i).testo
            Case "Th"
                If MisDiscomfort(count).Th.qual = "" Then
                    dato = CDbl(MisDiscomfort(count).Th.meas)
                Else
                    fg_qualificatore = True
                End If
            Case "Tb"
                If MisDiscomfort(count).Tb.qual = "" Then
                    dato = CDbl(MisDiscomfort(count).Tb.meas)
                Else
                    fg_qualificatore = True
                End If
            Case "Tn"
                If MisDiscomfort(count).Tn.qual = "" Then
                    dato = CDbl(MisDiscomfort(count).Tn.meas)
                Else
                    fg_qualificatore = True
                End If
            Case "Tk"
                If MisDiscomfort(count).Tk.qual = "" Then
                    dato = CDbl(MisDiscomfort(count).Tk.meas)
                Else
                    fg_qualificatore = True
                End If
            Case "Tf"
                If MisDiscomfort(count).Tf.qual = "" Then
                    dato = CDbl(MisDiscomfort(count).Tf.meas)
                Else
                    fg_qualificatore = True
                End If
            Case "Tp"
                If MisDiscomfort(count).Tp.qual = "" Then
                    dato = CDbl(MisDiscomfort(count).Tp.meas)
                Else
                    fg_qualificatore = True
                End If
            Case "Dt"
                If MisDiscomfort(count).Dt.qual = "" Then
                    dato = CDbl(MisDiscomfort(count).Dt.meas)
                Else
                    fg_qualificatore = True
                End If
        End Select
        Return dato

    End Function
    ''' <summary>
    ''' Adds one point per sample with x from 0 to NumeroCampioni - 1 and skips flagged samples. It
    ''' tracks the plotted minimum and maximum so the Y range can be fixed with a margin of 5 units.
    ''' </summary>
    Private Sub CaricaDati(ByVal PathFile As String)
        Dim py As IPointListEdit
        Dim s As String
        Dim strDati() As String
        Dim i As Integer
        Dim Count As Double
        Dim Mass As Double
        Dim Mass_app As Double
        Dim Min As Double

        Mass = 0
        Min = 0


        ' Make sure that the curvelist has at least one curve
        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Exit Sub
        End If

        ' Get the first CurveItem in the graph
        If curve0 Is Nothing Then
            Exit Sub
        End If

        ' Get the PointPairList
        py = curve0.Points
        s = My.Computer.FileSystem.ReadAllText(PathFile)
        ' Turning CRLF into CR lets one split handle both Windows and CR-only line ends; Split
        ' keeps empty entries so indexes match file lines.
        s = s.Replace(vbCrLf, vbCr)

        ' strDati needs at least NumeroCampioni + 1 entries, or the loop indexes past its end.
        strDati = s.Split(New String() {vbCr}, StringSplitOptions.None)

        i = 0
        ' Min and max start from the first unflagged sample rather than from 0.
        Mass_app = caricaDato(0, 0, strDati(1))
        Mass = Mass_app
        Min = Mass_app
        For i = 1 To NumeroCampioni
            ' Count serves both as the x value and as the MisDiscomfort index, e.g. i = 3 plots
            ' sample 2 at x = 2.
            Count = (i) - 1
            'NON PLOTTO SE NON HO INDIVIDUATO L'OGGETTO
            If grafo_elaborazione(0).testo <> "--" Then
                Mass_app = caricaDato(0, i - 1, strDati(i))
                If fg_qualificatore = False Then
                    ' The first plotted point resets Min and Mass, so a flagged or zero value from
                    ' the initial call cannot widen the range.
                    If py.Count = 0 Then
                        Mass = Mass_app
                        Min = Mass_app
                    End If
                    If Mass_app > Mass Then
                        Mass = Mass_app
                    End If
                    If Mass_app < Min Then
                        Min = Mass_app
                    End If
                    py.Add(Count, Mass_app)
                End If
            End If

        Next
        ' Values 20.5, 22.0 and 21.0 give Min 20.5 and Mass 22, so Y spans 15.5 to 27. If no point
        ' was plotted, both keep the value from the initial call.
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = Min - 5
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = Mass + 5

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub
End Class
