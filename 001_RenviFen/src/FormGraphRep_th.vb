Imports ZedGraph

Public Class FormGraphRep_th

    ''' <summary>
    ''' The rolling list holds NumeroCampioni points, and the loop adds at most that many, so none
    ''' are dropped.
    ''' </summary>
    Dim List0 As New RollingPointPairList(NumeroCampioni)
    Dim curve0 As LineItem
    Dim fg_qualificatore As Boolean

    Private Sub FormGraphRep_th_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' GRAFICO N. 1 = Th IN '°C
        grafo_elaborazione(0).indice = 1
        ' This name picks the channel in the Select Case of caricaDato, and it must match one of
        ' its cases.
        grafo_elaborazione(0).testo = "Th"

        StartMonitor()
        Me.Close()
    End Sub

    Private Sub StartMonitor()
        MonitorTool()

    End Sub

    Private Sub MonitorTool()
        Dim zg As GraphPane
        Dim cstm As New ColorSymbolRotator

        zg = ZedGraphControl1.GraphPane

        ' set title
        zg.Title.Text = StringaTesto(420)
        zg.Title.IsVisible = True

        ' Setting the axis labels' title
        zg.XAxis.Title.Text = ""              ' "Time"
        zg.XAxis.Title.IsVisible = False
        zg.YAxis.Title.Text = grafo_elaborazione(0).testo & " (" + UnitMeasTemp + ")"

        List0.Clear()
        curve0 = zg.AddCurve("", List0, Color.Black, SymbolType.Default)

        ' setup scrolling parameters
        zg.XAxis.Scale.Min = 0
        zg.XAxis.Scale.Max = NumeroCampioni
        zg.XAxis.Scale.MinorStep = 5
        zg.XAxis.Scale.MajorStep = 5

        ' setto il minor step in X

        ' setting asse Y
        zg.YAxis.MajorGrid.IsVisible = False

        ' setting asse X
        zg.XAxis.MajorGrid.IsVisible = False

        zg.XAxis.MinorGrid.IsVisible = False
        zg.IsFontsScaled = False
        zg.XAxis.Type = AxisType.Linear

        ' Drawing the Chart white
        zg.Fill = New Fill(Color.White, Color.White, 45.0F)
        zg.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)
        ' Drawing the Chart border

        zg.Border.Color = Color.AliceBlue

        zg.XAxis.Scale.FontSpec.FontColor = Color.Black
        zg.XAxis.Title.FontSpec.FontColor = Color.Black

        ' Setting the Y axis

        zg.YAxis.Scale.MinAuto = True
        zg.YAxis.Scale.MaxAuto = True

        zg.XAxis.Scale.MinAuto = True
        zg.XAxis.Scale.MaxAuto = True

        zg.YAxis.Scale.FontSpec.FontColor = Color.Black
        zg.YAxis.Title.FontSpec.FontColor = Color.Black

        ZedGraphControl1.AxisChange()
        ' Make sure the Y axis is rescaled to accommodate actual data
        curve0.Line.Width = 1


        ' Creazione Immagine per Crystal Report
        NomeFile = DirectFiles + "\dati.csv"
        CaricaDati(NomeFile)

        ZedGraphControl1.AxisChange()

        ZedGraphControl1.Invalidate()

        ' The image is written before the form closes in Load.
        Using img As Bitmap = ZedGraphControl1.GetImage()
            img.Save(DirectFiles & "\Graph_Th.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
        End Using


    End Sub

    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double
        Dim testo As String

        ' i = indice grafo
        ' count = indice misura

        If SeparatoreDecimale <> "." Then strDato = Replace(strDato, ".", SeparatoreDecimale)

        ' A flagged point, or a channel name that matches no case below, returns 0.
        caricaDato = 0

        ' Reset on every call. The caller must read the flag straight after the call, before the
        ' next one overwrites it.
        fg_qualificatore = False
        testo = grafo_elaborazione(i).testo
        Select Case testo
            Case "Th"
                If MisDiscomfort(count).Th.qual = "" Then
                    caricaDato = MisDiscomfort(count).Th.meas
                Else
                    fg_qualificatore = True
                    ' qualificatore...non faccio il load del canale
                End If
            Case "Tb"
                If MisDiscomfort(count).Tb.qual = "" Then
                    caricaDato = MisDiscomfort(count).Tb.meas
                Else
                    fg_qualificatore = True
                    ' qualificatore...non faccio il load del canale
                End If

            Case "Tn"
                If MisDiscomfort(count).Tn.qual = "" Then
                    caricaDato = MisDiscomfort(count).Tn.meas
                Else
                    fg_qualificatore = True
                    ' qualificatore...non faccio il load del canale
                End If
            Case "Tk"
                If MisDiscomfort(count).Tk.qual = "" Then
                    caricaDato = MisDiscomfort(count).Tk.meas
                Else
                    fg_qualificatore = True
                    ' qualificatore...non faccio il load del canale
                End If
            Case "Tf"
                If MisDiscomfort(count).Tf.qual = "" Then
                    caricaDato = MisDiscomfort(count).Tf.meas
                Else
                    fg_qualificatore = True
                    ' qualificatore...non faccio il load del canale
                End If
            Case "Tp"
                If MisDiscomfort(count).Tp.qual = "" Then
                    caricaDato = MisDiscomfort(count).Tp.meas
                Else
                    fg_qualificatore = True
                    ' qualificatore...non faccio il load del canale
                End If
            Case "Dt"
                If MisDiscomfort(count).Dt.qual = "" Then
                    caricaDato = MisDiscomfort(count).Dt.meas
                Else
                    fg_qualificatore = True
                    ' qualificatore...non faccio il load del canale
                End If
        End Select

    End Function

    Private Sub CaricaDati(ByVal PathFile As String)

        Dim cont As Integer
        Dim mystr As String
        Dim arrayStr() As String
        Dim dato, datomassimo, datoMinimo As Double
        Dim pl As IPointListEdit

        datomassimo = 0
        datoMinimo = 0

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Exit Sub
        End If

        ' Get a reference to the curveItem
        If curve0 Is Nothing Then

            Exit Sub
        End If

        ' Get a reference to the PointPairList
        pl = curve0.Points

        mystr = My.Computer.FileSystem.ReadAllText(PathFile)
        mystr = mystr.Replace(vbCrLf, vbCr)

        ' Collapsing CRLF to CR above leaves one separator character per record, so splitting
        ' gives one entry per line with no stray line feeds.
        arrayStr = mystr.Split(vbCrLf)

        cont = 0

        ' primo record con le intestazioni
        ' ricavo il dato massimo e minimo ai fini della scala grafica

        dato = caricaDato(0, 0, arrayStr(1))


        ' Min and max start from the first plotted data record rather than from zero, so a series lying
        ' wholly above zero does not stretch the axis down to 0.
        datomassimo = dato
        datoMinimo = dato

        ' Entry 0 holds the headers, so entry cont is measurement cont - 1. The file must hold at
        ' least NumeroCampioni records after the header, or arrayStr(cont) throws.
        For cont = 1 To NumeroCampioni

            If grafo_elaborazione(0).testo <> "--" Then
                ' Empty records, such as a trailing blank line, are skipped.
                If arrayStr(cont) <> "" Then


                    dato = caricaDato(0, cont - 1, arrayStr(cont))

                    If Not fg_qualificatore Then
                        If pl.Count = 0 Then
                            datomassimo = dato
                            datoMinimo = dato
                        End If
                        If dato > datomassimo Then datomassimo = dato
                        If dato < datoMinimo Then datoMinimo = dato
                        ' X is the zero-based measurement index, so left-out points leave a gap
                        ' rather than shifting later points.
                        pl.Add(cont - 1, dato)
                    End If

                End If
            End If
        Next cont

        ' Fixed 5-degree margin, e.g. data from 18.2 to 24.7 gives an axis from 13.2 to 29.7.
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = datoMinimo - 5
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = datomassimo + 5

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub

End Class
