' Draws the Tg series from dati.csv into a ZedGraph chart and saves it as a bitmap, with no use of
' the form by a person. The Load handler picks the column layout, then MonitorTool styles the pane
' and calls CaricaDati. CaricaDati reads the file row by row through caricaDato, and the image is
' written to Graph_Tg.bmp before the form closes itself. caricaDato and CaricaDati share the
' fg_qualificatore field, which must be read right after each caricaDato call. List0 is bound to
' curve0 in MonitorTool, so CaricaDati has to run after it.
Imports ZedGraph

Public Class FormGraphRep_Tg

    ''' <summary>
    ''' Capacity equals NumeroCampioni, which is also the most points CaricaDati adds, so no point
    ''' is rolled out of the list.
    ''' </summary>
    Dim List0 As New RollingPointPairList(Variabili.NumeroCampioni)
    Dim curve0 As LineItem
    ''' <summary>
    ''' Set by caricaDato when the chosen column is missing or does not convert; CaricaDati checks
    ''' it after each call to skip that row.
    ''' </summary>
    Dim fg_qualificatore As Boolean

    Private Sub FormGraficiPerReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(66)

        ' Type C logs from firmware A use the older column layout, and caricaDato repeats this
        ' same test to pick its column map. Both branches label the series Tg and differ only in
        ' indice.
        If TipoFileLog.Contains("C") And Load_firmware_ver.Contains("A") Then
            grafo_elaborazione(0).indice = 4
            grafo_elaborazione(0).testo = "Tg"
        Else
            grafo_elaborazione(0).indice = 2
            grafo_elaborazione(0).testo = "Tg"
        End If
        ' The whole render-and-save runs inside Load, then Close ends the form, so the chart is
        ' produced as a file rather than shown.
        Call StartMonitor()
        Me.Close()
    End Sub

    Private Sub StartMonitor()
        Call MonitorTool()
    End Sub

    Private Sub MonitorTool()
        Dim myPane As GraphPane
        Dim c As New ZedGraph.ColorSymbolRotator  'Colore e simbolo della curva

        myPane = Me.ZedGraphControl1.GraphPane

        myPane.Title.Text = StringaTesto(351)
        myPane.Title.IsVisible = True

        myPane.XAxis.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False

        myPane.YAxis.Title.Text = grafo_elaborazione(0).testo & " (" & UnitMeasTemp & ")"

        ' Clearing keeps points from an earlier run out of the curve bound just below.
        List0.Clear()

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
        myPane.Fill = New Fill(Color.White, Color.White, 45.0F)
        myPane.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)
        myPane.Border.Color = Color.AliceBlue

        myPane.XAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.XAxis.Title.FontSpec.FontColor = Color.Black
        ' The Y range is set by hand in CaricaDati, so Y auto-scaling is off. The X range stays
        ' automatic, so AxisChange recomputes it from the points.
        myPane.YAxis.Scale.MinAuto = False
        myPane.YAxis.Scale.MaxAuto = False
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True
        myPane.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.YAxis.Title.FontSpec.FontColor = Color.Black

        ZedGraphControl1.AxisChange()

        curve0.Line.Width = 1.0F

        NomeFile = DirectFiles & "\dati.csv"
        CaricaDati(NomeFile)

        ' Recomputing after the points are added lets the X scale fit the data before the pane is
        ' rendered.
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

        Dim mimeType As System.Drawing.Imaging.ImageFormat
        mimeType = System.Drawing.Imaging.ImageFormat.Png

        ' Only this last assignment counts, so the image is written as BMP, matching the .bmp
        ' extension.
        mimeType = System.Drawing.Imaging.ImageFormat.Bmp

        ' GetImage draws the pane off-screen, so the bitmap exists even though the form is never
        ' shown; Using disposes it after saving.
        Using img = ZedGraphControl1.GetImage()
            img.Save(DirectFiles & "\Graph_Tg.bmp", mimeType)
        End Using

    End Sub

    ''' <summary>
    ''' Returns the value of the column named by grafo_elaborazione(i).testo from one
    ''' semicolon-separated row, using the same TipoFileLog and firmware test as the Load handler to
    ''' pick the column map. If the column is missing or its text does not convert, it returns 0 and
    ''' sets fg_qualificatore. A name with no matching Case also returns 0 but leaves the flag
    ''' False.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double
        ' LOG.TXT
        '0     - Data/Ora
        '1     - CO2
        '2     - HR
        '3     - Tg
        '4     - Ta
        '5     - Press ambiente
        '6     - RH
        '7     - Va

        ' LOG.CSV
        '0     - Data/Ora
        '1     - Tw
        '2     - HR
        '3     - Tg
        '4     - Ta
        '5     - Press ambiente
        '6     - RH
        '7     - Va
        '8     - Tr
        '9     - WBGT-i
        '10    - WBGT-o
        '11    - WCI

        Dim vDati() As String
        Dim dato As Double

        ' The conversion below follows the current culture, so dots are first turned into the
        ' local separator; for example, with a comma separator "21.5" becomes "21,5" and converts
        ' to 21.5.
        If SeparatoreDecimale <> "." Then strDato = Replace(strDato, ".", SeparatoreDecimale)
        vDati = strDato.Split(";"c)

        dato = 0
        ' Reset on every call so a failure on the previous row does not carry over.
        fg_qualificatore = False

        If TipoFileLog.Contains("C") And Load_firmware_ver.Contains("A") Then
            Select Case grafo_elaborazione(i).testo
                'if file da delta cassetta ver A
                ' LOG.TXT
                '    0       - Data/Ora
                '    1       - CO2
                '    2       - HR
                '    3       - Tg
                '    4       - Ta
                '    5       - Press ambiente
                '    6       - RH
                '    7       - Va

                Case "Tg" 'Parametro globotermometro
                    ' In this layout Tg is read from column 4. An index past the end of the row
                    ' throws and is caught like a conversion error.
                    Try
                        dato = CType(vDati(4), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Ta" 'Parametro Temperatura ambiente
                    Try
                        dato = CType(vDati(5), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "RH" 'Parametro Umidità relativa
                    Try
                        dato = CType(vDati(6), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Va" 'Parametro Velocità aria
                    Try
                        dato = CType(vDati(7), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                ' Tr is read from column 11 here, so rows with fewer than 12 fields set the flag.
                Case "Tr" 'Parametro Tr
                    Try
                        dato = CType(vDati(11), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

            End Select
        Else

            Select Case grafo_elaborazione(i).testo

                'if file da delta cassetta ver B o strumenti moderni
                '    ' LOG.CSV
                '    0     - Data/Ora
                '    1     - Tw
                '    2     - HR
                '    3     - Tg
                '    4     - Ta
                '    5     - Press ambiente
                '    6     - RH
                '    7     - Va
                '    8     - Tr
                '    9     – WBGT-i
                '    10    - WBGT-o
                '    11    – WCI

                Case "Tw" 'Parametro temperatura bulbo umido
                    Try
                        dato = CType(vDati(2), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                ' In this layout Tg is read from column 3.
                Case "Tg" 'Parametro globotermometro
                    Try
                        dato = CType(vDati(3), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Ta" 'Parametro Temperatura ambiente
                    Try
                        dato = CType(vDati(4), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Pr" 'Parametro Pressione atmosferica
                    Try
                        dato = CType(vDati(5), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "RH" 'Parametro Umidità relativa
                    Try
                        dato = CType(vDati(6), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Va" 'Parametro Velocità aria
                    Try
                        dato = CType(vDati(7), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Tr" 'Parametro Tr
                    Try
                        dato = CType(vDati(8), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "WBGT-i" 'Parametro WBGT-i
                    Try
                        dato = CType(vDati(9), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "WBGT-o" 'Parametro WBGT-o
                    Try
                        dato = CType(vDati(10), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "WCI" 'Parametro WCI
                    Try
                        dato = CType(vDati(11), Double)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

            End Select
        End If

        Return dato

    End Function

    ''' <summary>
    ''' Fills curve0's point list with one point per data row. X is the zero-based row number and Y
    ''' is the value from caricaDato. It then fixes the Y scale to the plotted range, padded by 5 on
    ''' each side.
    ''' </summary>
    Private Sub CaricaDati(ByVal PathFile As String)
        Dim i As Integer
        Dim testo As String
        Dim Vt() As String
        Dim tempo As Double
        Dim valore As Double
        Dim list As IPointListEdit
        Dim max As Double = 0
        Dim min As Double = 0

        ' Without the curve set up by MonitorTool there is no list to fill, so the file is not
        ' read.
        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then Exit Sub
        If curve0 Is Nothing Then Exit Sub

        list = CType(curve0.Points, IPointListEdit)

        testo = My.Computer.FileSystem.ReadAllText(PathFile)
        ' Turning CRLF into CR lets one split handle both Windows and CR-only line endings; a file
        ' with LF-only endings stays as a single entry.
        testo = testo.Replace(Chr(13) & Chr(10), Chr(13))

        ' Vt(0) is treated as the header and data starts at Vt(1). The file needs at least
        ' NumeroCampioni + 1 entries, because Vt(i) is read for every i up to NumeroCampioni and
        ' an index past the end is not caught.
        Vt = testo.Split(Chr(13))

        i = 0
        ' LOG.CSV
        '0     - Data/Ora
        '1     - Tw
        '2     - HR
        '3     - Tg
        '4     - Ta
        '5     - Pr
        '6     - RH
        '7     - Va
        '8     - Tr
        '9     - WBGT-i
        '10    - WBGT-o
        '11    - WCI

        ' LOG.TXT
        '0     - Data/Ora
        '1     - CO2
        '2     - HR
        '3     - Tg
        '4     - Ta
        '5     - Press ambiente
        '6     - RH
        '7     - Va

        ' Label prima riga
        valore = caricaDato(0, 1, Vt(1))

        'Inizializzazione valori minimo e massimo
        max = valore
        ' If the first data row does not convert, this seed is 0. The reset on the first plotted
        ' point below replaces it.
        min = valore

        For i = 1 To NumeroCampioni

            ' X runs from 0 to NumeroCampioni - 1; for example, row Vt(3) is plotted at X = 2.
            tempo = i - 1

            'getion solo file SW nuovo ver
            If grafo_elaborazione(0).testo <> "--" Then

                valore = caricaDato(0, i, Vt(i))

                If fg_qualificatore = False Then
                    ' Both assignments belong to the single-line If, so the first plotted value
                    ' replaces the seed.
                    If list.Count = 0 Then min = valore : max = valore
                    'Scelta valore max e min
                    If valore > max Then max = valore
                    ' The range is updated only for rows that parse, so only plotted values
                    ' widen min/max.
                    If valore < min Then min = valore

                    ' A skipped row adds no point, but tempo still advances, so the line joins
                    ' straight across the missing row position.
                    list.Add(tempo, valore)
                End If
            End If
        Next

        'Scelta massimo e minimo nella scala
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = min - 5

        ' For example, plotted values from 18.2 to 31.7 give a Y axis from 13.2 to 36.7. If no row
        ' was plotted, the range comes from the seed alone.
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = max + 5

        ' AxisChange recomputes the steps and the automatic X range around the fixed Y limits.
        ' Invalidate only asks for a repaint, since MonitorTool renders the saved image itself.
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub

End Class
