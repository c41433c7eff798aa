' Hosts a form that shows environmental and clothing measurements, with their ranges, in text
' boxes, labels and track bars. It also runs a step-by-step heat-strain simulation and writes five
' results to labels. ricalcola pushes each measurement object's display value, minimum and maximum
' into the controls and then calls Calcolo_severo, so every refresh also recomputes the outputs.
' Both simulation methods read body and task data from column 1 of DataGridView1, options from
' Variabili and physical inputs from ta, tr, Pa, va, vest and activ. They then iterate once per
' unit of duration, carrying skin, core and rectal temperatures and the smoothed sweat rate from
' one step to the next. They differ in the sweat-rate ceiling and the no-drinking rule, and the
' second one refuses to compute when certain type or quality fields are set.
Partial Public Class FormCalcolatriceSeveriCaldi
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Scales the value by i, rounds it to a whole number, then divides back, so the digits kept
    ''' depend on activmax raised to ncifre; with i = 100, 1.236 becomes 123.6, rounds to 124 and
    ''' returns 1.24.
    ''' </summary>
    Private Function Arrotonda(ByVal Valx As Double, ByVal ncifre As Integer) As Double
        Dim i As Integer
        ' i is an Integer, so the Double power is converted on assignment and must fit in Integer
        ' range.
        i = activmax ^ ncifre
        Valx = Valx * i
        ' Math.Round without a mode rounds halves to the nearest even number, so 2.5 becomes 2,
        ' not 3.
        Valx = Math.Round(Valx)
        'mi restituisce un nr intero
        Valx = Valx / i
        Arrotonda = Valx
    End Function

    ''' <summary>
    ''' Refreshes every control from the current measurement objects, then recomputes the simulation
    ''' outputs, so callers need only this one call after any input changes.
    ''' </summary>
    Private Sub ricalcola() 'RICALCOLO_VALORE_MISURE
        TextBox9.Text = ta.ValDisplay
        TextBox1.Text = tr.ValDisplay
        TextBox2.Text = Pa.ValDisplay
        TextBox4.Text = va.ValDisplay
        TextBox5.Text = vest.ValDisplay
        TextBox3.Text = activ.ValDisplay

        ' Minimum and maximum labels show each range rounded through Arrotonda with ncifre 1.
        Label7.Text = (Arrotonda(vest.Min, 1))
        Label6.Text = (Arrotonda(vest.Max, 1))

        Label3.Text = (Arrotonda(activ.Min, 1))
        Label1.Text = (Arrotonda(activ.Max, 1))

        Label5.Text = (Arrotonda(ta.Min, 1))
        Label9.Text = (Arrotonda(ta.Max, 1))

        Label15.Text = (Arrotonda(tr.Min, 1))
        Label13.Text = (Arrotonda(tr.Max, 1))

        Label33.Text = (Arrotonda(Pa.Min, 1))
        Label17.Text = (Arrotonda(Pa.Max, 1))

        Label35.Text = (Arrotonda(va.Min, 1))
        Label34.Text = (Arrotonda(va.Max, 1))

        ' TrackBar positions are integers, so each range is multiplied by activmax to keep
        ' fractional resolution; the same factor must be used for Value below or the thumb lands
        ' off scale.
        TrackBar1.Maximum = ta.Max * activmax
        TrackBar1.Minimum = ta.Min * activmax
        TrackBar2.Maximum = tr.Max * activmax
        TrackBar2.Minimum = tr.Min * activmax
        TrackBar3.Maximum = Pa.Max * 1000
        TrackBar3.Minimum = Pa.Min * 1000

        TrackBar4.Maximum = va.Max * activmax
        TrackBar4.Minimum = va.Min * activmax
        TrackBar5.Maximum = vest.Max * activmax
        TrackBar5.Minimum = vest.Min * activmax
        TrackBar6.Maximum = activ.Max * activmax
        TrackBar6.Minimum = activ.Min * activmax

        ' Tick spacing equals the sum of the absolute ends, which is the full span when the range
        ' straddles zero, so only the end ticks are drawn.
        TrackBar1.TickFrequency = Math.Abs(TrackBar1.Maximum) + Math.Abs(TrackBar1.Minimum)
        TrackBar2.TickFrequency = Math.Abs(TrackBar2.Maximum) + Math.Abs(TrackBar2.Minimum)
        TrackBar3.TickFrequency = Math.Abs(TrackBar3.Maximum) + Math.Abs(TrackBar3.Minimum)
        TrackBar4.TickFrequency = Math.Abs(TrackBar4.Maximum) + Math.Abs(TrackBar4.Minimum)
        TrackBar5.TickFrequency = Math.Abs(TrackBar5.Maximum) + Math.Abs(TrackBar5.Minimum)
        TrackBar6.TickFrequency = Math.Abs(TrackBar6.Maximum) + Math.Abs(TrackBar6.Minimum)

        ' Ranges are set before Value because a TrackBar rejects a Value outside Minimum..Maximum
        ' with ArgumentOutOfRangeException; each ValDisplay must therefore lie within its Min and
        ' Max.
        TrackBar1.Value = ta.ValDisplay * activmax
        TrackBar2.Value = tr.ValDisplay * activmax
        TrackBar3.Value = Pa.ValDisplay * 1000
        TrackBar4.Value = va.ValDisplay * activmax
        TrackBar5.Value = vest.ValDisplay * activmax
        TrackBar6.Value = activ.ValDisplay * activmax

        ' Recomputes the outputs after the controls are updated, so every refresh redraws the five
        ' result labels.
        Calcolo_severo()

    End Sub

    ''' <summary>
    ''' Simulates thermal strain one step at a time over durata steps and writes the final rectal
    ''' temperature, cumulative sweat, and the first step at which each limit is reached to five
    ''' labels.
    ''' </summary>
    Private Sub Calcolo_severo()
        Dim bevanda As String
        Dim durata, tempo, Dlim_tre, Dlim_loss50, Dlim_loss95, bere As Integer
        Dim tAria, tRad, pVap, vAria, Met, Lavoro As Double
        Dim posture As Integer
        Dim Icl, imst, Ap, Fr As Double
        Dim defspeed As String
        Dim Walksp As Double
        Dim defdir As String
        Dim THETA, accl As Double

        ' Grid rows 0 to 7 of column 1 hold, in order, weight, height, duration, external work,
        ' static moisture permeability, walking speed, walking angle in degrees and
        ' acclimatization; every cell must convert to a number or the Convert call throws.
        Dim Peso As Double = Convert.ToDouble(DataGridView1(1, 0).Value)
        Dim Altezza As Double = Convert.ToDouble(DataGridView1(1, 1).Value)
        durata = Convert.ToInt32(DataGridView1(1, 2).Value)
        Lavoro = Convert.ToDouble(DataGridView1(1, 3).Value)
        imst = Convert.ToDouble(DataGridView1(1, 4).Value)
        Walksp = Convert.ToDouble(DataGridView1(1, 5).Value)
        THETA = Convert.ToDouble(DataGridView1(1, 6).Value)
        accl = Convert.ToDouble(DataGridView1(1, 7).Value)

        If Variabili.D_bool Then bevanda = "sì" Else bevanda = "no"

        Met = 58.15 * activ.ValMeas 'IN W/m2
        posture = Variabili.Postura
        Icl = vest.ValMeas
        Ap = Variabili.Abbp 'percento di abiti inzuppati di sudore
        Fr = Variabili.AbbFr
        If Variabili.Ddefspeed_bool Then defspeed = "sì" Else defspeed = "no"
        If Variabili.Ddefdir_bool Then defdir = "sì" Else defdir = "no"

        tAria = ta.ValMeas
        tRad = tr.ValMeas
        pVap = Pa.ValMeas
        vAria = va.ValMeas

        bere = 0
        If bevanda = "sì" Then bere = 1 Else bere = 0
        Dim velocitaDef As Integer = 0
        If defspeed = "sì" Then velocitaDef = 1
        Dim direzioneDef As Integer = 0
        If defdir = "sì" Then direzioneDef = 1

        ' superficie corporea (m^2)
        Dim Adu As Double = 0.202 * Peso ^ 0.425 * Altezza ^ 0.725
        ' Heat capacity per unit of body surface, used to turn stored heat into temperature change
        ' in the core loop.
        Dim spHeat As Double = 57.83 * Peso / Adu
        Dim SWp As Double = 0
        Dim SWtot As Double = 0
        ' Each run starts from the same resting state, so results depend only on the current
        ' inputs, never on a previous run.
        Dim Tre As Double = 36.8
        Dim Tcr As Double = 36.8
        Dim Tsk As Double = 34.1
        Dim Tcreq As Double = 36.8
        ' vestmin serves both as the starting skin-to-core weighting and as its upper bound in the
        ' core loop, and also as the clothing area coefficient in fcl.
        Dim TskTcrwg As Double = vestmin
        Dlim_tre = 0
        Dlim_loss50 = 0
        Dlim_loss95 = 0
        ' Water-loss limits scale with weight: for Peso 70 they are 5250 and 3500; when no
        ' drinking is allowed both drop to 0.03 × 70 × 1000 = 2100, so both limits trigger on the
        ' same step.
        Dim Dmax50 As Double = 0.075 * Peso * 1000
        Dim Dmax95 As Double = 0.05 * Peso * 1000
        If bere = 0 Then
            Dmax95 = 0.03 * Peso * 1000
            Dmax50 = Dmax95
        End If
        ' Per-step smoothing weights for exponential lag with time constants of 10, 3 and 10
        ' steps: each new value keeps about 0.905 (or 0.717 for skin) of the old value and takes
        ' the rest from the target.
        Dim ConstTeq As Double = Math.Exp(-1 / 10)
        Dim ConstTsk As Double = Math.Exp(-1 / 3)
        Dim ConstSW As Double = Math.Exp(-1 / 10)
        Dim SWtotg As Double = 0
        Dim Tsk0, Tre0, Tcr0, Tcreq0, TskTcrwg0, Ardu As Double

        ' If durata is zero or negative the loop body never runs, and the outputs become the
        ' initial rectal temperature, zero sweat, and durata for all three limits.
        For tempo = 1 To durata
            Tsk0 = Tsk
            Tre0 = Tre
            Tcr0 = Tcr
            Tcreq0 = Tcreq
            TskTcrwg0 = TskTcrwg

            ' Ardu keeps its previous value for postures other than 1, 2 and 3; on the first step
            ' that is 0, which makes aux and therefore radiative exchange zero.
            If posture = 1 Then Ardu = 0.7
            If posture = 2 Then Ardu = 0.77
            If posture = 3 Then Ardu = 0.67

            Dim SWmax As Double
            ' Acclimatization of 50 or more raises the sweat ceiling from 400 to 500 and lets skin
            ' wettedness reach 1 instead of 0.85.
            If accl >= 50 Then SWmax = 500 Else SWmax = 400
            Dim wmax As Double
            If accl < 50 Then wmax = 0.85 Else wmax = 1

            ' Core-temperature target rises with metabolic rate, e.g. Met 150 gives 37.14, and
            ' Tcreq approaches it with the 10-step lag; dStoreq is the heat needed for that rise,
            ' weighted by the previous skin share.
            Dim Tcreqm As Double = 0.0036 * Met + 36.6
            Tcreq = Tcreq0 * ConstTeq + Tcreqm * (1 - ConstTeq)
            Dim dStoreq As Double = spHeat * (Tcreq - Tcreq0) * (1 - TskTcrwg0)

            Dim TskeqCl As Double = 12.165 + 0.02017 * tAria + 0.04361 * tRad + 0.19354 * pVap - 0.25315 * vAria
            TskeqCl = TskeqCl + 0.005346 * Met + 0.51274 * Tre
            Dim TskeqNu As Double = 7.191 + 0.064 * tAria + 0.061 * tRad + 0.198 * pVap - 0.348 * vAria
            TskeqNu = TskeqNu + 0.616 * Tre
            Dim Tskeq As Double
            ' Between 0.2 and 0.6 the clothed and nude skin-temperature estimates are blended
            ' linearly, since 2.5 × (Icl − 0.2) runs from 0 to 1; Icl 0.4 gives the midpoint.
            If Icl >= 0.6 Then
                Tskeq = TskeqCl
            ElseIf Icl <= 0.2 Then
                Tskeq = TskeqNu
            Else
                Tskeq = TskeqNu + 2.5 * (TskeqCl - TskeqNu) * (Icl - 0.2)
            End If
            ' Skin temperature follows its target with the 3-step lag, and Psk is the saturated
            ' vapour pressure at that skin temperature.
            Tsk = Tsk0 * ConstTsk + Tskeq * (1 - ConstTsk)
            Dim Psk As Double = 0.6105 * Math.Exp(17.27 * Tsk / (Tsk + 237.3))

            ' Static clothing and air insulation; fcl enlarges the outer surface in proportion to
            ' Icl.
            Dim Iclst As Double = Icl * 0.155
            Dim fcl As Double = 1 + vestmin * Icl
            Dim Iast As Double = 0.111
            Dim Itotst As Double = Iclst + Iast / fcl

            ' With a speed given, relative air speed is either the vector difference along angle
            ' THETA or the larger of air and walking speed; otherwise walking speed is derived
            ' from Met, e.g. Met 150 gives 0.0052 × 92 ≈ 0.48, capped at 0.7.
            Dim vRel As Double
            If velocitaDef > 0 Then
                If direzioneDef = 1 Then
                    vRel = Math.Abs(vAria - Walksp * Math.Cos(3.14159 * THETA / 180))
                Else
                    If vAria < Walksp Then vRel = Walksp Else vRel = vAria
                End If
            Else
                ' This overwrites Walksp for the rest of the run, but Met is constant, so every
                ' step computes the same value.
                Walksp = 0.0052 * (Met - 58)
                If Walksp > 0.7 Then Walksp = 0.7
                vRel = vAria
            End If

            ' The correction formulas use speeds capped at 3 and 1.5, and both correction factors
            ' are capped at 1, so movement can only reduce insulation.
            Dim Vaux As Double = vRel
            If vRel > 3 Then Vaux = 3
            Dim Waux As Double = Walksp
            If Walksp > 1.5 Then Waux = 1.5
            Dim CORcl As Double = 1.044 * Math.Exp((0.066 * Vaux - 0.398) * Vaux + (0.094 * Waux - 0.378) * Waux)
            If CORcl > 1 Then CORcl = 1
            Dim CORia As Double = Math.Exp((0.047 * vRel - 0.472) * vRel + (0.117 * Waux - 0.342) * Waux)
            If CORia > 1 Then CORia = 1
            Dim CORtot As Double = CORcl
            ' Below 0.6 the total correction is a mix weighted by Icl, e.g. Icl 0.3 gives equal
            ' weight to the air-layer and clothing factors; at 0.6 both expressions equal CORcl.
            If Icl <= 0.6 Then CORtot = ((0.6 - Icl) * CORia + Icl * CORcl) / 0.6
            Dim Itotdyn As Double = Itotst * CORtot
            Dim IAdyn As Double = CORia * Iast
            Dim Icldyn As Double = Itotdyn - IAdyn / fcl
            ' The permeability correction is a quadratic in CORtot, and imdyn is capped at 0.9;
            ' Rtdyn is the resulting evaporative resistance used for Emax.
            Dim CORe As Double = (2.6 * CORtot - 6.5) * CORtot + 4.9
            Dim imdyn As Double = imst * CORe
            If imdyn > 0.9 Then imdyn = 0.9
            Dim Rtdyn As Double = Itotdyn / imdyn / 16.7

            ' Respiratory losses depend only on Met, air temperature and vapour pressure, so they
            ' are the same on every step.
            Dim Texp As Double = 28.56 + 0.115 * tAria + 0.641 * pVap
            Dim Cres As Double = 0.001516 * Met * (Texp - tAria)
            Dim Eres As Double = 0.00127 * Met * (59.34 + 0.53 * tAria - 11.63 * pVap)

            ' Forced convection is 3.5 + 5.2v up to 1 and 8.7·v^0.6 above, and both give 8.7 at v
            ' = 1; the larger of forced and natural convection is used.
            Dim Hcdyn As Double = 3.5 + 5.2 * vRel
            If vRel > 1 Then Hcdyn = 8.7 * vRel ^ 0.6
            Dim HC As Double = 2.38 * Math.Abs(Tsk - tAria) ^ 0.25
            If Hcdyn > HC Then HC = Hcdyn
            Dim aux As Double = 5.67E-08 * Ardu
            ' Ap acts as a 0–1 fraction here, blending a 0.97 emissivity with Fr for the soaked
            ' part.
            Dim FEclr As Double = (1 - Ap) * 0.97 + Ap * Fr
            ' Clothing temperature is found by fixed-point iteration starting 0.1 above radiant
            ' temperature and averaging old and new estimates until they agree within 0.001; there
            ' is no iteration limit.
            Dim Tcl As Double = tRad + 0.1
            Dim Hr, Tcl1 As Double
            Do
                ' When Tcl is within 0.001 of tRad the difference quotient is replaced by its
                ' limit, 4·T³, so the division never sees a zero divisor.
                If Math.Abs(Tcl - tRad) < 0.001 Then
                    Hr = FEclr * aux * 4 * (tRad + 273) ^ 3
                Else
                    Hr = FEclr * aux * ((Tcl + 273) ^ 4 - (tRad + 273) ^ 4) / (Tcl - tRad)
                End If
                Tcl1 = (fcl * (HC * tAria + Hr * tRad) + Tsk / Icldyn) / (fcl * (HC + Hr) + 1 / Icldyn)
                If Not (Math.Abs(Tcl - Tcl1) > 0.001) Then Exit Do
                Tcl = (Tcl + Tcl1) / 2
            Loop

            Dim Conv As Double = fcl * HC * (Tcl - tAria)
            Dim Rad As Double = fcl * Hr * (Tcl - tRad)
            ' Maximum evaporation comes from the skin-to-air vapour-pressure difference over the
            ' dynamic resistance; Ereq is whatever the heat balance leaves after storage, work,
            ' respiration, convection and radiation.
            Dim Emax As Double = (Psk - pVap) / Rtdyn
            Dim Ereq As Double = Met - dStoreq - Lavoro - Cres - Eres - Conv - Rad
            Dim SWreq As Double
            ' wreq is computed before the checks and may be infinite when Emax is 0 (Double
            ' division does not throw); the branch order ensures it is only used when Emax is
            ' positive.
            Dim wreq As Double = Ereq / Emax
            Dim Eveff As Double
            If Ereq <= 0 Then
                Ereq = 0
                SWreq = 0
            ElseIf Emax <= 0 Then
                Emax = 0
                SWreq = SWmax
            ElseIf wreq >= 1.7 Then
                wreq = 1.7
                SWreq = SWmax
            Else
                ' Sweat efficiency is 1 − w²/2 up to w = 1 and (2 − w)²/2 above; both give 0.5 at
                ' w = 1; e.g. wreq 0.5 gives 0.875, so SWreq = Ereq / 0.875, capped at SWmax.
                Eveff = 1 - wreq ^ 2 / 2
                If wreq > 1 Then Eveff = (2 - wreq) ^ 2 / 2
                SWreq = Ereq / Eveff
                If SWreq > SWmax Then SWreq = SWmax
            End If

            ' Predicted sweat rate lags the required one with the 10-step constant; a non-positive
            ' result clears evaporation.
            SWp = SWp * ConstSW + SWreq * (1 - ConstSW)
            Dim Ep, k, wp As Double
            If SWp <= 0 Then
                Ep = 0
                SWp = 0
            Else
                k = Emax / SWp
                wp = 1
                ' wp is 1 when Emax/SWp is below 0.5 and falls smoothly above it (k = 0.5 gives
                ' −0.5 + 1.5 = 1), then is capped at wmax.
                If k >= 0.5 Then wp = -k + Math.Sqrt(k * k + 2)
                If wp > wmax Then wp = wmax
                Ep = wp * Emax
            End If

            ' Heat left after actual evaporation plus the required storage is what the core and
            ' skin must absorb this step.
            Dim dStorage As Double = Ereq - Ep + dStoreq
            Dim Tcr1 As Double = Tcr0
            ' Core temperature and the skin-core weighting depend on each other, so they are
            ' solved together by averaging successive estimates until Tcr changes by no more than
            ' 0.001.
            Do
                ' The weighting falls as core temperature rises and is clamped to 0.1..vestmin; if
                ' vestmin were below 0.1 the lower clamp would win.
                TskTcrwg = vestmin - 0.09 * (Tcr1 - 36.8)
                If TskTcrwg > vestmin Then TskTcrwg = vestmin
                If TskTcrwg < 0.1 Then TskTcrwg = 0.1
                Tcr = dStorage / spHeat + Tsk0 * TskTcrwg0 / 2 - Tsk * TskTcrwg / 2
                Tcr = (Tcr + Tcr0 * (1 - TskTcrwg0 / 2)) / (1 - TskTcrwg / 2)
                If Not (Math.Abs(Tcr - Tcr1) > 0.001) Then Exit Do
                Tcr1 = (Tcr1 + Tcr) / 2
            Loop

            ' Rectal temperature moves toward a value set by core temperature, with a ninth of the
            ' gap closed each step.
            Tre = Tre0 + (2 * Tcr - 1.962 * Tre0 - 1.31) / 9
            ' Each limit records only the first step it is crossed; tempo starts at 1, so 0
            ' reliably means not reached.
            If Dlim_tre = 0 And Tre >= 38 Then Dlim_tre = tempo
            ' Cumulative sweat adds the predicted sweat and respiratory evaporation each step, and
            ' SWtotg rescales the total with body surface for comparison with the Dmax limits.
            SWtot = SWtot + SWp + Eres
            SWtotg = SWtot * 2.67 * Adu / 1.8 / 60
            If Dlim_loss50 = 0 And SWtotg >= Dmax50 Then Dlim_loss50 = tempo
            If Dlim_loss95 = 0 And SWtotg >= Dmax95 Then Dlim_loss95 = tempo
        Next

        ' Limits never reached within the run are reported as the full duration.
        If Dlim_loss50 = 0 Then Dlim_loss50 = durata
        If Dlim_loss95 = 0 Then Dlim_loss95 = durata
        If Dlim_tre = 0 Then Dlim_tre = durata

        ' Decimal.Round rounds halves to even; Tre is shown to one decimal, the rest as whole
        ' numbers.
        Dim arrotondato As Decimal = 0
        arrotondato = CDec(Tre)
        arrotondato = Decimal.Round(arrotondato, 1)
        Label10.Text = Convert.ToString(arrotondato)
        arrotondato = CDec(SWtotg)
        arrotondato = Decimal.Round(arrotondato, 0)
        Label12.Text = Convert.ToString(arrotondato)
        arrotondato = CDec(Dlim_tre)
        arrotondato = Decimal.Round(arrotondato, 0)
        Label14.Text = Convert.ToString(arrotondato)
        arrotondato = CDec(Dlim_loss50)
        arrotondato = Decimal.Round(arrotondato, 0)
        Label16.Text = Convert.ToString(arrotondato)
        arrotondato = CDec(Dlim_loss95)
        arrotondato = Decimal.Round(arrotondato, 0)
        Label24.Text = Convert.ToString(arrotondato)
    End Sub

    ''' <summary>
    ''' Same stepwise model, but the sweat ceiling follows Met and body surface, the no-drinking
    ''' case shortens the water-loss limit after the loop, and results are replaced by "ERR." when
    ''' any of the checked fields is set.
    ''' </summary>
    Private Sub Calcolo_severo_ISO7933_2004()
        Dim bevanda As String
        Dim durata, tempo, Dlim_tre, Dlim_loss50, Dlim_loss95, bere As Integer
        Dim tAria, tRad, pVap, vAria, Met, Lavoro As Double
        Dim posture As Integer
        Dim Icl, imst, Ap, Fr As Double
        Dim defspeed As String
        Dim Walksp As Double
        Dim defdir As String
        Dim THETA, accl As Double

        Dim Peso As Double = Convert.ToDouble(DataGridView1(1, 0).Value)
        Dim Altezza As Double = Convert.ToDouble(DataGridView1(1, 1).Value)
        ' Duration goes through Double and CInt, so a fractional cell value is accepted and
        ' rounded half to even.
        durata = CInt(Convert.ToDouble(DataGridView1(1, 2).Value))
        Lavoro = Convert.ToDouble(DataGridView1(1, 3).Value)
        imst = Convert.ToDouble(DataGridView1(1, 4).Value)
        Walksp = Convert.ToDouble(DataGridView1(1, 5).Value)
        THETA = Convert.ToDouble(DataGridView1(1, 6).Value)
        accl = Convert.ToDouble(DataGridView1(1, 7).Value)

        If Variabili.D_bool Then bevanda = "sì" Else bevanda = "no"

        Met = 58.15 * activ.ValMeas 'IN W/m2
        posture = Variabili.Postura
        Icl = vest.ValMeas
        Ap = Variabili.Abbp 'percento di abiti inzuppati di sudore
        Fr = Variabili.AbbFr
        If Variabili.Ddefspeed_bool Then defspeed = "sì" Else defspeed = "no"
        If Variabili.Ddefdir_bool Then defdir = "sì" Else defdir = "no"

        tAria = ta.ValMeas
        tRad = tr.ValMeas
        pVap = Pa.ValMeas
        vAria = va.ValMeas

        ' Or evaluates all four conditions, so each indexed element must exist; if any field
        ' differs from Nothing, all five outputs show "ERR." and nothing is computed.
        If Variabili.ValoreMedioAmbiente(2).Tipo <> Nothing Or Variabili.ValoreMedioAmbiente(6).Tipo <> Nothing Or Variabili.ValoreMedioAmbiente(5).Tipo <> Nothing Or Variabili.Misura(0).Pa.qual <> Nothing Then
            Label10.Text = "ERR."
            Label12.Text = "ERR."
            Label14.Text = "ERR."
            Label16.Text = "ERR."
            Label24.Text = "ERR."
        Else
            bere = 0
            If bevanda = "sì" Then bere = 1 Else bere = 0
            Dim velocitaDef As Integer = 0
            If defspeed = "sì" Then velocitaDef = 1
            Dim direzioneDef As Integer = 0
            If defdir = "sì" Then direzioneDef = 1

            ' superficie corporea (m^2)
            Dim Adu As Double = 0.202 * Peso ^ 0.425 * Altezza ^ 0.725
            Dim spHeat As Double = 57.83 * Peso / Adu
            Dim SWp As Double = 0
            Dim SWtot As Double = 0
            Dim Tre As Double = 36.8
            Dim Tcr As Double = 36.8
            Dim Tsk As Double = 34.1
            Dim Tcreq As Double = 36.8
            Dim TskTcrwg As Double = vestmin
            Dlim_tre = 0
            Dlim_loss50 = 0
            Dlim_loss95 = 0
            Dim Dmax50 As Double = 0.075 * Peso * 1000
            Dim Dmax95 As Double = 0.05 * Peso * 1000
            Dim ConstTeq As Double = Math.Exp(-1 / 10)
            Dim ConstTsk As Double = Math.Exp(-1 / 3)
            Dim ConstSW As Double = Math.Exp(-1 / 10)
            Dim SWtotg As Double
            Dim Tsk0, Tre0, Tcr0, Tcreq0, TskTcrwg0, Ardu, SWmax As Double

            For tempo = 1 To durata
                Tsk0 = Tsk
                Tre0 = Tre
                Tcr0 = Tcr
                Tcreq0 = Tcreq
                TskTcrwg0 = TskTcrwg

                If posture = 1 Then Ardu = 0.7
                If posture = 2 Then Ardu = 0.77
                If posture = 3 Then Ardu = 0.67

                ' Ceiling is (Met − Pamax) × Adu clamped to 250..400, then raised by 25 % when
                ' acclimatized, so it lies between 250 and 500.
                SWmax = (Met - Pamax) * Adu
                If SWmax > 400 Then SWmax = 400
                If SWmax < 250 Then SWmax = 250
                If accl >= 50 Then SWmax = SWmax * 1.25
                Dim wmax As Double
                If accl < 50 Then wmax = 0.85 Else wmax = 1

                Dim Tcreqm As Double = 0.0036 * Met + 36.6
                Tcreq = Tcreq0 * ConstTeq + Tcreqm * (1 - ConstTeq)
                Dim dStoreq As Double = spHeat * (Tcreq - Tcreq0) * (1 - TskTcrwg0)

                Dim TskeqCl As Double = 12.165 + 0.02017 * tAria + 0.04361 * tRad + 0.19354 * pVap - 0.25315 * vAria
                TskeqCl = TskeqCl + 0.005346 * Met + 0.51274 * Tre
                Dim TskeqNu As Double = 7.191 + 0.064 * tAria + 0.061 * tRad + 0.198 * pVap - 0.348 * vAria
                TskeqNu = TskeqNu + 0.616 * Tre
                Dim Tskeq As Double
                If Icl >= 0.6 Then
                    Tskeq = TskeqCl
                ElseIf Icl <= 0.2 Then
                    Tskeq = TskeqNu
                Else
                    Tskeq = TskeqNu + 2.5 * (TskeqCl - TskeqNu) * (Icl - 0.2)
                End If
                Tsk = Tsk0 * ConstTsk + Tskeq * (1 - ConstTsk)
                Dim Psk As Double = 0.6105 * Math.Exp(17.27 * Tsk / (Tsk + 237.3))

                Dim Iclst As Double = Icl * 0.155
                Dim fcl As Double = 1 + vestmin * Icl
                Dim Iast As Double = 0.111
                Dim Itotst As Double = Iclst + Iast / fcl

                Dim vRel As Double
                If velocitaDef > 0 Then
                    If direzioneDef = 1 Then
                        vRel = Math.Abs(vAria - Walksp * Math.Cos(3.14159 * THETA / 180))
                    Else
                        If vAria < Walksp Then vRel = Walksp Else vRel = vAria
                    End If
                Else
                    Walksp = 0.0052 * (Met - 58)
                    If Walksp > 0.7 Then Walksp = 0.7
                    vRel = vAria
                End If

                Dim Vaux As Double = vRel
                If vRel > 3 Then Vaux = 3
                Dim Waux As Double = Walksp
                If Walksp > 1.5 Then Waux = 1.5
                Dim CORcl As Double = 1.044 * Math.Exp((0.066 * Vaux - 0.398) * Vaux + (0.094 * Waux - 0.378) * Waux)
                If CORcl > 1 Then CORcl = 1
                Dim CORia As Double = Math.Exp((0.047 * vRel - 0.472) * vRel + (0.117 * Waux - 0.342) * Waux)
                If CORia > 1 Then CORia = 1
                Dim CORtot As Double = CORcl
                If Icl <= 0.6 Then CORtot = ((0.6 - Icl) * CORia + Icl * CORcl) / 0.6
                Dim Itotdyn As Double = Itotst * CORtot
                Dim IAdyn As Double = CORia * Iast
                Dim Icldyn As Double = Itotdyn - IAdyn / fcl
                Dim CORe As Double = (2.6 * CORtot - 6.5) * CORtot + 4.9
                Dim imdyn As Double = imst * CORe
                If imdyn > 0.9 Then imdyn = 0.9
                Dim Rtdyn As Double = Itotdyn / imdyn / 16.7

                Dim Texp As Double = 28.56 + 0.115 * tAria + 0.641 * pVap
                Dim Cres As Double = 0.001516 * Met * (Texp - tAria)
                Dim Eres As Double = 0.00127 * Met * (59.34 + 0.53 * tAria - 11.63 * pVap)

                Dim Hcdyn As Double = 3.5 + 5.2 * vRel
                If vRel > 1 Then Hcdyn = 8.7 * vRel ^ 0.6
                Dim HC As Double = 2.38 * Math.Abs(Tsk - tAria) ^ 0.25
                If Hcdyn > HC Then HC = Hcdyn
                Dim aux As Double = 5.67E-08 * Ardu
                Dim FEclr As Double = (1 - Ap) * 0.97 + Ap * Fr
                Dim Tcl As Double = tRad + 0.1
                Dim Hr, Tcl1 As Double
                ' The divisor Tcl − tRad is nonzero on entry because Tcl starts 0.1 above tRad;
                ' this loop has no special case for equal temperatures.
                Do
                    Hr = FEclr * aux * ((Tcl + 273) ^ 4 - (tRad + 273) ^ 4) / (Tcl - tRad)
                    Tcl1 = (fcl * (HC * tAria + Hr * tRad) + Tsk / Icldyn) / (fcl * (HC + Hr) + 1 / Icldyn)
                    If Not (Math.Abs(Tcl - Tcl1) > 0.001) Then Exit Do
                    Tcl = (Tcl + Tcl1) / 2
                Loop

                Dim Conv As Double = fcl * HC * (Tcl - tAria)
                Dim Rad As Double = fcl * Hr * (Tcl - tRad)
                Dim Emax As Double = (Psk - pVap) / Rtdyn
                Dim Ereq As Double = Met - dStoreq - Lavoro - Cres - Eres - Conv - Rad
                Dim SWreq As Double
                Dim wreq As Double = Ereq / Emax
                Dim Eveff As Double
                If Ereq <= 0 Then
                    Ereq = 0
                    SWreq = 0
                ElseIf Emax <= 0 Then
                    Emax = 0
                    SWreq = SWmax
                ElseIf wreq >= 1.7 Then
                    wreq = 1.7
                    SWreq = SWmax
                Else
                    Eveff = 1 - wreq ^ 2 / 2
                    If wreq > 1 Then Eveff = (2 - wreq) ^ 2 / 2
                    SWreq = Ereq / Eveff
                    If SWreq > SWmax Then SWreq = SWmax
                End If

                SWp = SWp * ConstSW + SWreq * (1 - ConstSW)
                Dim Ep, k, wp As Double
                If SWp <= 0 Then
                    Ep = 0
                    SWp = 0
                Else
                    k = Emax / SWp
                    wp = 1
                    If k >= 0.5 Then wp = -k + Math.Sqrt(k * k + 2)
                    If wp > wmax Then wp = wmax
                    Ep = wp * Emax
                End If

                Dim dStorage As Double = Ereq - Ep + dStoreq
                Dim Tcr1 As Double = Tcr0
                Do
                    TskTcrwg = vestmin - 0.09 * (Tcr1 - 36.8)
                    If TskTcrwg > vestmin Then TskTcrwg = vestmin
                    If TskTcrwg < 0.1 Then TskTcrwg = 0.1
                    Tcr = dStorage / spHeat + Tsk0 * TskTcrwg0 / 2 - Tsk * TskTcrwg / 2
                    Tcr = (Tcr + Tcr0 * (1 - TskTcrwg0 / 2)) / (1 - TskTcrwg / 2)
                    If Not (Math.Abs(Tcr - Tcr1) > 0.001) Then Exit Do
                    Tcr1 = (Tcr1 + Tcr) / 2
                Loop

                Tre = Tre0 + (2 * Tcr - 1.962 * Tre0 - 1.31) / 9
                If Dlim_tre = 0 And Tre >= 38 Then Dlim_tre = tempo
                SWtot = SWtot + SWp + Eres
                SWtotg = SWtot * 2.67 * Adu / 1.8 / 60
                If Dlim_loss50 = 0 And SWtotg >= Dmax50 Then Dlim_loss50 = tempo
                If Dlim_loss95 = 0 And SWtotg >= Dmax95 Then Dlim_loss95 = tempo
            Next

            ' Without drinking the 95 % limit is cut to 60 %, e.g. 100 becomes 60, and the 50 %
            ' limit copies it; this runs before the zero check, so an unreached limit stays 0 and
            ' becomes durata below.
            If bere = 0 Then
                Dlim_loss95 = CInt(Dlim_loss95 * 0.6)
                Dlim_loss50 = Dlim_loss95
            End If

            ' Unreached limits, still 0, are reported as the full duration.
            If Dlim_loss50 = 0 Then Dlim_loss50 = durata
            If Dlim_loss95 = 0 Then Dlim_loss95 = durata
            If Dlim_tre = 0 Then Dlim_tre = durata

            Dim arrotondato As Decimal = 0
            arrotondato = CDec(Tre)
            arrotondato = Decimal.Round(arrotondato, 1)
            Label10.Text = Convert.ToString(arrotondato)
            arrotondato = CDec(SWtotg)
            arrotondato = Decimal.Round(arrotondato, 0)
            Label12.Text = Convert.ToString(arrotondato)
            arrotondato = CDec(Dlim_tre)
            arrotondato = Decimal.Round(arrotondato, 0)
            Label14.Text = Convert.ToString(arrotondato)
            arrotondato = CDec(Dlim_loss50)
            arrotondato = Decimal.Round(arrotondato, 0)
            Label16.Text = Convert.ToString(arrotondato)
            arrotondato = CDec(Dlim_loss95)
            arrotondato = Decimal.Round(arrotondato, 0)
            Label24.Text = Convert.ToString(arrotondato)
        End If
    End Sub

End Class
