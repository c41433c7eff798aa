' Computes and displays thermal comfort results (PMV and PPD) on a form, using the current
' readings held in ta, tr, va, ur, vest, activ and rend. Ricalcola is the entry point: it copies
' the readings into text boxes, runs Calcolo_PMV once, shows its rounded intermediate results,
' moves the PMV track bar, redraws the chart chosen by the radio buttons and then the operative
' temperature. CreateChart1 sweeps one input across a range, calling Calcolo_PMV once per point
' and reading the shared PMV it leaves behind. It then recomputes with the real inputs so that the
' shared PMV is current again before CreateChart2 plots the PPD curve and marks that PMV on it.
Imports ZedGraph

Partial Public Class FormCalcolatriceModerati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rounds Valx to ncifre decimals by scaling, rounding and scaling back, e.g. 21.456 with
    ''' ncifre 2 gives p = 100, 2145.6, 2146, 21.46. Math.Round rounds exact halves to even, so
    ''' 0.125 at two decimals becomes 0.12. Because p is an Integer, ncifre must stay at 9 or below
    ''' for 10^ncifre to fit.
    ''' </summary>
    Private Function Arrotonda(ByVal Valx As Double, ByVal ncifre As Integer) As Double
        ' Arrotondamento del valore.
        Dim p As Integer

        p = 10 ^ ncifre
        Valx = Valx * p
        Valx = Math.Round(Valx)
        Valx = Valx / p
        Arrotonda = Valx
    End Function

    ''' <summary>
    ''' Operative temperature is a weighted mean of air and mean radiant temperature, with the air
    ''' weight fr rising with air speed: e.g. ta 24, tr 28, va 0.3 gives fr 0.6 and 0.6*24 + 0.4*28
    ''' = 25.6.
    ''' </summary>
    Private Sub Calcola_temp_operativa()
        Dim A As Double
        Dim fr As Double

        'temperatura operativa
        fr = 0.5
        ' Below 0.2 the weight is 0.5, from 0.2 up to 0.6 it is 0.6, and from 0.6 upward it is
        ' 0.7.
        If va.ValMeas < 0.2 Then
            fr = 0.5
        ElseIf va.ValMeas >= 0.2 And va.ValMeas < 0.6 Then
            fr = 0.6
        ElseIf va.ValMeas >= 0.6 Then
            fr = 0.7
        End If
        A = fr * ta.ValMeas + (1 - fr) * tr.ValMeas
        t0.ValMeas = A
        ' The unit comes from ComboBox5: index 0 shows the value as is, index 1 converts it to
        ' Fahrenheit; any other index leaves ValDisplay unchanged.
        t0.Unit = ComboBox5.SelectedIndex
        Select Case t0.Unit
            Case 0
                t0.ValDisplay = Arrotonda(t0.ValMeas, 1)
            Case 1
                t0.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(t0.ValMeas), 1)
        End Select
    End Sub
    Private Sub Ricalcola()
        Dim ur As Double
        Dim pw As Double
        Dim Hcf As Double
        Dim Tcl As Double
        Dim fcl As Double
        Dim Hl1 As Double
        Dim Hl2 As Double
        Dim Hl3 As Double
        Dim Hl4 As Double
        Dim Hl5 As Double
        Dim Hl6 As Double
        Dim PMV As Double
        Dim PPD As Double

        TextBox1.Text = ta.ValDisplay
        TextBox8.Text = tr.ValDisplay
        TextBox5.Text = va.ValDisplay
        ' The local ur shadows the field; only the displayed copy is rounded, while Calcolo_PMV
        ' below receives the unrounded Me.ur.
        ur = Me.ur
        ur = Arrotonda(ur, 2)
        TextBox4.Text = ur
        TextBox10.Text = vest.ValDisplay
        TextBox11.Text = activ.ValDisplay
        TextBox2.Text = rend

        ' Activity is entered in met and multiplied by 58.15 to give the metabolic rate in W/m²
        ' that Calcolo_PMV expects; this call fills Pa, the ModulePMV values and Variabili.PMV/PPD
        ' read below.
        Calcolo_PMV(Me.ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
        ' Pa, set by the call above, is shown divided by 1000 to three decimals.
        pw = Pa / 1000
        pw = Arrotonda(pw, 3)
        Lb_val10.Text = pw

        Hcf = Arrotonda(ModulePMV.Hcf, 2)
        Tcl = Arrotonda(ModulePMV.Tcl, 2)
        fcl = Arrotonda(ModulePMV.fcl, 2)
        Hl1 = Arrotonda(ModulePMV.Hl1, 2)
        Hl2 = Arrotonda(ModulePMV.Hl2, 2)
        Hl3 = Arrotonda(ModulePMV.Hl3, 2)
        Hl4 = Arrotonda(ModulePMV.Hl4, 2)
        Hl5 = Arrotonda(ModulePMV.Hl5, 2)
        Hl6 = Arrotonda(ModulePMV.Hl6, 2)

        Lb_val01.Text = fcl
        Lb_val02.Text = Hcf
        Lb_val03.Text = Tcl
        Lb_val04.Text = Hl1
        Lb_val05.Text = Hl2
        Lb_val06.Text = Hl3
        Lb_val07.Text = Hl4
        Lb_val08.Text = Hl5
        Lb_val09.Text = Hl6

        PMV = Arrotonda(Variabili.PMV, 2)
        PPD = Arrotonda(Variabili.PPD, 1)
        Label40.Text = PMV
        Label41.Text = PPD
        Dim pmvshift As Integer
        ' PMV is scaled by ten and clamped to ±30 for the track bar, e.g. 1.37 becomes 14 and -3.4
        ' becomes -34, then -30.
        pmvshift = CInt(PMV * 10)
        If Not pmvshift < 30 Then
            pmvshift = 30
        ElseIf Not pmvshift > -30 Then
            pmvshift = -30
        End If
        TrackBar_PMV.Value = pmvshift


        ' Only the first checked radio button selects the sweep; if none is checked neither chart
        ' is redrawn, because CreateChart2 is reached only through CreateChart1.
        If RadioButton1.Checked = True Then
            CreateChart1(1)
        ElseIf RadioButton2.Checked = True Then
            CreateChart1(2)
        ElseIf RadioButton3.Checked = True Then
            CreateChart1(3)
        ElseIf RadioButton4.Checked = True Then
            CreateChart1(4)
        ElseIf RadioButton5.Checked = True Then
            CreateChart1(5)
        ElseIf RadioButton6.Checked = True Then
            CreateChart1(6)
        End If

        ' Operative temperature is computed after the charts and uses only ta, tr and va, so it
        ' does not depend on the PMV state they leave.
        Calcola_temp_operativa()
        Label8.Text = t0.ValDisplay

    End Sub

    ' Costruisce il diagramma che rappresenta la percentuale di persone insoddisfatte PPD (Predicted Percentage of Dissatisfied)
    ' in funzione di PMV.
    Private Sub CreateChart2()

        ' Draws the PPD curve over PMV from -3 to 3 and marks the current PMV; it relies on the
        ' shared PMV having been set by the last Calcolo_PMV call.
        With zg2.GraphPane

            .Title.Text = "" 'Titolo del grafico

            ' titolo degli assi X e Y
            .XAxis.Title.Text = StringaTesto(127) ' PMV (-)
            .YAxis.Title.Text = StringaTesto(128) 'PPD (%)

            .XAxis.Title.IsVisible = False
            .YAxis.Title.IsVisible = False

            ' Imposta gli intervalli degli assi
            .XAxis.Scale.Min = -3
            ' The axis stops at 2.9 while the computed curve reaches about 3.
            .XAxis.Scale.Max = 2.9
            ' The Y axis is logarithmic, so its minimum must be positive; the curve itself never
            ' goes below 5.
            .YAxis.Scale.Min = 1
            .YAxis.Scale.Max = 500

            ' schermata e linea x=0
            .XAxis.Scale.MajorStep = 1 ' Imposta gli intervalli

            ' Fa in modo che il font del titolo e delle etichette sia fisso..
            .IsFontsScaled = False

            ' imposta il tipo di scala Y logaritmica
            .XAxis.Type = AxisType.Linear
            .YAxis.Type = AxisType.Log

            Dim px, py As Double
            Dim PPD_table As New PointPairList ' Crea una tabella di 2 punti pari, le coordinate delle 2 curve.
            Dim CurrPoint As New PointPairList

            ' Clearing first keeps curves from accumulating across repeated calls.
            .CurveList.Clear()

            ' Calcola e carica i punti per il grafico del PPD in funzione del PMV.
            px = -3
            ' Stepping by 0.1 from -3 gives about 61 points; because of floating point
            ' accumulation the last point lands near 3 and may fall just short of or beyond it.
            Do
                py = Calcola_PPD(px)
                PPD_table.Add(px, py)
                px = px + 0.1
            Loop Until px > 3

            ' PMV here is the shared value, not the rounded local of Ricalcola.
            CurrPoint.Add(PMV, Calcola_PPD(PMV))

            Dim myCurve2 As CurveItem = .AddCurve("", PPD_table, Color.Red, SymbolType.None)
            Dim myCurve1 As CurveItem = .AddCurve("", CurrPoint, Color.Blue, SymbolType.Diamond)

        End With

        zg2.Refresh()
        zg2.AxisChange()

    End Sub

    ' Imposta l'aspetto del grafico con le curve dei valori del PMV.
    Private Sub CreateChart1(ByVal tipo As Integer)

        ' Plots PMV against one input chosen by tipo (1 air temperature, 2 mean radiant
        ' temperature, 3 air speed, 4 relative humidity, 5 clothing, 6 activity) while all other
        ' inputs keep their current values.
        With zg1.GraphPane

            .Title.Text = ""

            ' Titolo degli assi X e Y
            .XAxis.Title.Text = ""
            .YAxis.Title.Text = ""
            .XAxis.Title.IsVisible = False
            .YAxis.Title.IsVisible = False

            ' Setta il font del titolo e delle etichette.
            .IsFontsScaled = False

            ' Imposta la scala delle ascisse e delle ordinate.
            .XAxis.Type = AxisType.Linear
            .YAxis.Scale.Min = -3
            .YAxis.Scale.Max = 3

            .YAxis.Scale.MajorStep = 1
            .YAxis.Scale.MinorStep = 1

            .XAxis.Scale.IsVisible = False
            .YAxis.Scale.IsVisible = False
            .Chart.Fill = New Fill(Color.White, Color.White, 45.0F)
            .Border.IsVisible = True


            Dim px, py, x, xmin, xmax, xstep As Double
            Dim PMVchart As New PointPairList
            Dim PMVPunti As New PointPairList
            Dim aux As String

            ' Curves are cleared on each call so that switching tipo replaces the plot instead of
            ' overlaying it.
            .CurveList.Clear()

            Select Case tipo
                Case 1 'Caso variazioni temperatura aria
                    xmin = -30
                    xmax = 70
                    xstep = 0.1

                    .XAxis.Scale.Min = xmin
                    .XAxis.Scale.Max = xmax
                    .XAxis.Scale.MajorStep = 0
                    .XAxis.Scale.MinorStep = 0
                    px = xmin
                    ' Do ... Loop Until runs the body at least once; from -30 to 70 in steps of
                    ' 0.1 this calls Calcolo_PMV about 1000 times.
                    Do
                        Calcolo_PMV(ur, px, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                        py = PMV
                        PMVchart.Add(px, py)
                        px = px + xstep
                    Loop Until px > xmax
                    ' This recomputation with the real inputs restores the shared PMV after the
                    ' sweep; both the marker here and CreateChart2 depend on it.
                    Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                    PMVPunti.Add(ta.ValMeas, PMV)

                Case 2 'Caso variazioni temp media radiante

                    xmin = -30
                    xmax = 70
                    xstep = 0.1

                    .XAxis.Scale.Min = xmin
                    .XAxis.Scale.Max = xmax
                    .XAxis.Scale.MajorStep = xmax / 10

                    px = xmin
                    Do
                        Calcolo_PMV(ur, ta.ValMeas, px, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                        py = PMV
                        PMVchart.Add(px, py)
                        px = px + xstep
                    Loop Until px > xmax
                    Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                    PMVPunti.Add(tr.ValMeas, PMV)

                Case 3 'Caso variazioni velocita'  aria

                    xmin = 0
                    xmax = 2
                    xstep = 0.01

                    .XAxis.Scale.Min = xmin
                    .XAxis.Scale.Max = xmax
                    .XAxis.Scale.MajorStep = xmax / 10

                    px = xmin
                    Do
                        Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, px, vest.ValMeas, activ.ValMeas * 58.15, rend)
                        py = PMV
                        PMVchart.Add(px, py)
                        px = px + xstep
                    Loop Until px > xmax
                    Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                    ' For air speed, clothing and activity the marker is placed at the ValDisplay
                    ' value, while for temperatures it uses ValMeas.
                    PMVPunti.Add(va.ValDisplay, PMV)
                Case 4 ' Caso variazioni umidita'  relativa
                    xmin = 0
                    xmax = 100
                    xstep = 0.1

                    .XAxis.Scale.Min = xmin
                    .XAxis.Scale.Max = xmax
                    .XAxis.Scale.MajorStep = xmax / 10

                    px = xmin
                    Do
                        ' Humidity is swept from 0 to 100 and passed as the first argument, the
                        ' same position as ur elsewhere.
                        Calcolo_PMV(px, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                        py = PMV
                        PMVchart.Add(px, py)
                        px = px + xstep
                    Loop Until px > xmax
                    Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                    PMVPunti.Add(ur, PMV)

                Case 5 ' Caso variazioni isolamento termico capo di abbigliamento[clo]
                    xmin = 0
                    xmax = 3
                    xstep = 0.1

                    .XAxis.Scale.Min = xmin
                    .XAxis.Scale.Max = xmax
                    .XAxis.Scale.MajorStep = xmax / 10

                    px = xmin
                    Do
                        Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, px, activ.ValMeas * 58.15, rend)
                        py = PMV
                        PMVchart.Add(px, py)
                        px = px + xstep
                    Loop Until px > xmax
                    Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                    PMVPunti.Add(vest.ValDisplay, PMV)

                Case 6 ' Caso variazioni attivita'  fisica [MET]
                    xmin = 0
                    xmax = 4
                    xstep = 0.1

                    .XAxis.Scale.Min = xmin
                    .XAxis.Scale.Max = xmax
                    .XAxis.Scale.MajorStep = xmax / 10

                    px = xmin
                    Do
                        ' The swept activity px is in met, so it is converted with the same 58.15
                        ' factor as the real value.
                        Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, px * 58.15, rend)
                        py = PMV
                        PMVchart.Add(px, py)
                        px = px + xstep
                    Loop Until px > xmax
                    Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                    PMVPunti.Add(activ.ValDisplay, PMV)
            End Select


            ' Simbolo da associare al PMV.
            Dim myCurve1 As CurveItem = .AddCurve("", PMVPunti, Color.Blue, SymbolType.Diamond)

            ' Curva associata alla variazione del PMV.
            Dim myCurve2 As CurveItem = .AddCurve("", PMVchart, Color.Red, SymbolType.None)

            aux = ""
            ' Imposta il testo che verrà visualizzato direttamente sul grafico.
            Select Case tipo
                Case 1
                    xmin = -30
                    xmax = 70
                    aux = StringaTesto(440) & ": " & ta.ValDisplay
                Case 2
                    xmin = -30
                    xmax = 70
                    aux = StringaTesto(441) & ": " & tr.ValDisplay
                Case 3
                    xmin = 0
                    xmax = 2
                    aux = StringaTesto(442) & ": " & va.ValDisplay
                Case 4
                    xmin = 0
                    xmax = 100
                    aux = StringaTesto(443) & ": " & ur
                Case 5
                    xmin = 0
                    xmax = 3
                    aux = StringaTesto(444) & ": " & vest.ValDisplay
                Case 6
                    xmin = 0
                    xmax = 4
                    aux = StringaTesto(445) & ": " & activ.ValDisplay
            End Select

            ' The label is anchored at (xmax, -3), the lower right corner, since -3 is the Y
            ' minimum set above.
            Dim tout As New TextObj(aux, CSng(xmax), -3) ' Nuovo oggetto di testo.

            'Setta le coordinate in basso a destra nell'area del grafico.
            tout.Location.AlignH = AlignH.Right
            tout.Location.AlignV = AlignV.Bottom

            ' Disable the border and fill
            tout.FontSpec.Fill.IsVisible = False
            tout.FontSpec.Border.IsVisible = False

            ' Aggiunge il testo sul grafico.
            .GraphObjList.Clear()
            ' GraphObjList is cleared first so that only one label remains after repeated redraws.
            .GraphObjList.Add(tout)

        End With


        zg1.Refresh()
        zg1.AxisChange()
        ' CreateChart2 runs last so that it reads the PMV restored by the final Calcolo_PMV call
        ' of the chosen case.
        CreateChart2()
    End Sub

    ' Calcola la PPD, ovvero la percentuale di persone insoddisfatte (Predicted Percentage of Dissatisfied)
    ' all'interno del gruppo di cittadini della stessa analisi al variare del PMV.
    '   pointIndex -> punto del grafico al variare del PMV.
    Private Function Calcola_PPD(ByVal pointIndex As Double) As Double
        ' PPD = 100 - 95 * exp(-0.03353 * PMV^4 - 0.2179 * PMV^2), symmetric in pointIndex, which
        ' is a PMV value: at 0 it gives 5, at ±1 the exponent is -0.25143 and the result is about
        ' 26.1.
        Dim ritorno As Double
        ritorno = 100.0 - 95.0 * Math.Exp(-0.03353 * Math.Pow(pointIndex, 4) - 0.2179 * Math.Pow(pointIndex, 2))
        Return ritorno
    End Function

End Class
