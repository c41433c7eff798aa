Option Strict Off
Imports System.Math

Partial Public Class FormCalcolatriceFreddi
    Inherits System.Windows.Forms.Form

#Region "PMV REAL TIME"
    ''' <summary>
    ''' Runs before KeyPress for each key in Tb_Va_RT. It sets the shared flag nonNumberEntered,
    ''' which TextBox8_KeyPress reads to decide whether to drop the character. Digits from the main
    ''' row or the keypad, Backspace, minus, period, decimal and comma pass. Any other key, or any
    ''' key with Ctrl held, is flagged. Enter commits the value, clamps it and recalculates.
    ''' </summary>
    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tb_Va_RT.KeyDown
        ' The flag is cleared on every key press, so a key rejected earlier cannot block the next
        ' one.
        nonNumberEntered = False
        ' Any key pressed with Ctrl held is flagged, so the character it sends is dropped in
        ' KeyPress.
        If e.Control Then nonNumberEntered = True
        ' Enter is never flagged; it is the commit key handled below.
        If e.KeyValue = System.Windows.Forms.Keys.Enter Then
        ElseIf (e.KeyValue < System.Windows.Forms.Keys.D0 Or e.KeyValue > System.Windows.Forms.Keys.D9) And (e.KeyValue < System.Windows.Forms.Keys.NumPad0 Or e.KeyValue > System.Windows.Forms.Keys.NumPad9) Then
            ' Backspace is let through so the user can delete characters.
            If (e.KeyValue <> System.Windows.Forms.Keys.Back) Then
                ' Both the keypad minus and the main-row minus are allowed, so negative values can
                ' be typed.
                If (e.KeyValue <> System.Windows.Forms.Keys.Subtract) And (e.KeyValue <> System.Windows.Forms.Keys.OemMinus) Then
                    ' Keypad decimal and period both pass, and KeyPress turns either into
                    ' SeparatoreDecimale.
                    If (e.KeyValue <> System.Windows.Forms.Keys.Decimal) And (e.KeyValue <> System.Windows.Forms.Keys.OemPeriod) Then
                        ' Comma also passes, because KeyPress normalises it to the current
                        ' separator.
                        If (e.KeyValue <> System.Windows.Forms.Keys.Oemcomma) Then
                            ' Only keys that fail every test above get here, so letters, symbols
                            ' and function keys are suppressed.
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' This is tested apart from the filter above, so Enter both skips flagging and triggers
        ' the commit.
        If e.KeyValue() = System.Windows.Forms.Keys.Enter Then
            Try
                ' With Option Strict Off, assigning the text converts it implicitly to a number.
                ' Text that cannot convert, including an empty box, throws and falls to the Catch.
                va_RT.ValDisplay = Tb_Va_RT.Text
            Catch ex As Exception
                ' A failed conversion becomes 0, which the checks below can still raise to Min.
                va_RT.ValDisplay = 0
            End Try
            ' Min and Max are in the displayed unit, so the check is made on ValDisplay. Writing
            ' Text raises TextChanged, which derives ValMeas again from the clamped text through
            ' the unit conversion. For example, with Max 50, typing 70 and pressing Enter leaves
            ' 50 in the box.
            If (va_RT.ValDisplay > va_RT.Max) Then
                va_RT.ValMeas = va_RT.Max
                va_RT.ValDisplay = va_RT.Max
                Tb_Va_RT.Text = va_RT.ValDisplay
            End If
            ' Checked after Max. Only one of the two branches can fire while Min is below Max.
            If (va_RT.ValDisplay < va_RT.Min) Then
                va_RT.ValMeas = va_RT.Min
                va_RT.ValDisplay = va_RT.Min
                Tb_Va_RT.Text = va_RT.ValDisplay
            End If
            ' Recalculation happens only on Enter. Plain typing just updates ValMeas through
            ' TextChanged.
            Call Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same key filter and Enter commit as the Tb_Va_RT handler, but works on va_twc
    ''' and Tb_Va_twc. Its Min and Max are the ones ComboBox11_SelectedIndexChanged sets for the
    ''' chosen unit.
    ''' </summary>
    Private Sub TextBox13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tb_Va_twc.KeyDown
        nonNumberEntered = False
        ' Any Ctrl combination is flagged, so its character is dropped in KeyPress.
        If e.Control Then nonNumberEntered = True
        If e.KeyValue = System.Windows.Forms.Keys.Enter Then
        ElseIf (e.KeyValue < System.Windows.Forms.Keys.D0 Or e.KeyValue > System.Windows.Forms.Keys.D9) And (e.KeyValue < System.Windows.Forms.Keys.NumPad0 Or e.KeyValue > System.Windows.Forms.Keys.NumPad9) Then
            If (e.KeyValue <> System.Windows.Forms.Keys.Back) Then
                If (e.KeyValue <> System.Windows.Forms.Keys.Subtract) And (e.KeyValue <> System.Windows.Forms.Keys.OemMinus) Then
                    If (e.KeyValue <> System.Windows.Forms.Keys.Decimal) And (e.KeyValue <> System.Windows.Forms.Keys.OemPeriod) Then
                        If (e.KeyValue <> System.Windows.Forms.Keys.Oemcomma) Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        ' Enter converts the text, clamps it to va_twc.Min and Max in the displayed unit, then
        ' recalculates.
        If e.KeyValue() = System.Windows.Forms.Keys.Enter Then
            Try
                va_twc.ValDisplay = Tb_Va_twc.Text
            Catch ex As Exception
                ' Unconvertible text is treated as 0, and 0 equals the Min that every unit case of
                ' ComboBox11 sets.
                va_twc.ValDisplay = 0
            End Try
            If (va_twc.ValDisplay > va_twc.Max) Then
                va_twc.ValMeas = va_twc.Max
                va_twc.ValDisplay = va_twc.Max
                Tb_Va_twc.Text = va_twc.ValDisplay
            End If
            If (va_twc.ValDisplay < va_twc.Min) Then
                va_twc.ValMeas = va_twc.Min
                va_twc.ValDisplay = va_twc.Min
                Tb_Va_twc.Text = va_twc.ValDisplay
            End If
            ' Runs once the clamped text is in place, so TextChanged has already rebuilt
            ' va_twc.ValMeas in unit 0.
            Call Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Uses the Enter-commit pattern of the other KeyDown handlers for vest_RT and Tb_Clo_RT.
    ''' Clamping uses vest_RT.Min and Max as they stand.
    ''' </summary>
    Private Sub TextBox12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tb_Clo_RT.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If e.KeyValue = System.Windows.Forms.Keys.Enter Then
        ElseIf (e.KeyValue < System.Windows.Forms.Keys.D0 Or e.KeyValue > System.Windows.Forms.Keys.D9) And (e.KeyValue < System.Windows.Forms.Keys.NumPad0 Or e.KeyValue > System.Windows.Forms.Keys.NumPad9) Then
            If (e.KeyValue <> System.Windows.Forms.Keys.Back) Then
                If (e.KeyValue <> System.Windows.Forms.Keys.Subtract) Or (e.KeyValue <> System.Windows.Forms.Keys.OemMinus) Then
                    If (e.KeyValue <> System.Windows.Forms.Keys.Decimal) And (e.KeyValue <> System.Windows.Forms.Keys.OemPeriod) Then
                        If (e.KeyValue <> System.Windows.Forms.Keys.Oemcomma) Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue() = System.Windows.Forms.Keys.Enter Then
            Try
                ' Implicit string conversion. A failure drops to the Catch and the value becomes
                ' 0.
                vest_RT.ValDisplay = Tb_Clo_RT.Text
            Catch ex As Exception
                vest_RT.ValDisplay = 0
            End Try
            If (vest_RT.ValDisplay > vest_RT.Max) Then
                vest_RT.ValMeas = vest_RT.Max
                vest_RT.ValDisplay = vest_RT.Max
                Tb_Clo_RT.Text = vest_RT.ValDisplay
            End If
            If (vest_RT.ValDisplay < vest_RT.Min) Then
                vest_RT.ValMeas = vest_RT.Min
                vest_RT.ValDisplay = vest_RT.Min
                Tb_Clo_RT.Text = vest_RT.ValDisplay
            End If
            ' Recalculates only after any clamped value has been written back to the box.
            Call Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same Enter commit for activ_RT and Tb_Met_RT. The limits are checked in the unit
    ''' shown in the box.
    ''' </summary>
    Private Sub TextBox11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tb_Met_RT.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If e.KeyValue = System.Windows.Forms.Keys.Enter Then
        ElseIf (e.KeyValue < System.Windows.Forms.Keys.D0 Or e.KeyValue > System.Windows.Forms.Keys.D9) And (e.KeyValue < System.Windows.Forms.Keys.NumPad0 Or e.KeyValue > System.Windows.Forms.Keys.NumPad9) Then
            If (e.KeyValue <> System.Windows.Forms.Keys.Back) Then
                If (e.KeyValue <> System.Windows.Forms.Keys.Subtract) Or (e.KeyValue <> System.Windows.Forms.Keys.OemMinus) Then
                    If (e.KeyValue <> System.Windows.Forms.Keys.Decimal) And (e.KeyValue <> System.Windows.Forms.Keys.OemPeriod) Then
                        If (e.KeyValue <> System.Windows.Forms.Keys.Oemcomma) Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue() = System.Windows.Forms.Keys.Enter Then
            Try
                ' Text that cannot convert leaves ValDisplay at 0 through the Catch.
                activ_RT.ValDisplay = Tb_Met_RT.Text
            Catch ex As Exception
                activ_RT.ValDisplay = 0
            End Try
            If (activ_RT.ValDisplay > activ_RT.Max) Then
                activ_RT.ValMeas = activ_RT.Max
                activ_RT.ValDisplay = activ_RT.Max
                Tb_Met_RT.Text = activ_RT.ValDisplay
            End If
            If (activ_RT.ValDisplay < activ_RT.Min) Then
                activ_RT.ValMeas = activ_RT.Min
                activ_RT.ValDisplay = activ_RT.Min
                Tb_Met_RT.Text = activ_RT.ValDisplay
            End If
            ' Recalculation uses activ_RT.ValMeas as TextChanged last derived it from the box
            ' text.
            Call Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same filter and Enter commit for rh_RT and Tb_Rh_RT.
    ''' </summary>
    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tb_Rh_RT.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If e.KeyValue = System.Windows.Forms.Keys.Enter Then
        ElseIf (e.KeyValue < System.Windows.Forms.Keys.D0 Or e.KeyValue > System.Windows.Forms.Keys.D9) And (e.KeyValue < System.Windows.Forms.Keys.NumPad0 Or e.KeyValue > System.Windows.Forms.Keys.NumPad9) Then
            If (e.KeyValue <> System.Windows.Forms.Keys.Back) Then
                If (e.KeyValue <> System.Windows.Forms.Keys.Subtract) And (e.KeyValue <> System.Windows.Forms.Keys.OemMinus) Then
                    If (e.KeyValue <> System.Windows.Forms.Keys.Decimal) And (e.KeyValue <> System.Windows.Forms.Keys.OemPeriod) Then
                        If (e.KeyValue <> System.Windows.Forms.Keys.Oemcomma) Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue() = System.Windows.Forms.Keys.Enter Then
            Try
                ' An empty or malformed box converts to 0 through the Catch.
                rh_RT.ValDisplay = Tb_Rh_RT.Text
            Catch ex As Exception
                rh_RT.ValDisplay = 0
            End Try
            If (rh_RT.ValDisplay > rh_RT.Max) Then
                rh_RT.ValMeas = rh_RT.Max
                rh_RT.ValDisplay = rh_RT.Max
                Tb_Rh_RT.Text = rh_RT.ValDisplay
            End If
            If (rh_RT.ValDisplay < rh_RT.Min) Then
                rh_RT.ValMeas = rh_RT.Min
                rh_RT.ValDisplay = rh_RT.Min
                Tb_Rh_RT.Text = rh_RT.ValDisplay
            End If
            ' Runs after any clamp, so the calculation sees the limited humidity value.
            Call Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' All the boxes share this handler. A key flagged in KeyDown is dropped. Otherwise both '.'
    ''' and ',' are turned into SeparatoreDecimale, so either key inserts the same separator.
    ''' </summary>
    Private Sub TextBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tb_Ta_RT.KeyPress, Tb_Tmr_RT.KeyPress, Tb_Va_RT.KeyPress, Tb_Rh_RT.KeyPress, Tb_Met_RT.KeyPress, Tb_Clo_RT.KeyPress, Tb_Ta_twc.KeyPress, Tb_Va_twc.KeyPress, Tb_Ta_IREQ.KeyPress, Tb_Tmr_IREQ.KeyPress, Cb_Rh_IREQ.KeyPress, Tb_Va_IREQ.KeyPress, Tb_Clo_IREQ.KeyPress, Tb_Met_IREQ.KeyPress
        ' The flag comes from whichever KeyDown handler ran last, because the same field serves
        ' every box listed here.
        If nonNumberEntered = True Then
            ' Setting Handled stops the character from reaching the box, so the text is left
            ' unchanged.
            e.Handled = True
        Else
            ' SeparatoreDecimale is compared as a string. With comma as separator, a typed period
            ' is swapped for a comma, and the reverse in the other branch.
            If SeparatoreDecimale = "," And e.KeyChar = "." Then
                e.KeyChar = ","
            ElseIf SeparatoreDecimale = "." And e.KeyChar = "," Then
                e.KeyChar = "."
            End If
        End If
    End Sub

    Private Sub TextBox15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tb_Ta_twc.TextChanged
        ' ValMeas holds Celsius. Unit 1 reads the text as Fahrenheit and converts it. Bad or empty
        ' text gives 0 before conversion, so in Fahrenheit it ends up as the Celsius value of 0
        ' °F, about -17.8.
        Try
            ' The text is converted before any unit step. For example, typing 50 with Unit 1 gives
            ' 50, then 10 after conversion.
            ta_twc.ValMeas = Tb_Ta_twc.Text
        Catch ex As Exception
            ta_twc.ValMeas = 0
        End Try
        Select Case ta_twc.Unit
            ' Unit 0 stores the number as typed.
            Case 0

            Case 1
                ta_twc.ValMeas = Fahrenheit_to_Celsius(ta_twc.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Keeps ta_RT.ValMeas in Celsius whenever Tb_Ta_RT changes, whether typed or written by
    ''' TrackBar8_Scroll. For example, 32 in Unit 1 stores 0.
    ''' </summary>
    Private Sub TextBox8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tb_Ta_RT.TextChanged
        Try
            ta_RT.ValMeas = Tb_Ta_RT.Text
        Catch ex As Exception
            ta_RT.ValMeas = 0
        End Try
        ' Unit 1 is the only index that converts. Any index other than 0 or 1 leaves the typed
        ' value unchanged.
        Select Case ta_RT.Unit
            Case 0

            Case 1
                ta_RT.ValMeas = Fahrenheit_to_Celsius(ta_RT.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Keeps tr_RT.ValMeas in Celsius whenever Tb_Tmr_RT changes. It runs the same steps as the
    ''' ta_RT handler.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tb_Tmr_RT.TextChanged
        Try
            tr_RT.ValMeas = Tb_Tmr_RT.Text
        Catch ex As Exception
            tr_RT.ValMeas = 0
        End Try
        ' For example, 212 typed with Unit 1 stores 100.
        Select Case tr_RT.Unit
            Case 0

            Case 1
                tr_RT.ValMeas = Fahrenheit_to_Celsius(tr_RT.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds va_twc.ValMeas in unit 0 each time Tb_Va_twc changes, including when KeyDown or
    ''' TrackBar13_Scroll writes the text.
    ''' </summary>
    Private Sub TextBox13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tb_Va_twc.TextChanged
        Try
            va_twc.ValMeas = Tb_Va_twc.Text
        Catch ex As Exception
            va_twc.ValMeas = 0
        End Try
        ' Divides the typed value by the factor for the selected index to bring it back to unit 0.
        ' For example, with Unit 6, 36 becomes 10. These divisors must stay in step with the
        ' multipliers and Max values in ComboBox11_SelectedIndexChanged and with
        ' TrackBar13_Scroll.
        Select Case va_twc.Unit
            ' Index 0 is the base unit and needs no division.
            Case 0
            Case 1
                va_twc.ValMeas /= 100
            Case 2
                va_twc.ValMeas /= 11811.024
            Case 3
                va_twc.ValMeas /= 196.85039
            Case 4
                va_twc.ValMeas /= 3.2808399
            Case 5
                va_twc.ValMeas /= 39.370079
            Case 6
                va_twc.ValMeas /= 3.6
            Case 7
                va_twc.ValMeas /= 1.9438445
            Case 8
                va_twc.ValMeas /= 2.2369363
            Case 9
                va_twc.ValMeas /= 3600
            Case 10
                va_twc.ValMeas /= 60
            Case 11
                va_twc.ValMeas /= 1.0936133
        End Select
    End Sub

    ''' <summary>
    ''' Keeps va_RT.ValMeas in unit 0 whenever Tb_Va_RT changes. It uses the same index-to-divisor
    ''' table as the va_twc handler.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tb_Va_RT.TextChanged
        Try
            va_RT.ValMeas = Tb_Va_RT.Text
        Catch ex As Exception
            va_RT.ValMeas = 0
        End Try
        ' Same divisors, in the same index order, as the va_twc handler and TrackBar7_Scroll.
        ' Changing one table without the others makes typed and dragged values disagree.
        Select Case va_RT.Unit
            ' For example, with Unit 10, typing 120 stores 2, and with Unit 9, typing 7200 stores
            ' 2.
            Case 0
            Case 1
                va_RT.ValMeas /= 100
            Case 2
                va_RT.ValMeas /= 11811.024
            Case 3
                va_RT.ValMeas /= 196.85039
            Case 4
                va_RT.ValMeas /= 3.2808399
            Case 5
                va_RT.ValMeas /= 39.370079
            Case 6
                va_RT.ValMeas /= 3.6
            Case 7
                va_RT.ValMeas /= 1.9438445
            Case 8
                va_RT.ValMeas /= 2.2369363
            Case 9
                va_RT.ValMeas /= 3600
            Case 10
                va_RT.ValMeas /= 60
            Case 11
                va_RT.ValMeas /= 1.0936133
        End Select
    End Sub

    ''' <summary>
    ''' Converts the Tb_Clo_RT text back to unit 0 of vest_RT. The same 0.155 factor appears in
    ''' TrackBar11_Scroll.
    ''' </summary>
    Private Sub TextBox12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tb_Clo_RT.TextChanged
        Try
            vest_RT.ValMeas = Tb_Clo_RT.Text
        Catch ex As Exception
            vest_RT.ValMeas = 0
        End Try
        Select Case vest_RT.Unit
            ' Index 0 stores the typed number unchanged.
            Case 0

            Case 1
                ' Unit 1 divides by 0.155, so typing 0.155 gives ValMeas 1.
                vest_RT.ValMeas /= 0.155
        End Select
    End Sub

    ''' <summary>
    ''' Converts the Tb_Met_RT text back to unit 0 of activ_RT. It divides by the same 58.15 as
    ''' TrackBar12_Scroll.
    ''' </summary>
    Private Sub TextBox11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tb_Met_RT.TextChanged
        Try
            activ_RT.ValMeas = Tb_Met_RT.Text
        Catch ex As Exception
            activ_RT.ValMeas = 0
        End Try
        Select Case activ_RT.Unit
            ' Index 0 stores the typed number unchanged.
            Case 0

            Case 1
                ' Unit 1 divides by 58.15, so typing 58.15 gives ValMeas 1.
                activ_RT.ValMeas /= 58.15
        End Select
    End Sub

    Private Sub TextBox10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tb_Rh_RT.TextChanged
        ' Humidity has no unit choice. The value is stored as typed, or as 0 when the text does
        ' not convert.
        Try
            rh_RT.ValMeas = Tb_Rh_RT.Text
        Catch ex As Exception
            rh_RT.ValMeas = 0
        End Try
    End Sub


    Private Sub TrackBar14_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Ta_twc.Scroll
        ' TrackBar Value is an integer, and dividing by activmax (10) gives one decimal per tick;
        ' for example, Value 235 shows 23.5. activmax is the scale for every bar in this form, not
        ' only the activity bar.
        ta_twc.ValDisplay = Tbar_Ta_twc.Value / activmax
        ' ValMeas is derived from the unrounded display value. For example, Value 500 shows 50.0,
        ' which in Unit 1 becomes 10 °C.
        Select Case ta_twc.Unit
            Case 0
                ta_twc.ValMeas = ta_twc.ValDisplay
            Case 1
                ta_twc.ValMeas = Fahrenheit_to_Celsius(ta_twc.ValDisplay)
        End Select
        ' The display is rounded only after ValMeas has been computed from it.
        ta_twc.ValDisplay = Arrotonda(ta_twc.ValDisplay, 1)
        ' Setting Text raises TextChanged when the text differs. That handler recomputes ValMeas
        ' from the text, replacing the value set above. The same happens in every Scroll handler.
        Tb_Ta_twc.Text = ta_twc.ValDisplay
        ' Runs after the Text assignment, so Ricalcola sees ValMeas as TextChanged rebuilt it from
        ' the text just written.
        Call Ricalcola()
    End Sub

    ''' <summary>
    ''' Bar-to-box path for ta_RT. It follows the same order as the ta_twc bar: scale the tick,
    ''' convert to Celsius, round, write the text, recalculate.
    ''' </summary>
    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Ta_RT.Scroll
        ta_RT.ValDisplay = Tbar_Ta_RT.Value / activmax
        ' For example, Value 320 in Unit 1 shows 32 and stores 0 °C.
        Select Case ta_RT.Unit
            Case 0
                ta_RT.ValMeas = ta_RT.ValDisplay
            Case 1
                ta_RT.ValMeas = Fahrenheit_to_Celsius(ta_RT.ValDisplay)
        End Select
        ta_RT.ValDisplay = Arrotonda(ta_RT.ValDisplay, 1)
        Tb_Ta_RT.Text = ta_RT.ValDisplay
        Call Ricalcola()
    End Sub

    ''' <summary>
    ''' Bar-to-box path for tr_RT. It uses the same scaling by activmax and the same Fahrenheit
    ''' branch.
    ''' </summary>
    Private Sub TrackBar9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Tmr_RT.Scroll
        tr_RT.ValDisplay = Tbar_Tmr_RT.Value / activmax
        Select Case tr_RT.Unit
            Case 0
                tr_RT.ValMeas = tr_RT.ValDisplay
            Case 1
                tr_RT.ValMeas = Fahrenheit_to_Celsius(tr_RT.ValDisplay)
        End Select
        ' Rounding happens after ValMeas is set, so it changes only the value shown.
        tr_RT.ValDisplay = Arrotonda(tr_RT.ValDisplay, 1)
        Tb_Tmr_RT.Text = tr_RT.ValDisplay
        Call Ricalcola()
    End Sub

    ''' <summary>
    ''' Maps the va_twc bar tick into the displayed unit, then divides back to unit 0 with the same
    ''' factors as TextChanged. For example, Unit 9 and Value 36000 show 3600 and store 1.
    ''' </summary>
    Private Sub TrackBar13_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbar_Va_twc.Scroll
        va_twc.ValDisplay = Tbar_Va_twc.Value / activmax
        Select Case va_twc.Unit
            Case 0
                va_twc.ValMeas = va_twc.ValDisplay
            Case 1
                va_twc.ValMeas = va_twc.ValDisplay / 100
            Case 2
                va_twc.ValMeas = va_twc.ValDisplay / 11811.024
            Case 3
                va_twc.ValMeas = va_twc.ValDisplay / 196.85039
            Case 4
                va_twc.ValMeas = va_twc.ValDisplay / 3.2808399
            Case 5
                va_twc.ValMeas = va_twc.ValDisplay / 39.370079
            Case 6
                va_twc.ValMeas = va_twc.ValDisplay / 3.6
            Case 7
                va_twc.ValMeas = va_twc.ValDisplay / 1.9438445
            Case 8
                va_twc.ValMeas = va_twc.ValDisplay / 2.2369363
            Case 9
                va_twc.ValMeas = va_twc.ValDisplay / 3600
            Case 10
                va_twc.ValMeas = va_twc.ValDisplay / 60
            Case 11
                va_twc.ValMeas = va_twc.ValDisplay / 1.0936133
        End Select
        ' Unlike the other bars, no rounding is applied here; the shown value is the tick divided
        ' by activmax.
        Tb_Va_twc.Text = va_twc.ValDisplay
        ' By this point TextChanged has already recomputed ValMeas from the text.
        Call Ricalcola()
    End Sub

    ''' <summary>
    ''' Does the va_RT counterpart of TrackBar13_Scroll. For example, Unit 6 and Value 360 show 36
    ''' and store 10.
    ''' </summary>
    Private Sub TrackBar7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Va_RT.Scroll
        va_RT.ValDisplay = Tbar_Va_RT.Value / activmax
        Select Case va_RT.Unit
            Case 0
                va_RT.ValMeas = va_RT.ValDisplay
            Case 1
                va_RT.ValMeas = va_RT.ValDisplay / 100
            Case 2
                va_RT.ValMeas = va_RT.ValDisplay / 11811.024
            Case 3
                va_RT.ValMeas = va_RT.ValDisplay / 196.85039
            Case 4
                va_RT.ValMeas = va_RT.ValDisplay / 3.2808399
            Case 5
                va_RT.ValMeas = va_RT.ValDisplay / 39.370079
            Case 6
                va_RT.ValMeas = va_RT.ValDisplay / 3.6
            Case 7
                va_RT.ValMeas = va_RT.ValDisplay / 1.9438445
            Case 8
                va_RT.ValMeas = va_RT.ValDisplay / 2.2369363
            Case 9
                va_RT.ValMeas = va_RT.ValDisplay / 3600
            Case 10
                va_RT.ValMeas = va_RT.ValDisplay / 60
            Case 11
                va_RT.ValMeas = va_RT.ValDisplay / 1.0936133
        End Select
        ' Writing the text raises TextChanged, which divides by the same factor again from the
        ' text.
        Tb_Va_RT.Text = va_RT.ValDisplay
        Call Ricalcola()
    End Sub

    ''' <summary>
    ''' Scales the vest_RT bar tick. For example, Value 15 shows 1.5, and in Unit 1 that stores 1.5
    ''' / 0.155, about 9.68.
    ''' </summary>
    Private Sub TrackBar11_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Clo_RT.Scroll
        vest_RT.ValDisplay = Tbar_Clo_RT.Value / activmax
        Select Case vest_RT.Unit
            Case 0
                vest_RT.ValMeas = vest_RT.ValDisplay
            Case 1
                vest_RT.ValMeas = vest_RT.ValDisplay / 0.155
        End Select
        ' Only the shown value is rounded. ValMeas keeps the full quotient until TextChanged
        ' replaces it.
        vest_RT.ValDisplay = Arrotonda(vest_RT.ValDisplay, 1)
        Tb_Clo_RT.Text = vest_RT.ValDisplay
        Call Ricalcola()
    End Sub

    ''' <summary>
    ''' Scales the activ_RT bar tick. For example, Value 1163 shows 116.3, which in Unit 1 stores
    ''' 116.3 / 58.15 = 2.
    ''' </summary>
    Private Sub TrackBar12_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Met_RT.Scroll
        activ_RT.ValDisplay = Tbar_Met_RT.Value / activmax
        Select Case activ_RT.Unit
            Case 0
                activ_RT.ValMeas = activ_RT.ValDisplay
            Case 1
                activ_RT.ValMeas = activ_RT.ValDisplay / 58.15
        End Select
        activ_RT.ValDisplay = Arrotonda(activ_RT.ValDisplay, 1)
        Tb_Met_RT.Text = activ_RT.ValDisplay
        Call Ricalcola()
    End Sub

    ''' <summary>
    ''' Humidity has no unit choice, so the scaled tick becomes both the displayed and the stored
    ''' value.
    ''' </summary>
    Private Sub TrackBar10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar_Rh_RT.Scroll
        rh_RT.ValDisplay = Tbar_Rh_RT.Value / activmax
        rh_RT.ValMeas = rh_RT.ValDisplay
        ' Humidity is rounded to three decimals, where the other bars use one.
        rh_RT.ValDisplay = Arrotonda(rh_RT.ValDisplay, 3)
        Tb_Rh_RT.Text = rh_RT.ValDisplay
        Call Ricalcola()
    End Sub

    Private Sub ComboBox14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbUm_Ta_twc.SelectedIndexChanged
        ' Unit still holds the previous index, because it is only updated inside the If below.
        Dim OldType As Integer = ta_twc.Unit
        ' Does nothing when the index is unchanged, so ValDisplay is not converted again and
        ' Ricalcola is not called twice.
        If OldType <> CbUm_Ta_twc.SelectedIndex Then
            ta_twc.Unit = CbUm_Ta_twc.SelectedIndex
            Select Case ta_twc.Unit
                ' ValDisplay is rebuilt from ValMeas, which stays in Celsius. Switching units back
                ' and forth therefore never piles up display rounding.
                Case 0
                    ta_twc.ValDisplay = Arrotonda(ta_twc.ValMeas, 1)
                    ta_twc.Min = -50.0
                    ta_twc.Max = 30.0
                ' The limits are rebuilt in the new unit from the same Celsius bounds: -50 to 30
                ' °C becomes -58 to 86 °F.
                Case 1
                    ta_twc.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta_twc.ValMeas), 1)
                    ta_twc.Min = Arrotonda(Celsius_to_Fahrenheit(-50.0), 1)
                    ta_twc.Max = Arrotonda(Celsius_to_Fahrenheit(30.0), 1)
            End Select
            ' Recalculates once the unit, display value and limits all agree with the new index.
            Call Ricalcola()
        End If
    End Sub


    ''' <summary>
    ''' Unit switch for ta_RT. It uses the same Celsius bounds, -50 to 30, and the same rebuild from
    ''' ValMeas as the ta_twc combo.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbUm_Ta_RT.SelectedIndexChanged
        Dim OldType As Integer
        OldType = ta_RT.Unit
        If OldType <> CbUm_Ta_RT.SelectedIndex Then
            ta_RT.Unit = CbUm_Ta_RT.SelectedIndex
            Select Case ta_RT.Unit
                Case 0
                    ' ValMeas is already in Celsius, so unit 0 only rounds it for display.
                    ta_RT.ValDisplay = Arrotonda(ta_RT.ValMeas, 1)
                    ta_RT.Min = -50.0
                    ta_RT.Max = 30.0
                Case 1
                    ' For example, ValMeas 10 °C shows 50 in Fahrenheit.
                    ta_RT.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta_RT.ValMeas), 1)
                    ta_RT.Min = Arrotonda(Celsius_to_Fahrenheit(-50.0), 1)
                    ta_RT.Max = Arrotonda(Celsius_to_Fahrenheit(30.0), 1)
            End Select
            Call Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Unit switch for tr_RT. It uses the same pattern and limits as the ta_RT combo.
    ''' </summary>
    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbUm_Tmr_RT.SelectedIndexChanged
        Dim OldType As Integer
        OldType = tr_RT.Unit
        If OldType <> CbUm_Tmr_RT.SelectedIndex Then
            tr_RT.Unit = CbUm_Tmr_RT.SelectedIndex
            Select Case tr_RT.Unit
                Case 0
                    tr_RT.ValDisplay = Arrotonda(tr_RT.ValMeas, 1)
                    tr_RT.Min = -50.0
                    tr_RT.Max = 30.0
                Case 1
                    ' The display is built from the stored Celsius value, never from the previous
                    ' display, so repeated switches do not drift.
                    tr_RT.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tr_RT.ValMeas), 1)
                    tr_RT.Min = Arrotonda(Celsius_to_Fahrenheit(-50.0), 1)
                    tr_RT.Max = Arrotonda(Celsius_to_Fahrenheit(30.0), 1)
            End Select
            Call Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Changes the unit shown for va_twc. The display value is rebuilt from ValMeas, which stays in
    ''' unit 0, and the limits are reset for the new unit.
    ''' </summary>
    Private Sub ComboBox11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbUm_Va_twc.SelectedIndexChanged
        Dim OldType As Integer
        OldType = va_twc.Unit
        If OldType <> CbUm_Va_twc.SelectedIndex Then
            va_twc.Unit = CbUm_Va_twc.SelectedIndex
            Select Case va_twc.Unit
                ' Every case sets Max to vamax times the factor that TextChanged and
                ' TrackBar13_Scroll divide by. For example, case 6 gives 50 × 3.6 = 180, so the
                ' limit stays 50 in unit 0 whatever unit is shown. A new unit needs a matching
                ' case at the same index in all three handlers.
                Case 0
                    ' Unit 0 uses vamax directly as the upper limit. The other cases hold that
                    ' limit already multiplied out.
                    va_twc.ValDisplay = va_twc.ValMeas
                    va_twc.Min = 0.0
                    va_twc.Max = vamax
                Case 1
                    ' Multiplies by the same factor that TextChanged divides by. For example,
                    ' ValMeas 2 shows 200 in Unit 1, and typing 200 back stores 2.
                    va_twc.ValDisplay = va_twc.ValMeas * 100
                    va_twc.Min = 0.0
                    va_twc.Max = 5000
                Case 2
                    va_twc.ValDisplay = va_twc.ValMeas * 11811.024
                    va_twc.Min = 0.0
                    va_twc.Max = 590551.2
                Case 3
                    va_twc.ValDisplay = va_twc.ValMeas * 196.85039
                    va_twc.Min = 0.0
                    va_twc.Max = 9842.5195
                Case 4
                    va_twc.ValDisplay = va_twc.ValMeas * 3.2808399
                    va_twc.Min = 0.0
                    va_twc.Max = 164.04199500000001
                Case 5
                    va_twc.ValDisplay = va_twc.ValMeas * 39.370079
                    va_twc.Min = 0.0
                    va_twc.Max = 1968.5039499999998
                Case 6
                    va_twc.ValDisplay = va_twc.ValMeas * 3.6
                    va_twc.Min = 0.0
                    va_twc.Max = 180
                Case 7
                    va_twc.ValDisplay = va_twc.ValMeas * 1.9438445
                    va_twc.Min = 0.0
                    va_twc.Max = 97.192225
                Case 8
                    va_twc.ValDisplay = va_twc.ValMeas * 2.2369363
                    va_twc.Min = 0.0
                    va_twc.Max = 111.84681499999999
                Case 9
                    va_twc.ValDisplay = va_twc.ValMeas * 3600
                    va_twc.Min = 0.0
                    va_twc.Max = 180000
                Case 10
                    va_twc.ValDisplay = va_twc.ValMeas * 60
                    va_twc.Min = 0.0
                    va_twc.Max = 3000
                Case 11
                    va_twc.ValDisplay = va_twc.ValMeas * 1.0936133
                    va_twc.Min = 0.0
                    va_twc.Max = 54.680665
            End Select
            ' Keeps seven decimals after the conversion, so 1.234567891 becomes 1.2345679.
            ' Math.Round rounds exact halves to the even neighbour.
            va_twc.ValDisplay *= 10000000.0
            va_twc.ValDisplay = Math.Round(va_twc.ValDisplay)
            va_twc.ValDisplay /= 10000000.0
            ' Ricalcola runs once the seven-decimal display value and the new limits are set.
            Call Ricalcola()
        End If
    End Sub
#End Region

#Region "Declaration"

    ' Variables

    'Constants

#End Region


End Class
