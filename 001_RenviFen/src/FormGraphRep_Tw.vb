' On load, the form picks the Tw column, sets up a single black curve in the ZedGraph pane, plots
' rows of dati.csv from DirectFiles, saves the chart as Graph_Tw.bmp and then closes itself.
' Control runs Load → StartMonitor → MonitorTool → CaricaDati, which calls caricaDato once per
' row. grafo_elaborazione(0).testo must be set before MonitorTool runs, because it drives both the
' Y-axis title and which field caricaDato reads. curve0 is created in MonitorTool and filled by
' CaricaDati. caricaDato reports a bad row through fg_qualificatore, which CaricaDati checks after
' each call.
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports ZedGraph

Public Class FormGraphRep_Tw
    ''' <summary>
    ''' Rolling list sized to NumeroCampioni, so it never holds more points than the X axis spans.
    ''' </summary>
    Dim List0 As RollingPointPairList = New RollingPointPairList(NumeroCampioni)
    Dim curve0 As LineItem
    ''' <summary>
    ''' Set True by caricaDato when the selected field is missing or cannot convert to Double;
    ''' CaricaDati then skips that row.
    ''' </summary>
    Dim fg_qualificatore As Boolean
    Private Sub FormGraphRep_Tw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        grafo_elaborazione(0).indice = 1
        grafo_elaborazione(0).testo = "Tw"

        StartMonitor()
        ' This runs only after StartMonitor has synchronously drawn and saved the image.
        Me.Close()


    End Sub
    Private Sub StartMonitor()
        MonitorTool()
    End Sub
    Private Sub MonitorTool()
        Dim colorRotator As ColorSymbolRotator = New ColorSymbolRotator()
        With ZedGraphControl1.GraphPane
            .Title.Text = StringaTesto(347)
            .Title.IsVisible = True
            .XAxis.Title.Text = ""
            .XAxis.Title.IsVisible = False
            .YAxis.Title.Text = grafo_elaborazione(0).testo + " (°" + UnitMeasTemp + ")"
            '
            List0.Clear()
            ' The curve wraps List0, so the points CaricaDati adds through curve0.Points land in
            ' this list.
            curve0 = .AddCurve("", List0, Color.Black, SymbolType.Default)
            .XAxis.Scale.Min = 0
            .XAxis.Scale.Max = NumeroCampioni
            .XAxis.Scale.MinorStep = 5
            .XAxis.Scale.MajorStep = 5

            .YAxis.MajorGrid.IsVisible = False
            .XAxis.MajorGrid.IsVisible = False
            .XAxis.MinorGrid.IsVisible = False
            .IsFontsScaled = False
            .XAxis.Type = AxisType.Linear
            .Fill = New Fill(Color.White, Color.White, 45.0F)
            .Chart.Fill = New Fill(Color.White, Color.White, 45.0F)
            .Border.Color = Color.AliceBlue
            .XAxis.Scale.FontSpec.FontColor = Color.Black
            .XAxis.Title.FontSpec.FontColor = Color.Black
            ' These auto settings apply to the first AxisChange; CaricaDati later sets explicit Y
            ' limits.
            .YAxis.Scale.MinAuto = True
            .YAxis.Scale.MaxAuto = True
            .XAxis.Scale.MinAuto = True
            .XAxis.Scale.MaxAuto = True
            .YAxis.Scale.FontSpec.FontColor = Color.Black
            .YAxis.Title.FontSpec.FontColor = Color.Black
        End With
        '
        ZedGraphControl1.AxisChange()
        curve0.Line.Width = 1.0F
        '
        NomeFile = DirectFiles + "\dati.csv"
        CaricaDati(NomeFile)
        '
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

        Dim img As ImageFormat = ImageFormat.Png
        ' The image is written in BMP format.
        img = ImageFormat.Bmp
        ' GetImage renders the pane as currently drawn, so CaricaDati must have filled and
        ' rescaled it first; Using disposes the bitmap after saving.
        Using bmp As Image = ZedGraphControl1.GetImage()
            bmp.Save(DirectFiles + "\Graph_Tw.bmp", img)
        End Using
    End Sub

    ''' <summary>
    ''' Splits one CSV line on ";" and returns the field chosen by the label in slot i, or 0 with
    ''' fg_qualificatore set when that field is absent or unparsable.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double

        ' Lettura dati da file selezionato
        ' Divide la riga in campi separati da ";"
        If SeparatoreDecimale <> "." Then strDato = Replace(strDato, ".", SeparatoreDecimale)
        ' Dots become the local separator so the implicit String-to-Double conversion parses in
        ' the current culture, e.g. "21.5" becomes "21,5" when the separator is ",".
        Dim Valori() As String = strDato.Split(";"c)
        Dim dato As Double = 0

        ' Reset on every call so one bad row does not mark later rows.
        fg_qualificatore = False
        Select Case grafo_elaborazione(i).testo
            Case "Tw" : Try
                    ' Tw is the third field; a short or empty line throws here and is flagged
                    ' instead of crashing.
                    dato = Valori(2)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Tg" : Try
                    dato = Valori(3)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Ta" : Try
                    dato = Valori(4)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Pr" : Try
                    dato = Valori(5)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "RH" : Try
                    dato = Valori(6)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Va" : Try
                    dato = Valori(7)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "Tr" : Try
                    dato = Valori(8)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "WBGT-i" : Try
                    dato = Valori(9)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "WBGT-o" : Try
                    dato = Valori(10)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
            Case "WCI" : Try
                    dato = Valori(11)
                Catch ex As Exception
                    fg_qualificatore = True
                End Try
        End Select

        Return dato

    End Function
    Private Sub CaricaDati(ByVal PathFile As String)
        If Me.ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If

        If curve0 Is Nothing Then Return
        '
        Dim list As IPointListEdit = curve0.Points

        Dim sr As String
        Dim i As Integer
        Dim yTw As Double
        Dim xindex As Double
        Dim minY As Double = 0
        Dim maxY As Double = 0
        '
        sr = My.Computer.FileSystem.ReadAllText(PathFile)
        ' CRLF is folded to CR so splitting on CR handles both CR and CRLF endings.
        sr = sr.Replace(Chr(13) + Chr(10), vbCr)
        Dim Valori() As String = sr.Split(CChar(vbCr))
        i = 0
        '
        ' Recupera il primo Tw per definire il valore minY maxY
        If Valori.Length > 1 Then yTw = caricaDato(0, 1, Valori(1))
        minY = yTw : maxY = yTw
        ' With NumeroCampioni = 100 and a header plus 50 rows, i runs 1..50 and x runs 0..49.
        For i = 1 To Math.Min(NumeroCampioni, Valori.Length - 1)
            xindex = i - 1
            ' The label "--" disables loading for this slot.
            If grafo_elaborazione(0).testo <> "--" Then
                '
                ' Carica campione dati
                '
                yTw = caricaDato(0, i, Valori(i))
                '
                'add new data point
                If fg_qualificatore = False Then
                    ' Re-seeding on the first accepted point discards a seed of 0 left by an
                    ' unparsable first row.
                    If list.Count = 0 Then minY = yTw : maxY = yTw
                    If yTw > maxY Then maxY = yTw
                    If yTw < minY Then minY = yTw
                    list.Add(xindex, yTw)
                End If
            End If
        Next

        ' A 5-unit margin: values 18.2..26.7 give an axis from 13.2 to 31.7.
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = minY - 5
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = maxY + 5

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()
    End Sub
End Class
