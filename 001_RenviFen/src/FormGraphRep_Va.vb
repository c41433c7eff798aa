''' <summary>
''' Draws the "Va" column (plotted in m/s) of the log file dati.csv as a line chart, saves it as a
''' bitmap, then closes itself. On load, the form sets the label in grafo_elaborazione(0), and that
''' label picks the column. MonitorTool builds the pane and a curve bound to a rolling list.
''' CaricaDati then reads the file row by row through caricaDato, and the finished chart is written
''' to Graph_Va.bmp. The field fg_qualificatore carries each row's parse failure from caricaDato
''' back to CaricaDati, so it must be read right after each call.
''' </summary>
Public Class FormGraphRep_Va
    ''' <summary>
    ''' The capacity NumeroCampioni matches the loop bound in CaricaDati, so every plotted row fits
    ''' without older points being dropped.
    ''' </summary>
    Dim List0 As New ZedGraph.RollingPointPairList(NumeroCampioni)
    Dim curve0 As ZedGraph.LineItem

    ''' <summary>
    ''' Set by caricaDato on every call. It is True when the row lacked the chosen field or its text
    ''' would not convert, and CaricaDati skips such rows.
    ''' </summary>
    Dim fg_qualificatore As Boolean

    Private Sub FormGraphRep_Va_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(66)

        ' The label must be set before StartMonitor, because MonitorTool builds the Y title from
        ' it and caricaDato picks the column from it.
        grafo_elaborazione(0).indice = 6
        grafo_elaborazione(0).testo = "Va"

        StartMonitor()

        ' The chart is already saved to disk by this point, so the form closes during its own Load
        ' and its only output is the image file.
        Me.Close()
    End Sub

    Private Sub StartMonitor()
        MonitorTool()
    End Sub

    Private Sub MonitorTool()

        Dim pane As ZedGraph.GraphPane
        pane = ZedGraphControl1.GraphPane

        Dim cs As New ZedGraph.ColorSymbolRotator()

        pane.Title.Text = StringaTesto(349)
        pane.Title.IsVisible = True

        pane.XAxis.Title.Text = ""
        pane.XAxis.Title.IsVisible = False
        pane.YAxis.Title.Text = grafo_elaborazione(0).testo & " (m/s)"
        List0.Clear()
        ' CaricaDati fills this curve through curve0.Points, which is List0.
        curve0 = pane.AddCurve("", List0, System.Drawing.Color.Black, ZedGraph.SymbolType.Default)

        pane.XAxis.Scale.Min = 0
        pane.XAxis.Scale.Max = NumeroCampioni
        pane.XAxis.Scale.MinorStep = 5
        pane.XAxis.Scale.MajorStep = 5
        pane.YAxis.MajorGrid.IsVisible = False
        pane.XAxis.MajorGrid.IsVisible = False
        pane.XAxis.MinorGrid.IsVisible = False
        pane.IsFontsScaled = False
        pane.XAxis.Type = ZedGraph.AxisType.Linear

        pane.Fill = New ZedGraph.Fill(System.Drawing.Color.White, System.Drawing.Color.White, 45.0F)   'sfondo tutto

        pane.Chart.Fill = New ZedGraph.Fill(System.Drawing.Color.White, System.Drawing.Color.White, 45.0F)   'sfondo reticolo
        pane.Border.Color = System.Drawing.Color.AliceBlue

        pane.XAxis.Scale.FontSpec.FontColor = Drawing.Color.Black
        pane.XAxis.Title.FontSpec.FontColor = Drawing.Color.Black
        ' The auto flags come after the fixed X limits above; the Y limits are set again from the
        ' data in CaricaDati.
        pane.YAxis.Scale.MinAuto = True
        pane.YAxis.Scale.MaxAuto = True
        pane.XAxis.Scale.MinAuto = True
        pane.XAxis.Scale.MaxAuto = True

        pane.YAxis.Scale.FontSpec.FontColor = Drawing.Color.Black
        pane.YAxis.Title.FontSpec.FontColor = Drawing.Color.Black

        ZedGraphControl1.AxisChange()

        curve0.Line.Width = 1.0F

        NomeFile = DirectFiles & "\dati.csv"

        CaricaDati(NomeFile)

        ' Rescale and redraw after loading, so that GetImage below captures the loaded points.
        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

        Dim myFormat As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Png
        ' This assignment replaces the Png value, so the image is written as a bitmap.
        myFormat = System.Drawing.Imaging.ImageFormat.Bmp

        Using img As System.Drawing.Image = ZedGraphControl1.GetImage()
            img.Save(DirectFiles & "\Graph_Va.bmp", myFormat)
        End Using


    End Sub

    Private Function caricaDato(ByVal i As Integer, ByVal count As Integer, _
                             ByVal strDato As String) As Double
        Dim strVett() As String, tmp As Double

        ' The text-to-Double conversion below follows the current locale, so dots in the line are
        ' first turned into the local separator. For example, with a comma separator "1.5" becomes
        ' "1,5" and reads as 1.5.
        If SeparatoreDecimale <> "." Then
            strDato = Replace(strDato, ".", SeparatoreDecimale)
        End If

        strVett = strDato.Split(";"c)
        tmp = 0.0

        fg_qualificatore = False

        ' There are two field layouts. In this one Va is field 7 and Tr is field 11. Labels not
        ' listed here, such as Tw, return 0 with the flag left False.
        If TipoFileLog.Contains("C") And Load_firmware_ver.Contains("A") Then     'DCT9b
            Select Case grafo_elaborazione(i).testo
                Case "Tg"
                    Try
                        ' A missing field (index out of range) or text that will not convert
                        ' raises an exception. It is caught so the row is flagged instead of
                        ' stopping the load.
                        tmp = strVett(4)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "Ta"
                    Try
                        tmp = strVett(5)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "RH"
                    Try
                        tmp = strVett(6)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "Va"
                    Try
                        tmp = strVett(7)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "Tr"
                    Try
                        tmp = strVett(11)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
            End Select
        Else
            ' Default layout, with one field per label from index 2 to 11.
            Select Case grafo_elaborazione(i).testo
                Case "Tw"
                    Try
                        tmp = strVett(2)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "Tg"
                    Try
                        tmp = strVett(3)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "Ta"
                    Try
                        tmp = strVett(4)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "Pr"
                    Try
                        tmp = strVett(5)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "RH"
                    Try
                        tmp = strVett(6)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "Va"
                    Try
                        tmp = strVett(7)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "Tr"
                    Try
                        tmp = strVett(8)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "WBGT-i"
                    Try
                        tmp = strVett(9)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "WBGT-o"
                    Try
                        tmp = strVett(10)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
                Case "WCI"
                    Try
                        tmp = strVett(11)
                    Catch ex As Exception
                        fg_qualificatore = True
                    End Try
            End Select
        End If

        ' On a flagged row the result is 0, which the caller has to ignore.
        caricaDato = tmp

    End Function

    ''' <summary>
    ''' Fills curve0 from the file, skipping the header line, and sets the Y range from the accepted
    ''' values.
    ''' </summary>
    Private Sub CaricaDati(ByVal PathFile As String)
        Dim x As Double
        Dim y As Double
        Dim str1 As String
        Dim strVett() As String
        Dim i As Integer
        Dim max, min As Double

        max = 0.0
        min = 0.0

        ' Returns without plotting if MonitorTool has not added the curve yet.
        If ZedGraphControl1.GraphPane.CurveList.Count <= 0 Then
            Exit Sub
        End If

        ' Make sure the Curve isn't null
        If curve0 Is Nothing Then
            Exit Sub
        End If

        ' Get a reference to the PointPairList
        Dim list As ZedGraph.IPointListEdit = curve0.Points

        str1 = My.Computer.FileSystem.ReadAllText(PathFile)
        ' Turning CRLF into CR lets a single split handle both line endings. A trailing newline
        ' leaves an empty last element, which caricaDato flags and the loop skips.
        str1 = str1.Replace(Chr(13) & Chr(10), Chr(13))
        strVett = str1.Split(vbCr)

        i = 0
        ' At least a header line and one data line are needed.
        If strVett.Length < 2 Then
            Exit Sub
        End If
        ' Seeds min and max from the first data line. If that line fails they start at 0, which
        ' the first accepted point then replaces.
        x = caricaDato(0, 1, strVett(1))
        max = x
        min = x

        ' Reads at most NumeroCampioni rows, fewer when the file is shorter.
        For i = 1 To Math.Min(NumeroCampioni, strVett.Length - 1)
            ' Line i is plotted at x = i - 1, so the first data line sits at 0.
            y = i - 1

            If Not grafo_elaborazione(0).testo = "--" Then
                x = caricaDato(0, i, strVett(i))
                ' On the first accepted point, min and max are reset to that value, which drops
                ' the seed left by a failed first line.
                If fg_qualificatore = False And list.Count = 0 Then min = x : max = x
                If fg_qualificatore = False And x > max Then
                    max = x
                End If
                If fg_qualificatore = False And x < min Then
                    min = x
                End If

                If fg_qualificatore = False Then
                    list.Add(y, x)
                End If
            End If

        Next i

        ' Adds a 5-unit margin on each side. For example, values from 0.2 to 1.8 give an axis from
        ' -4.8 to 6.8. With no accepted rows the range stays around the seed, which gives -5 to 5
        ' if the seed was 0.
        ZedGraphControl1.GraphPane.YAxis.Scale.Min = min - 5
        ZedGraphControl1.GraphPane.YAxis.Scale.Max = max + 5

        ZedGraphControl1.AxisChange()
        ZedGraphControl1.Invalidate()

    End Sub
End Class
