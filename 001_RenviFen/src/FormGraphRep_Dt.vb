Imports ZedGraph

Public Class FormGraphRep_Dt

    'RITARDO PER IL SOGGETTO

    Dim List0 As RollingPointPairList = New RollingPointPairList(NumeroCampioni)
    Dim curve0 As LineItem
    ''' <summary>
    ''' Set by caricaDato on each call and read by CaricaDati right after it; True means the sample
    ''' had a qualifier and came back as 0.
    ''' </summary>
    Dim fg_qualificatore As Boolean

    Private Sub FormGraphRep_Dt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must be set before StartMonitor, since both the Y axis title and the Select Case in
        ' caricaDato read it.
        grafo_elaborazione(0).indice = 7 'Dt
        grafo_elaborazione(0).testo = "Dt"
        StartMonitor()
        Me.Close()
    End Sub

    ' --------------------------- INIZIO GRAFICI IN TEMPO REALE
    Private Sub StartMonitor()

        MonitorTool()

    End Sub
    Private Sub MonitorTool()
        Dim shiftPane As New ColorSymbolRotator
        Dim myPane As GraphPane = ZedGraphControl1.GraphPane

        myPane.Title.Text = StringaTesto(426)
        myPane.Title.IsVisible = True
        myPane.XAxis.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.Text = grafo_elaborazione(0).testo & " (" & UnitMeasTemp & ")"

        List0.Clear()

        curve0 = myPane.AddCurve("", List0, Color.Black, SymbolType.Default)

        With myPane
            .XAxis.Scale.Min = 0
            .XAxis.Scale.Max = NumeroCampioni
            .XAxis.Scale.MinorStep = 5
            .XAxis.Scale.MajorStep = 5
        End With

        myPane.YAxis.MajorGrid.IsVisible = False
        myPane.XAxis.MajorGrid.IsVisible = False
        myPane.XAxis.MinorGrid.IsVisible = False

        myPane.IsFontsScaled = False

        myPane.XAxis.Type = ZedGraph.AxisType.Linear


        myPane.Fill = New ZedGraph.Fill(Color.White, Color.White, 45.0F)
        myPane.Chart.Fill = New ZedGraph.Fill(Color.White, Color.White, 45.0F)

        myPane.Border.Color = Color.AliceBlue

        myPane.XAxis.Scale.FontSpec.FontColor = Color.Black ' grafica messa a nero
        myPane.XAxis.Title.FontSpec.FontColor = Color.Black
        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True
        myPane.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.YAxis.Title.FontSpec.FontColor = Color.Black
        ZedGraphControl1.AxisChange()

        curve0.Line.Width = 1

        NomeFile = DirectFiles + "\dati.csv"
        CaricaDati(NomeFile)

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

        ' Saved only after CaricaDati, so the bitmap shows the plotted points and the padded Y
        ' range.
        Using img As Image = ZedGraphControl1.GetImage()
            img.Save(DirectFiles & "\Graph_Dt.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
        End Using


    End Sub
    ' --------------------------- FINE GRAFICI IN TEMPO REALE

    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double
        Dim dato As Double

        If SeparatoreDecimale <> "." Then
            strDato = Replace(strDato, ".", SeparatoreDecimale)
        End If
        dato = 0.0
        fg_qualificatore = False
        ' The series name picks the field, and the value comes from MisDiscomfort(count). A name
        ' not listed leaves dato at 0 and the flag False, so that sample would be plotted as 0.
        Select Case grafo_elaborazione(i).testo
            Case "Th"
                If MisDiscomfort(count).Th.qual = "" Then dato = MisDiscomfort(count).Th.meas Else fg_qualificatore = True
            Case "Tb"
                If MisDiscomfort(count).Tb.qual = "" Then dato = MisDiscomfort(count).Tb.meas Else fg_qualificatore = True
            Case "Tn"
                If MisDiscomfort(count).Tn.qual = "" Then dato = MisDiscomfort(count).Tn.meas Else fg_qualificatore = True
            Case "Tk"
                If MisDiscomfort(count).Tk.qual = "" Then dato = MisDiscomfort(count).Tk.meas Else fg_qualificatore = True
            Case "Tf"
                If MisDiscomfort(count).Tf.qual = "" Then dato = MisDiscomfort(count).Tf.meas Else fg_qualificatore = True
            Case "Tp"
                If MisDiscomfort(count).Tp.qual = "" Then dato = MisDiscomfort(count).Tp.meas Else fg_qualificatore = True
            Case "Dt"
                If MisDiscomfort(count).Dt.qual = "" Then dato = MisDiscomfort(count).Dt.meas Else fg_qualificatore = True
        End Select
        Return dato
    End Function

    ' Legge dati stimolo e risposta
    Private Sub CaricaDati(ByVal PathFile As String)
        Dim i As Integer
        Dim AppoStr As String
        Dim Colonne() As String
        Dim dato0 As Double
        Dim list As IPointListEdit
        Dim AppoDato0 As Double
        Dim interv_min As Double
        Dim interv_max As Double


        interv_min = 0
        interv_max = 0

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Exit Sub
        End If

        If (curve0 Is Nothing) Then
            Return
        End If

        list = curve0.Points

        'legge file dati digitali (è un output secondo le specifiche)

        AppoStr = My.Computer.FileSystem.ReadAllText(PathFile)

        'cerca e sostituisce gli eventuali record vuoti
        AppoStr = AppoStr.Replace(vbCrLf, vbCr)


        ' After splitting, the file needs at least NumeroCampioni + 1 lines, because the code
        ' reads Colonne(1) through Colonne(NumeroCampioni).
        Colonne = AppoStr.Split(New [Char]() {vbCr})

        i = 0

        'inline trattato tutto come Dt
        AppoDato0 = caricaDato(0, 0, Colonne(1))
        'rileva i valori minimi e massimi
        interv_max = AppoDato0
        ' The range is seeded from record 0 even if that record has a qualifier. The first
        ' accepted point in the loop overwrites both bounds, because list.Count is still 0 at that
        ' point.
        interv_min = AppoDato0

        For i = 1 To NumeroCampioni
            dato0 = i - 1

            ' With "--" as the series name, every sample is skipped and the curve stays empty.
            If grafo_elaborazione(0).testo = "--" Then
                Continue For
            End If
            AppoDato0 = caricaDato(0, i - 1, Colonne(i))

            ' A sample with a qualifier comes back as 0 and is left out of the range, as it
            ' is not plotted.
            If fg_qualificatore = False Then
                If list.Count = 0 OrElse AppoDato0 > interv_max Then interv_max = AppoDato0

                If list.Count = 0 OrElse AppoDato0 < interv_min Then interv_min = AppoDato0
            End If


            If fg_qualificatore = False Then list.Add(dato0, AppoDato0)

        Next

        ' Pads the range by 5 units on each side; for samples 18, 20 and 22 the Y axis runs from
        ' 13 to 27.
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = interv_min - 5
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = interv_max + 5
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub
End Class
