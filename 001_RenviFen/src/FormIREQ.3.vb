' Estimates cold-stress results from the air temperature, radiant temperature, air speed and
' humidity read from the Lb_val_* labels, together with the form's EnMet_Wm2 and Icl_clo_tot
' values. CalcIREQ runs two passes that use different skin temperature and wettedness rules. Each
' pass bisects a heat balance twice: first for the insulation that makes it zero, then for the
' storage term S with the clothing actually worn. It writes the rounded results to labels and to
' the Form_*minimal and Form_*neutral strings, then builds the report. CalcRT repeats only the S
' search on the same form fields, so calling it after CalcIREQ overwrites shared values such as S,
' Tcl and DLE; CalcRT_1 runs that search on locals instead. CalcWCI gives a wind chill figure, and
' the handlers print the report and switch between the IREQ and RT panels.
Partial Public Class FormIREQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Always returns 0, because Return Nothing on a Double is 0; results reach the caller only
    ''' through form fields and labels. fg_measOK is cleared when any of the four label texts fails
    ''' to parse, and then nothing is computed. A caller that passes it in as False also gets no
    ''' computation.
    ''' </summary>
    Private Function CalcIREQ(ByRef fg_measOK As Boolean) As Double
        M = EnMet_Wm2   ' MET,      Activity
        Wk = 0.0
        ' Icl_clo_tot is in clo here and is converted further down before use.
        Icl = Icl_clo_tot

        ' TryParse follows the current culture, so a label written with the other decimal
        ' separator also fails and clears the flag.
        If Double.TryParse(Lb_val_Ta.Text, Ta) = False Then
            fg_measOK = False
        End If
        If Double.TryParse(Lb_val_Tr.Text, Tr) = False Then
            fg_measOK = False
        End If
        If Double.TryParse(Lb_val_Va.Text, v) = False Then
            fg_measOK = False
        End If
        If Double.TryParse(Lb_val_RH.Text, rh) = False Then
            fg_measOK = False
        End If

        If fg_measOK = False Then
            Return 0
        End If

        ' Fixed p value feeds the p ^ 0.075 and Log(p) terms of the resultant clothing insulation,
        ' both here and in the ICL results.
        p = 8.0

        ' Clamps M into 58..400, so M = 30 becomes 58 and the walking-speed lower bound below
        ' becomes 0.
        If M <= 58.0 Then M = 58.0
        If M >= 400.0 Then M = 400.0

        '-----------------

        If Ta >= 10.0 Then Ta = 10.0

        ' w keeps its earlier field value when that is larger than the bound derived from M; for
        ' example, M = 158 gives a floor of 0.52. The result is then capped at 1.2.
        If w <= 0.0052 * (M - 58.0) Then w = 0.0052 * (M - 58.0)
        If w >= 1.2 Then w = 1.2

        ' v is held in 0.4..18, so a still-air reading of 0 is treated as 0.4.
        If v <= 0.4 Then v = 0.4
        If v >= 18.0 Then v = 18.0

        ' 1 clo is 0.155 m²·K/W, so all insulations below are in SI units.
        Icl *= 0.155

        ' Boundary-air insulation falls as air speed and walking speed rise; for v = 0.4 and w = 0
        ' it is 0.092·e^-0.06 − 0.0045 ≈ 0.082.
        Ia = 0.092 * Math.Exp(-0.15 * v - 0.22 * w) - 0.0045

        ' calculation is a form field that counts passes; pass 1 fills the minimal results and
        ' pass 2 the neutral ones.
        calculation = 0

        Do
            calculation += 1

            ' For example, M = 100 gives Tsk = 29.8 and wetness 0.06 in pass 1, and Tsk = 32.85
            ' and wetness 0.1 in pass 2.
            If calculation = 1 Then ' per lunga esposizione
                Tsk = 33.34 - 0.0354 * M ' skin temp, °C
                wetness = 0.06 ' skin wettedness, 6%
            Else 'short exposure in an active person
                Tsk = 35.7 - 0.0285 * M
                wetness = 0.001 * M
            End If

            ' Ta was capped at 10 above, so Tex never exceeds 31.
            Tex = 29.0 + 0.2 * Ta   ' air temp expired, Fanger
            ' Pex, Psks and Pa share one saturation-pressure expression, evaluated at Tex, Tsk and
            ' Ta; Pa scales it by rh/100, so rh = 50 halves it.
            Pex = 0.1333 * Math.Exp(18.6686 - 4030.183 / (Tex + 235.0))
            Psks = 0.1333 * Math.Exp(18.6686 - 4030.183 / (Tsk + 235.0))
            Pa = rh / 100.0 * 0.1333 * Math.Exp(18.6686 - 4030.183 / (Ta + 235.0))

            '    CALL COMFORT
            '************************************************

            IREQ = 0.5
            hr = 3.0    '  First guess for surface temperature, Fanger, initialization:hr, Ts, Tcl
            ArAdu = 0.77
            ' factor is the step of the IREQ search and is reset on every pass.
            factor = 0.5

            ' When Balance is positive, IREQ drops by factor and the step halves; when it is not,
            ' IREQ rises by the unchanged step. The step therefore shrinks only after an overshoot
            ' into surplus, e.g. 0.5 → 1.0 → 1.5, then back by 0.5 with the step at 0.25. There is
            ' no iteration limit.
            Do
                fcl = 1.0 + 1.197 * IREQ
                Rt = 0.15789473684210525 * (Ia + IREQ)
                E = wetness * (Psks - Pa) / Rt   ' skin humidity diffusion loss
                Hres = 0.0173 * M * (Pex - Pa) + 0.0014 * M * (Tex - Ta)           ' respiratory heat
                ' The clothing surface temperature is the skin temperature minus the drop across
                ' IREQ at the net heat flow that remains after evaporation and respiration.
                Tcl = Tsk - IREQ * (M - Wk - E - Hres)
                '   radiation coefficient
                hr = 5.386499999999999E-08 * ArAdu * (Math.Exp(4.0 * Math.Log(273.0 + Tcl)) - Math.Exp(4.0 * Math.Log(273.0 + Tr))) / (Tcl - Tr)
                ' hc is taken as what is left of 1/Ia after radiation, so hr + hc = 1/Ia. The
                ' 5.3865e-8 factor above equals 5.67e-8 × 0.95, the boltzmann × emissivity product
                ' in CalcRT_1.
                hc = 1.0 / Ia - hr
                R = fcl * hr * (Tcl - Tr)    '     Radiant heat, clothing
                C = fcl * hc * (Tcl - Ta)    '     Convection heat, clothing
                ' Positive Balance means more heat is produced than lost at this insulation.
                Balance = M - Wk - E - Hres - R - C   '    heat balance
                If Balance > 0.0 Then
                    IREQ -= factor
                    factor /= 2.0
                Else
                    IREQ += factor
                End If
            Loop While Math.Abs(Balance) > 0.01
            '*************************************************
            IREQ = (Tsk - Tcl) / (R + C)

            ' The second search keeps the worn clothing fixed and solves for S instead, starting
            ' at -40 with a step of 500.
            Tcl = Ta   '    Init temp clothing
            hr = 3.0    '      First guess for surface temperature, Fanger, initializaton:hr, Ts, Tcl
            S = -40.0   'Max Env Heat Escape
            ArAdu = 0.77
            factor = 500.0

            ' Iclr starts from Icl so that the first fcl has a value; each iteration then
            ' recomputes it from Icl and the fcl of the previous Iclr.
            Iclr = Icl
            Do
                fcl = 1.0 + 1.197 * Iclr

                ' Adds 0.085/fcl to Icl, scales the sum by the wind, walking and p correction, and
                ' subtracts the Ia expression divided by fcl.
                Iclr = (Icl + 0.085 / fcl) * (0.54 * Math.Exp(-0.15 * v - 0.22 * w) * p ^ 0.075 - 0.06 * Math.Log(p) + 0.5) - (0.092 * Math.Exp(-0.15 * v - 0.22 * w) - 0.0045) / fcl
                Rt = 0.15789473684210525 * (Ia + Iclr)
                E = wetness * (Psks - Pa) / Rt
                Hres = 0.0173 * M * (Pex - Pa) + 0.0014 * M * (Tex - Ta)
                ' S is subtracted with the other losses, so a more negative S lowers Tcl.
                Tcl = Tsk - Iclr * (M - Wk - E - Hres - S)

                '   radiation coefficient
                hr = 5.386499999999999E-08 * ArAdu * (Math.Exp(4.0 * Math.Log(273.0 + Tcl)) - Math.Exp(4.0 * Math.Log(273.0 + Tr))) / (Tcl - Tr)
                hc = 1.0 / Ia - hr

                R = fcl * hr * (Tcl - Tr)
                C = fcl * hc * (Tcl - Ta)

                Balance = M - Wk - E - Hres - R - C - S

                ' A surplus moves S up and halves the step; a deficit moves S down by the same
                ' step.
                If Balance > 0.0 Then
                    S += factor
                    factor /= 2.0
                Else
                    S -= factor
                End If
            Loop While Math.Abs(Balance) > 0.01

            ' For example, S = -20 gives DLE = 2 and S = -80 gives 0.5.
            DLE = -40.0 / S

            If calculation = 1 Then

                ' Converts back to clo and rounds to one decimal: IREQ = 0.2 gives 1.290…, then
                ' 12.9 → 13 → 1.3.
                Form_IREQminimal_value = CStr(Math.Round(((IREQ) / 0.155) * 10.0) / 10.0)    'arrotondato al decimo
                ' Inverts the Iclr relation to get the basic clothing insulation that matches
                ' IREQ, using the fcl left behind by the S search.
                Form_ICLminimal_value = CStr(Math.Round((((IREQ + Ia / fcl) / (0.54 * Math.Exp(-0.15 * v - 0.22 * w) * p ^ 0.075 - 0.06 * Math.Log(p) + 0.5) - 0.085 / fcl)) / 0.155 * 10.0) / 10.0) ' clo
                ' S above -8 shows the fixed text "> 8" instead of a number; otherwise, for
                ' example, S = -20 gives "2".
                If (S > -8.0) Then
                    Form_DLEminimal_value = "> 8"
                Else
                    Form_DLEminimal_value = Math.Round(DLE, 1).ToString ' arrotondato al decimo
                End If

                ' Each detail value is rounded to two places through Decimal. Convert.ToDecimal
                ' throws on NaN or infinity, so a non-finite result stops the method with an
                ' exception.
                Dim ris3 As Decimal

                ' The value shown applies 1 + 1.97 to the final IREQ, independent of the fcl used
                ' inside the searches.
                ris3 = Convert.ToDecimal(1.0 + 1.97 * IREQ)
                ris3 = Decimal.Round(ris3, 2)
                Label2.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Tsk)
                ris3 = Decimal.Round(ris3, 2)
                Label4.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(wetness)
                ris3 = Decimal.Round(ris3, 2)
                Label6.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(hc)
                ris3 = Decimal.Round(ris3, 2)
                Label8.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(hr)
                ris3 = Decimal.Round(ris3, 2)
                Label26.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Pa)
                ris3 = Decimal.Round(ris3, 2)
                Label28.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Tcl)
                ris3 = Decimal.Round(ris3, 2)
                Label30.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Rt)
                ris3 = Decimal.Round(ris3, 2)
                Label32.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(E)
                ris3 = Decimal.Round(ris3, 2)
                Label34.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Hres)
                ris3 = Decimal.Round(ris3, 2)
                Label36.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(R)
                ris3 = Decimal.Round(ris3, 2)
                Label38.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(C)
                ris3 = Decimal.Round(ris3, 2)
                Label40.Text = Convert.ToString(ris3)

                ' The same strings go both to the detail labels and to the summary labels of the
                ' minimal column.
                Label44.Text = Form_IREQminimal_value
                Label48.Text = Form_ICLminimal_value
                Label24.Text = Form_DLEminimal_value

                LbMinVal_IREQ.Text = Form_IREQminimal_value
                LbMinVal_Iclr.Text = Form_ICLminimal_value
                LbMinVal_Dlim.Text = Form_DLEminimal_value
            Else
                ' Neutral pass; the rounding is the same as in pass 1.
                Form_IREQneutral_value = CStr(Math.Round(((IREQ) / 0.155) * 10.0) / 10.0)    'arrotondato al decimo
                Form_ICLneutral_value = CStr(Math.Round((((IREQ + Ia / fcl) / (0.54 * Math.Exp(-0.15 * v - 0.22 * w) * p ^ 0.075 - 0.06 * Math.Log(p) + 0.5) - 0.085 / fcl)) / 0.155 * 10.0) / 10.0) ' clo
                If (S > -8.0) Then
                    Form_DLEneutral_value = "> 8"
                Else
                    ' Math.Round(x * 10) / 10 gives one decimal, like Math.Round(DLE, 1) in pass
                    ' 1.
                    Form_DLEneutral_value = CStr(Math.Round((DLE) * 10.0) / 10.0) ' arrotondato al decimo
                End If

                '---------------------------------------------------
                If Icl / 0.155 > Convert.ToDouble(Form_ICLneutral_value) Then
                End If

                '---------------------------------------------------


                Dim ris3 As Decimal

                ris3 = Convert.ToDecimal(1.0 + 1.97 * IREQ)
                ris3 = Decimal.Round(ris3, 2)
                Label1.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Tsk)
                ris3 = Decimal.Round(ris3, 2)
                Label3.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(wetness)
                ris3 = Decimal.Round(ris3, 2)
                Label5.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(hc)
                ris3 = Decimal.Round(ris3, 2)
                Label7.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(hr)
                ris3 = Decimal.Round(ris3, 2)
                Label9.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Pa)
                ris3 = Decimal.Round(ris3, 2)
                Label27.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Tcl)
                ris3 = Decimal.Round(ris3, 2)
                Label29.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Rt)
                ris3 = Decimal.Round(ris3, 2)
                Label31.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(E)
                ris3 = Decimal.Round(ris3, 2)
                Label33.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(Hres)
                ris3 = Decimal.Round(ris3, 2)
                Label35.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(R)
                ris3 = Decimal.Round(ris3, 2)
                Label37.Text = Convert.ToString(ris3)

                ris3 = Convert.ToDecimal(C)
                ris3 = Decimal.Round(ris3, 2)
                Label39.Text = Convert.ToString(ris3)

                Label43.Text = Form_IREQneutral_value
                Label47.Text = Form_ICLneutral_value
                Label22.Text = Form_DLEneutral_value

                LbNeutralVal_IREQ.Text = Form_IREQneutral_value
                LbNeutralVal_Iclr.Text = Form_ICLneutral_value
                LbNeutralVal_Dlim.Text = Form_DLEneutral_value
            End If
        Loop While calculation < 2

        ' Runs only after both passes, that is, only when all four inputs parsed.
        CompilazioneReportSEVERIFREDDI(0)
        Return Nothing
    End Function

    ''' <summary>
    ''' Locals shadow the form fields, so this run leaves CalcIREQ's fields untouched. Any
    ''' exception, including unparsable label text, is caught and LbVal_RT shows "---".
    ''' </summary>
    Private Sub CalcRT_1()

        Try

            Dim RT_string As String = ""

            ' The product boltzmann × emissivity equals the 5.3865e-8 factor in CalcIREQ.
            Dim boltzmann As Double = 0.0000000567
            Dim emissivity As Double = 0.95

            Dim M As Double     ' MET

            Dim Wk As Double    ' work, W/m2

            Dim Icl As Double   ' clothing insulation,clo

            Dim Ta As Double
            Dim Tr As Double   ' MRT Temp  C
            Dim v As Double     ' relative air speed    m/s
            Dim rh As Double    ' relative humidity, %

            Dim p As Double     ' barometric pressure,  kPa
            Dim w As Double     ' mean air speed,   m/s

            Dim Tsk As Double   ' skin temperature,
            Dim wetness As Double   'skin wetness, fraction
            Dim Tex As Double
            Dim Pex As Double
            Dim Psks As Double

            M = EnMet_Wm2

            Wk = 0.0
            Icl = Icl_clo_tot

            Ta = Convert.ToDouble(Lb_val_Ta.Text)
            Tr = Convert.ToDouble(Lb_val_Tr.Text)
            v = Convert.ToDouble(Lb_val_Va.Text)
            rh = Convert.ToDouble(Lb_val_RH.Text)

            p = 8.0

            If M <= 58.0 Then M = 58.0
            If M >= 400.0 Then M = 400.0

            '-----------------
            w = 0.0052 * (M - 58.0)
            ' w is set directly from M here, with no earlier value kept; M = 400 gives 1.778,
            ' which is capped to 1.2.
            If w >= 1.2 Then w = 1.2

            If v <= 0.4 Then v = 0.4
            If v >= 18.0 Then v = 18.0


            Icl *= 0.155
            Dim Ia As Double    ' insulation of the air layer
            Ia = 0.092 * Math.Exp(-0.15 * v - 0.22 * w) - 0.0045
            Dim fcl As Double
            Dim R As Double     ' radiant heat exchange, W/m2

            Dim E As Double
            Dim Hres As Double
            Dim Rt As Double
            Dim factor As Double
            Dim Iclr As Double  ' resultant iclo
            Dim RT_value As Double
            Dim Balance As Double

            ' Both passes use the same formulas and inputs, so the second pass repeats the first
            ' and LbVal_RT ends with the same value.
            Dim calculation As Double = 0

            Do
                ' su counts iterations of the S search for the current pass only.
                Dim su As Long = 0
                calculation += 1

                Dim hr As Double
                Dim hc As Double
                Dim S As Double
                Dim Pa As Double
                Dim Tcl As Double
                Dim C As Double
                Dim ArAdu As Double

                ' Uses only the pass-2 skin temperature and wettedness rules from CalcIREQ.
                Tsk = 35.7 - 0.0285 * M
                wetness = 0.001 * M

                Tex = 29.0 + 0.2 * Ta   ' air temp expired, Fanger
                Pex = 0.1333 * Math.Exp(18.6686 - 4030.183 / (Tex + 235.0))
                Psks = 0.1333 * Math.Exp(18.6686 - 4030.183 / (Tsk + 235.0))
                Pa = rh / 100.0 * 0.1333 * Math.Exp(18.6686 - 4030.183 / (Ta + 235.0))
                Tcl = Ta
                hr = 3.0    '  First guess for surface temperature, Fanger, initialization:hr, Ts, Tcl
                S = -40.0   'Max Env Heat Escape
                ArAdu = 0.77
                ' The S search starts with a step of 100, not 500 as in CalcIREQ.
                factor = 100.0


                Iclr = Icl
                Do
                    fcl = 1.0 + 1.97 * Iclr

                    ' Exp(0.075 * Log(p)) equals p ^ 0.075, the same term CalcIREQ writes with ^.
                    Iclr = (Icl + 0.085 / fcl) * (0.54 * Math.Exp(0.075 * Math.Log(p) - 0.15 * v - 0.22 * w) - 0.06 * Math.Log(p) + 0.5) - (0.092 * Math.Exp(-0.15 * v - 0.22 * w) - 0.0045) / fcl

                    Rt = 0.15789473684210525 * (Ia + Iclr)
                    E = wetness * (Psks - Pa) / Rt
                    Hres = 0.0173 * M * (Pex - Pa) + 0.0014 * M * (Tex - Ta)

                    Tcl = Tsk - Iclr * (M - Wk - E - Hres - S)

                    '   radiation coefficient

                    hr = boltzmann * emissivity * ArAdu * ((273.0 + Tcl) ^ 4 - (273.0 + Tr) ^ 4) / (Tcl - Tr)
                    hc = 1.0 / Ia - hr

                    R = fcl * hr * (Tcl - Tr)
                    C = fcl * hc * (Tcl - Ta)

                    Balance = M - Wk - E - Hres - R - C - S

                    If Balance > 0.0 Then
                        S += factor
                        factor /= 2.0
                    Else
                        S -= factor
                    End If
                    su += 1
                    ' Above 100,000,000 iterations the search gives up, shows "---" and leaves the
                    ' method.
                    If su > 100000000 Then
                        LbVal_RT.Text = "---"
                        Exit Sub
                    End If

                Loop While Math.Abs(Balance) > 0.01

                Dim DLE As Double


                DLE = -40.0 / S

                ' A negative S makes DLE positive, which shows "---". A positive S gives a
                ' negative DLE whose absolute value is shown; for example, S = 20 gives DLE = -2
                ' and the text "2".
                If (DLE >= 0.0) Then
                    LbVal_RT.Text = "---"
                    Exit Sub
                Else
                    ' Math.Round rounds halves to even by default, so 2.25 becomes 2.2.
                    RT_value = Math.Round(Math.Abs(DLE), 1)
                    RT_string = RT_value.ToString

                    LbVal_RT.Text = RT_string

                End If
            Loop While calculation < 2


        Catch EX As Exception
            LbVal_RT.Text = "---"
        End Try


    End Sub


    ''' <summary>
    ''' Wind chill index with speed in km/h. For example, Ta=-10 °C and 5 m/s (18 km/h) gives about
    ''' -17.45. Any exception returns Double.NaN, so it cannot be taken for a real result.
    ''' </summary>
    Private Function CalcWCI() As Double
        Try

            Dim Ta As Double
            Dim Va As Double
            Dim WCI As Double

            Ta = Convert.ToDouble(Lb_val_Ta.Text)

            Va = Convert.ToDouble(Lb_val_Va.Text)  ' m/s

            Va = Va * 1.0
            Va = Va * 3.6 'km/h

            ' Va is in km/h at this point; with Va = 0 both power terms vanish, and Ta = 0 gives
            ' 13.12.
            WCI = 13.12 + 0.6215 * Ta - 11.37 * (Va ^ 0.16) + 0.3965 * Ta * (Va ^ 0.16)
            WCI = Math.Round(WCI, 2)

            Return WCI

        Catch EX As Exception
            Return Double.NaN
        End Try
    End Function

    Private Function CalcRT() As Double

        M = EnMet_Wm2   ' MET,      Activity
        Wk = 0.0
        Icl = Icl_clo_tot

        Ta = Convert.ToDouble(Lb_val_Ta.Text)
        Tr = Convert.ToDouble(Lb_val_Tr.Text)
        v = Convert.ToDouble(Lb_val_Va.Text)
        rh = Convert.ToDouble(Lb_val_RH.Text)

        p = 8.0

        If M <= 58.0 Then M = 58.0
        ' With M at most 290, w can reach 0.0052 × 232 = 1.2064, which the next cap lowers to 1.2.
        If M >= 290.0 Then M = 290.0

        '-----------------

        w = 0.0052 * (M - 58.0)
        If w >= 1.2 Then w = 1.2

        If v <= 0.4 Then v = 0.4
        If v >= 18.0 Then v = 18.0


        Icl *= 0.155

        Ia = 0.092 * Math.Exp(-0.15 * v - 0.22 * w) - 0.0045

        ' Both passes compute the same values, since nothing that feeds them changes between
        ' passes.
        calculation = 0

        Do
            calculation += 1

            Tsk = 35.7 - 0.0285 * M
            wetness = 0.001 * M

            Tex = 29.0 + 0.2 * Ta   ' air temp expired, Fanger
            Pex = 0.1333 * Math.Exp(18.6686 - 4030.183 / (Tex + 235.0))
            Psks = 0.1333 * Math.Exp(18.6686 - 4030.183 / (Tsk + 235.0))
            Pa = rh / 100.0 * 0.1333 * Math.Exp(18.6686 - 4030.183 / (Ta + 235.0))

            '    CALL COMFORT
            '************************************************

            Tcl = Ta   '    Init temp clothing
            hr = 3.0    '      First guess for surface temperature, Fanger, initializaton:hr, Ts, Tcl
            S = -40.0   'Max Env Heat Escape
            ArAdu = 0.77
            factor = 100.0

            Iclr = Icl
            Do
                fcl = 1.0 + 1.97 * Iclr

                Iclr = (Icl + 0.085 / fcl) * (0.54 * Math.Exp(0.075 * Math.Log(p) - 0.15 * v - 0.22 * w) - 0.06 * Math.Log(p) + 0.5) - (0.092 * Math.Exp(-0.15 * v - 0.22 * w) - 0.0045) / fcl

                Rt = 0.15789473684210525 * (Ia + Iclr)
                E = wetness * (Psks - Pa) / Rt
                Hres = 0.0173 * M * (Pex - Pa) + 0.0014 * M * (Tex - Ta)

                Tcl = Tsk - Iclr * (M - Wk - E - Hres - S)

                '   radiation coefficient
                hr = boltzmann * emissivity * ArAdu * ((273.0 + Tcl) ^ 4 - (273.0 + Tr) ^ 4) / (Tcl - Tr)
                ' boltzmann and emissivity here are form fields, not the locals of CalcRT_1.
                hc = 1.0 / Ia - hr

                R = fcl * hr * (Tcl - Tr)
                C = fcl * hc * (Tcl - Ta)

                Balance = M - Wk - E - Hres - R - C - S

                If Balance > 0.0 Then
                    S += factor
                    factor /= 2.0
                Else
                    S -= factor
                End If
            Loop While Math.Abs(Balance) > 0.01
            ' The sign rule matches CalcRT_1: a positive S gives a negative DLE, and its absolute
            ' value is displayed.
            DLE = -40.0 / S

            If (DLE >= 0.0) Then
            Else
                Form_RTneutral_value = Math.Round(Math.Abs(DLE), 1).ToString
                Label80.Text = Form_RTneutral_value
            End If
        Loop While calculation < 2

    End Function
    ''' <summary>
    ''' Reports only when fg_stampa_report is set; otherwise it shows the warning text and prints
    ''' nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_report.Click

        If fg_stampa_report = False Then
            MessageBox.Show(StringaTesto1(4448), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            TipoDiReport = 4
            Form_VisualizzaDati.StampaReport()

        End If
    End Sub

    Private Sub Label43_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub FormIREQ_HandleDestroyed(sender As Object, e As EventArgs) Handles Me.HandleDestroyed

    End Sub


    ''' <summary>
    ''' Both radio buttons raise this handler on each switch, and both calls leave exactly one panel
    ''' visible: Panel_IREQ when Rb_IREQ is checked, Panel_RT otherwise.
    ''' </summary>
    Private Sub Rb_IREQ_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_RT.CheckedChanged, Rb_IREQ.CheckedChanged

        If Rb_IREQ.Checked = True Then
            Panel_IREQ.Visible = True
            Panel_RT.Visible = False
        Else
            Panel_IREQ.Visible = False
            Panel_RT.Visible = True
        End If
    End Sub
End Class
