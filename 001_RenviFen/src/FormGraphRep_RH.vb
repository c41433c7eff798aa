' Builds a relative-humidity line chart without user interaction and saves it as a bitmap, then
' closes the form. Load sets the shared grafo_elaborazione(0) entry to "RH", and MonitorTool
' configures the ZedGraph pane and its single curve. CaricaDati then reads the semicolon-separated
' log and plots one value per row. Each row's value comes from caricaDato, which reports an
' unreadable field through the fg_qualificatore field that CaricaDati checks right after each
' call. The curve must exist before CaricaDati runs, because CaricaDati returns early when the
' pane has no curves.
Imports ZedGraph
Imports System.Drawing
Imports System.Drawing.Imaging


Public Class FormGraphRep_RH

    ''' <summary>
    ''' Rolling buffer sized to NumeroCampioni; once full, new points overwrite the oldest ones. It
    ''' backs curve0, so CaricaDati fills it through curve0.Points.
    ''' </summary>
    Private List0 As New RollingPointPairList(NumeroCampioni)
    Private curve0 As LineItem
    ''' <summary>
    ''' Reset to False at the start of every caricaDato call and set to True when the selected
    ''' column cannot be read or converted. CaricaDati skips the value when it is set.
    ''' </summary>
    Private fg_qualificatore As Boolean

    Private Sub FormGraphRep_RH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The testo value chooses which column caricaDato extracts and also forms the Y-axis
        ' label.
        grafo_elaborazione(0).indice = 5
        grafo_elaborazione(0).testo = "RH"
        StartMonitor()
        ' All work runs synchronously inside Load, so the image is already on disk when the form
        ' closes.
        Me.Close()
    End Sub


    Private Sub StartMonitor()
        MonitorTool()
    End Sub

    Private Sub MonitorTool()
        Dim myPane As GraphPane
        Dim coloreDefault As System.Drawing.Color
        Dim strBuffer As String
        Dim formatDefault As ImageFormat

        Dim colorSymbolRotator As New ColorSymbolRotator


        myPane = Me.ZedGraphControl1.GraphPane

        myPane.Title.Text = StringaTesto(348)
        myPane.Title.IsVisible = True


        myPane.XAxis.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False
        ' Gives "RH (%)" with the testo set in Load.
        myPane.YAxis.Title.Text = grafo_elaborazione(0).testo & " (%)"
        List0.Clear()


        ' Aggiungo le curve
        coloreDefault = Color.Black
        ' The curve shares List0, so points added later through curve0.Points appear in this
        ' curve.
        curve0 = myPane.AddCurve("", List0, coloreDefault, SymbolType.None)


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


        myPane.Border.Color = System.Drawing.Color.AliceBlue
        myPane.XAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.XAxis.Title.FontSpec.FontColor = Color.Black
        myPane.YAxis.Scale.MinAuto = True
        myPane.YAxis.Scale.MaxAuto = True
        myPane.XAxis.Scale.MinAuto = True
        myPane.XAxis.Scale.MaxAuto = True
        myPane.YAxis.Scale.FontSpec.FontColor = Color.Black
        myPane.YAxis.Title.FontSpec.FontColor = Color.Black

        ZedGraphControl1.AxisChange()

        curve0.Line.Width = 1

        NomeFile = DirectFiles & "\dati.csv"
        ' The curve and pane are configured before loading, because CaricaDati needs curve0 to be
        ' non-null.
        CaricaDati(NomeFile)

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

        formatDefault = ImageFormat.Png
        formatDefault = ImageFormat.Bmp
        ' The output goes next to the source CSV in DirectFiles and overwrites any earlier
        ' Graph_RH.bmp.
        strBuffer = DirectFiles & "\Graph_RH.bmp"
        ' GetImage renders the current pane to an Image; Using disposes it once it has been saved.
        Using imgGraph As Image = ZedGraphControl1.GetImage
            imgGraph.Save(strBuffer, formatDefault)
        End Using

    End Sub

    ''' <summary>
    ''' Returns one numeric field of a CSV row for graph entry i. Example: with SeparatoreDecimale
    ''' "," the row "x;x;x;x;x;x;45.3" becomes "...;45,3", and the RH case converts data(6) to 45.3.
    ''' Unmatched testo values return 0 and leave the flag False.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double

        ' The dots are swapped before splitting, so the implicit String-to-Double conversion,
        ' which follows the current culture, parses decimals correctly.
        If SeparatoreDecimale <> "." Then
            strDato = Replace(strDato, ".", SeparatoreDecimale)
        End If

        Dim data As String() = strDato.Split(";"c)

        caricaDato = 0

        fg_qualificatore = False

        ' This condition selects the column layout. In this layout Tg, Ta and Tr sit at indices 4,
        ' 5 and 11, and Tw, Pr, WBGT and WCI have no case.
        If TipoFileLog.Contains("C") And Load_firmware_ver.Contains("A") Then
            Select Case grafo_elaborazione(i).testo
                Case "Tg"
                    ' A missing index or a non-numeric field throws. The catch leaves the result
                    ' at 0 and sets the flag, so the caller drops the row.
                    Try
                        caricaDato = data(4)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "Ta"
                    Try
                        caricaDato = data(5)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "RH"
                    Try
                        caricaDato = data(6)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "Va"
                    Try
                        caricaDato = data(7)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "Tr"
                    Try
                        caricaDato = data(11)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
            End Select
        Else
            ' In the other layout Tw starts at index 2 and each later quantity follows in sequence
            ' up to WCI at 11. RH is at 6 in both layouts.
            Select Case grafo_elaborazione(i).testo
                Case "Tw"
                    Try
                        caricaDato = data(2)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "Tg"
                    Try
                        caricaDato = data(3)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "Ta"
                    Try
                        caricaDato = data(4)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "Pr"
                    Try
                        caricaDato = data(5)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "RH"
                    Try
                        caricaDato = data(6)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "Va"
                    Try
                        caricaDato = data(7)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "Tr"
                    Try
                        caricaDato = data(8)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "WBGT-i"
                    Try
                        caricaDato = data(9)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "WBGT-o"
                    Try
                        caricaDato = data(10)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
                Case "WCI"
                    Try
                        caricaDato = data(11)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                    Exit Select
            End Select
        End If
    End Function

    ''' <summary>
    ''' Fills curve0 from rows 1 to NumeroCampioni of the file and then fixes the Y range around the
    ''' plotted values. The file must contain at least NumeroCampioni+1 lines after splitting.
    ''' </summary>
    Private Sub CaricaDati(ByVal PathFile As String)
        Dim i, j As Integer
        Dim strDati As String
        Dim dati_parziali() As String
        Dim valore As Double
        Dim list As IPointListEdit
        Dim xmax, xmin As Double
        Dim periodo As Double

        xmin = 0.0
        xmax = 0.0

        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If

        ' Get a reference to the first LineItem
        If curve0 Is Nothing Then
            Return
        End If

        ' Get a reference to its point list
        list = curve0.Points

        strDati = My.Computer.FileSystem.ReadAllText(PathFile)
        strDati = strDati.Replace(vbCrLf, vbCr)
        dati_parziali = strDati.Split(CChar(vbCr))


        i = 0

        ' Seeds min and max from the first data row. If that row fails, the seed is 0, but the
        ' reseed inside the loop replaces it.
        valore = caricaDato(0, 1, dati_parziali(1))

        xmin = valore
        xmax = valore

        For j = 1 To NumeroCampioni
            ' The X value is the zero-based row number, so row 1 plots at x = 0.
            periodo = j - 1
            ' "--" marks an unused graph slot; no point is added for it.
            If grafo_elaborazione(0).testo <> "--" Then
                valore = caricaDato(0, j, dati_parziali(j))
                ' The first accepted value resets both bounds, so a rejected row, whose value is
                ' 0, never widens the range.
                If Not fg_qualificatore AndAlso list.Count = 0 Then xmin = valore : xmax = valore
                If Not fg_qualificatore AndAlso valore > xmax Then
                    xmax = valore
                End If
                If Not fg_qualificatore AndAlso valore < xmin Then
                    xmin = valore
                End If
                If Not fg_qualificatore Then
                    list.Add(periodo, valore)
                End If
            End If
        Next

        ' Pads the range by 5 units on each side. For example, values from 40 to 60 give a Y axis
        ' from 35 to 65.
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = xmin - 5.0
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = xmax + 5.0

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub

End Class
