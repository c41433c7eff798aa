' Simulates, minute by minute, how a person's skin, core and rectal temperatures and sweat loss
' change under phased work and climate conditions. CreaTabella expands the list of phases into at
' most 480 per-minute rows in phs_valori and shows them in DataGridView2. It then calls phs_calc,
' which steps through those rows and writes each minute's results into DataGridView1. The chart
' routines read DataGridView1 back to plot the curves and save them as images, so the order is
' table, calculation, then charts. The state passes between these routines through form and
' Variabili fields such as Duration and phs_valori, not through arguments.
Option Explicit On
Imports System

Imports ZedGraph

Imports phs_calculator.Variabili
Imports System.IO
Imports System.Globalization


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each pass of the loop reads one minute's inputs, turns last minute's state into this
    ''' minute's state and writes one result row. It also records the first minutes at which the
    ''' rectal temperature or water-loss limits are crossed. Duration must already be set and
    ''' DataGridView1 must have at least Duration rows.
    ''' </summary>
    Private Sub phs_calc()

        Dim i As Double
        ' Height and weight come only from minute 0, so changes in later phases have no effect on
        ' body size.
        _Height = variabili.phs_valori(0).altezza
        weight = variabili.phs_valori(0).peso
        ' Body surface area is a power law of weight and height. For example, weight 75 and height
        ' 1.8 give about 0.202 × 6.26 × 1.53 ≈ 1.94.
        _bodySurfaceArea = 0.202 * weight ^ 0.425 * _Height ^ 0.725
        ' This heat capacity per unit area scales the stored heat into a temperature change. With
        ' the numbers above it is 57.83 × 75 / 1.94 ≈ 2236.
        spHeat = 57.83 * weight / _bodySurfaceArea
        _sweatPredicted = 0
        SWtot = 0
        _sweatTotalGrams = 0
        ' All state starts from fixed resting values, so each call restarts the simulation from
        ' minute 0 rather than continuing an earlier run.
        _rectalTemperature = 36.8
        _coreTemperature = 36.8
        _skinTemperature = 34.1
        Tcreq = 36.8
        _weightedSkinCoreTemperature = 0.3
        Dlimtre = 0
        Dlimloss50 = 0
        Dlimloss95 = 0
        ' These water-loss limits scale with weight. At 75 they are 5625 and 3750. When bere is 0
        ' both become 0.6 × 3750 = 2250.
        Dmax50 = 0.075 * weight * 1000
        Dmax95 = 0.05 * weight * 1000
        If variabili.phs_valori(0).bere = 0 Then
            Dmax95 *= 0.6
            Dmax50 = Dmax95
        End If
        ' These are per-minute smoothing factors. Each minute a smoothed value keeps this fraction
        ' of its old value and moves the rest toward its target. exp(-0.1) ≈ 0.905 moves 9.5% per
        ' minute, and exp(-1/3) ≈ 0.717 moves about 28%.
        ConstTeq = Math.Exp(-0.1)
        ConstTsk = Math.Exp(-1 / 3)
        ConstSW = Math.Exp(-0.1)
        ' The loop index is a Double that is also used as the row index into phs_valori and the
        ' grid, and it is stored as the minute at which a limit is reached.
        For i = 0 To Duration - 1

            ' The previous minute's state is kept so that the smoothing and the core-temperature
            ' iteration below can mix old and new values.
            _initialSkinTemperature = _skinTemperature
            _initialRectalTemperature = _rectalTemperature
            _initialCoreTemperature = _coreTemperature
            Tcreq0 = Tcreq
            _initialWeightedTemperature = _weightedSkinCoreTemperature
            _airTemperature = variabili.phs_valori(i).temperatura_aria
            _radiantTemperature = variabili.phs_valori(i).temperatura_radiante
            _airVelocity = variabili.phs_valori(i).velocita_aria
            _vapourPressure = variabili.phs_valori(i).press_vap
            accl = variabili.phs_valori(i).acclimatato
            Drink = variabili.phs_valori(i).bere
            _metabolicRate = variabili.phs_valori(i).metabolismo
            _clothingInsulation = variabili.phs_valori(i).isolamento_vestiario
            posture = variabili.phs_valori(i).postura
            imst = variabili.phs_valori(i).indice_permeabilita
            _clothingPermeability = variabili.phs_valori(i).pelle_coperta
            _reflectivity = variabili.phs_valori(i).riflettivita_vestiti
            THETA = variabili.phs_valori(i).angolo_theta
            Walksp = variabili.phs_valori(i).velocita_cammino
            Work = variabili.phs_valori(i).lavoro_meccanico
            defspeed = variabili.phs_valori(i).cammina
            defdir = variabili.phs_valori(i).direzione_cammino

            ' Any nonzero acclimatisation value becomes 100, so the checks against 50 below act as
            ' a simple yes/no switch.
            If (accl <> 0) Then accl = 100

            ' A posture value other than 1, 2 or 3 leaves Ardu unchanged from the previous minute.
            If posture = 1 Then Ardu = 0.7
            If posture = 2 Then Ardu = 0.77
            If posture = 3 Then Ardu = 0.67

            ' The maximum sweat rate is clamped to the range 250 to 400 before the acclimatised
            ' bonus. For example, metabolic rate 150 and area 1.94 give 229, which is raised to
            ' 250, or to 312.5 when acclimatised.
            SWmax = (_metabolicRate - 32) * _bodySurfaceArea
            If SWmax > 400 Then SWmax = 400
            If SWmax < 250 Then SWmax = 250
            If accl >= 50 Then SWmax = SWmax * 1.25

            If accl < 50 Then
                Wmax = 0.85
            Else
                Wmax = 1.0
            End If

            ' The required core temperature rises with metabolic rate and is approached gradually.
            ' dStoreq is the heat needed to raise the core by this minute's step, weighted by last
            ' minute's skin/core split.
            Tcreqm = 0.0036 * _metabolicRate + 36.6
            Tcreq = Tcreq0 * ConstTeq + Tcreqm * (1 - ConstTeq)
            dStoreq = spHeat * (Tcreq - Tcreq0) * (1 - _initialWeightedTemperature)

            Tskeqcl = 12.165 +
                0.02017 * _airTemperature +
                0.04361 * _radiantTemperature +
                0.19354 * _vapourPressure -
                0.25315 * _airVelocity
            Tskeqcl = Tskeqcl +
                0.005346 * _metabolicRate +
                0.51274 * _rectalTemperature

            _skinEquilibriumNude = 7.191 +
                0.064 * _airTemperature +
                0.061 * _radiantTemperature +
                0.198 * _vapourPressure -
                0.348 * _airVelocity
            _skinEquilibriumNude = _skinEquilibriumNude +
                0.616 * _rectalTemperature


            ' Equilibrium skin temperature uses the nude formula at insulation 0.2 or below and
            ' the clothed formula at 0.6 or above, with linear interpolation between. At
            ' insulation 0.4 the weight is 2.5 × 0.2 = 0.5, which is halfway.
            If _clothingInsulation >= 0.6 Then
                Tskeq = Tskeqcl
            Else
                If _clothingInsulation <= 0.2 Then
                    Tskeq = _skinEquilibriumNude
                Else
                    Tskeq = _skinEquilibriumNude + 2.5 * (Tskeqcl - _skinEquilibriumNude) * (_clothingInsulation - 0.2)
                End If
            End If
            _skinTemperature = _initialSkinTemperature * ConstTsk + Tskeq * (1 - ConstTsk)
            _skinVapourPressure = 0.6105 * Math.Exp(17.27 * _skinTemperature / (_skinTemperature + 237.3))

            ' Static clothing and air insulation are combined, with the air layer divided by the
            ' clothing area factor. Insulation 1.0 gives a factor of 1.3.
            Iclst = _clothingInsulation * 0.155
            _clothingAreaFactor = 1 + 0.3 * _clothingInsulation
            Iast = 0.111
            Itotst = Iclst + (Iast / _clothingAreaFactor)

            ' The relative air speed depends on whether walking speed is given. With direction 1
            ' the walking speed is projected onto the air stream using THETA in degrees. Otherwise
            ' the larger of air and walking speed is used.
            If defspeed > 0 Then
                If defdir = 1 Then
                    Var = Math.Abs(_airVelocity - Walksp * Math.Cos((3.14159 * THETA / 180)))
                Else
                    If _airVelocity < Walksp Then
                        Var = Walksp
                    Else
                        Var = _airVelocity
                    End If
                End If
            Else
                ' When no walking speed is given, it is estimated from metabolic rate and capped
                ' at 0.7. A rate of 150 gives 0.0052 × 92 ≈ 0.48.
                Walksp = 0.0052 * (_metabolicRate - 58)
                If Walksp > 0.7 Then Walksp = 0.7
                Var = _airVelocity
            End If

            ' The speeds are capped only inside the clothing correction. The air-layer correction
            ' below uses the uncapped Var but the capped walking speed.
            Vaux = Var
            If Var > 3 Then Vaux = 3
            Waux = Walksp
            If Walksp > 1.5 Then Waux = 1.5
            _clothingCorrection = 1.044 * Math.Exp((0.066 * Vaux - 0.398) * Vaux +
                            (0.094 * Waux - 0.378) * Waux)
            If _clothingCorrection > 1 Then _clothingCorrection = 1
            _airLayerCorrection = Math.Exp((0.047 * Var - 0.472) * Var +
                            (0.117 * Waux - 0.342) * Waux)
            If _airLayerCorrection > 1 Then _airLayerCorrection = 1
            CORtot = _clothingCorrection
            ' For light clothing the total correction blends the air-layer and clothing
            ' corrections by insulation. At 0.6 and above only the clothing correction applies.
            If _clothingInsulation <= 0.6 Then CORtot = ((0.6 - _clothingInsulation) * _airLayerCorrection +
                                          _clothingInsulation * _clothingCorrection) / 0.6
            Itotdyn = Itotst * CORtot
            IAdyn = _airLayerCorrection * Iast
            Icldyn = Itotdyn - IAdyn / _clothingAreaFactor
            _evaporationCorrection = (2.6 * CORtot - 6.5) * CORtot + 4.9
            _moistureInsulationDynamic = imst * _evaporationCorrection
            ' The moisture index is capped at 0.9 before it is used as a divisor for the
            ' evaporative resistance.
            If _moistureInsulationDynamic > 0.9 Then _moistureInsulationDynamic = 0.9
            _dynamicResistance = (Itotdyn / _moistureInsulationDynamic) / 16.7
            Texp = 28.56 + 0.115 * _airTemperature + 0.641 * _vapourPressure
            Cres = 0.001516 * _metabolicRate * (Texp - _airTemperature)
            Eres = 0.00127 * _metabolicRate * (59.34 + 0.53 * _airTemperature - 11.63 * _vapourPressure)

            ' The minimum convective coefficient is linear in air speed up to 1 and a power law
            ' above. It replaces the natural-convection value whenever it is larger.
            Dim Hcmin As Double = 3.5 + 5.2 * Var
            If Var > 1 Then Hcmin = 8.7 * Var ^ 0.6

            _dynamicConvectiveHeat = 2.38 * Math.Abs(_skinTemperature - _airTemperature) ^ 0.25
            If Hcmin > _dynamicConvectiveHeat Then _dynamicConvectiveHeat = Hcmin

            _auxResistance = 0.0000000567 * Ardu
            _clothingResistance = (1 - _clothingPermeability) * 0.97 + _clothingPermeability * _reflectivity

            ' The clothing temperature is solved by fixed-point iteration. It starts 0.1 above
            ' radiant temperature so that the radiative coefficient's division by (clothing −
            ' radiant) is not zero on the first pass.
            _clothingTemperature = _radiantTemperature + 0.1
            Do
                _heatRadiation = _clothingResistance * _auxResistance * ((_clothingTemperature + 273) ^ 4 -
                                    (_radiantTemperature + 273) ^ 4) / (_clothingTemperature - _radiantTemperature)
                _nextClothingTemperature = (_clothingAreaFactor * (_dynamicConvectiveHeat * _airTemperature + _heatRadiation * _radiantTemperature) +
                        _skinTemperature / Icldyn) / (_clothingAreaFactor * (_dynamicConvectiveHeat + _heatRadiation) +
                                        1 / Icldyn)
                ' Each pass averages the old and new estimates, which damps oscillation. The loop
                ' stops once they differ by no more than 0.001.
                If Not (Math.Abs(_clothingTemperature - _nextClothingTemperature) > 0.001) Then Exit Do
                _clothingTemperature = (_clothingTemperature + _nextClothingTemperature) / 2
            Loop

            Conv = _clothingAreaFactor * _dynamicConvectiveHeat * (_clothingTemperature - _airTemperature)
            _radiantHeatFlux = _clothingAreaFactor * _heatRadiation * (_clothingTemperature - _radiantTemperature)
            ' Maximum evaporation is the skin-to-air vapour pressure difference over the dynamic
            ' evaporative resistance. It is zero or negative when the air is as humid as the skin.
            Emax = (_skinVapourPressure - _vapourPressure) / _dynamicResistance

            ' The required evaporation is the heat left after storage, work, respiration,
            ' convection and radiation. wreq is computed before the sign checks, and the branches
            ' below decide whether it is used.
            Ereq = _metabolicRate - dStoreq - Work - Cres - Eres - Conv - _radiantHeatFlux
            wreq = Ereq / Emax

            ' No heat to lose means no sweat is needed. Zero or negative Emax, or wreq of 1.7 and
            ' above, demands the maximum sweat rate.
            If Ereq <= 0 Then
                Ereq = 0
                SWreq = 0
            Else
                If Emax <= 0 Then
                    Emax = 0
                    SWreq = SWmax
                Else
                    If wreq >= 1.7 Then
                        wreq = 1.7
                        SWreq = SWmax
                    Else
                        ' Sweating efficiency falls with required wettedness. wreq 0.5 gives
                        ' 0.875, while wreq 1.2 uses the second form, giving 0.8² / 2 = 0.32, so
                        ' the required sweat rate grows quickly.
                        Eveff = 1 - (wreq ^ 2) / 2
                        If wreq > 1 Then Eveff = ((2 - wreq) ^ 2) / 2
                        SWreq = Ereq / Eveff
                        If SWreq > SWmax Then SWreq = SWmax
                    End If
                End If
            End If
            ' The predicted sweat rate lags the required rate through the same per-minute
            ' smoothing as the core target.
            _sweatPredicted = _sweatPredicted * ConstSW + SWreq * (1 - ConstSW)

            Dim varwreq, varmax As Double
            If _sweatPredicted <= 0 Then
                _evaporationPotential = 0
                _sweatPredicted = 0
            Else
                ' Wettedness comes from the ratio of evaporative capacity to sweat rate. A ratio
                ' of 1 gives -1 + √3 ≈ 0.73. The result is capped at Wmax, which is 0.85 when not
                ' acclimatised.
                varwreq = Emax / _sweatPredicted
                varmax = 1
                If varwreq >= 0.5 Then
                    varmax = -varwreq + Math.Sqrt(varwreq * varwreq + 2)
                End If
                If varmax > Wmax Then varmax = Wmax
                _evaporationPotential = varmax * Emax
            End If

            ' Heat not removed by evaporation is added to the required storage to give this
            ' minute's stored heat.
            dStorage = Ereq - _evaporationPotential + dStoreq

            ' The core temperature and its skin/core weighting depend on each other, so they are
            ' iterated together with the same averaging and 0.001 stop as above. The weighting is
            ' 0.3 at 36.8 and falls by 0.09 per degree, clamped to 0.1–0.3. For example, a core of
            ' 38.8 gives 0.12.
            _nextCoreTemperature = _initialCoreTemperature
            Do
                _weightedSkinCoreTemperature = 0.3 - 0.09 * (_nextCoreTemperature - 36.8)
                If _weightedSkinCoreTemperature > 0.3 Then _weightedSkinCoreTemperature = 0.3
                If _weightedSkinCoreTemperature < 0.1 Then _weightedSkinCoreTemperature = 0.1
                _coreTemperature = dStorage / spHeat + _initialSkinTemperature * _initialWeightedTemperature / 2 - _skinTemperature * _weightedSkinCoreTemperature / 2
                _coreTemperature = (_coreTemperature + _initialCoreTemperature * (1 - _initialWeightedTemperature / 2)) / (1 - _weightedSkinCoreTemperature / 2)
                If Not (Math.Abs(_coreTemperature - _nextCoreTemperature) > 0.001) Then Exit Do
                _nextCoreTemperature = (_nextCoreTemperature + _coreTemperature) / 2
            Loop

            ' Rectal temperature moves one ninth of the way per minute toward the level where 2 ×
            ' core = 1.962 × rectal + 1.31.
            _rectalTemperature = _initialRectalTemperature + (2 * _coreTemperature - 1.962 * _initialRectalTemperature - 1.31) / 9
            ' The minute is recorded only the first time 38 is reached. Later minutes see a
            ' nonzero Dlimtre and keep it.
            If Dlimtre = 0 And _rectalTemperature >= 38 Then Dlimtre = i

            ' Respiratory evaporation is added to each minute's sweat rate. The running sum is
            ' converted to grams using body area, so a larger person loses more for the same rate.
            SWtot = SWtot + _sweatPredicted + Eres
            _sweatTotalGrams = SWtot * 2.67 * _bodySurfaceArea / 1.8 / 60
            If Dlimloss50 = 0 And _sweatTotalGrams >= Dmax50 Then
                Dlimloss50 = i
            End If
            If Dlimloss95 = 0 And _sweatTotalGrams >= Dmax95 Then
                Dlimloss95 = i
            End If

            ' Set Tre, SWp, SWtotg, Dlimtre, Dlimloss50 and Dlimloss95
            ' in i-th row of grid1
            DataGridView1.Rows(i).Cells(0).Value = i
            ' During the loop, a limit not yet reached shows as 0 in the grid.
            DataGridView1.Rows(i).Cells(1).Value = _rectalTemperature
            DataGridView1.Rows(i).Cells(2).Value = _sweatPredicted
            DataGridView1.Rows(i).Cells(3).Value = _sweatTotalGrams
            DataGridView1.Rows(i).Cells(4).Value = Dlimtre
            DataGridView1.Rows(i).Cells(5).Value = Dlimloss50
            DataGridView1.Rows(i).Cells(6).Value = Dlimloss95

        Next
        '  Assign default values if necessary
        If Dlimloss50 = 0 Then Dlimloss50 = Duration
        If Dlimloss95 = 0 Then Dlimloss95 = Duration
        If Dlimtre = 0 Then Dlimtre = Duration
    End Sub

    ''' <summary>
    ''' Vapour pressure is 10 × RH × exp(16.6536 − 4030.183/(T + 235)), rounded to one decimal. At T
    ''' = 35 the exponential is about 5.63, so RH 0.5 gives 28.1.
    ''' </summary>
    Private Function calc_Pvap_from_RH_T(ByVal temperatura_aria As Double, ByVal umidita_relativa As Double) As Double
        Dim ritorno As Double = 0
        Try
            Dim p As Double = 16.6536 - (4030.183 / (temperatura_aria + 235))
            ritorno = Math.Round(10.0 * umidita_relativa * Math.Exp(p), 1)
        Catch ex As Exception
            ritorno = 0
        End Try
        Return ritorno
    End Function
    ''' <summary>
    ''' This inverts calc_Pvap_from_RH_T for the same temperature. At T = 35, a pressure of 28.1
    ''' gives 28.1 / 56.3 ≈ 0.5.
    ''' </summary>
    Private Function calc_RH_from_Pvap_T(ByVal temperatura_aria As Double, ByVal press_parz As Double) As Double
        Dim ritorno As Double = 0
        Try
            Dim p As Double = 16.6536 - (4030.183 / (temperatura_aria + 235))
            ritorno = Math.Round(press_parz / (10.0 * Math.Exp(p)), 1)
        Catch ex As Exception
            press_parz = 0
        End Try
        Return ritorno
    End Function

    ''' <summary>
    ''' Rebuilds the per-minute table from phase_parameters, displays it, then runs the calculation
    ''' and the charts that depend on its results.
    ''' </summary>
    Private Sub CreaTabella()

        var_reset()

        Dim i, riga, j, k As Integer
        ' All 480 rows are first set to NaN, so minutes beyond the total phase duration stay
        ' visibly empty in DataGridView2.
        For i = 0 To 479
            With phs_valori(i)
                .temperatura_aria = Double.NaN
                .temperatura_radiante = Double.NaN
                .velocita_aria = Double.NaN
                .press_vap = Double.NaN
                .acclimatato = Double.NaN
                .bere = Double.NaN
                .altezza = Double.NaN
                .peso = Double.NaN
                .metabolismo = Double.NaN
                .isolamento_vestiario = Double.NaN
                .postura = Double.NaN
                .indice_permeabilita = Double.NaN
                .pelle_coperta = Double.NaN
                .riflettivita_vestiti = Double.NaN
                .angolo_theta = Double.NaN
                .velocita_cammino = Double.NaN
                .lavoro_meccanico = Double.NaN
                .umidita_relativa = Double.NaN
                .cammina = Double.NaN
                .direzione_cammino = Double.NaN
            End With
        Next

        riga = 0
        ' Each phase is copied into durata consecutive rows. Once 480 rows are filled, Exit For
        ' leaves only the inner loop, so every later phase stops on its first minute.
        For i = 0 To phase_parameters.Length - 1
            For j = 0 To phase_parameters(i).durata - 1
                If riga < 480 Then
                    phs_valori(riga).temperatura_aria = phase_parameters(i).temperatura_aria
                    phs_valori(riga).temperatura_radiante = phase_parameters(i).temperatura_radiante
                    phs_valori(riga).velocita_aria = phase_parameters(i).velocita_aria
                    phs_valori(riga).umidita_relativa = phase_parameters(i).umidita_relativa
                    phs_valori(riga).press_vap = phase_parameters(i).press_vap
                    phs_valori(riga).acclimatato = phase_parameters(i).acclimatato
                    phs_valori(riga).bere = phase_parameters(i).bere
                    phs_valori(riga).altezza = phase_parameters(i).altezza
                    phs_valori(riga).peso = phase_parameters(i).peso
                    phs_valori(riga).metabolismo = phase_parameters(i).metabolismo
                    phs_valori(riga).isolamento_vestiario = phase_parameters(i).isolamento_vestiario
                    phs_valori(riga).postura = phase_parameters(i).postura
                    phs_valori(riga).indice_permeabilita = phase_parameters(i).indice_permeabilita
                    phs_valori(riga).pelle_coperta = phase_parameters(i).pelle_coperta
                    phs_valori(riga).riflettivita_vestiti = phase_parameters(i).riflettivita_vestiti
                    phs_valori(riga).angolo_theta = phase_parameters(i).angolo_theta
                    phs_valori(riga).velocita_cammino = phase_parameters(i).velocita_cammino
                    phs_valori(riga).lavoro_meccanico = phase_parameters(i).lavoro_meccanico
                    phs_valori(riga).cammina = phase_parameters(i).cammina
                    phs_valori(riga).direzione_cammino = phase_parameters(i).direzione_cammino
                Else
                    Exit For
                End If
                riga += 1
            Next
        Next
        ' Duration is the number of rows actually filled, at most 480, and it bounds the loop in
        ' phs_calc.
        Duration = riga

        '  Show the per-minute input values in grid2
        For k = 0 To 479
            ' All 480 rows are written, including the NaN ones, so DataGridView2 must have at
            ' least 480 rows.
            With phs_valori(k)
                DataGridView2.Rows(k).Cells(0).Value = k
                DataGridView2.Rows(k).Cells(1).Value = .temperatura_aria
                DataGridView2.Rows(k).Cells(2).Value = .temperatura_radiante
                DataGridView2.Rows(k).Cells(3).Value = .velocita_aria
                DataGridView2.Rows(k).Cells(4).Value = .press_vap
                DataGridView2.Rows(k).Cells(5).Value = .acclimatato
                DataGridView2.Rows(k).Cells(6).Value = .bere
                DataGridView2.Rows(k).Cells(7).Value = .altezza
                DataGridView2.Rows(k).Cells(8).Value = .peso
                DataGridView2.Rows(k).Cells(9).Value = .metabolismo
                DataGridView2.Rows(k).Cells(10).Value = .isolamento_vestiario
                DataGridView2.Rows(k).Cells(11).Value = .postura
                DataGridView2.Rows(k).Cells(12).Value = .indice_permeabilita
                DataGridView2.Rows(k).Cells(13).Value = .pelle_coperta
                DataGridView2.Rows(k).Cells(14).Value = .riflettivita_vestiti
                DataGridView2.Rows(k).Cells(15).Value = .angolo_theta
                DataGridView2.Rows(k).Cells(16).Value = .velocita_cammino
                DataGridView2.Rows(k).Cells(17).Value = .lavoro_meccanico
                DataGridView2.Rows(k).Cells(18).Value = .umidita_relativa
                DataGridView2.Rows(k).Cells(19).Value = .cammina
                DataGridView2.Rows(k).Cells(20).Value = .direzione_cammino
            End With
        Next

        '  Calc result and store it in grid1
        phs_calc()
        ' The calculation fills DataGridView1 before the charts run, because the charts read their
        ' points back from that grid.
        print_phs_result()

        CreateGraph_tre(ZedGraphControl1)
        CreateGraph_SWp(ZedGraphControl2)
        CreateGraph_Water_loss(ZedGraphControl3)

    End Sub

    ''' <summary>
    ''' This parses with the current culture, so the same text can pass or fail depending on
    ''' regional settings. The cell object passed in is converted to a string.
    ''' </summary>
    Private Function IsNumeric(ByVal val As String, ByVal NumberStyle As System.Globalization.NumberStyles) As Boolean
        Dim result As Double
        Return Double.TryParse(val, NumberStyle,
            System.Globalization.CultureInfo.CurrentCulture, result)
    End Function
    ''' <summary>
    ''' Plots rectal temperature against minute from DataGridView1 and saves the chart image to
    ''' directoryuser. The chart is cleared first so repeated runs do not stack curves.
    ''' </summary>
    Private Sub CreateGraph_tre(ByVal zg1 As ZedGraphControl)
        ' Clear out old objects. Otherwise they accumulate...
        zg1.GraphPane.CurveList.Clear()
        zg1.GraphPane.GraphObjList.Clear()

        ' Set the titles and axis labels
        With zg1.GraphPane
            .Title.Text = variabili.titolo_4
            .XAxis.Title.Text = variabili.titolo_time
            .YAxis.Title.Text = variabili.titolo_1

            .Title.IsVisible = True
            .XAxis.Title.IsVisible = True
            .YAxis.Title.IsVisible = True

            ' Set the font size for everything (title, legend, and labels)
            .Title.FontSpec.Size = 12
            .XAxis.Title.FontSpec.Size = 12
            .YAxis.Title.FontSpec.Size = 12

            ' Set the font size of the axis scale
            .XAxis.Scale.FontSpec.Size = 8.25
            .YAxis.Scale.FontSpec.Size = 8.25

            'Set up the Grid
            .YAxis.MinorGrid.IsVisible = False
            .XAxis.MinorGrid.IsVisible = False
            'verticali
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.Color = Color.LightGray
            .XAxis.MajorGrid.DashOff = 2
            .XAxis.MajorGrid.DashOn = 2
            .X2Axis.MajorTic.Size = 5

            'orizzontali
            .YAxis.MajorGrid.IsVisible = True
            .YAxis.MajorGrid.Color = Color.LightGray
            .YAxis.MajorGrid.DashOff = 2
            .YAxis.MajorGrid.DashOn = 2
            .YAxis.MajorTic.Size = 5

            ' Sca horizzontali
            .XAxis.Scale.LabelGap = 0.2
            .XAxis.Scale.MinGrace = 0
            .XAxis.Scale.MaxGrace = 0

            .IsFontsScaled = False

        End With
        Dim x, y As Double
        Dim count As Integer = 0
        Dim list As New ZedGraph.PointPairList()
        Dim myCurve As ZedGraph.LineItem
        Dim i As Integer
        ' Only rows whose first cell parses as an integer become points, so rows never written by
        ' phs_calc are skipped.
        For i = 0 To 479
            If IsNumeric(DataGridView1.Rows(i).Cells(0).Value, Globalization.NumberStyles.Integer) Then
                'passaggio dati da grid a array necessario per grafico
                x = Convert.ToDouble(DataGridView1.Rows(i).Cells(0).Value)
                y = Convert.ToDouble(DataGridView1.Rows(i).Cells(1).Value)   ' Tre
                list.Add(x, y)
                count += 1
            End If
        Next

        ' tracciamento dei dati
        With zg1.GraphPane
            ' estremi asse x - count e' la linea piu' lunga in numero di punti
            .XAxis.Scale.Min = 0
            ' The x-axis ends at the number of points plotted, not at the largest minute value.
            .XAxis.Scale.Max = count

            myCurve = .AddCurve("",
                                                  list, Color.Red, SymbolType.None)
            .XAxis.Type = AxisType.Linear
        End With


        zg1.AxisChange()
        zg1.Refresh()
        'salvo imagine
        Using img As System.Drawing.Image = zg1.GetImage()
            ' The image file is overwritten on every run.
            img.Save(Path.Combine(directoryuser, "tre.bmp"))
        End Using
    End Sub
    ''' <summary>
    ''' Same layout and point collection as CreateGraph_tre, but this plots the predicted sweat rate
    ''' from the third column.
    ''' </summary>
    Private Sub CreateGraph_SWp(ByVal zg1 As ZedGraphControl)
        ' Clear out old objects. Otherwise they accumulate...
        zg1.GraphPane.CurveList.Clear()
        zg1.GraphPane.GraphObjList.Clear()

        ' Set the titles and axis labels
        With zg1.GraphPane
            .Title.Text = titolo_5
            .XAxis.Title.Text = titolo_time
            .YAxis.Title.Text = titolo_2

            .Title.IsVisible = True
            .XAxis.Title.IsVisible = True
            .YAxis.Title.IsVisible = True

            ' Set the font size for everything (title, legend, and labels)
            .Title.FontSpec.Size = 12
            .XAxis.Title.FontSpec.Size = 12
            .YAxis.Title.FontSpec.Size = 12

            ' Set the font size of the axis scale
            .XAxis.Scale.FontSpec.Size = 8.25
            .YAxis.Scale.FontSpec.Size = 8.25

            'Set up the Grid
            .YAxis.MinorGrid.IsVisible = False
            .XAxis.MinorGrid.IsVisible = False
            'verticali
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.MajorGrid.Color = Color.LightGray
            .XAxis.MajorGrid.DashOff = 2
            .XAxis.MajorGrid.DashOn = 2
            .X2Axis.MajorTic.Size = 5

            'orizzontali
            .YAxis.MajorGrid.IsVisible = True
            .YAxis.MajorGrid.Color = Color.LightGray
            .YAxis.MajorGrid.DashOff = 2
            .YAxis.MajorGrid.DashOn = 2
            .YAxis.MajorTic.Size = 5

            ' Sca horizzontali
            .XAxis.Scale.LabelGap = 0.2
            .XAxis.Scale.MinGrace = 0
            .XAxis.Scale.MaxGrace = 0

            .IsFontsScaled = False

        End With

        Dim x, y As Double
        Dim count As Integer = 0
        Dim list As New ZedGraph.PointPairList()
        Dim myCurve As ZedGraph.LineItem
        Dim i As Integer
        For i = 0 To 479
            If IsNumeric(DataGridView1.Rows(i).Cells(0).Value, Globalization.NumberStyles.Integer) Then
                'passaggio dati da grid a array necessario per grafico
                x = Convert.ToDouble(DataGridView1.Rows(i).Cells(0).Value)
                ' Column 2 holds the smoothed predicted sweat rate from phs_calc, not the required
                ' rate.
                y = Convert.ToDouble(DataGridView1.Rows(i).Cells(2).Value)   ' Swp
                list.Add(x, y)
                count += 1
            End If
        Next

        ' tracciamento dei dati
        With zg1.GraphPane
            ' estremi asse x - count e' la linea piu' lunga in numero di punti
            .XAxis.Scale.Min = 0
            .XAxis.Scale.Max = count
            myCurve = .AddCurve("",
                                                  list, Color.Red, SymbolType.None)
            .XAxis.Type = AxisType.Linear
        End With

        zg1.AxisChange()
        zg1.Refresh()
        'salvo imagine
        Using img As System.Drawing.Image = zg1.GetImage()
            ' The chart is saved next to tre.bmp in directoryuser and is also overwritten each
            ' run.
            img.Save(Path.Combine(directoryuser, "swp.bmp"))
        End Using
    End Sub

End Class
