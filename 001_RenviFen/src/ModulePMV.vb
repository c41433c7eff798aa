''' <summary>
''' Computes the PMV and PPD thermal comfort indices from relative humidity, air and radiant
''' temperatures, air speed, clothing, metabolic rate and external work. A damped fixed-point loop
''' solves for the clothing surface temperature. Six heat losses are then subtracted from net
''' metabolic heat to give PMV, and PPD is derived from PMV. The module fields keep the intermediate
''' values written by the last call, and the rounded indices go to Variabili.PMV and Variabili.PPD.
''' Calcolo_PMV_BAK and Calcolo_PMV use the same formulas but differ in loop limit, tolerance and
''' when the indices are computed.
''' </summary>
Module ModulePMV
    Public Hcf As Double   'Coefficiente di scambio convettivo
    Public Tcl As Double   'Temperatura della superficie esterna dei vestiti
    Public fcl As Double   'Fattore vestiti

    Public Hl1 As Double
    Public Hl2 As Double
    Public Hl3 As Double
    Public Hl4 As Double
    Public Hl5 As Double
    Public Hl6 As Double
    Public Pa As Double

    ''' <summary>
    ''' Always runs 1500 passes. The indices are recomputed on each pass whose change is not below
    ''' Eps, so the stored results come from the last such pass, or stay at the initial 3 and 99 if
    ''' none occurred.
    ''' </summary>
    Sub Calcolo_PMV_BAK(ByVal RH As Double, ByVal Ta As Double, ByVal Tr As Double, ByVal va As Double, ByVal CLO As Double, ByVal M As Double, ByVal W As Double)


        Dim PMV As Double
        Dim PPD As Double

        If W > M Then
            W = M
        End If
        Dim MW As Double = M - W

        'Inizializza PMV e PPD
        PMV = 3
        PPD = 99

        Pa = RH * 10 * Math.Exp(16.6536 - (4030.183 / (Ta + 235)))
        Dim Icl As Double = 0.155 * CLO

        If Icl < 0.078 Then
            fcl = 1 + 1.29 * Icl
        Else
            fcl = 1.05 + 0.645 * Icl
        End If

        Hcf = (12.1) * Math.Sqrt(va)

        Dim Taa As Double = Ta + 273
        Dim Tra As Double = Tr + 273

        Dim tcla As Double = Taa + (35.5 - Ta) / (3.5 * (6.45 * Icl + 0.1))

        Dim P1 As Double = Icl * fcl
        Dim P2 As Double = P1 * 3.96
        Dim P3 As Double = P1 * 100
        Dim P4 As Double = P1 * Taa
        Dim P5 As Double = (308.7 - 0.028 * MW) + P2 * (Tra / 100) ^ 4
        Dim xn As Double = tcla / 100
        Dim xf As Double = xn
        Dim hc As Double
        Dim x As Double
        Dim Eps As Double = 0.0000015
        Dim Iter As Integer
        Iter = 1
        Do
            xf = (xf + xn) / 2
            hc = 2.38 * Math.Abs(100 * xf - Taa) ^ 0.25
            If Hcf > hc Then
                x = Hcf
            Else
                x = hc
            End If
            xn = (P5 + P4 * x - P2 * xf ^ 4) / (100 + P3 * x)

            If Math.Abs(xn - xf) < Eps Then
            Else
                Tcl = 100 * xn - 273
                '----------- Calcolo indici

                'Perdita termica per diffusione attraverso la pelle
                Hl1 = 3.05 * 0.001 * (5733 - (6.99 * MW) - Pa)

                'Perdita termica per sudorazione

                If MW > 58.15 Then
                    Hl2 = 0.42 * (MW - 58.15)
                Else
                    Hl2 = 0
                End If

                'Perdita termica latente per respirazione
                Hl3 = 1.7 * 0.00001 * M * (5867 - Pa)

                'Perdita termica secca per respirazione
                Hl4 = 0.0014 * M * (34 - Ta)

                'Perdita termica con irraggiamento
                Hl5 = 3.96 * fcl * (xn ^ 4 - (Tra / 100) ^ 4)

                'Perdita termica per convezione
                Hl6 = fcl * x * (Tcl - Ta)

                Dim Ftt3 As Double

                Ftt3 = 0.303 * Math.Exp(-0.036 * M) + 0.028
                PMV = Ftt3 * (MW - Hl1 - Hl2 - Hl3 - Hl4 - Hl5 - Hl6)

                'Calcolo del PPD
                PPD = 100 - (95 * Math.Exp(-0.03353 * (PMV ^ 4) - 0.2179 * (PMV ^ 2)))
            End If
            Iter = Iter + 1
        Loop Until Iter > 1500

        Variabili.PMV = Math.Round(PMV, 2)
        Variabili.PPD = Math.Round(PPD, 2)

    End Sub

    ''' <summary>
    ''' Gives up after 150 convergence checks and stores the sentinel values PMV 5 and PPD 100. On
    ''' convergence it computes the heat losses once, stores the rounded indices and returns.
    ''' </summary>
    Public Sub Calcolo_PMV(ByVal RH As Double, ByVal Ta As Double, ByVal Tr As Double, ByVal va As Double, ByVal CLO As Double, ByVal M As Double, ByVal W As Double)


        Dim PMV As Double
        Dim PPD As Double

        ' Clamping W to M keeps net metabolic heat MW from going below zero whenever M itself is
        ' not negative.
        If W > M Then
            W = M
        End If
        Dim MW As Double = M - W

        'Inizializza PMV e PPD
        PMV = 3
        PPD = 99

        ' Gives vapour pressure in Pa: the exponential is saturation pressure in kPa, and RH in
        ' percent times 10 scales it to Pa. For example, Ta 20 gives about 2.336 kPa, so RH 50
        ' gives about 1168 Pa.
        Pa = RH * 10 * Math.Exp(16.6536 - (4030.183 / (Ta + 235)))
        Dim Icl As Double = 0.155 * CLO

        ' Icl is clothing insulation in m²K/W. The clothing area factor changes slope at 0.078,
        ' which is about 0.5 clo.
        If Icl < 0.078 Then
            fcl = 1 + 1.29 * Icl
        Else
            fcl = 1.05 + 0.645 * Icl
        End If

        Hcf = (12.1) * Math.Sqrt(va)

        Dim Taa As Double = Ta + 273
        Dim Tra As Double = Tr + 273

        ' This is the starting guess for clothing surface temperature in kelvin. The loop works on
        ' the value divided by 100.
        Dim tcla As Double = Taa + (35.5 - Ta) / (3.5 * (6.45 * Icl + 0.1))

        Dim P1 As Double = Icl * fcl
        Dim P2 As Double = P1 * 3.96
        Dim P3 As Double = P1 * 100
        Dim P4 As Double = P1 * Taa
        Dim P5 As Double = (308.7 - 0.028 * MW) + P2 * (Tra / 100) ^ 4
        Dim xn As Double = tcla / 100
        Dim xf As Double = xn
        Dim hc As Double
        Dim x As Double
        Dim Eps As Double = 0.00015
        Dim Iter As Integer
        Do

            ' Averaging the old guess with the new estimate damps the iteration. hc is natural
            ' convection, and the larger of hc and Hcf is used as x.
            xf = (xf + xn) / 2
            hc = 2.38 * Math.Abs(100 * xf - Taa) ^ 0.25
            If Hcf > hc Then
                x = Hcf
            Else
                x = hc
            End If
            xn = (P5 + P4 * x - P2 * xf ^ 4) / (100 + P3 * x)

            Iter += 1
            ' The tolerance is in units of 100 K, so 0.00015 allows 0.015 K between successive
            ' estimates.
            If Iter > 150 Then
                Exit Do
            ElseIf Math.Abs(xn - xf) > Eps Then
                Continue Do
            Else
                Tcl = 100 * xn - 273
                '----------- Calcolo indici

                'Perdita termica per diffusione attraverso la pelle
                Hl1 = 3.05 * 0.001 * (5733 - (6.99 * MW) - Pa)

                'Perdita termica per sudorazione

                If MW > 58.15 Then
                    ' Sweat loss counts only the part of net metabolic heat above 58.15.
                    Hl2 = 0.42 * (MW - 58.15)
                Else
                    Hl2 = 0
                End If

                'Perdita termica latente per respirazione
                Hl3 = 1.7 * 0.00001 * M * (5867 - Pa)

                'Perdita termica secca per respirazione
                Hl4 = 0.0014 * M * (34 - Ta)

                'Perdita termica con irraggiamento
                Hl5 = 3.96 * fcl * (xn ^ 4 - (Tra / 100) ^ 4)

                'Perdita termica per convezione
                Hl6 = fcl * x * (Tcl - Ta)

                Dim Ftt3 As Double

                Ftt3 = 0.303 * Math.Exp(-0.036 * M) + 0.028
                PMV = Ftt3 * (MW - Hl1 - Hl2 - Hl3 - Hl4 - Hl5 - Hl6)

                'Calcolo del PPD
                PPD = 100 - (95 * Math.Exp(-0.03353 * (PMV ^ 4) - 0.2179 * (PMV ^ 2)))

                Variabili.PMV = Math.Round(PMV, 2)
                Variabili.PPD = Math.Round(PPD, 2)
                Exit Sub
            End If
        Loop

        'Il calcolo del PMV non è andato a buon fine
        Variabili.PMV = 5
        Variabili.PPD = 100

    End Sub

End Module
