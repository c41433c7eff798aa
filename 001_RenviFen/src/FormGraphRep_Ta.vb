Imports ZedGraph
Public Class FormGraphRep_Ta
    ''' <summary>
    ''' Point buffer behind curve0, sized to NumeroCampioni so it can hold every sample CaricaDati
    ''' adds; a rolling list drops its oldest points only once that capacity is exceeded.
    ''' </summary>
    Private List0 As RollingPointPairList = New RollingPointPairList(NumeroCampioni)
    Private curve0 As LineItem
    ''' <summary>
    ''' Set by caricaDato on each call and read by CaricaDati right after it. True means the last
    ''' value could not be read from its column, so the caller must neither plot it nor use it for
    ''' the min/max range.
    ''' </summary>
    Dim fg_qualificatore As Boolean

    ''' <summary>
    ''' The form builds the Ta chart, saves it as an image and closes within its own Load, so it
    ''' never stays on screen for the user.
    ''' </summary>
    Private Sub FormGraphRep_Ta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both branches give the series the name "Ta", which selects the column in caricaDato;
        ' only the index differs between the two log layouts.
        If TipoFileLog.Contains("C") And Load_firmware_ver.Contains("A") Then
            grafo_elaborazione(0).indice = 5
            grafo_elaborazione(0).testo = "Ta"
        Else
            grafo_elaborazione(0).indice = 3
            grafo_elaborazione(0).testo = "Ta"

        End If

        StartMonitor()
        ' Closing here is safe because the image file has already been written by MonitorTool.
        Me.Close()

    End Sub

    Private Sub StartMonitor()
        Call MonitorTool()
    End Sub

    ''' <summary>
    ''' Configures the pane, binds curve0 to List0, fills it from dati.csv and saves a bitmap of the
    ''' chart. The curve must be added before CaricaDati runs, since that method leaves early when
    ''' there is no curve.
    ''' </summary>
    Private Sub MonitorTool()


        Dim colore As Color
        Dim Formato_Immagine As System.Drawing.Imaging.ImageFormat
        Dim CSRotator As New ColorSymbolRotator


        ' Imposto il titolo del grafico

        Dim myPane As GraphPane = ZedGraphControl1.GraphPane
        myPane.Title.Text = StringaTesto(345)
        myPane.Title.IsVisible = True
        myPane.XAxis.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False

        ' legenda asse Y
        myPane.YAxis.Title.Text = grafo_elaborazione(0).testo & " (" & UnitMeasTemp & ")"


        ' pulisco l'area di memorizzazione dei punti da visualizzare
        List0.Clear()

        ' aggiungi la CurvaLine, che io seleziono
        colore = Drawing.Color.Black
        ' curve0 shares List0 as its point list, so points CaricaDati adds through curve0.Points
        ' also land in List0.
        curve0 = myPane.AddCurve("", List0, colore, SymbolType.Default)

        ' imposto la scala delle ascisse per mantenerle fisse sempre
        myPane.XAxis.Scale.Min = 0
        ' The X range covers sample positions 0 to NumeroCampioni, matching the t = i - 1 values
        ' that CaricaDati plots.
        myPane.XAxis.Scale.Max = NumeroCampioni
        myPane.XAxis.Scale.MinorStep = 5
        myPane.XAxis.Scale.MajorStep = 5
        ' nascondo il MajorGrid della grafico
        myPane.YAxis.MajorGrid.IsVisible = False
        myPane.XAxis.MajorGrid.IsVisible = False
        ' nascondo il MinorGrid della grafico
        myPane.XAxis.MinorGrid.IsVisible = False
        myPane.IsFontsScaled = False

        myPane.XAxis.Type = AxisType.Linear

        ' cambio il color di sfondo del grafico
        myPane.Fill = New Fill(Color.White, Color.White, 45.0F)
        ' cambio il color di sfondo del "plot" del grafico
        myPane.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)
        myPane.Border.Color = Color.AliceBlue

        myPane.XAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.XAxis.Title.FontSpec.FontColor = Color.Black

        ' Abilito l'auto assegnamento della scala per l'asse Y
        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True

        myPane.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.YAxis.Title.FontSpec.FontColor = Color.Black

        curve0.Line.Width = 1.0F

        ' Expects the data file in DirectFiles, with a header as its first line and one
        ' semicolon-separated sample per line after it.
        NomeFile = DirectFiles & "\dati.csv"
        Call CaricaDati(NomeFile)

        ' rappresento l'oggetto sullo schermo
        ZedGraphControl1.AxisChange()
        Me.ZedGraphControl1.Invalidate()


        Formato_Immagine = Imaging.ImageFormat.Png
        ' The second assignment is the one in effect, so the image is saved as Bmp, matching the
        ' .bmp file name below.
        Formato_Immagine = Imaging.ImageFormat.Bmp
        Using immagine As System.Drawing.Image = ZedGraphControl1.GetImage
            immagine.Save(DirectFiles & "\Graph_Ta.bmp", Formato_Immagine)
        End Using

    End Sub

    ''' <summary>
    ''' Returns the numeric value of series grafo_elaborazione(i).testo from one CSV line, choosing
    ''' the column by log layout. On a parse error or a missing column it returns 0.0 and sets
    ''' fg_qualificatore. A name with no matching Case returns 0.0 with the flag left False.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double
        Dim ris As Double, Temp() As String
        Dim exp_eccezzion As Exception


        ' CDbl parses with the current culture, so the file's dot separator is turned into the
        ' local one first. For example, "21.5" becomes "21,5" when SeparatoreDecimale is a comma.
        If SeparatoreDecimale <> "." Then
            strDato = Replace(strDato, ".", SeparatoreDecimale)
        End If
        ' Fields are split on ";", so the column numbers below are zero-based positions within the
        ' line.
        Temp = strDato.Split(";")

        ris = 0.0
        ' Cleared on each call so a failure from an earlier line does not carry over to this one.
        fg_qualificatore = False
        ' Same layout test as in the Load handler. In this layout Ta is read from column 5; in the
        ' other layout it is column 4.
        If TipoFileLog.Contains("C") And Load_firmware_ver.Contains("A") Then
            Select Case grafo_elaborazione(i).testo
                ' carica i dati di Tg
                Case "Tg"

                    Try
                        ris = CDbl(Temp(4))

                    Catch exp_eccezzion
                        fg_qualificatore = True
                    End Try

                    ' carica i dati di Ta
                Case "Ta"

                    Try
                        ris = CDbl(Temp(5))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di RH

                Case "RH"

                    Try
                        ris = CDbl(Temp(6))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di Va

                Case "Va"

                    Try
                        ris = CDbl(Temp(7))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di Tr
                Case "Tr"

                    Try
                        ris = CDbl(Temp(11))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

            End Select

        Else
            Select Case grafo_elaborazione(i).testo
                ' carica i dati di Tw
                Case "Tw"

                    Try
                        ris = CDbl(Temp(2))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di Tg
                Case "Tg"

                    Try
                        ris = CDbl(Temp(3))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di Ta
                Case "Ta"

                    Try
                        ris = CDbl(Temp(4))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di Pr

                Case "Pr"

                    Try
                        ris = CDbl(Temp(5))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di RH

                Case "RH"

                    Try
                        ris = CDbl(Temp(6))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di Va

                Case "Va"

                    Try
                        ris = CDbl(Temp(7))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di Tr
                Case "Tr"

                    Try
                        ris = CDbl(Temp(8))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di WBGT-i
                Case "WBGT-i"

                    Try
                        ris = CDbl(Temp(9))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try
                    ' carica i dati di WBGT-o
                Case "WBGT-o"

                    Try
                        ris = CDbl(Temp(10))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

                    ' carica i dati di WCI
                Case "WCI"

                    Try
                        ris = CDbl(Temp(11))

                    Catch exp_eccezzion
                        fg_qualificatore = True

                    End Try

            End Select

        End If

        Return ris
    End Function

    ''' <summary>
    ''' Carica dati: Preleva  i dati  dal file dati.csv
    ''' </summary>
    ''' <param name="PathFile">Path e nome del file</param>
    ''' <remarks></remarks>
    Private Sub CaricaDati(ByVal PathFile As String)
        ' Reads dati.csv, plots up to NumeroCampioni valid samples of series 0 and fits the Y
        ' scale around them with a 5-unit margin.
        Dim i As Integer, Temp As String, Temp1() As String, t As Double
        Dim List As IPointListEdit
        Dim dato As Double, max As Double = 0.0, min As Double = 0.0


        ' Needs the curve from MonitorTool; without it there is nowhere to add points.
        Dim CL As Integer = ZedGraphControl1.GraphPane.CurveList.Count
        If CL <= 0 Then
            Exit Sub
        End If
        If curve0 Is Nothing Then
            Exit Sub
        End If
        List = curve0.Points
        Temp = My.Computer.FileSystem.ReadAllText(PathFile)
        ' Line ends are reduced to CR before splitting, so both CRLF and CR-terminated files give
        ' one array entry per line.
        Temp = Temp.Replace(vbCrLf, vbCr)
        Temp1 = Temp.Split(vbCr)
        i = 0

        dato = caricaDato(0, 1, Temp1(1))
        max = dato
        min = dato

        For i = 1 To NumeroCampioni

            t = CDbl(i - 1)

            If grafo_elaborazione(0).testo <> "--" Then

                dato = caricaDato(0, i, Temp1(i))
                ' On the first valid sample, the range is reset to that value, so a failed seed of
                ' 0.0 cannot widen the scale.
                If Not (fg_qualificatore) AndAlso List.Count = 0 Then min = dato : max = dato
                ' faccio il tracciamento solo se la colonna esiste nel file dati.csv
                If Not (fg_qualificatore) AndAlso dato > max Then
                    max = dato
                End If

                If Not (fg_qualificatore) AndAlso dato < min Then
                    min = dato
                End If
                ' Invalid samples are skipped rather than plotted as zero, so the curve keeps its
                ' X position t but has a gap.
                If Not (fg_qualificatore) Then
                    List.Add(t, dato)
                End If

            End If

        Next i

        ' Pads the range by 5 units each way. For example, samples from 18.2 to 24.7 give a Y
        ' scale of 13.2 to 29.7.
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = min - 5.0
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = max + 5.0

        ' rappresento l'oggetto sullo schermo
        ZedGraphControl1.AxisChange()
        Me.ZedGraphControl1.Invalidate()

    End Sub
End Class
