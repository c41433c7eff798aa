' Keeps six quantities (ta, tr, Pa, va, vest, activ) in step across a text box, a track bar and,
' except for Pa, a unit combo box, and calls ricalcola after each committed change. Each
' tipomisura keeps ValMeas in the unit-0 scale, and ValDisplay, Min and Max in the selected unit.
' TextChanged handlers turn typed text back into ValMeas on every edit. KeyDown handlers filter
' keys through nonNumberEntered for the KeyPress that follows, and on Enter clamp the value to
' Min/Max. Combo handlers rescale ValDisplay and the limits, and track bar handlers write their
' scaled value into the text box. A print routine reshapes the form for a landscape preview and
' then puts it back.
Partial Public Class FormCalcolatriceSeveriCaldi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls pair with the measures as follows: TextBox9, TrackBar1 and ComboBox7 with ta;
    ''' TextBox1, TrackBar2 and ComboBox1 with tr; TextBox2 and TrackBar3 with Pa; TextBox4,
    ''' TrackBar4 and ComboBox8 with va; TextBox5 and TrackBar5 with vest; TextBox3 with activ.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar

    ''' <summary>
    ''' Set by each KeyDown handler and read by Form1_KeyPress, which runs after KeyDown for the
    ''' same keystroke; True means the typed character is swallowed.
    ''' </summary>
    Private nonNumberEntered As Boolean

    ''' <summary>
    ''' Unit holds the selected combo index and ValMeas the value in the unit-0 scale, which is what
    ''' survives a unit change; ValDisplay, Min and Max are expressed in the selected unit.
    ''' </summary>
    Private ta As tipomisura
    Private tr As tipomisura
    Private tnw As tipomisura
    Private va As tipomisura
    Private Pa As tipomisura
    Private activ As tipomisura
    Private vest As tipomisura


    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged

        ' Skips the work when the stored unit is selected again, so a repeated event neither
        ' rescales nor recalculates.
        If ta.Unit <> ComboBox7.SelectedIndex Then
            ta.Unit = ComboBox7.SelectedIndex
            ' ValDisplay and the limits are rebuilt from ValMeas rather than from the old
            ' ValDisplay, so switching units back and forth does not pile up rounding; the unit-1
            ' limits go through the same Celsius_to_Fahrenheit call as the value.
            Select Case ta.Unit
                Case 0
                    ta.ValDisplay = Arrotonda(ta.ValMeas, 1)

                    ta.Min = -30
                    ta.Max = tamax

                Case 1
                    ta.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta.ValMeas), 1)

                    ta.Min = Arrotonda(Celsius_to_Fahrenheit(-30), 1)
                    ta.Max = Arrotonda(Celsius_to_Fahrenheit(tamax), 1)
            End Select

            ricalcola()
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged


        ' Same scheme as ComboBox7, with trmax as the unit-0 ceiling for tr.
        If tr.Unit <> ComboBox1.SelectedIndex Then
            tr.Unit = ComboBox1.SelectedIndex
            Select Case tr.Unit
                Case 0
                    tr.ValDisplay = Arrotonda(tr.ValMeas, 1)
                    tr.Min = -30
                    tr.Max = trmax
                Case 1
                    tr.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tr.ValMeas), 1)
                    tr.Min = Arrotonda(Celsius_to_Fahrenheit(-30), 1)
                    tr.Max = Arrotonda(Celsius_to_Fahrenheit(trmax), 1)
            End Select
            ricalcola()
        End If
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        ' Each case multiplies ValMeas by one factor and sets Max to 5 times that factor, so the
        ' range always matches 0 to 5 in unit 0; TextChanged and TrackBar4 divide by the same
        ' factors.
        If va.Unit <> ComboBox8.SelectedIndex Then
            va.Unit = ComboBox8.SelectedIndex
            Select Case va.Unit
                Case 0
                    va.ValDisplay = va.ValMeas
                    va.Min = 0
                    va.Max = 5
                Case 1
                    va.ValDisplay = va.ValMeas * trmax
                    va.Min = 0
                    va.Max = 5 * trmax
                Case 2
                    va.ValDisplay = va.ValMeas * 11811.024
                    va.Min = 0
                    va.Max = 5 * 11811.024
                Case 3      'feet/min
                    va.ValDisplay = va.ValMeas * 196.85039
                    va.Min = 0
                    va.Max = 5 * 196.85039
                Case 4      'feet/s
                    va.ValDisplay = va.ValMeas * 3.2808399
                    va.Min = 0
                    va.Max = 5 * 3.2808399
                Case 5      'inch/s
                    va.ValDisplay = va.ValMeas * 39.370079
                    va.Min = 0
                    ' 393.70079 / 2 equals 5 × 39.370079 = 196.850395, so this case keeps the same
                    ' 5-times-factor rule.
                    va.Max = 393.700790 / 2
                Case 6      'km/h
                    va.ValDisplay = va.ValMeas * 3.6
                    va.Min = 0
                    va.Max = 5 * 3.6
                Case 7      'nodi
                    va.ValDisplay = va.ValMeas * 1.9438445
                    va.Min = 0
                    va.Max = 5 * 1.9438445
                Case 8      'miglia/h
                    va.ValDisplay = va.ValMeas * 2.2369363
                    va.Min = 0
                    va.Max = 5 * 2.2369363
                Case 9          'm/h
                    va.ValDisplay = va.ValMeas * 3600
                    va.Min = 0
                    va.Max = 5 * 3600
                Case 10         'm/min
                    va.ValDisplay = va.ValMeas * 60
                    va.Min = 0
                    va.Max = 5 * 60
                Case 11
                    va.ValDisplay = va.ValMeas * 1.0936133
                    va.Min = 0
                    va.Max = 5 * 1.0936133
            End Select
            ' Rounds ValDisplay to seven decimals: ValMeas 0.1 in case 4 gives 0.32808399, times
            ' 10^7 is 3280839.9, rounded to 3280840, divided back to 0.328084. Math.Round rounds
            ' halves to even by default, and Min and Max are not rounded here.
            va.ValDisplay *= (10 ^ 7)
            va.ValDisplay = Math.Round(va.ValDisplay)
            va.ValDisplay /= (10 ^ 7)

            ricalcola()
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Unit 1 scales by 0.155 and shows three digits; its Max 0.31 is 0.155 × 2, matching the
        ' unit-0 Max of 2, and 0.0465 is 0.155 × 0.3.
        If vest.Unit <> ComboBox2.SelectedIndex Then
            vest.Unit = ComboBox2.SelectedIndex
            Select Case vest.Unit
                Case 0
                    vest.ValDisplay = Arrotonda(vest.ValMeas, 1)
                    vest.Min = vestmin
                    vest.Max = 2

                Case 1
                    vest.ValDisplay = Arrotonda(0.155 * vest.ValMeas, 3)
                    vest.Min = Arrotonda(0.0465, 3)
                    vest.Max = Arrotonda(0.31, 3)
            End Select

            ricalcola()
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If activ.Unit <> ComboBox3.SelectedIndex Then
            activ.Unit = ComboBox3.SelectedIndex
            ' Unit 1 scales by 58.15; Min 58.15 is 58.15 × 1, matching the unit-0 Min of 1, and
            ' Max 581.5 is 58.15 × 10.
            Select Case activ.Unit
                Case 0
                    activ.ValDisplay = Arrotonda(activ.ValMeas, 1)
                    activ.Min = 1
                    activ.Max = activmax

                Case 1
                    activ.ValDisplay = Arrotonda(58.15 * activ.ValMeas, 3)
                    activ.Min = Arrotonda(58.15, 3)
                    activ.Max = Arrotonda(581.5, 3)
            End Select
            ricalcola()
        End If
    End Sub



    Private Sub FormCalcolatrice5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown


        ' Reset on every key so that a rejected key does not block the next one.
        nonNumberEntered = False
        ' With Ctrl held the character is rejected; the checks below can only set the flag, never
        ' clear it, and Ctrl+Enter still takes the commit branch.
        If e.Control Then nonNumberEntered = True
        If e.KeyValue <> Keys.Return Then 'It's not ENTER      
            ' Top-row and numeric-pad digits leave the flag False.
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    'No digit
                    If e.KeyValue <> Keys.Back And (e.KeyValue <> Keys.Subtract Or e.KeyValue <> 189) _
                    And e.KeyValue <> Keys.Decimal _
                    And e.KeyValue <> Keys.OemPeriod Then
                        'No separator
                        If e.KeyValue <> 188 Then
                            ' Reached only by keys outside the accepted set; key code 188 and the
                            ' separator keys named above pass through.
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        Else
            ' Commit on Enter: CDbl follows the current culture, and empty or unparsable text
            ' becomes 0.
            Try
                vest.ValDisplay = CDbl(TextBox5.Text)
            Catch ex As Exception
                vest.ValDisplay = 0
            End Try
            ' Assigning Text raises TextChanged, which recomputes ValMeas from the new text and,
            ' in unit 1, divides it by 0.155, replacing the display-unit value just stored in
            ' ValMeas.
            If vest.ValDisplay > vest.Max Then
                vest.ValMeas = vest.Max
                vest.ValDisplay = vest.Max
                TextBox5.Text = vest.ValDisplay
            End If
            ' With Min not above Max, a value clamped to Max cannot also be below Min, so at most
            ' one clamp applies.
            If vest.ValDisplay < vest.Min Then
                vest.ValMeas = vest.Min
                vest.ValDisplay = vest.Min
                TextBox5.Text = vest.ValDisplay
            End If
            ' When no clamp applies, ValMeas is the value TextChanged already derived while
            ' typing, so ricalcola sees the converted entry.
            ricalcola()
        End If
    End Sub

    Private Sub FormCalcolatrice3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown

        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If e.KeyValue <> Keys.Return Then 'It's not ENTER      
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    'No digit
                    If e.KeyValue <> Keys.Back And (e.KeyValue <> Keys.Subtract Or e.KeyValue <> 189) _
                    And e.KeyValue <> Keys.Decimal _
                    And e.KeyValue <> Keys.OemPeriod Then
                        'No separator
                        If e.KeyValue <> 188 Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        Else
            ' Example: in unit 0 with Min 1, typing 0.5 and pressing Enter fails the Min check, so
            ' Text becomes 1 and TextChanged sets ValMeas to 1.
            Try
                activ.ValDisplay = CDbl(TextBox3.Text)
            Catch ex As Exception
                activ.ValDisplay = 0
            End Try
            If activ.ValDisplay > activ.Max Then
                activ.ValMeas = activ.Max
                activ.ValDisplay = activ.Max
                TextBox3.Text = activ.ValDisplay
            End If
            If activ.ValDisplay < activ.Min Then
                activ.ValMeas = activ.Min
                activ.ValDisplay = activ.Min
                TextBox3.Text = activ.ValDisplay
            End If
            ricalcola()
        End If
    End Sub

    Private Sub FormCalcolatrice9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If e.KeyValue <> Keys.Return Then 'It's not ENTER      
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    'No digit
                    If e.KeyValue <> Keys.Back And e.KeyValue <> Keys.Subtract And e.KeyValue <> 189 _
                    And e.KeyValue <> Keys.Decimal _
                    And e.KeyValue <> Keys.OemPeriod Then
                        'No separator
                        If e.KeyValue <> 188 Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        Else
            ' If the text fails to parse and 0 lies within Min..Max, no clamp rewrites the text
            ' and ValMeas keeps the 0 that TextChanged set in its own catch.
            Try
                ta.ValDisplay = CDbl(TextBox9.Text)
            Catch ex As Exception
                ta.ValDisplay = 0
            End Try
            If ta.ValDisplay > ta.Max Then
                ta.ValMeas = ta.Max
                ta.ValDisplay = ta.Max
                TextBox9.Text = ta.ValDisplay
            End If
            If ta.ValDisplay < ta.Min Then
                ta.ValMeas = ta.Min
                ta.ValDisplay = ta.Min
                TextBox9.Text = ta.ValDisplay
            End If

            ricalcola()
        End If
    End Sub




    Private Sub FormCalcolatrice1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If e.KeyValue <> Keys.Return Then 'It's not ENTER      
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    'No digit
                    If e.KeyValue <> Keys.Back And e.KeyValue <> Keys.Subtract And e.KeyValue <> 189 _
                    And e.KeyValue <> Keys.Decimal _
                    And e.KeyValue <> Keys.OemPeriod Then
                        'No separator
                        If e.KeyValue <> 188 Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        Else
            ' Same commit path as TextBox9, with tr and its Celsius scale kept in ValMeas by
            ' TextBox1_TextChanged.
            Try
                tr.ValDisplay = CDbl(TextBox1.Text)
            Catch ex As Exception
                tr.ValDisplay = 0
            End Try
            If tr.ValDisplay > tr.Max Then
                tr.ValMeas = tr.Max
                tr.ValDisplay = tr.Max
                TextBox1.Text = tr.ValDisplay
            End If
            If tr.ValDisplay < tr.Min Then
                tr.ValMeas = tr.Min
                tr.ValDisplay = tr.Min
                TextBox1.Text = tr.ValDisplay
            End If
            ricalcola()
        End If
    End Sub
    Private Sub FormCalcolatrice2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown

        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If e.KeyValue <> Keys.Return Then 'It's not ENTER      
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    'No digit
                    If e.KeyValue <> Keys.Back And e.KeyValue <> Keys.Subtract And e.KeyValue <> 189 _
                    And e.KeyValue <> Keys.Decimal _
                    And e.KeyValue <> Keys.OemPeriod Then
                        'No separator
                        If e.KeyValue <> 188 Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        Else
            Try
                Pa.ValDisplay = CDbl(TextBox2.Text)
            Catch ex As Exception
                Pa.ValDisplay = 0
            End Try
            If Pa.ValDisplay > Pa.Max Then
                Pa.ValMeas = Pa.Max
                Pa.ValDisplay = Pa.Max
                TextBox2.Text = Pa.ValDisplay
            End If
            If Pa.ValDisplay < Pa.Min Then
                Pa.ValMeas = Pa.Min
                Pa.ValDisplay = Pa.Min
                TextBox2.Text = Pa.ValDisplay
            End If
            ' Pa has no unit conversion, so its limits, ValDisplay and ValMeas share one scale.
            ricalcola()
        End If
    End Sub

    Private Sub FormCalcolatrice4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown

        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If e.KeyValue <> Keys.Return Then 'It's not ENTER      
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    'No digit
                    If e.KeyValue <> Keys.Back And e.KeyValue <> Keys.Subtract And e.KeyValue <> 189 _
                    And e.KeyValue <> Keys.Decimal _
                    And e.KeyValue <> Keys.OemPeriod Then
                        'No separator
                        If e.KeyValue <> 188 Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        Else
            Try
                va.ValDisplay = CDbl(TextBox4.Text)
            Catch ex As Exception
                va.ValDisplay = 0
            End Try
            ' Max here is 5 times the factor of the selected unit, e.g. 18 in unit 6, so 20 typed
            ' in that unit is cut back to 18.
            If va.ValDisplay > va.Max Then
                va.ValMeas = va.Max
                va.ValDisplay = va.Max
                TextBox4.Text = va.ValDisplay
            End If
            If va.ValDisplay < va.Min Then
                va.ValMeas = va.Min
                va.ValDisplay = va.Min
                TextBox4.Text = va.ValDisplay
            End If
            ricalcola()
        End If
    End Sub
    ''' <summary>
    ''' Shared by all six text boxes; the per-box KeyDown handler has already decided
    ''' nonNumberEntered for this keystroke.
    ''' </summary>
    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress, _
      TextBox4.KeyPress, TextBox9.KeyPress, TextBox5.KeyPress, TextBox3.KeyPress

        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
            Exit Sub
        Else
            ' Either '.' or ',' becomes Variabili.SeparatoreDecimale, so the text only ever holds
            ' the configured separator; other characters pass unchanged.
            If Variabili.SeparatoreDecimale = "," And e.KeyChar = CChar(".") Then
                e.KeyChar = CChar(",")
            ElseIf Variabili.SeparatoreDecimale = "." And e.KeyChar = CChar(",") Then
                e.KeyChar = CChar(".")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs on every edit, including Text assignments from code, and keeps va.ValMeas in unit 0 by
    ''' dividing by the factor ComboBox8 multiplies by: 18 in unit 6 gives 18 / 3.6 = 5.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        Try
            va.ValMeas = CDbl(TextBox4.Text)
        Catch ex As Exception
            ' Empty or partial text such as a lone minus sign fails CDbl and leaves ValMeas at 0
            ' until the text parses.
            va.ValMeas = 0
        End Try


        ' Unit 0 has no case, so the parsed value is kept as typed.
        Select Case va.Unit
            Case 1
                va.ValMeas /= trmax
            Case 2
                va.ValMeas /= 11811.024
            Case 3  'feet/min
                va.ValMeas /= 196.85039
            Case 4  'feet/s
                va.ValMeas /= 3.2808399
            Case 5  'inch/s
                va.ValMeas /= 39.370079
            Case 6  'km/h
                va.ValMeas /= 3.6
            Case 7  'nodi
                va.ValMeas /= 1.9438445
            Case 8  'miglia/h
                va.ValMeas /= 2.2369363
            Case 9          'm/h
                va.ValMeas /= 3600
            Case 10         'm/min
                va.ValMeas /= 60
            Case 11
                va.ValMeas /= 1.0936133
        End Select


    End Sub

    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        Try
            ta.ValMeas = CDbl(TextBox9.Text)
        Catch ex As Exception
            ta.ValMeas = 0
        End Try
        ' Unit 1 goes through Fahrenheit_to_Celsius, the counterpart of the Celsius_to_Fahrenheit
        ' call in ComboBox7, so ta.ValMeas stays on the unit-0 scale.
        Select Case ta.Unit
            Case 1
                ta.ValMeas = Fahrenheit_to_Celsius(ta.ValMeas)
        End Select


    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            tr.ValMeas = CDbl(TextBox1.Text)
        Catch ex As Exception
            tr.ValMeas = 0
        End Try
        ' Same as TextBox9 for tr; its unit-0 text is stored unchanged.
        Select Case tr.Unit
            Case 1
                tr.ValMeas = Fahrenheit_to_Celsius(tr.ValMeas)
        End Select
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

        Try
            ' Pa is stored exactly as typed, with no unit step.
            Pa.ValMeas = CDbl(TextBox2.Text)
        Catch ex As Exception
            Pa.ValMeas = 0
        End Try

    End Sub



    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Try
            vest.ValMeas = CDbl(TextBox5.Text)
        Catch ex As Exception
            vest.ValMeas = 0
        End Try
        ' Dividing by 0.155 undoes the ComboBox2 multiply: 0.31 in unit 1 gives 2.
        Select Case vest.Unit
            Case 1
                vest.ValMeas /= 0.155
        End Select
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        Try
            activ.ValMeas = CDbl(TextBox3.Text)
        Catch ex As Exception
            activ.ValMeas = 0
        End Try
        ' Dividing by 58.15 undoes the ComboBox3 multiply: 581.5 in unit 1 gives 10.
        Select Case activ.Unit
            Case 1
                activ.ValMeas /= 58.15
        End Select
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' The bar position divided by activmax gives the value in the selected unit; the same
        ' divisor is used by TrackBar2, TrackBar4, TrackBar5 and TrackBar6.
        ta.ValDisplay = TrackBar1.Value / activmax
        Select Case ta.Unit
            Case 0
                ta.ValMeas = ta.ValDisplay
            Case 1
                ta.ValMeas = Fahrenheit_to_Celsius(ta.ValDisplay)
        End Select
        ta.ValDisplay = Arrotonda(ta.ValDisplay, 1)
        ' Assigning Text raises TextChanged whenever the text changes, which recomputes ta.ValMeas
        ' from the rounded text and replaces the unrounded value set above.
        TextBox9.Text = ta.ValDisplay
        ricalcola()
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll

        ' Same as TrackBar1, writing tr into TextBox1.
        tr.ValDisplay = TrackBar2.Value / activmax
        Select Case tr.Unit
            Case 0
                tr.ValMeas = tr.ValDisplay
            Case 1
                tr.ValMeas = Fahrenheit_to_Celsius(tr.ValDisplay)
        End Select
        tr.ValDisplay = Arrotonda(tr.ValDisplay, 1)
        TextBox1.Text = tr.ValDisplay
        ricalcola()
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        ' Position divided by 1000: a value of 1234 gives 1.234, and rounding to three digits
        ' keeps that step.
        Pa.ValDisplay = TrackBar3.Value / 1000
        Pa.ValMeas = Pa.ValDisplay
        Pa.ValDisplay = Arrotonda(Pa.ValDisplay, 3)
        TextBox2.Text = Pa.ValDisplay
        ricalcola()
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        ' Unlike the other bars, the value reaches TextBox4 without rounding, and
        ' TextBox4_TextChanged then repeats this same division.
        va.ValDisplay = TrackBar4.Value / activmax
        Select Case va.Unit
            Case 0      'm/s
                va.ValMeas = va.ValDisplay
            Case 1
                va.ValMeas = va.ValDisplay / trmax
            Case 2
                va.ValMeas = va.ValDisplay / 11811.024
            Case 3  'feet/min
                va.ValMeas = va.ValDisplay / 196.85039
            Case 4  'feet/s
                va.ValMeas = va.ValDisplay / 3.2808399
            Case 5  'inch/s
                va.ValMeas = va.ValDisplay / 39.370079
            Case 6  'km/h
                va.ValMeas = va.ValDisplay / 3.6
            Case 7  'nodi
                va.ValMeas = va.ValDisplay / 1.9438445
            Case 8  'miglia/h
                va.ValMeas = va.ValDisplay / 2.2369363
            Case 9          'm/h
                va.ValMeas = va.ValDisplay / 3600
            Case 10         'm/min
                va.ValMeas = va.ValDisplay / 60
            Case 11
                va.ValMeas = va.ValDisplay / 1.0936133
        End Select
        TextBox4.Text = va.ValDisplay
        ricalcola()
    End Sub
    Private Sub TrackBar5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll
        ' Unit 1 divides by 0.155 as in TextBox5_TextChanged; the text write that follows triggers
        ' that handler again.
        vest.ValDisplay = TrackBar5.Value / activmax

        Select Case vest.Unit
            Case 0
                vest.ValMeas = vest.ValDisplay
            Case 1
                vest.ValMeas = vest.ValDisplay / 0.155

        End Select
        vest.ValDisplay = Arrotonda(vest.ValDisplay, 1)
        TextBox5.Text = vest.ValDisplay
        ricalcola()
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll
        ' Unit 1 divides by 58.15 as in TextBox3_TextChanged.
        activ.ValDisplay = TrackBar6.Value / activmax
        Select Case activ.Unit
            Case 0
                activ.ValMeas = activ.ValDisplay
            Case 1
                activ.ValMeas = activ.ValDisplay / 58.15
        End Select
        activ.ValDisplay = Arrotonda(activ.ValDisplay, 1)
        TextBox3.Text = activ.ValDisplay
        ricalcola()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Closing also ends any unsaved entry, since nothing here is committed on close.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Has no Handles clause in this class, so it only runs where it is attached to an event
    ''' elsewhere.
    ''' </summary>
    Private Sub PrintFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The MDI parent is saved and cleared while printing, then restored after Print returns.
        Dim f As Form = Me.MdiParent
        Me.MdiParent = Nothing
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        ToolStrip1.Visible = False
        ' Label39 and Label38 show StringaTesto(482) and StringaTesto(147) only during printing
        ' and are hidden again afterwards.
        Label39.Text = StringaTesto(482)
        Label38.Text = StringaTesto(147)
        Label39.Visible = True
        Label38.Visible = True
        ' The print size is 100 wider and 100 taller than the normal 956×679, leaving room for the
        ' panel shifted to (60, 30).
        Me.Size = New Size(1056, 779)
        Me.Panel1.Location = New Point(60, 30)
        Me.PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        ' With PrintToPreview the call shows a preview instead of printing directly;
        ' ClientAreaOnly leaves out the title bar and borders.
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        Me.MdiParent = f

        ' Restores the toolbar, labels, panel position and size in the reverse of the print setup,
        ' so the next print starts from the normal layout.
        ToolStrip1.Visible = True
        Label39.Visible = False
        Label38.Visible = False
        Me.Panel1.Location = New Point(0, 0)
        Me.Size = New Size(956, 679)
    End Sub


End Class
