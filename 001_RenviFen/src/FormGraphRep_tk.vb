' Draws the Tk temperature series as a ZedGraph line chart and saves it as a bitmap, with no user
' interaction. On load the form selects Tk as the series, builds the pane in MonitorTool, and
' fills the curve through CaricaDati, which calls caricaDato once per sample. The caller learns
' through the shared fg_qualificatore flag whether caricaDato skipped a sample because it was
' qualified. The form then closes, so the saved image is its only output.
Imports ZedGraph

Public Class FormGraphRep_tk
    ''' <summary>
    ''' RollingPointPairList holds at most NumeroCampioni points, and the fill loop adds no more
    ''' than that.
    ''' </summary>
    Dim List0 As New RollingPointPairList(NumeroCampioni)
    Dim curve0 As LineItem

    ''' <summary>
    ''' Set by caricaDato and read by CaricaDati right after each call: True means the sample's qual
    ''' field was non-empty and the returned 0 must not be plotted.
    ''' </summary>
    Dim fg_qualificatore As Boolean

    Private Sub FormGraphRep_tk_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' identificazione grafo
        grafo_elaborazione(0).indice = 4
        grafo_elaborazione(0).testo = "Tk"

        StartMonitor()
        ' Closing right after StartMonitor means the chart is built, saved and discarded within
        ' Load.
        Me.Close()
    End Sub

    Private Sub StartMonitor()
        MonitorTool()
    End Sub


    Private Sub MonitorTool()


        Dim symbolRotator As New ColorSymbolRotator
        Dim myPane As GraphPane = ZedGraphControl1.GraphPane
        ' Titolo Grafo
        myPane.Title.Text = StringaTesto(422)
        myPane.Title.IsVisible = True
        ' Asse x
        myPane.XAxis.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False
        ' Asse y
        myPane.YAxis.Title.Text = grafo_elaborazione(0).testo & " (" & UnitMeasTemp & ")"


        List0.Clear()
        Dim ColoreCurva As Color = Color.Black
        curve0 = myPane.AddCurve("", List0, ColoreCurva, SymbolType.Default)

        ' Definire scale assi
        myPane.XAxis.Scale.Min = 0
        ' The auto flags set further down are true when AxisChange runs, so ZedGraph recalculates
        ' the X range from the data.
        myPane.XAxis.Scale.Max = NumeroCampioni
        myPane.XAxis.Scale.MinorStep = 5
        myPane.XAxis.Scale.MajorStep = 5


        myPane.YAxis.MajorGrid.IsVisible = False

        myPane.XAxis.MajorGrid.IsVisible = False
        myPane.XAxis.MinorGrid.IsVisible = False


        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Linear


        ' The same start and end colour gives a flat white fill, so the 45° gradient angle has no
        ' visible effect.
        myPane.Fill = New Fill(System.Drawing.Color.White, System.Drawing.Color.White, 45.0F)
        myPane.Chart.Fill = New Fill(System.Drawing.Color.White, System.Drawing.Color.White, 45.0F)

        myPane.Border.Color = Color.AliceBlue


        myPane.XAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.XAxis.Title.FontSpec.FontColor = Color.Black

        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True

        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        myPane.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.YAxis.Title.FontSpec.FontColor = Color.Black

        ' Autoscala assi
        ZedGraphControl1.AxisChange()

        curve0.Line.Width = 1

        ' NomeFile is shared state outside this class and is overwritten here.
        NomeFile = DirectFiles & "\dati.csv"

        ' Carica dati
        CaricaDati(NomeFile)

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

        ' Salva immagine
        Using img As Image = ZedGraphControl1.GetImage()
            ' The bitmap is written after the data load and redraw, so it shows the filled curve.
            img.Save(DirectFiles & "\Graph_Tk.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
        End Using

    End Sub

    ''' <summary>
    ''' The result comes from MisDiscomfort(count), chosen by grafo_elaborazione(i).testo. A text
    ''' outside the seven listed codes returns 0 with the flag False.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double
        ' sostituisci "." con separatore decimale
        If SeparatoreDecimale <> "." Then strDato = Replace(strDato, ".", SeparatoreDecimale)

        Dim dato As Double = 0
        Dim ind As String
        ' The flag is reset on every call, so it reflects only the current sample.
        fg_qualificatore = False

        ind = grafo_elaborazione(i).testo
        If ind = "Th" Then
            If MisDiscomfort(count).Th.qual = "" Then
                dato = MisDiscomfort(count).Th.meas
            Else
                fg_qualificatore = True
            End If
        ElseIf ind = "Tb" Then
            If MisDiscomfort(count).Tb.qual = "" Then
                dato = MisDiscomfort(count).Tb.meas
            Else
                fg_qualificatore = True
            End If
        ElseIf ind = "Tn" Then
            If MisDiscomfort(count).Tn.qual = "" Then
                dato = MisDiscomfort(count).Tn.meas
            Else
                fg_qualificatore = True
            End If
        ElseIf ind = "Tk" Then
            If MisDiscomfort(count).Tk.qual = "" Then
                dato = MisDiscomfort(count).Tk.meas
            Else
                fg_qualificatore = True
            End If
        ElseIf ind = "Tf" Then
            If MisDiscomfort(count).Tf.qual = "" Then
                dato = MisDiscomfort(count).Tf.meas
            Else
                fg_qualificatore = True
            End If
        ElseIf ind = "Tp" Then
            If MisDiscomfort(count).Tp.qual = "" Then
                dato = MisDiscomfort(count).Tp.meas
            Else
                fg_qualificatore = True
            End If
        ElseIf ind = "Dt" Then
            If MisDiscomfort(count).Dt.qual = "" Then
                dato = MisDiscomfort(count).Dt.meas
            Else
                fg_qualificatore = True
            End If
        End If

        Return dato

    End Function

    Private Sub CaricaDati(ByVal PathFile As String)
        Dim stringaFile As String
        Dim stringahdr() As String
        Dim i As Integer
        Dim dato As Double

        Dim minimo As Double = 0, massimo As Double = 0

        If (ZedGraphControl1.GraphPane.CurveList.Count <= 0) Then
            Exit Sub
        End If

        If (curve0 Is Nothing) Then
            Exit Sub
        End If

        Dim curve As CurveItem = curve0
        Dim list As IPointListEdit = curve.Points

        ' Carica dati 
        stringaFile = My.Computer.FileSystem.ReadAllText(PathFile)

        ' toglie il lf 
        stringaFile = Replace(stringaFile, vbCrLf, vbCr)

        stringahdr = stringaFile.Split(New Char() {vbCr}) ' separa le linee in vettore di stringhe

        i = 0
        ' Seeds min and max from sample 0 even if it is qualified, which gives 0. The list.Count =
        ' 0 check below re-seeds them from the first plotted point.
        dato = caricaDato(0, i, stringahdr(1)) ' così prende la prima misura
        minimo = dato
        massimo = dato

        For i = 1 To NumeroCampioni
            ' Sample i-1 goes to X = i-1, so X runs 0..NumeroCampioni-1.
            Dim X As Double = i - 1

            If grafo_elaborazione(0).testo <> "--" Then

                dato = caricaDato(0, i - 1, stringahdr(i))

                If fg_qualificatore = False Then
                    If list.Count = 0 Then
                        minimo = dato
                        massimo = dato
                    End If
                    If (dato > massimo) Then massimo = dato
                    If (dato < minimo) Then minimo = dato
                End If

                ' Qualified samples leave a gap in X rather than a zero point.
                If fg_qualificatore = False Then list.Add(X, dato)

            End If

        Next

        ' A 5-unit margin is added around the data: plotted values 19, 20.5 and 22 give a Y axis
        ' from 14 to 27.
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = minimo - 5
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = massimo + 5

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

End Class
