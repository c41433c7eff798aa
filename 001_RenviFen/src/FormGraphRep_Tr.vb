' Builds a line chart of the "Tr" series from dati.csv, saves it as a bitmap, and closes the form
' once the image is written. Load sets the series label, then MonitorTool configures the ZedGraph
' pane, attaches curve0 to List0 and calls CaricaDati. CaricaDati splits the file into lines and
' asks caricaDato for one value per line. caricaDato picks the column from the series label and
' the log-type and firmware flags, and reports failure through fg_qualificatore, which CaricaDati
' reads right after each call. Only values read without error become points and set the Y range.
Imports System.Drawing.Drawing2D
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.SystemColors
Imports Microsoft.VisualBasic.PowerPacks

Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Binary
Imports ZedGraph

Public Class FormGraphRep_Tr
    ''' <summary>
    ''' Rolling list sized to NumeroCampioni, so it drops its oldest point only if more samples are
    ''' added than the loop in CaricaDati ever adds.
    ''' </summary>
    Private List0 As New RollingPointPairList(NumeroCampioni)
    Private curve0 As LineItem
    ''' <summary>
    ''' Set by caricaDato on each call (False, then True if the column is missing or not numeric);
    ''' CaricaDati must read it before the next call overwrites it.
    ''' </summary>
    Private fg_qualificatore As Boolean

    Private Sub FormGraphRep_Tr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = StringaTesto(66)
        grafo_elaborazione(0).indice = 7
        ' This label both chooses the CSV column in caricaDato and forms the Y-axis title.
        grafo_elaborazione(0).testo = "Tr"
        StartMonitor()
        ' The form closes inside its own Load handler, after the bitmap has been saved.
        Close()
    End Sub

    Private Sub StartMonitor()
        MonitorTool()
    End Sub

    Private Sub MonitorTool()
        Dim ColR As Color
        Dim oFormat As System.Drawing.Imaging.ImageFormat

        ' Crea il colore ed il simbolo rotator
        Dim rotator As New ColorSymbolRotator()
        Dim myPane As GraphPane = ZedGraphControl1.GraphPane

        ' titolo
        myPane.Title.Text = StringaTesto(352)
        myPane.Title.IsVisible = True

        myPane.XAxis.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False
        ' For example, with UnitMeasTemp "C" the title reads "Tr (°C)".
        myPane.YAxis.Title.Text = grafo_elaborazione(0).testo & " (°" & UnitMeasTemp & ")"

        List0.Clear()
        Dim col0 As Color = Color.Black
        ' The curve is bound to List0, so points added later through curve0.Points appear in this
        ' series.
        curve0 = myPane.AddCurve("", List0, col0, SymbolType.Default)

        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = NumeroCampioni
        ' per avere coincidenza tra le due griglie
        myPane.XAxis.Scale.MinorStep = 5
        myPane.XAxis.Scale.MajorStep = 5

        myPane.YAxis.MajorGrid.IsVisible = False
        myPane.XAxis.MajorGrid.IsVisible = False

        myPane.XAxis.MinorGrid.IsVisible = False

        myPane.IsFontsScaled = False
        myPane.XAxis.Type = AxisType.Linear

        ' Background
        myPane.Fill = New Fill(Color.White, Color.White, 45.0F)

        myPane.Chart.Fill = New Fill(Color.White, Color.White, 45.0F)
        ' colore =AliceBlue del perimetro
        myPane.Border.Color = Color.AliceBlue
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

        ' Data loading must follow AddCurve, since CaricaDati exits early when the pane has no
        ' curves or curve0 is Nothing.
        CaricaDati(NomeFile)

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

        oFormat = Imaging.ImageFormat.Png
        oFormat = Imaging.ImageFormat.Bmp

        ' GetImage renders the current pane; the last assignment above makes the file a BMP.
        Using img As Image = ZedGraphControl1.GetImage()
            img.Save(DirectFiles & "\Graph_Tr.bmp", oFormat)
        End Using

    End Sub

    ''' <summary>
    ''' Returns the selected field of one CSV line as a Double, or 0 with fg_qualificatore set when
    ''' the field is missing or cannot be converted.
    ''' </summary>
    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, ByVal strDato As String) As Double
        Dim DatoSuddiviso() As String

        ' riscrive la stringa se il separatore di decimali non è un punto
        ' ma è una virgola
        If SeparatoreDecimale <> "." Then
            ' The implicit String-to-Double conversion below follows the current culture, so
            ' "21.5" becomes "21,5" when the separator is a comma.
            strDato = Replace(strDato, ".", SeparatoreDecimale)
        End If
        ' splitta la stringa in base al separatore
        DatoSuddiviso = strDato.Split(";"c)
        caricaDato = 0

        fg_qualificatore = False

        ' Files of type "C" from firmware marked "A" use a different layout. There Tr is field 11
        ' instead of 8, and Tw, Pr, WBGT and WCI are not read.
        If TipoFileLog.Contains("C") = True And Load_firmware_ver.Contains("A") = True Then
            Select Case grafo_elaborazione(i).testo
                Case "Tg"
                    Try
                        ' A line with too few fields raises IndexOutOfRangeException, and
                        ' non-numeric text raises InvalidCastException; both are caught and only
                        ' raise the flag.
                        caricaDato = DatoSuddiviso(4)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Ta"
                    Try
                        caricaDato = DatoSuddiviso(5)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "RH"
                    Try
                        caricaDato = DatoSuddiviso(6)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Va"
                    Try
                        caricaDato = DatoSuddiviso(7)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Tr"
                    Try
                        caricaDato = DatoSuddiviso(11)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

            End Select
        Else

            Select Case grafo_elaborazione(i).testo
                Case "Tw"
                    Try
                        caricaDato = DatoSuddiviso(2)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Tg"
                    Try
                        caricaDato = DatoSuddiviso(3)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Ta"
                    Try
                        caricaDato = DatoSuddiviso(4)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Pr"
                    Try
                        caricaDato = DatoSuddiviso(5)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "RH"
                    Try
                        caricaDato = DatoSuddiviso(6)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Va"
                    Try
                        caricaDato = DatoSuddiviso(7)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "Tr"
                    Try
                        ' In the standard layout, a line "x;y;z" has three fields, so index 8
                        ' fails and the result is 0 with the flag set.
                        caricaDato = DatoSuddiviso(8)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "WBGT-i"
                    Try
                        caricaDato = DatoSuddiviso(9)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "WBGT-o"
                    Try
                        caricaDato = DatoSuddiviso(10)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try

                Case "WCI"
                    Try
                        caricaDato = DatoSuddiviso(11)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
            End Select

        End If

    End Function

    ' Questo metodo carica la coda e aggiorna il grafico
    Private Sub CaricaDati(ByVal PathFile As String)
        Dim i As Integer
        Dim strDato As String
        Dim ArrayDati() As String
        Dim datof As Double
        Dim pointsCpu As IPointListEdit
        Dim occupazione As Double
        Dim maxoccup As Double = 0
        Dim minoccup As Double = 0
        Dim MyChar() As Char

        ' Both early exits leave the chart empty without reading the file.
        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Return
        End If

        ' Se non trova la curva, esce senza fare nulla 
        If curve0 Is Nothing Then
            Return
        End If

        ' Dichiara i punti di tipo PointPairList
        pointsCpu = curve0.Points

        ' The whole file is read at once; a missing file throws here, outside any handler in this
        ' class.
        strDato = My.Computer.FileSystem.ReadAllText(PathFile)
        ' Collapsing CRLF to CR lets a single-character split give exactly one element per line.
        strDato = strDato.Replace(ChrW(13) & ChrW(10), ChrW(13))
        MyChar = {ChrW(13)}
        ' dichiara array stringhe e splitta la stringa in base a "/r"
        ArrayDati = strDato.Split(MyChar)
        i = 0
        ' Element 0 is never plotted; element 1 seeds the min/max so they start from a real
        ' reading.
        occupazione = caricaDato(0, 1, ArrayDati(1))

        maxoccup = occupazione
        minoccup = occupazione

        For i = 1 To NumeroCampioni
            datof = i - 1
            If grafo_elaborazione(0).testo <> "--" Then
                occupazione = caricaDato(0, i, ArrayDati(i))
                If fg_qualificatore = False And pointsCpu.Count = 0 Then minoccup = occupazione : maxoccup = occupazione
                'Salva i valori massimi e minimi per poter impostare gli assi
                If (fg_qualificatore = False And occupazione > maxoccup) Then
                    maxoccup = occupazione
                End If
                If (fg_qualificatore = False And occupazione < minoccup) Then
                    minoccup = occupazione
                End If

                ' Failed lines are skipped rather than plotted as 0, leaving a gap in x.
                If fg_qualificatore = False Then
                    pointsCpu.Add(datof, occupazione)
                End If

            End If
        Next

        ' Fixed 5-unit margin: readings from 18.2 to 24.7 give an axis from 13.2 to 29.7.
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = minoccup - 5
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = maxoccup + 5


        ' Make sure the Y axis is rescaled to accommodate actual data 
        ZedGraphControl1.AxisChange()
        ' Force a redraw
        ZedGraphControl1.Invalidate()
    End Sub

End Class
