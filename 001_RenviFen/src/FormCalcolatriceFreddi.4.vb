' Computes cold-stress results from six inputs shared through Variabili.var_app and writes them to
' labels; it also saves the panels' inputs to a .cld text file, blinks three buttons and filters
' typed keys. CalcIREQ runs one heat-balance solve twice, each pass with its own skin-temperature
' and coefficient rules, and fills a minimal and a neutral group of labels. CalcRT and CalcRT_1
' solve a similar balance for a single term and show a value derived from it in LbVal_RT. CalcWCI
' applies the wind chill equation. Each calculation expects var_app slots 0 to 5 to be filled
' first, and reads them as Ta, Tr, rh, va, clo_adattivo and t_ext. The KeyDown handlers clamp an
' entered value to its Min and Max and then call Ricalcola.
Partial Public Class FormCalcolatriceFreddi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the two passes first finds k by a halving search that brings the heat balance df
    ''' near zero. It then finds het by a second search, while the clothing term stress is iterated
    ''' toward its fixed point. Each pass writes its own group of labels.
    ''' </summary>
    Private Sub CalcIREQ()

        Dim canc As Decimal
        Dim str_IREQmin_val, str_Iclr_val, str_Dlim_val As String
        Dim t_ext, stress, clo_adattivo As Double
        Dim Ta, Tr, rh, va, met As Double
        Dim t_trasp, het As Double
        Dim tcore, batchmax, psk, Fcl, f_cl, DSevap, het_val, rhm, k As Double
        Dim tsk, r_as, i_m, r_a, AppAria As Double
        Dim S_eq, S_rad, S_conv As Double
        Dim df, dthr, tskmin, x As Double

        ' Slot 5 feeds t_ext and slot 4 feeds the clothing value. t_trasp stays 0 throughout, so
        ' it drops out of every balance below.
        t_ext = Variabili.var_app(5)
        t_trasp = 0
        clo_adattivo = Variabili.var_app(4)

        Ta = Variabili.var_app(0)
        Tr = Variabili.var_app(1)
        va = Variabili.var_app(3)
        rh = Variabili.var_app(2)
        ' met is fixed at 8 whatever the panel holds, so the activity input reaches the solve only
        ' through t_ext.
        met = 8

        ' t_ext is clamped to 58..400 before anything uses it. At 58 the AppAria floor below
        ' becomes 0.
        If t_ext <= 58 Then
            t_ext = 58
        End If
        If t_ext >= 400 Then
            t_ext = 400
        End If
        ' activmax caps Ta here and later also sets the rounding grid for the displayed results.
        If Ta >= activmax Then Ta = activmax
        ' AppAria starts at 0, so this always lifts it to 0.0052*(t_ext-58). For example,
        ' t_ext=200 gives 0.7384, and t_ext=400 gives 1.7784, which the next line caps to 1.2.
        If AppAria <= 0.0052 * (t_ext - 58) Then AppAria = 0.0052 * (t_ext - 58)
        If AppAria >= 1.2 Then AppAria = 1.2
        ' Air speed is held to 0.4..18, so the exponential factors in i_a and in the stress update
        ' stay within a bounded range.
        If va <= 0.4 Then va = 0.4
        If va >= 18 Then va = 18

        ' The clothing input is scaled by 0.155 here, and the results are divided by 0.155 again
        ' before display, so both ends are in the input's units.
        clo_adattivo *= 0.155

        ' i_a depends only on va and AppAria, so it is fixed for both passes and both inner loops.
        ' The same expression reappears as the last term of the stress update.
        Dim i_a As Double = 0.092 * Math.Exp(-0.15 * va - 0.22 * AppAria) - 0.0045

        Dim z As Double = 0
        Do '1 = IREQMIN      2 = Neutral for I clr and Dlimmax's calculation 
            z += 1
            ' The two passes differ only in tskmin and dthr. With t_ext=100, pass 1 uses
            ' tskmin=29.8 and dthr=0.06, and pass 2 uses tskmin=32.85 and dthr=0.1.
            If z = 1 Then
                tskmin = 33.34 - 0.0354 * t_ext
                dthr = 0.06
            Else
                tskmin = 35.7 - 0.0285 * t_ext
                dthr = 0.001 * t_ext
            End If

            ' tcore, DSevap, r_as and batchmax apply the same exponential to tcore, tskmin and Ta,
            ' and batchmax is further scaled by rh/rhmax. None of these change inside the inner
            ' loops.
            tcore = 29 + 0.2 * Ta
            DSevap = 0.1333 * Math.Exp(18.6686 - 4030.183 / (tcore + 235))
            r_as = 0.1333 * Math.Exp(18.6686 - 4030.183 / (tskmin + 235))
            batchmax = rh / rhmax * 0.1333 * Math.Exp(18.6686 - 4030.183 / (Ta + 235))

            ' Search start values are reset on every pass, so pass 2 does not begin from the k
            ' found by pass 1.
            k = 0.5   'starting values 
            het_val = 3
            rhm = 0.77
            psk = 0.5

            ' Searches k until |df| is at most 0.01. A positive df moves k down by psk and then
            ' halves psk; otherwise k moves up by the unchanged step. For example, k=0.5 and
            ' psk=0.5 with df>0 give k=0 and psk=0.25, and then df<=0 gives k=0.25.
            Do
                f_cl = 1 + 1.97 * k
                S_eq = 0.15789473684210525 * (i_a + k)
                i_m = dthr * (r_as - batchmax) / S_eq
                ' r_a does not depend on k, so it is the same on every iteration; only i_m, tsk
                ' and the radiative and convective terms move with k.
                r_a = 0.0173 * t_ext * (DSevap - batchmax) + 0.0014 * t_ext * (tcore - Ta)
                tsk = tskmin - k * (t_ext - t_trasp - i_m - r_a)
                ' 5.3865E-08 equals 0.0000000567*0.95, the sb*e_sk product written out in
                ' CalcRT_1. Exp(4*Log(a)) is a^4 for positive a, which requires 273+tsk and 273+Tr
                ' to be above zero.
                het_val = 5.386499999999999E-08 * rhm * (Math.Exp(4 * Math.Log(273 + tsk)) - Math.Exp(4 * Math.Log(273 + Tr))) / (tsk - Tr)
                ' Because Fcl is 1/i_a minus het_val, when Tr equals Ta the sum S_rad+S_conv
                ' reduces to f_cl*(tsk-Ta)/i_a.
                Fcl = 1 / i_a - het_val
                S_rad = f_cl * het_val * (tsk - Tr)
                S_conv = f_cl * Fcl * (tsk - Ta)
                df = t_ext - t_trasp - i_m - r_a - S_rad - S_conv
                If df > 0.0 Then
                    k = k - psk
                    psk = psk / 2
                Else
                    k = k + psk
                End If
            Loop While Math.Abs(df) > 0.01

            'Shivering
            k = (tskmin - tsk) / (S_rad + S_conv)
            tsk = Ta
            het_val = 3
            ' The shivering search solves for het instead of k. It starts at -40 with step 500; a
            ' positive df raises het by psk and halves the step, otherwise het drops by the
            ' unchanged step. The loop stops only when |df| is at most 0.01.
            het = -40  'Shiver 
            rhm = 0.77
            psk = 500
            ' stress starts from the scaled clothing value. Each iteration derives f_cl from the
            ' last stress and then stress from that f_cl, so stress settles toward a fixed point
            ' while het is searched.
            stress = clo_adattivo
            Do
                f_cl = 1 + 1.97 * stress
                ' The factor 0.54*exp(-0.15*va-0.22*AppAria)*met^0.075-0.06*ln(met)+0.5 reappears
                ' in the Iclr result, where this same relation is solved for clothing.
                stress = (clo_adattivo + 0.085 / f_cl) * (0.54 * Math.Exp(-0.15 * va - 0.22 * AppAria) * met ^ 0.075 - 0.06 * Math.Log(met) + 0.5) - (0.092 * Math.Exp(-0.15 * va - 0.22 * AppAria) - 0.0045) / f_cl

                S_eq = 0.15789473684210525 * (i_a + stress)
                i_m = dthr * (r_as - batchmax) / S_eq
                r_a = 0.0173 * t_ext * (DSevap - batchmax) + 0.0014 * t_ext * (tcore - Ta)
                ' het enters both tsk and df, so each step in het shifts the skin value as well as
                ' the balance.
                tsk = tskmin - stress * (t_ext - t_trasp - i_m - r_a - het)
                het_val = 5.386499999999999E-08 * rhm * (Math.Exp(4 * Math.Log(273 + tsk)) - Math.Exp(4 * Math.Log(273 + Tr))) / (tsk - Tr)

                Fcl = 1 / i_a - het_val
                S_rad = f_cl * het_val * (tsk - Tr)
                S_conv = f_cl * Fcl * (tsk - Ta)

                df = t_ext - t_trasp - i_m - r_a - S_rad - S_conv - het

                If df > 0.0 Then
                    het = het + psk
                    psk = psk / 2
                Else
                    het = het - psk
                End If
            Loop While Math.Abs(df) > 0.01

            ' For example, het=-80 gives x=0.5, het=-20 gives x=2, and het=-8 gives x=5.
            x = -40 / het

            ' Pass 1 fills LbMinVal_* and labels 88 down to 61; pass 2 fills LbNeutralVal_* and
            ' labels 59 down to 36.
            If z = 1 Then

                ' k/0.155 returns to input units, and Round(v*activmax)/activmax rounds to the
                ' nearest 1/activmax, using Math.Round's to-even rule at midpoints. The Double is
                ' converted to a String when it is assigned.
                str_IREQmin_val = Math.Round(k / 0.155 * activmax) / activmax
                ' Solves the stress relation for clothing with stress=k, giving
                ' (k+i_a/f_cl)/factor-0.085/f_cl. f_cl here is the value left by the last
                ' shivering iteration, 1+1.97*stress, not 1+1.97*k.
                str_Iclr_val = Math.Round(((k + i_a / f_cl) / (0.54 * Math.Exp(-0.15 * va - 0.22 * AppAria) * met ^ 0.075 - 0.06 * Math.Log(met) + 0.5) - 0.085 / f_cl) / 0.155 * activmax) / activmax

                ' Any het above -8, including a positive het, shows the fixed text instead of a
                ' number.
                If het > -8 Then
                    str_Dlim_val = "> 8"
                Else
                    str_Dlim_val = Math.Round(x * activmax) / activmax
                End If

                ' Each label shows a Decimal rounded to 2 places with to-even midpoints, so 2.345
                ' shows 2.34. Convert.ToDecimal throws on NaN or infinity, and nothing in this
                ' method catches it. This first label is recomputed from k rather than taken from
                ' f_cl.
                canc = Convert.ToDecimal(1 + 1.97 * k)
                canc = Decimal.Round(canc, 2)
                Label88.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(tskmin)
                canc = Decimal.Round(canc, 2)
                Label87.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(dthr)
                canc = Decimal.Round(canc, 2)
                Label81.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(Fcl)
                canc = Decimal.Round(canc, 2)
                Label77.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(het_val)
                canc = Decimal.Round(canc, 2)
                Label76.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(batchmax)
                canc = Decimal.Round(canc, 2)
                Label73.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(tsk)
                canc = Decimal.Round(canc, 2)
                Label71.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(S_eq)
                canc = Decimal.Round(canc, 2)
                Label69.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(i_m)
                canc = Decimal.Round(canc, 2)
                Label67.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(r_a)
                canc = Decimal.Round(canc, 2)
                Label65.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(S_rad)
                canc = Decimal.Round(canc, 2)
                Label63.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(S_conv)
                canc = Decimal.Round(canc, 2)
                Label61.Text = Convert.ToString(canc)

                LbMinVal_IREQ.Text = str_IREQmin_val
                LbMinVal_Iclr.Text = str_Iclr_val
                LbMinVal_Dlim.Text = str_Dlim_val

            Else

                ' Same derivation as pass 1, now using the pass-2 tskmin and dthr.
                str_IREQmin_val = Math.Round(k / 0.155 * activmax) / activmax
                str_Iclr_val = Math.Round(((k + i_a / f_cl) / (0.54 * Math.Exp(-0.15 * va - 0.22 * AppAria) * met ^ 0.075 - 0.06 * Math.Log(met) + 0.5) - 0.085 / f_cl) / 0.155 * activmax) / activmax

                If het > -8 Then
                    str_Dlim_val = "> 8"
                Else
                    str_Dlim_val = Math.Round(x * activmax) / activmax
                End If
                ' clo_adattivo/0.155 is the clothing input again, and the String is converted to
                ' Double for this comparison. The status text is set only when the input exceeds
                ' the Iclr value, and it is not cleared here otherwise.
                If clo_adattivo / 0.155 > str_Iclr_val Then
                    ToolStripStatusLabel1.Text = "AVAILABLE > REQUIRED MINIMAL & NEUTRAL basic clothing insulation"
                End If

                ' Same rounding pattern as pass 1, written into the second label group.
                canc = Convert.ToDecimal(1 + 1.97 * k)
                canc = Decimal.Round(canc, 2)
                Label59.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(tskmin)
                canc = Decimal.Round(canc, 2)
                Label57.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(dthr)
                canc = Decimal.Round(canc, 2)
                Label55.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(Fcl)
                canc = Decimal.Round(canc, 2)
                Label53.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(het_val)
                canc = Decimal.Round(canc, 2)
                Label51.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(batchmax)
                canc = Decimal.Round(canc, 2)
                Label49.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(tsk)
                canc = Decimal.Round(canc, 2)
                Label48.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(S_eq)
                canc = Decimal.Round(canc, 2)
                Label47.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(i_m)
                canc = Decimal.Round(canc, 2)
                Label43.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(r_a)
                canc = Decimal.Round(canc, 2)
                Label40.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(S_rad)
                canc = Decimal.Round(canc, 2)
                Label37.Text = Convert.ToString(canc)

                canc = Convert.ToDecimal(S_conv)
                canc = Decimal.Round(canc, 2)
                Label36.Text = Convert.ToString(canc)

                LbNeutralVal_IREQ.Text = str_IREQmin_val
                LbNeutralVal_Iclr.Text = str_Iclr_val
                LbNeutralVal_Dlim.Text = str_Dlim_val
            End If
        Loop While z < 2

    End Sub

    ''' <summary>
    ''' Solves one balance for her while the clothing value k is iterated toward its fixed point. It
    ''' then shows the magnitude of x=-40/her in LbVal_RT, or "---" when x is not negative.
    ''' </summary>
    Private Sub CalcRT()
        Dim str_RT As String
        str_RT = ""
        Dim t_ext, clo_adattivo As Double
        Dim Ta, Tr, rh, va, met As Double
        Dim t_trasp, AppAria As Double

        ' Inputs and clamps match CalcIREQ: t_ext to 58..400, Ta to activmax, AppAria from its
        ' zero start to 0.0052*(t_ext-58) capped at 1.2, and va to 0.4..18.
        t_ext = Variabili.var_app(5)
        t_trasp = 0
        clo_adattivo = Variabili.var_app(4)

        Ta = Variabili.var_app(0)
        Tr = Variabili.var_app(1)
        va = Variabili.var_app(3)
        rh = Variabili.var_app(2)
        met = 8

        If t_ext <= 58 Then
            t_ext = 58
        End If
        If t_ext >= 400 Then
            t_ext = 400
        End If
        If Ta >= activmax Then Ta = activmax
        If AppAria <= 0.0052 * (t_ext - 58) Then AppAria = 0.0052 * (t_ext - 58)
        If AppAria >= 1.2 Then AppAria = 1.2
        If va <= 0.4 Then va = 0.4
        If va >= 18 Then va = 18

        clo_adattivo *= 0.155
        Dim tcore, tcore_s, batchmax, psk, f_cl, DSevap, rhm, k As Double
        Dim tsk, r_as, i_m, r_a As Double
        Dim S_eq, S_rad, S_conv As Double
        Dim icltr, df, d_t, her, her_val, x As Double

        Dim i_a As Double = 0.092 * Math.Exp(-0.15 * va - 0.22 * AppAria) - 0.0045

        Dim z As Double = 0
        Do
            z += 1

            ' The names are swapped relative to CalcIREQ. tcore holds the pass-2 tskmin formula,
            ' tsk holds the pass-2 dthr formula, and tcore_s holds CalcIREQ's tcore formula.
            tcore = 35.7 - 0.0285 * t_ext
            tsk = 0.001 * t_ext
            tcore_s = 29 + 0.2 * Ta
            DSevap = 0.1333 * Math.Exp(18.6686 - 4030.183 / (tcore_s + 235))
            r_as = 0.1333 * Math.Exp(18.6686 - 4030.183 / (tcore + 235))
            batchmax = rh / rhmax * 0.1333 * Math.Exp(18.6686 - 4030.183 / (Ta + 235))

            d_t = Ta

            her_val = 3
            her = -40  'Shiver 
            rhm = 0.77

            ' The step starts at rhmax and halves only after a positive df moves her up; otherwise
            ' her moves down by the current step.
            psk = rhmax
            k = clo_adattivo
            Do
                f_cl = 1 + 1.97 * k
                k = (clo_adattivo + 0.085 / f_cl) * (0.54 * Math.Exp(-0.15 * va - 0.22 * AppAria) * met ^ 0.075 - 0.06 * Math.Log(met) + 0.5) - (0.092 * Math.Exp(-0.15 * va - 0.22 * AppAria) - 0.0045) / f_cl

                S_eq = 0.15789473684210525 * (i_a + k)
                i_m = tsk * (r_as - batchmax) / S_eq
                r_a = 0.0173 * t_ext * (DSevap - batchmax) + 0.0014 * t_ext * (tcore_s - Ta)
                d_t = tcore - k * (t_ext - t_trasp - i_m - r_a - her)
                her_val = 5.386499999999999E-08 * rhm * (Math.Exp(4 * Math.Log(273 + d_t)) - Math.Exp(4 * Math.Log(273 + Tr))) / (d_t - Tr)
                icltr = 1 / i_a - her_val

                S_rad = f_cl * her_val * (d_t - Tr)
                S_conv = f_cl * icltr * (d_t - Ta)
                df = t_ext - t_trasp - i_m - r_a - S_rad - S_conv - her
                If df > 0.0 Then
                    her = her + psk
                    psk = psk / 2
                Else
                    her = her - psk
                End If

            Loop While Math.Abs(df) > 0.01

            ' A positive her makes x negative, which is shown as |x| rounded to 1/activmax; a
            ' negative her makes x positive and shows "---". For example, her=16 gives x=-2.5,
            ' shown from 2.5.
            x = -40 / her


            '-----------------------------------------------------------------------------------------


            If x >= 0 Then

                LbVal_RT.Text = "---"
            Else
                str_RT = Math.Round(Math.Abs(x) * activmax) / activmax  'RT'
                LbVal_RT.Text = str_RT

            End If

        Loop While z < 2

    End Sub

    ''' <summary>
    ''' Same solve as CalcRT, written with explicit sb and e_sk, an iteration cap and a Try block;
    ''' it shows |x| rounded to one decimal. Any exception, or more than 100,000,000 iterations in a
    ''' pass, leaves "---" in LbVal_RT.
    ''' </summary>
    Private Sub CalcRT_1()

        Dim strRT As String

        Try

            Dim t_ext, clo_adattivo As Double

            Dim Ta, Tr, rh, va, met, wme As Double

            Dim sb, e_sk As Double
            Dim t_trasp As Double

            strRT = ""

            sb = 0.0000000567
            e_sk = 0.95

            t_ext = Variabili.var_app(5)
            wme = 0
            clo_adattivo = Variabili.var_app(4)
            Ta = Variabili.var_app(0)
            Tr = Variabili.var_app(1)
            va = Variabili.var_app(3)
            rh = Variabili.var_app(2)
            met = 8

            If t_ext <= 58 Then
                t_ext = 58
            End If
            If t_ext >= 400 Then
                t_ext = 400
            End If

            ' wme gets the same value AppAria gets in the other methods. For example, t_ext=300
            ' gives 1.2584, which is capped to 1.2.
            wme = 0.0052 * (t_ext - 58)
            If wme >= 1.2 Then
                wme = 1.2
            End If
            If va <= 0.4 Then va = 0.4
            If va >= 18 Then va = 18

            clo_adattivo *= 0.155

            Dim tcore, tcore_s, batchmax, psk, f_cl, DSevap, rhm, k As Double
            Dim tsk, r_as, i_m, r_a As Double
            Dim S_eq, S_rad, S_conv As Double
            Dim icltr, df, d_t, her, her_val, x As Double

            Dim i_a As Double = 0.092 * Math.Exp(-0.15 * va - 0.22 * wme) - 0.0045

            Dim z As Double = 0
            Do
                Dim i As Long = 0
                z += 1

                tcore = 35.7 - 0.0285 * t_ext
                tsk = 0.001 * t_ext
                tcore_s = 29 + 0.2 * Ta
                DSevap = 0.1333 * Math.Exp(18.6686 - 4030.183 / (tcore_s + 235))
                r_as = 0.1333 * Math.Exp(18.6686 - 4030.183 / (tcore + 235))
                batchmax = rh / rhmax * 0.1333 * Math.Exp(18.6686 - 4030.183 / (Ta + 235))

                d_t = Ta
                her_val = 3
                her = -40  'Shiver 
                rhm = 0.77
                psk = rhmax
                k = clo_adattivo
                Do
                    f_cl = 1 + 1.97 * k
                    ' exp(0.075*ln(met)-...) equals met^0.075*exp(...), so this is the same update
                    ' as in CalcRT.
                    k = (clo_adattivo + 0.085 / f_cl) * (0.54 * Math.Exp(0.075 * Math.Log(met) - 0.15 * va - 0.22 * wme) - 0.06 * Math.Log(met) + 0.5) - (0.092 * Math.Exp(-0.15 * va - 0.22 * wme) - 0.0045) / f_cl

                    S_eq = 0.15789473684210525 * (i_a + k)
                    i_m = tsk * (r_as - batchmax) / S_eq
                    r_a = 0.0173 * t_ext * (DSevap - batchmax) + 0.0014 * t_ext * (tcore_s - Ta)
                    d_t = tcore - k * (t_ext - t_trasp - i_m - r_a - her)
                    ' sb*e_sk is 5.3865E-08, the constant used in the other methods. If d_t equals
                    ' Tr the division yields NaN, and because NaN > 0.01 is false, the loop then
                    ' exits.
                    her_val = sb * e_sk * rhm * ((273 + d_t) ^ 4 - (273 + Tr) ^ 4) / (d_t - Tr)
                    icltr = 1 / i_a - her_val

                    S_rad = f_cl * her_val * (d_t - Tr)
                    S_conv = f_cl * icltr * (d_t - Ta)
                    df = t_ext - t_trasp - i_m - r_a - S_rad - S_conv - her
                    If df > 0.0 Then
                        her = her + psk
                        psk = psk / 2
                    Else
                        her = her - psk
                    End If

                    ' i is declared inside the outer loop, so the cap applies to each pass
                    ' separately.
                    i += 1
                    If i > 100000000 Then
                        LbVal_RT.Text = "---"
                        Exit Sub
                    End If
                Loop While Math.Abs(df) > 0.01

                x = -40 / her

                '-----------------------------------------------------------------------------------------

                If x >= 0 Then
                    LbVal_RT.Text = "---"
                Else
                    ' Math.Round to one decimal uses to-even midpoints, so 2.25 shows 2.2.
                    strRT = Math.Round(Math.Abs(x), 1).ToString
                    LbVal_RT.Text = strRT
                End If
            Loop While z < 2

        Catch ex As Exception
            LbVal_RT.Text = "---"
        End Try

    End Sub

    ''' <summary>
    ''' Uses slot 0 as the temperature and slot 3 as the speed. Any exception shows "-" in
    ''' LbVal_twc.
    ''' </summary>
    Private Function CalcWCI() As Double
        Try
            Dim tc As Double, vc As Double, WCI As Double

            tc = Variabili.var_app(0)
            vc = Variabili.var_app(3)
            vc = vc * 1
            ' Multiplying by 3.6 turns m/s into km/h, the unit the wind chill equation below
            ' takes.
            vc = vc * 3.6
            ' For example, tc=-10 with 5 m/s (18 km/h) gives 18^0.16≈1.588, so
            ' WCI≈13.12-6.215-18.056-6.296≈-17.45. A speed of 0 reduces the result to
            ' 13.12+0.6215*tc.
            WCI = 13.12 + 0.6215 * tc - 11.37 * vc ^ 0.16 + 0.3965 * tc * vc ^ 0.16
            Dim val As Double = Math.Round(WCI, 2)
            LbVal_twc.Text = Convert.ToString(val)

        Catch ex As Exception
            LbVal_twc.Text = "-"
        End Try
    End Function

    ' Joined to no control; they open FormDLEcalc, FormRTcalc and FormWCIcalc, which no file holds (README).
#If False Then
    ''' <summary>
    ''' Copies ta, tr, rh, va, vest and activ into var_app slots 0 to 5, the order the Calc methods
    ''' read them in.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Variabili.var_app(0) = ta_IREQ.ValMeas
        Variabili.var_app(1) = tr_IREQ.ValMeas
        Variabili.var_app(2) = rh_IREQ.ValMeas
        Variabili.var_app(3) = va_IREQ.ValMeas
        Variabili.var_app(4) = vest_IREQ.ValMeas
        Variabili.var_app(5) = activ_IREQ.ValMeas
        FormDLEcalc.Show()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs)

        Variabili.var_app(0) = ta_IREQ.ValMeas
        Variabili.var_app(1) = tr_IREQ.ValMeas
        Variabili.var_app(2) = rh_IREQ.ValMeas
        Variabili.var_app(3) = va_IREQ.ValMeas
        Variabili.var_app(4) = vest_IREQ.ValMeas
        Variabili.var_app(5) = activ_IREQ.ValMeas
        FormRTcalc.Show()

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)

        Variabili.var_app(0) = ta_IREQ.ValMeas
        Variabili.var_app(1) = tr_IREQ.ValMeas
        Variabili.var_app(2) = rh_IREQ.ValMeas
        Variabili.var_app(3) = va_IREQ.ValMeas
        Variabili.var_app(4) = vest_IREQ.ValMeas
        Variabili.var_app(5) = activ_IREQ.ValMeas
        FormWCIcalc.Show()

    End Sub
#End If
    ''' <summary>
    ''' Writes 27 newline-terminated lines. The first is StrigaRiconoscimento, then 11 each for the
    ''' IREQ and RT panels (each value followed by its unit, except rh, which has no unit line),
    ''' then 4 for the twc panel. This order is the file layout, so reordering it changes every file
    ''' written.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click


        Dim mystr As String
        mystr = StrigaRiconoscimento & Environment.NewLine
        mystr &= ta_IREQ.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Ta_IREQ.SelectedItem) & Environment.NewLine
        mystr &= tr_IREQ.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Tmr_IREQ.SelectedItem) & Environment.NewLine
        mystr &= rh_IREQ.ValMeas & Environment.NewLine
        mystr &= va_IREQ.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Va_IREQ.SelectedItem) & Environment.NewLine
        mystr &= vest_IREQ.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Clo_IREQ.SelectedItem) & Environment.NewLine
        mystr &= activ_IREQ.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Met_IREQ.SelectedItem) & Environment.NewLine

        mystr &= ta_RT.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Ta_RT.SelectedItem) & Environment.NewLine
        mystr &= tr_RT.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Tmr_RT.SelectedItem) & Environment.NewLine
        mystr &= rh_RT.ValMeas & Environment.NewLine
        mystr &= va_RT.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Va_RT.SelectedItem) & Environment.NewLine
        mystr &= vest_RT.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Clo_RT.SelectedItem) & Environment.NewLine
        mystr &= activ_RT.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Met_RT.SelectedItem) & Environment.NewLine

        mystr &= ta_twc.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Ta_twc.SelectedItem) & Environment.NewLine
        mystr &= va_twc.ValMeas & Environment.NewLine
        mystr &= CStr(CbUm_Va_twc.SelectedItem) & Environment.NewLine
        With SaveFileDialog1
            .InitialDirectory = Variabili.CartellaDiLavoro
            .DefaultExt = "cld"
            .Filter = "cld files (*.cld)|*.cld"
            .FilterIndex = 1
            .OverwritePrompt = True

        End With

        ' Show the dialog and get result.
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try

                strFileName = SaveFileDialog1.FileName
                ' Path.Combine returns its second argument unchanged when that argument is rooted,
                ' as the dialog's full file name is, so MyDocuments applies only to a relative
                ' name.
                Dim filename As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, strFileName)

                ' append=False overwrites an existing file, after OverwritePrompt has asked the
                ' user. Each tree is refreshed only when it has a selected item.
                My.Computer.FileSystem.WriteAllText(filename, mystr, False)
                If MDIParent1.ExpTree1.SelectedItem IsNot Nothing Then
                    MDIParent1.ExpTree1.Refresh()
                End If
                If MDIParent1.ExpTree2.SelectedItem IsNot Nothing Then
                    MDIParent1.ExpTree2.Refresh()
                End If

            Catch ex As Exception
                Throw ex
            End Try

        End If


    End Sub
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ApriFile()
    End Sub
    ''' <summary>
    ''' fg_blink flips on every tick, so while fg_AggiornaValori is True the three buttons alternate
    ''' red and light gray, one colour per tick. Otherwise they stay light gray.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        fg_blink = Not fg_blink

        'stato acquisizione MV
        If fg_AggiornaValori = True Then
            If fg_blink = True Then
                Button3.BackColor = Color.Red
                Button1.BackColor = Color.Red
                Button2.BackColor = Color.Red
            Else
                Button3.BackColor = Color.LightGray
                Button1.BackColor = Color.LightGray
                Button2.BackColor = Color.LightGray
            End If
        Else
            Button3.BackColor = Color.LightGray
            Button1.BackColor = Color.LightGray
            Button2.BackColor = Color.LightGray
        End If


    End Sub
    ''' <summary>
    ''' Sets nonNumberEntered for any key pressed with Ctrl and for any key other than Enter, a
    ''' top-row or keypad digit, Backspace, minus, decimal point, period or comma. On Enter, the
    ''' text becomes the display value, falling back to 0 if that assignment throws; the value is
    ''' clamped to Min..Max and Ricalcola runs.
    ''' </summary>
    Private Sub TextBox15_KeyDown(sender As Object, e As KeyEventArgs) Handles Tb_Ta_twc.KeyDown

        nonNumberEntered = False

        If e.Control = True Then nonNumberEntered = True
        ' The empty Enter branch keeps Enter from being flagged as a non-number key.
        If e.KeyValue = Keys.Enter Then
        ElseIf e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
            If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                If e.KeyValue <> Keys.Back Then
                    If e.KeyValue <> Keys.Subtract And e.KeyValue <> Keys.OemMinus Then
                        If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                            If e.KeyValue <> Keys.OemComma Then
                                nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyValue = Keys.Enter Then

            Try
                ta_twc.ValDisplay = Tb_Ta_twc.Text
            Catch ex As Exception
                ta_twc.ValDisplay = 0
            End Try
            ' ValMeas and the text box are rewritten only when the value is out of range. For
            ' example, with a Max of 50, typing 70 sets both values and the text to 50.
            If (ta_twc.ValDisplay > ta_twc.Max) Then
                ta_twc.ValMeas = ta_twc.Max
                ta_twc.ValDisplay = ta_twc.Max
                Tb_Ta_twc.Text = ta_twc.ValDisplay
            End If
            If (ta_twc.ValDisplay < ta_twc.Min) Then
                ta_twc.ValMeas = ta_twc.Min
                ta_twc.ValDisplay = ta_twc.Min
                Tb_Ta_twc.Text = ta_twc.ValDisplay
            End If
            Ricalcola()
        End If

    End Sub
    ''' <summary>
    ''' Same key filtering and Enter handling as the twc handler, applied to ta_RT and Tb_Ta_RT.
    ''' </summary>
    Private Sub TextBox8_KeyDown(sender As Object, e As KeyEventArgs) Handles Tb_Ta_RT.KeyDown

        nonNumberEntered = False

        If e.Control = True Then nonNumberEntered = True
        If e.KeyValue = Keys.Enter Then
        ElseIf e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
            If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                If e.KeyValue <> Keys.Back Then
                    If e.KeyValue <> Keys.Subtract And e.KeyValue <> Keys.OemMinus Then
                        If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                            If e.KeyValue <> Keys.OemComma Then
                                nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyValue = Keys.Enter Then

            Try
                ta_RT.ValDisplay = Tb_Ta_RT.Text
            Catch ex As Exception
                ta_RT.ValDisplay = 0
            End Try
            If (ta_RT.ValDisplay > ta_RT.Max) Then
                ta_RT.ValMeas = ta_RT.Max
                ta_RT.ValDisplay = ta_RT.Max
                Tb_Ta_RT.Text = ta_RT.ValDisplay
            End If
            If (ta_RT.ValDisplay < ta_RT.Min) Then
                ta_RT.ValMeas = ta_RT.Min
                ta_RT.ValDisplay = ta_RT.Min
                Tb_Ta_RT.Text = ta_RT.ValDisplay
            End If
            Ricalcola()
        End If

    End Sub
    ''' <summary>
    ''' Same pattern again, applied to tr_RT and Tb_Tmr_RT.
    ''' </summary>
    Private Sub TextBox7_KeyDown(sender As Object, e As KeyEventArgs) Handles Tb_Tmr_RT.KeyDown

        nonNumberEntered = False

        If e.Control = True Then nonNumberEntered = True
        If e.KeyValue = Keys.Enter Then
        ElseIf e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
            If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                If e.KeyValue <> Keys.Back Then
                    If e.KeyValue <> Keys.Subtract And e.KeyValue <> Keys.OemMinus Then
                        If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                            If e.KeyValue <> Keys.OemComma Then
                                nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = Keys.Enter Then

            Try
                tr_RT.ValDisplay = Tb_Tmr_RT.Text
            Catch ex As Exception
                tr_RT.ValDisplay = 0
            End Try
            If (tr_RT.ValDisplay > tr_RT.Max) Then
                tr_RT.ValMeas = tr_RT.Max
                tr_RT.ValDisplay = tr_RT.Max
                Tb_Tmr_RT.Text = tr_RT.ValDisplay
            End If
            If (tr_RT.ValDisplay < tr_RT.Min) Then
                tr_RT.ValMeas = tr_RT.Min
                tr_RT.ValDisplay = tr_RT.Min
                Tb_Tmr_RT.Text = tr_RT.ValDisplay
            End If
            Ricalcola()
        End If

    End Sub

End Class
