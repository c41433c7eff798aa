Partial Public Class FormCalcolatriceFreddi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Factor from m/s to each item of the speed lists, in list order; the same numbers the RT
    ''' and twc handlers multiply and divide by.
    ''' </summary>
    Private ReadOnly FattoreVa() As Double = {1, 100, 11811.024, 196.85039, 3.2808399, 39.370079, 3.6, 1.9438445, 2.2369363, 3600, 60, 1.0936133}

    ''' <summary>
    ''' Arrotonda scales by 10^ncifre, rounds and scales back. Math.Round sends halves to the even
    ''' number, so Arrotonda(0.25, 1) gives 0.2 and Arrotonda(12.345, 1) gives 12.3.
    ''' </summary>
    Private Function Arrotonda(ByVal Valx As Double, ByVal ncifre As Integer) As Double
        Dim p As Integer
        p = 10 ^ ncifre
        Valx = Valx * p
        Valx = Math.Round(Valx)
        Valx = Valx / p
        Arrotonda = Valx
    End Function

    ''' <summary>
    ''' Shows every measure of the three tabs (text, limits, track bar) and marks the results as
    ''' out of date: the buttons blink until one of them runs AggiornaValori.
    ''' </summary>
    Private Sub Ricalcola()
        MostraMisura(ta_IREQ, Tb_Ta_IREQ, Tbar_Ta_IREQ, LbMin_Ta_IREQ, LbMax_Ta_IREQ)
        MostraMisura(tr_IREQ, Tb_Tmr_IREQ, Tbar_Tmr_IREQ, LbMin_Tmr_IREQ, LbMax_Tmr_IREQ)
        MostraMisura(rh_IREQ, Cb_Rh_IREQ, Tbar_Rh_IREQ, LbMin_Rh_IREQ, LbMax_Rh_IREQ)
        MostraMisura(va_IREQ, Tb_Va_IREQ, Tbar_Va_IREQ, LbMin_Va_IREQ, LbMax_Va_IREQ)
        MostraMisura(vest_IREQ, Tb_Clo_IREQ, Tbar_Clo_IREQ, LbMin_Clo_IREQ, LbMax_Clo_IREQ)
        MostraMisura(activ_IREQ, Tb_Met_IREQ, Tbar_Met_IREQ, LbMin_Met_IREQ, LbMax_Met_IREQ)

        MostraMisura(ta_RT, Tb_Ta_RT, Tbar_Ta_RT, LbMin_Ta_RT, LbMax_Ta_RT)
        MostraMisura(tr_RT, Tb_Tmr_RT, Tbar_Tmr_RT, LbMin_Tmr_RT, LbMax_Tmr_RT)
        MostraMisura(rh_RT, Tb_Rh_RT, Tbar_Rh_RT, LbMin_Rh_RT, LbMax_Rh_RT)
        MostraMisura(va_RT, Tb_Va_RT, Tbar_Va_RT, LbMin_Va_RT, LbMax_Va_RT)
        MostraMisura(vest_RT, Tb_Clo_RT, Tbar_Clo_RT, LbMin_Clo_RT, LbMax_Clo_RT)
        MostraMisura(activ_RT, Tb_Met_RT, Tbar_Met_RT, LbMin_Met_RT, LbMax_Met_RT)

        MostraMisura(ta_twc, Tb_Ta_twc, Tbar_Ta_twc, LbMin_Ta_twc, LbMax_Ta_twc)
        MostraMisura(va_twc, Tb_Va_twc, Tbar_Va_twc, LbMin_Va_twc, LbMax_Va_twc)

        ' Ricalcola only redisplays the measures; no result is computed here.
        fg_AggiornaValori = True
    End Sub

    ''' <summary>
    ''' Track bars count tenths of the shown unit (Value / activmax), so their ends follow Min and
    ''' Max of the unit in use.
    ''' </summary>
    Private Sub MostraMisura(ByVal m As Tipomisura, ByVal tb As TextBox, ByVal tbar As TrackBar, ByVal lbMin As Label, ByVal lbMax As Label)
        ' For the IREQ boxes, setting the text raises Tb_IREQ_TextChanged when the text differs.
        ' ValMeas therefore follows the shown, rounded value.
        tb.Text = m.ValDisplay
        lbMin.Text = Arrotonda(m.Min, 1)
        lbMax.Text = Arrotonda(m.Max, 1)
        ' Maximum is set before Minimum, and Value is set last and clamped to the new range,
        ' because TrackBar throws when Value lies outside Minimum..Maximum.
        tbar.Maximum = m.Max * activmax
        tbar.Minimum = m.Min * activmax
        ' When Min ≤ 0 ≤ Max, the sum of the magnitudes equals the range, so ticks appear only at
        ' the two ends. When Min is above zero, as with clothing from 0.5, the step exceeds the
        ' range and only the first tick shows.
        tbar.TickFrequency = Math.Abs(tbar.Maximum) + Math.Abs(tbar.Minimum)
        ' CInt rounds halves to even. The clamp puts the thumb at the nearest end when the shown
        ' value lies outside the limits.
        tbar.Value = Math.Max(tbar.Minimum, Math.Min(tbar.Maximum, CInt(m.ValDisplay * activmax)))
    End Sub

#Region "IREQ tab, as the RT tab"

    ''' <summary>
    ''' Both temperature bars share this handler; sender decides which measure and which box are
    ''' updated.
    ''' </summary>
    Private Sub Tbar_T_IREQ_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Ta_IREQ.Scroll, Tbar_Tmr_IREQ.Scroll
        If sender Is Tbar_Ta_IREQ Then
            ScorriTemperatura(ta_IREQ, Tbar_Ta_IREQ, Tb_Ta_IREQ)
        Else
            ScorriTemperatura(tr_IREQ, Tbar_Tmr_IREQ, Tb_Tmr_IREQ)
        End If
    End Sub

    ''' <summary>
    ''' m is passed ByRef, so the assignments land on ta_IREQ or tr_IREQ itself.
    ''' </summary>
    Private Sub ScorriTemperatura(ByRef m As Tipomisura, ByVal tbar As TrackBar, ByVal tb As TextBox)
        ' ValMeas is taken from the unrounded bar value before the display is rounded. Unit 1 is
        ' Fahrenheit, so a bar at 68.0 gives ValMeas 20 °C.
        m.ValDisplay = tbar.Value / activmax
        Select Case m.Unit
            Case 0
                m.ValMeas = m.ValDisplay
            Case 1
                m.ValMeas = Fahrenheit_to_Celsius(m.ValDisplay)
        End Select
        m.ValDisplay = Arrotonda(m.ValDisplay, 1)
        tb.Text = m.ValDisplay
        Call Ricalcola()
    End Sub

    Private Sub Tbar_Va_IREQ_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Va_IREQ.Scroll
        ' Unlike the other bars, speed is not rounded here. ValMeas stays in m/s by dividing by
        ' the unit's factor; for example, 3.6 shown in km/h (factor 3.6) gives 1 m/s.
        va_IREQ.ValDisplay = Tbar_Va_IREQ.Value / activmax
        va_IREQ.ValMeas = va_IREQ.ValDisplay / FattoreVa(va_IREQ.Unit)
        Tb_Va_IREQ.Text = va_IREQ.ValDisplay
        Call Ricalcola()
    End Sub

    Private Sub Tbar_Clo_IREQ_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Clo_IREQ.Scroll
        vest_IREQ.ValDisplay = Tbar_Clo_IREQ.Value / activmax
        Select Case vest_IREQ.Unit
            Case 0
                vest_IREQ.ValMeas = vest_IREQ.ValDisplay
            Case 1
                ' 1 clo is 0.155 m²K/W, so 0.155 shown gives 1 clo stored.
                vest_IREQ.ValMeas = vest_IREQ.ValDisplay / 0.155
        End Select
        vest_IREQ.ValDisplay = Arrotonda(vest_IREQ.ValDisplay, 1)
        Tb_Clo_IREQ.Text = vest_IREQ.ValDisplay
        Call Ricalcola()
    End Sub

    Private Sub Tbar_Met_IREQ_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Met_IREQ.Scroll
        activ_IREQ.ValDisplay = Tbar_Met_IREQ.Value / activmax
        Select Case activ_IREQ.Unit
            Case 0
                activ_IREQ.ValMeas = activ_IREQ.ValDisplay
            Case 1
                ' 1 met is 58.15 W/m², so 116.3 shown gives 2 met stored.
                activ_IREQ.ValMeas = activ_IREQ.ValDisplay / 58.15
        End Select
        activ_IREQ.ValDisplay = Arrotonda(activ_IREQ.ValDisplay, 1)
        Tb_Met_IREQ.Text = activ_IREQ.ValDisplay
        Call Ricalcola()
    End Sub

    Private Sub Tbar_Rh_IREQ_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Rh_IREQ.Scroll
        rh_IREQ.ValDisplay = Tbar_Rh_IREQ.Value / activmax
        ' Humidity has a single unit, so the measured and shown values are the same.
        rh_IREQ.ValMeas = rh_IREQ.ValDisplay
        rh_IREQ.ValDisplay = Arrotonda(rh_IREQ.ValDisplay, 3)
        Cb_Rh_IREQ.Text = rh_IREQ.ValDisplay
        Call Ricalcola()
    End Sub

    Private Sub CbUm_T_IREQ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbUm_Ta_IREQ.SelectedIndexChanged, CbUm_Tmr_IREQ.SelectedIndexChanged
        If sender Is CbUm_Ta_IREQ Then
            UnitaTemperatura(ta_IREQ, CbUm_Ta_IREQ.SelectedIndex)
        Else
            UnitaTemperatura(tr_IREQ, CbUm_Tmr_IREQ.SelectedIndex)
        End If
    End Sub

    Private Sub UnitaTemperatura(ByRef m As Tipomisura, ByVal unita As Integer)
        ' Nothing happens when the chosen unit is already in use, so reselecting the same entry
        ' does not redisplay anything.
        If m.Unit <> unita Then
            m.Unit = unita
            Select Case m.Unit
                Case 0
                    ' ValMeas stays in °C; only the display and the limits change. The Celsius
                    ' limits -50..30 become -58..86 in Fahrenheit.
                    m.ValDisplay = Arrotonda(m.ValMeas, 1)
                    m.Min = -50.0
                    m.Max = 30.0
                Case 1
                    m.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(m.ValMeas), 1)
                    m.Min = Arrotonda(Celsius_to_Fahrenheit(-50.0), 1)
                    m.Max = Arrotonda(Celsius_to_Fahrenheit(30.0), 1)
            End Select
            Call Ricalcola()
        End If
    End Sub

    Private Sub CbUm_Va_IREQ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbUm_Va_IREQ.SelectedIndexChanged
        If va_IREQ.Unit <> CbUm_Va_IREQ.SelectedIndex Then
            va_IREQ.Unit = CbUm_Va_IREQ.SelectedIndex
            ' The display is ValMeas in m/s times the unit's factor, kept to seven decimals. For
            ' example, 0.15 m/s in list index 3 gives 29.5275585.
            va_IREQ.ValDisplay = Math.Round(va_IREQ.ValMeas * FattoreVa(va_IREQ.Unit) * 10000000) / 10000000
            va_IREQ.Min = 0
            ' The upper limit follows vamax in the new unit, while the lower limit stays 0.
            va_IREQ.Max = vamax * FattoreVa(va_IREQ.Unit)
            Ricalcola()
        End If
    End Sub

    Private Sub CbUm_Clo_IREQ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbUm_Clo_IREQ.SelectedIndexChanged
        If (vest_IREQ.Unit <> CbUm_Clo_IREQ.SelectedIndex) Then
            vest_IREQ.Unit = CbUm_Clo_IREQ.SelectedIndex
            Select Case vest_IREQ.Unit
                Case 0
                    vest_IREQ.ValDisplay = Arrotonda(vest_IREQ.ValMeas, 1)
                    vest_IREQ.Min = 0.5
                    vest_IREQ.Max = 9.0
                Case 1
                    ' Multiplying 0.5..9 clo by 0.155 gives 0.0775..1.395 m²K/W, the limits set
                    ' below.
                    vest_IREQ.ValDisplay = Arrotonda(0.155 * vest_IREQ.ValMeas, 3)
                    vest_IREQ.Min = Arrotonda(0.0775, 3)
                    vest_IREQ.Max = Arrotonda(1.395, 3)
            End Select
            Ricalcola()
        End If
    End Sub

    Private Sub CbUm_Met_IREQ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbUm_Met_IREQ.SelectedIndexChanged
        If (activ_IREQ.Unit <> CbUm_Met_IREQ.SelectedIndex) Then
            activ_IREQ.Unit = CbUm_Met_IREQ.SelectedIndex
            Select Case activ_IREQ.Unit
                Case 0
                    activ_IREQ.ValDisplay = Arrotonda(activ_IREQ.ValMeas, 1)
                    activ_IREQ.Min = 1
                    activ_IREQ.Max = activmax
                Case 1
                    ' The limits 58.15 and 581.5 W/m² are 1 and 10 met.
                    activ_IREQ.ValDisplay = Arrotonda(58.15 * activ_IREQ.ValMeas, 3)
                    activ_IREQ.Min = Arrotonda(58.15, 3)
                    activ_IREQ.Max = Arrotonda(581.5, 3)
            End Select
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Typing keeps ValMeas in unit 0, as the RT boxes' TextChanged handlers do.
    ''' </summary>
    Private Sub Tb_IREQ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tb_Ta_IREQ.TextChanged, Tb_Tmr_IREQ.TextChanged, Cb_Rh_IREQ.TextChanged, Tb_Va_IREQ.TextChanged, Tb_Clo_IREQ.TextChanged, Tb_Met_IREQ.TextChanged
        Dim v As Double
        Try
            ' Cb_Rh_IREQ is read as a TextBox like the others. Empty or unconvertible text counts
            ' as 0.
            v = CType(sender, TextBox).Text
        Catch ex As Exception
            v = 0
        End Try
        ' Each box converts back to unit 0. °F becomes °C, speed is divided by its factor, m²K/W
        ' is divided by 0.155 and W/m² is divided by 58.15.
        If sender Is Tb_Ta_IREQ Then ta_IREQ.ValMeas = If(ta_IREQ.Unit = 1, Fahrenheit_to_Celsius(v), v)
        If sender Is Tb_Tmr_IREQ Then tr_IREQ.ValMeas = If(tr_IREQ.Unit = 1, Fahrenheit_to_Celsius(v), v)
        If sender Is Cb_Rh_IREQ Then rh_IREQ.ValMeas = v
        If sender Is Tb_Va_IREQ Then va_IREQ.ValMeas = v / FattoreVa(va_IREQ.Unit)
        If sender Is Tb_Clo_IREQ Then vest_IREQ.ValMeas = If(vest_IREQ.Unit = 1, v / 0.155, v)
        If sender Is Tb_Met_IREQ Then activ_IREQ.ValMeas = If(activ_IREQ.Unit = 1, v / 58.15, v)
    End Sub

    ''' <summary>
    ''' Same key filter as the RT boxes; Enter takes the typed value within Min and Max.
    ''' </summary>
    Private Sub Tb_IREQ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tb_Ta_IREQ.KeyDown, Tb_Tmr_IREQ.KeyDown, Cb_Rh_IREQ.KeyDown, Tb_Va_IREQ.KeyDown, Tb_Clo_IREQ.KeyDown, Tb_Met_IREQ.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        ' Enter does nothing in this chain, so it is never flagged as non-numeric; the block below
        ' handles it.
        If e.KeyValue = Keys.Enter Then
        ElseIf (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) And (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
            If e.KeyValue <> Keys.Back And e.KeyValue <> Keys.Subtract And e.KeyValue <> Keys.OemMinus And e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod And e.KeyValue <> Keys.Oemcomma Then
                nonNumberEntered = True
            End If
        End If
        If e.KeyValue = Keys.Enter Then
            If sender Is Tb_Ta_IREQ Then Limita(ta_IREQ, Tb_Ta_IREQ)
            If sender Is Tb_Tmr_IREQ Then Limita(tr_IREQ, Tb_Tmr_IREQ)
            If sender Is Cb_Rh_IREQ Then Limita(rh_IREQ, Cb_Rh_IREQ)
            If sender Is Tb_Va_IREQ Then Limita(va_IREQ, Tb_Va_IREQ)
            If sender Is Tb_Clo_IREQ Then Limita(vest_IREQ, Tb_Clo_IREQ)
            If sender Is Tb_Met_IREQ Then Limita(activ_IREQ, Tb_Met_IREQ)
            ' After clamping, Ricalcola redisplays every measure and marks the results as out of
            ' date again.
            Call Ricalcola()
        End If
    End Sub

    Private Sub Limita(ByRef m As Tipomisura, ByVal tb As TextBox)
        Try
            ' The limits compared are those of the unit currently shown.
            m.ValDisplay = tb.Text
        Catch ex As Exception
            ' Unreadable text becomes 0, which is then raised to Min wherever Min is above zero,
            ' as with clothing at 0.5 clo.
            m.ValDisplay = 0
        End Try
        If (m.ValDisplay > m.Max) Then
            m.ValMeas = m.Max
            m.ValDisplay = m.Max
            ' Writing the clamped value raises TextChanged when the text changes, and that handler
            ' recomputes ValMeas from the box's unit.
            tb.Text = m.ValDisplay
        End If
        If (m.ValDisplay < m.Min) Then
            m.ValMeas = m.Min
            m.ValDisplay = m.Min
            tb.Text = m.ValDisplay
        End If
    End Sub

#End Region

End Class
