' Computes a heat-stress index from wet-bulb, globe and air temperatures, then compares it with a
' limit chosen from the worker's metabolic rate, which comes from weight, height and activity
' level. Each input lives in a tipomisura record that holds a base-unit value (ValMeas) and a
' display value (ValDisplay). TextChanged handlers keep ValMeas in step with the text, KeyDown
' handlers clamp the value on Enter, and every change ends in ricalcola, which rewrites the boxes
' and runs Calcola_WBGT and then Calcola_WBGT_Limite. The fg_load flag mutes the handlers while
' Load fills the controls. Inputs are saved to and reopened from a twelve-line .wbg file and can
' be printed as a fixed-width report.
Imports System.IO


Public Class FormCalcolatriceCaldi

    Dim MetabolismoCalcolatrice As Double = 0.0
    ''' <summary>
    ''' True from construction until the end of Load. Every handler that starts with If fg_load Then
    ''' Exit Sub ignores the events Load raises while it fills the controls, so no recalculation
    ''' runs on half-set values.
    ''' </summary>
    Dim fg_load As Boolean = True
    ''' <summary>
    ''' Written as the first line of every saved .wbg file and checked by ApriFileAuto before it
    ''' reads one; also the base name of the text file written for printing.
    ''' </summary>
    Dim StrigaRiconoscimento As String = "Calc_WBGT"

    ''' <summary>
    ''' One input or result. Unit is the index chosen in its combo box: 0 is the first, base unit
    ''' and 1 the alternative. ValMeas is the value in the base unit that the formulas use, and
    ''' ValDisplay is the same value in the chosen unit. Min and Max are the allowed range in the
    ''' chosen unit, and KeyDown clamps against them.
    ''' </summary>
    Private Structure tipomisura
        Dim Unit As Integer
        Dim ValDisplay As Double
        Dim ValMeas As Double
        Dim Min As Double
        Dim Max As Double
    End Structure
    Dim testo As String
    Dim strFileName As String
    Dim objStreamToPrint As System.IO.StreamReader
    Dim objPrintFont As Font
    ''' <summary>
    ''' Set by each KeyDown handler and read by the KeyPress that follows for the same key, which
    ''' swallows the character when it is True.
    ''' </summary>
    Dim nonNumberEntered As Boolean

    ''' <summary>
    ''' Input ranges in base units: degrees Celsius for the three temperatures and the correction,
    ''' met for activity, kilograms for weight and metres for height. The unit handlers convert them
    ''' when the alternative unit is chosen.
    ''' </summary>
    Const tamax As Double = 70
    Const tamin As Double = -30
    Const tnwmax As Double = 70
    Const tnwmin As Double = -30
    Const tgmax As Double = 70
    Const tgmin As Double = -30
    Const activmax As Double = 10
    Const activmin As Double = 1
    Const cavmax As Double = 20
    Const cavmin As Double = 0
    Const pesomax As Double = 150
    Const pesomin As Double = 15
    Const altezzamax As Double = 2.5
    Const altezzamin As Double = 1

    Dim ta As tipomisura
    Dim tg As tipomisura
    Dim tnw As tipomisura
    ''' <summary>
    ''' Results: twbgt is the computed index and twbgtlim the limit taken from the metabolic rate.
    ''' For twbgteff only Unit is set; the corrected index label is built from other label texts.
    ''' </summary>
    Dim twbgtlim As tipomisura
    Dim twbgt As tipomisura
    Dim twbgteff As tipomisura
    Dim activ As tipomisura
    Dim cav As tipomisura
    Dim peso As tipomisura
    Dim altezza As tipomisura


    ''' <summary>
    ''' WBGT holds whichever of the indoor and outdoor weightings Esterno selects; WBGT_L holds the
    ''' limit picked from the band table.
    ''' </summary>
    Dim WBGT_L As Double
    Dim WBGT As Double
    Dim WBGT_interno_esterno_no_irr As Double
    Dim WBGT_esterno_con_irr As Double

    ''' <summary>
    ''' Mirrors of the three radio-button pairs. PersonaCalc chooses the column of limits and
    ''' Esterno chooses the outdoor formula. Aria_stan is saved and printed but is not read by
    ''' either calculation.
    ''' </summary>
    Dim Aria_stan As Boolean
    Dim PersonaCalc As Boolean
    Dim Esterno As Boolean

    ''' <summary>
    ''' Rounds to ncifre decimals by scaling with 10^ncifre (activmax is 10), rounding to a whole
    ''' number and scaling back. Math.Round with no mode rounds halves to even, so Arrotonda(2.25,
    ''' 1) goes 22.5 → 22 → 2.2, while Arrotonda(29.14, 1) gives 29.1. ncifre is an Integer, so the
    ''' power is stored as a whole number.
    ''' </summary>
    Private Function Arrotonda(ByVal Valx As Double, ByVal ncifre As Integer) As Double
        ncifre = activmax ^ ncifre
        Valx = Valx * ncifre
        Valx = Math.Round(Valx)
        Valx = Valx / ncifre
        Return Valx
    End Function

    ''' <summary>
    ''' Works from the Celsius ValMeas of the three temperatures, so it must run after the
    ''' TextChanged handlers have refreshed them. Both weightings are computed and Esterno picks
    ''' one. With the defaults (tnw 28, tg 30, ta 35) the indoor form gives 0.7·28 + 0.3·30 = 28.6
    ''' and the outdoor form gives 19.6 + 6 + 3.5 = 29.1. The result is rounded to one decimal in
    ''' the unit ComboBox9 set and written to Label_WBGT, whose text ricalcola reads back.
    ''' </summary>
    Private Sub Calcola_WBGT()

        WBGT_interno_esterno_no_irr = 0.7 * tnw.ValMeas + 0.3 * tg.ValMeas
        WBGT_esterno_con_irr = 0.7 * tnw.ValMeas + 0.2 * tg.ValMeas + 0.1 * ta.ValMeas

        If Esterno = False Then
            WBGT = WBGT_interno_esterno_no_irr
        Else
            WBGT = WBGT_esterno_con_irr
        End If

        twbgt.ValMeas = WBGT

        Select Case twbgt.Unit
            Case 0 : twbgt.ValDisplay = Arrotonda(twbgt.ValMeas, 1)
            Case 1 : twbgt.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(twbgt.ValMeas), 1)
        End Select
        Label_WBGT.Text = twbgt.ValDisplay

    End Sub

    ''' <summary>
    ''' Derives the metabolic rate, then picks the limit from a banded table held in the text
    ''' resources. Body surface area comes from the DuBois formula (weight in kg, height in m). It
    ''' is multiplied by the activity in met and by 58.15 W/m² per met. The defaults of 75 kg, 1.8 m
    ''' and 1.5 met give about 1.94 m² and about 169. The rate is shown in Label_MET before the band
    ''' lookup.
    ''' </summary>
    Private Sub Calcola_WBGT_Limite()
        Dim Metabolismo As Double
        Dim Dubois As Double = 0.0
        Dubois = 0.202 * peso.ValMeas ^ 0.425 * altezza.ValMeas ^ 0.725
        MetabolismoCalcolato = Math.Round(Dubois * activ.ValMeas * 58.15, 3)
        Metabolismo = MetabolismoCalcolato

        Label_MET.Text = MetabolismoCalcolato

        If PersonaCalc Then
            If Metabolismo <= Convert.ToDouble(StringaTesto(3207)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3212))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3207)) And Metabolismo <= Convert.ToDouble(StringaTesto(3208)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3213))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3208)) And Metabolismo <= Convert.ToDouble(StringaTesto(3209)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3214))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3209)) And Metabolismo <= Convert.ToDouble(StringaTesto(3210)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3215))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3210)) And Metabolismo <= Convert.ToDouble(StringaTesto(3211)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3216))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3211)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3216))
            Else
            End If
        Else
            If Metabolismo <= Convert.ToDouble(StringaTesto(3207)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3217))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3207)) And Metabolismo <= Convert.ToDouble(StringaTesto(3208)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3218))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3208)) And Metabolismo <= Convert.ToDouble(StringaTesto(3209)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3219))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3209)) And Metabolismo <= Convert.ToDouble(StringaTesto(3210)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3220))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3210)) And Metabolismo <= Convert.ToDouble(StringaTesto(3211)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3221))
            ElseIf Metabolismo > Convert.ToDouble(StringaTesto(3211)) Then
                WBGT_L = Convert.ToDouble(StringaTesto(3221))
            Else
            End If
        End If

        ' The limit is stored in Celsius and, like the index, shown rounded to one decimal in the
        ' unit ComboBox10 chose.
        twbgtlim.ValMeas = WBGT_L

        Select Case twbgtlim.Unit
            Case 0 : twbgtlim.ValDisplay = Arrotonda(twbgtlim.ValMeas, 1)
            Case 1 : twbgtlim.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(twbgtlim.ValMeas), 1)
        End Select

        Label_WBGTlimite.Text = twbgtlim.ValDisplay

    End Sub

    ''' <summary>
    ''' The refresh every input handler ends with. Writing each ValDisplay into its box comes first:
    ''' whenever a text changes, its TextChanged handler re-parses it and converts it back into
    ''' ValMeas, so the formulas below see what is now shown. The calculations run next. The range
    ''' labels are rewritten last so they follow any unit switch that changed Min and Max.
    ''' </summary>
    Private Sub ricalcola()
        TextBox9.Text = tnw.ValDisplay
        TextBox1.Text = tg.ValDisplay
        TextBox2.Text = ta.ValDisplay
        TextBox4.Text = activ.ValDisplay
        TextBox_CAV_VAL.Text = cav.ValDisplay
        TextBox_peso.Text = peso.ValDisplay
        TextBox_altezza.Text = altezza.ValDisplay

        Calcola_WBGT()
        ' The corrected index is the shown index plus the correction text, both in their displayed
        ' units and parsed under the current culture; 29.1 + 0 gives 29.1. The printed report
        ' reuses this label text.
        Dim temp As Double = Convert.ToDouble(Label_WBGT.Text) + Convert.ToDouble(TextBox_CAV_VAL.Text)
        Label_WBGTeff.Text = temp.ToString

        WBGTeffCalcolato = temp

        ' Runs after the index so both result labels are current. It depends only on weight,
        ' height, activity and PersonaCalc.
        Calcola_WBGT_Limite()

        Label5.Text = tnw.Min
        Label9.Text = tnw.Max
        Label15.Text = tg.Min
        Label13.Text = tg.Max
        Label33.Text = ta.Min
        Label17.Text = ta.Max
        Label35.Text = activ.Min
        Label34.Text = activ.Max
        Label21.Text = cav.Min
        Label20.Text = cav.Max

        Label12.Text = peso.Min
        Label11.Text = peso.Max
        Label23.Text = altezza.Min
        Label22.Text = altezza.Max

    End Sub

    ''' <summary>
    ''' Sends a snapshot of the form's client area to print preview. For the capture the form is
    ''' detached from its MDI parent, the toolbar is hidden, two heading labels are shown, the form
    ''' is enlarged with the panel shifted, and the background turns white. Afterwards the parent,
    ''' toolbar, labels, position, 800×643 size and AliceBlue colours are restored.
    ''' </summary>
    Private Sub PrintFormToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Panel1.BackColor = System.Drawing.Color.White
        ToolStrip1.BackColor = System.Drawing.Color.White

        'memorizza il valore del form padre
        Dim Frmtemp = Me.MdiParent
        ' The previous parent is held in Frmtemp so it can be reattached once printing returns.
        Me.MdiParent = Nothing

        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview

        ToolStrip1.Visible = False

        Label39.Text = StringaTesto(482)
        Label38.Text = StringaTesto(129)
        Label39.Visible = True
        Label38.Visible = True
        Me.Size = New Size(900, 750)
        Panel1.Location = New System.Drawing.Point(60, 30)

        Me.PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

        Me.MdiParent = Frmtemp
        ToolStrip1.Visible = True

        Label39.Visible = False
        Label38.Visible = False
        Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Size = New Size(800, 643)

        Panel1.BackColor = System.Drawing.Color.AliceBlue
        ToolStrip1.BackColor = System.Drawing.Color.AliceBlue


    End Sub
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills captions and defaults while fg_load is set, loads the working values from the boxes
    ''' and computes once. It then opens a pending file if one is flagged, and only then clears
    ''' fg_load.
    ''' </summary>
    Private Sub FormCalcolatriceCaldi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load



        fg_load = True

        Me.Text = StringaTesto(329) & ": " & StringaTesto(109)

        ' Defaults are built with SeparatoreDecimale so the text converts to a Double in the
        ' ValMeas assignments below.
        TextBox9.Text = "28" & SeparatoreDecimale & "0"
        TextBox1.Text = "30" & SeparatoreDecimale & "0"
        TextBox2.Text = "35" & SeparatoreDecimale & "0"
        TextBox4.Text = "1" & SeparatoreDecimale & "5"

        Label26.Text = StringaTesto(445)
        Label_MET.Text = ""


        TextBox_CAV_VAL.Text = "0"
        Label14.Text = StringaTesto(3235)

        Label16.Text = TXT_LABEL(100)
        TextBox_peso.Text = "75"
        ' Weight and height each have a single unit, and their combo boxes are disabled below, so
        ' their TextChanged handlers do no conversion.
        ComboBox6.Items.Clear()
        ComboBox6.Items.Add(StringaTesto(3222))
        ComboBox6.Text = StringaTesto(3222)

        Label24.Text = TXT_LABEL(101)
        TextBox_altezza.Text = "1" & SeparatoreDecimale & "8"
        ComboBox8.Items.Clear()
        ComboBox8.Items.Add(StringaTesto(3223))
        ComboBox8.Text = StringaTesto(3223)


        ComboBox6.Enabled = False
        ComboBox8.Enabled = False

        ' ValMeas is set from the text by implicit String-to-Double conversion. Every Unit starts
        ' at 0, so ValDisplay equals ValMeas and the ranges are the base-unit constants.
        tnw.ValMeas = TextBox9.Text
        tnw.ValDisplay = tnw.ValMeas
        tnw.Unit = 0
        tnw.Min = tnwmin
        tnw.Max = tnwmax

        tg.ValMeas = TextBox1.Text
        tg.ValDisplay = tg.ValMeas
        tg.Unit = 0
        tg.Min = tgmin
        tg.Max = tgmax

        ta.ValMeas = TextBox2.Text
        ta.ValDisplay = ta.ValMeas
        ta.Unit = 0
        ta.Min = tamin
        ta.Max = tamax

        activ.ValMeas = TextBox4.Text
        activ.ValDisplay = activ.ValMeas
        activ.Unit = 0
        activ.Min = activmin
        activ.Max = activmax

        cav.ValMeas = TextBox_CAV_VAL.Text
        cav.ValDisplay = cav.ValMeas
        cav.Unit = 0
        cav.Min = cavmin
        cav.Max = cavmax

        peso.ValMeas = TextBox_peso.Text
        peso.ValDisplay = peso.ValMeas
        peso.Unit = 0
        peso.Min = pesomin
        peso.Max = pesomax

        altezza.ValMeas = TextBox_altezza.Text
        altezza.ValDisplay = altezza.ValMeas
        altezza.Unit = 0
        altezza.Min = altezzamin
        altezza.Max = altezzamax

        Label_CAV.Text = StringaTesto(3153)


        ToolStripButton2.Text = StringaTesto(2)
        ToolStripButton2.ToolTipText = StringaTesto(2)
        ToolStripButton3.Text = StringaTesto(30)
        ToolStripButton3.ToolTipText = StringaTesto(30)

        ToolStripDropDownButton1.Text = StringaTesto(476)
        ToolStripDropDownButton1.ToolTipText = StringaTesto(476)


        ToolStripButton5.Text = StringaTesto(6)
        ToolStripButton5.ToolTipText = StringaTesto(6)

        Label19.Text = StringaTesto(488)
        Label36.Text = StringaTesto(489)
        Label37.Text = StringaTesto(490)

        Label18.Text = StringaTesto(491)
        Label44.Text = StringaTesto(492)
        Label4.Text = StringaTesto(493)
        Label8.Text = TXT_LABEL(1062)
        Label2.Text = StringaTesto(495)
        Label3.Text = StringaTesto(496)
        Label6.Text = StringaTesto(497)

        Label7.Text = StringaTesto(498)
        Label10.Text = StringaTesto(499)

        ' The captions for the pairs sit in separate labels. The pairs are 1/2, 3/4 and 5/6, and
        ' only 1, 4 and 6 have handlers. Buttons 1, 4 and 6 start checked, which sets all three
        ' flags below to True.
        RadioButton1.Text = ""
        RadioButton2.Text = ""
        RadioButton3.Text = ""
        RadioButton4.Text = ""
        RadioButton5.Text = ""
        RadioButton6.Text = ""
        RadioButton1.Checked = True
        RadioButton4.Checked = True
        RadioButton6.Checked = True


        ' Each unit combo lists the base unit first, so SelectedIndex serves as the Unit code 0 or
        ' 1 stored in the matching record.
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(StringaTesto(340))
        ComboBox1.Items.Add(StringaTesto(370))
        ComboBox1.Text = ComboBox1.Items(0)

        ComboBox7.Items.Clear()
        ComboBox7.Items.Add(StringaTesto(340))
        ComboBox7.Items.Add(StringaTesto(370))
        ComboBox7.Text = ComboBox7.Items(0)

        ComboBox2.Items.Clear()
        ComboBox2.Items.Add(StringaTesto(340))
        ComboBox2.Items.Add(StringaTesto(370))
        ComboBox2.Text = ComboBox2.Items(0)

        ComboBox3.Items.Clear()
        ComboBox3.Items.Add(StringaTesto(438))
        ComboBox3.Items.Add(StringaTesto(439))
        ComboBox3.Text = ComboBox3.Items(0)

        ComboBox9.Items.Clear()
        ComboBox9.Items.Add(StringaTesto(340))
        ComboBox9.Items.Add(StringaTesto(370))
        ComboBox9.Text = ComboBox9.Items(0)

        ComboBox10.Items.Clear()
        ComboBox10.Items.Add(StringaTesto(340))
        ComboBox10.Items.Add(StringaTesto(370))
        ComboBox10.Text = ComboBox10.Items(0)

        ComboBox5.Items.Clear()
        ComboBox5.Items.Add(StringaTesto(3233))
        ComboBox5.Items.Add(StringaTesto(3234))
        ComboBox5.Text = ComboBox5.Items(0)

        ComboBox4.Items.Clear()
        ComboBox4.Items.Add(StringaTesto(340))
        ComboBox4.Items.Add(StringaTesto(370))
        ComboBox4.Text = ComboBox4.Items(0)

        ' The flags are read from the buttons directly because the CheckedChanged handlers return
        ' early while fg_load is True.
        PersonaCalc = False
        Aria_stan = False
        Esterno = False
        If RadioButton1.Checked Then PersonaCalc = True
        If RadioButton4.Checked Then Aria_stan = True
        If RadioButton6.Checked Then Esterno = True



        ' Computes the index, then runs the full refresh, which computes it again along with the
        ' limit.
        Calcola_WBGT()
        ricalcola()

        ' Setting Checked to the value it already has raises no CheckedChanged. These lines
        ' come before the file, whose buttons they would otherwise undo.
        RadioButton1.Checked = True
        RadioButton4.Checked = True
        RadioButton6.Checked = True

        'Apre automaticamente file relativo al valore
        If AperturaAutomaticaFile = True Then
            AperturaAutomaticaFile = False
            ApriFileAuto(FileDiLavoro)
        End If


        ' Cleared last; from here on each user change recomputes.
        fg_load = False


    End Sub


    Private Sub ApriFileAuto(ByVal strfile As String)
        Try

            Dim righe() As String
            righe = File.ReadAllLines(strfile)


            ' A file whose first line is not exactly the recognition string is rejected before any
            ' field changes.
            If righe(0) = StrigaRiconoscimento Then

                tnw.ValMeas = righe(1)
                ' The unit is restored by matching the saved item text against the combo's items.
                ' A unit text that is not among them matches neither case and leaves Unit and
                ' ValDisplay as they were.
                ComboBox7.Text = righe(2)
                Select Case ComboBox7.Text
                    Case ComboBox7.Items(0)
                        tnw.ValDisplay = Arrotonda(tnw.ValMeas, 1)
                        tnw.Unit = 0
                    Case ComboBox7.Items(1)
                        tnw.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tnw.ValMeas), 1)
                        tnw.Unit = 1
                End Select

                tg.ValMeas = righe(3)
                ComboBox1.Text = righe(4)
                Select Case ComboBox1.Text
                    Case ComboBox1.Items(0)
                        tg.ValDisplay = Arrotonda(tg.ValMeas, 1)
                        tg.Unit = 0
                    Case ComboBox1.Items(1)
                        tg.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tg.ValMeas), 1)
                        tg.Unit = 1
                End Select

                ta.ValMeas = righe(5)
                ComboBox2.Text = righe(6)
                Select Case ComboBox2.Text
                    Case ComboBox2.Items(0)
                        ta.ValDisplay = Arrotonda(ta.ValMeas, 1)
                        ta.Unit = 0
                    Case ComboBox2.Items(1)
                        ta.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta.ValMeas), 1)
                        ta.Unit = 1
                End Select

                activ.ValMeas = righe(7)
                ComboBox3.Text = righe(8)
                Select Case ComboBox3.Text
                    Case ComboBox3.Items(0)
                        activ.ValDisplay = activ.ValMeas
                        activ.Unit = 0
                    Case ComboBox3.Items(1)
                        ' Activity is saved in met; the second unit shows it multiplied by 58.15,
                        ' so 1.5 met appears as 87.225.
                        activ.ValDisplay = 58.15 * activ.ValMeas
                        activ.Unit = 1
                End Select

                ' The flags were written as Boolean text, so implicit conversion turns True or
                ' False back into values. Any other text throws and lands in the Catch.
                Aria_stan = righe(9)
                PersonaCalc = righe(10)
                Esterno = righe(11)
                ' The buttons show the file's flags; checking one unchecks its pair.
                If PersonaCalc Then RadioButton1.Checked = True Else RadioButton2.Checked = True
                If Aria_stan Then RadioButton4.Checked = True Else RadioButton3.Checked = True
                If Esterno Then RadioButton6.Checked = True Else RadioButton5.Checked = True

                ' ricalcola writes the rebuilt display values into the boxes, and their
                ' TextChanged handlers convert them back to base units before the calculations
                ' run.
                ricalcola()

            Else
                'Messaggio errore
                MsgBox(StringaTesto(480), MsgBoxStyle.Critical)
            End If

        Catch ex As Exception
            ' A short or non-numeric file is not recognised either; Load goes on to clear fg_load.
            MsgBox(StringaTesto(480), MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a .wbg file, starting in CartellaDiLavoro. Cancelling the dialog leaves
    ''' the current inputs untouched.
    ''' </summary>
    Private Sub apriFile()
        With OpenFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .Filter = "wbg files (*.wbg)|*.wbg"
            .FilterIndex = 1
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ApriFileAuto(OpenFileDialog1.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Buttons 1 and 2 are a pair, so checking either one raises this handler for button 1, with
    ''' Checked True or False. Handlers 4 and 6 work the same way for their pairs. Each change
    ''' recomputes.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If fg_load Then Exit Sub
        If RadioButton1.Checked = True Then
            PersonaCalc = True
        Else
            PersonaCalc = False
        End If
        ricalcola()
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If fg_load Then Exit Sub
        If RadioButton4.Checked = True Then
            Aria_stan = True
        Else
            Aria_stan = False
        End If
        ricalcola()
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If fg_load Then Exit Sub
        If RadioButton6.Checked = True Then
            Esterno = True
        Else
            Esterno = False
        End If
        ricalcola()
    End Sub

    ''' <summary>
    ''' Only the display unit of the index changes. ricalcola recomputes it from Celsius and rounds
    ''' it in the new unit. The comparison skips the refresh when the combo is set to the unit
    ''' already held, as happens in the ComboBox7 cascade.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If fg_load Then Exit Sub

        If twbgt.Unit <> ComboBox9.SelectedIndex Then
            twbgt.Unit = ComboBox9.SelectedIndex

            ricalcola()
        End If
    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        If fg_load Then Exit Sub

        If twbgtlim.Unit <> ComboBox10.SelectedIndex Then
            twbgtlim.Unit = ComboBox10.SelectedIndex

            ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Switching the wet-bulb unit converts its display value and range. It then pushes the same
    ''' index to the globe, air, correction and three result combos, so every temperature shares one
    ''' unit. Each of those combos raises its own handler, which converts its own value and
    ''' recomputes. The activity combo is left alone.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If fg_load Then Exit Sub

        If tnw.Unit <> ComboBox7.SelectedIndex Then
            tnw.Unit = ComboBox7.SelectedIndex

            Select Case tnw.Unit
                Case 0
                    tnw.ValDisplay = Arrotonda(tnw.ValMeas, 1)
                    tnw.Min = tnwmin
                    tnw.Max = tnwmax
                Case 1
                    tnw.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tnw.ValMeas), 1)
                    ' Min and Max go through the same conversion as the value, so the Enter clamp
                    ' compares numbers in the shown unit.
                    tnw.Min = Arrotonda(Celsius_to_Fahrenheit(tnwmin), 1)
                    tnw.Max = Arrotonda(Celsius_to_Fahrenheit(tnwmax), 1)
            End Select

            ComboBox1.SelectedIndex = ComboBox7.SelectedIndex
            ComboBox2.SelectedIndex = ComboBox7.SelectedIndex
            ComboBox5.SelectedIndex = ComboBox7.SelectedIndex
            ComboBox9.SelectedIndex = ComboBox7.SelectedIndex
            ComboBox4.SelectedIndex = ComboBox7.SelectedIndex
            ComboBox10.SelectedIndex = ComboBox7.SelectedIndex

            ricalcola()

        End If

    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If fg_load Then Exit Sub
        If tg.Unit <> ComboBox1.SelectedIndex Then
            tg.Unit = ComboBox1.SelectedIndex

            Select Case tg.Unit
                Case 0
                    tg.ValDisplay = Arrotonda(tg.ValMeas, 1)
                    tg.Min = tgmin
                    tg.Max = tgmax
                Case 1
                    tg.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tg.ValMeas), 1)
                    tg.Min = Arrotonda(Celsius_to_Fahrenheit(tgmin), 1)
                    tg.Max = Arrotonda(Celsius_to_Fahrenheit(tgmax), 1)
            End Select
            ricalcola()
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If fg_load Then Exit Sub
        If ta.Unit <> ComboBox2.SelectedIndex Then
            ta.Unit = ComboBox2.SelectedIndex

            Select Case ta.Unit
                Case 0
                    ta.ValDisplay = Arrotonda(ta.ValMeas, 1)
                    ta.Min = tamin
                    ta.Max = tamax
                Case 1
                    ta.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta.ValMeas), 1)
                    ta.Min = Arrotonda(Celsius_to_Fahrenheit(tamin), 1)
                    ta.Max = Arrotonda(Celsius_to_Fahrenheit(tamax), 1)
            End Select
            ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' The second activity unit is met times 58.15, so the range of 1–10 met becomes 58.15–581.5,
    ''' each rounded to one decimal.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If fg_load Then Exit Sub
        If activ.Unit <> ComboBox3.SelectedIndex Then
            activ.Unit = ComboBox3.SelectedIndex

            Select Case activ.Unit
                Case 0
                    activ.ValDisplay = Arrotonda(activ.ValMeas, 1)
                    activ.Min = activmin
                    activ.Max = activmax
                Case 1
                    activ.ValDisplay = Arrotonda(58.15 * activ.ValMeas, 1)
                    activ.Min = Arrotonda(58.15, 1)
                    activ.Max = Arrotonda(581.5, 1)
            End Select
            ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Decides, before KeyPress, whether the character is kept. Main-row and keypad digits,
    ''' Backspace, minus, period and comma pass. Any other key, or any key with Ctrl held, sets
    ''' nonNumberEntered. Enter types nothing; it commits instead, and the text is parsed, clamped
    ''' and recomputed.
    ''' </summary>
    Private Sub FormCalcolatrice9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        nonNumberEntered = False
        If e.Control = True Then nonNumberEntered = True
        If e.KeyValue <> 13 Then               'Enter
            If e.KeyValue < 48 Or e.KeyValue > 57 Then  'number
                If e.KeyValue < 96 Or e.KeyValue > 105 Then 'See if it is not a keypad number
                    If e.KeyValue <> 8 Then              'Backspace
                        If e.KeyValue <> 109 And e.KeyValue <> 189 Then '-
                            If e.KeyValue <> 110 And e.KeyValue <> 190 Then  'Period
                                If e.KeyValue <> 188 Then 'comma
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then               'Enter
            Try
                ' Text that does not parse, including empty text, counts as 0 before clamping and
                ' may then be raised to Min.
                tnw.ValDisplay = CType(TextBox9.Text, Double)
            Catch ex As Exception
                tnw.ValDisplay = 0.0
            End Try

            ' A value outside Min..Max is replaced by the nearer bound and written back to the
            ' box; in Celsius, 80 becomes 70. Writing the box raises TextChanged, which recomputes
            ' ValMeas from the new text.
            If tnw.ValDisplay > tnw.Max Then
                tnw.ValMeas = tnw.Max
                tnw.ValDisplay = tnw.Max
                TextBox9.Text = tnw.ValDisplay
            End If
            If tnw.ValDisplay < tnw.Min Then
                tnw.ValMeas = tnw.Min
                tnw.ValDisplay = tnw.Min
                TextBox9.Text = tnw.ValDisplay
            End If
            ricalcola()
        End If

    End Sub

    ''' <summary>
    ''' Same key filter and Enter commit as the wet-bulb box, applied to the globe temperature and
    ''' its range.
    ''' </summary>
    Private Sub FormCalcolatrice1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        nonNumberEntered = False
        If e.Control = True Then nonNumberEntered = True
        If e.KeyValue <> 13 Then               'Enter
            If e.KeyValue < 48 Or e.KeyValue > 57 Then  'number
                If e.KeyValue < 96 Or e.KeyValue > 105 Then 'See if it is not a keypad number
                    If e.KeyValue <> 8 Then              'Backspace
                        If e.KeyValue <> 109 And e.KeyValue <> 189 Then '-
                            If e.KeyValue <> 110 And e.KeyValue <> 190 Then  'Period
                                If e.KeyValue <> 188 Then 'comma
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then               'Enter
            Try
                tg.ValDisplay = CType(TextBox1.Text, Double)
            Catch ex As Exception
                tg.ValDisplay = 0.0
            End Try

            If tg.ValDisplay > tg.Max Then
                tg.ValMeas = tg.Max
                tg.ValDisplay = tg.Max
                TextBox1.Text = tg.ValDisplay
            End If
            If tg.ValDisplay < tg.Min Then
                tg.ValMeas = tg.Min
                tg.ValDisplay = tg.Min
                TextBox1.Text = tg.ValDisplay
            End If
            ricalcola()
        End If

    End Sub

    ''' <summary>
    ''' Same key filter and Enter commit, applied to the air temperature and its range.
    ''' </summary>
    Private Sub FormCalcolatrice2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        nonNumberEntered = False
        If e.Control = True Then nonNumberEntered = True
        If e.KeyValue <> 13 Then               'Enter
            If e.KeyValue < 48 Or e.KeyValue > 57 Then  'number
                If e.KeyValue < 96 Or e.KeyValue > 105 Then 'See if it is not a keypad number
                    If e.KeyValue <> 8 Then              'Backspace
                        If e.KeyValue <> 109 And e.KeyValue <> 189 Then '-
                            If e.KeyValue <> 110 And e.KeyValue <> 190 Then  'Period
                                If e.KeyValue <> 188 Then 'comma
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then               'Enter
            Try
                ta.ValDisplay = CType(TextBox2.Text, Double)
            Catch ex As Exception
                ta.ValDisplay = 0.0
            End Try

            If ta.ValDisplay > ta.Max Then
                ta.ValMeas = ta.Max
                ta.ValDisplay = ta.Max
                TextBox2.Text = ta.ValDisplay
            End If
            If ta.ValDisplay < ta.Min Then
                ta.ValMeas = ta.Min
                ta.ValDisplay = ta.Min
                TextBox2.Text = ta.ValDisplay
            End If
            ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the temperature filters, this one lets no minus key through, so a negative activity
    ''' cannot be typed. Enter commits against 1–10 met, or the 58.15-times range in the second
    ''' unit.
    ''' </summary>
    Private Sub FormCalcolatrice4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        nonNumberEntered = False
        If e.Control = True Then nonNumberEntered = True
        If e.KeyValue <> 13 Then               'Enter
            If e.KeyValue < 48 Or e.KeyValue > 57 Then  'number
                If e.KeyValue < 96 Or e.KeyValue > 105 Then 'See if it is not a keypad number
                    If e.KeyValue <> 8 Then              'Backspace
                        If e.KeyValue <> 110 And e.KeyValue <> 190 Then  'Period
                            If e.KeyValue <> 188 Then 'comma
                                nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then               'Enter
            Try
                activ.ValDisplay = CType(TextBox4.Text, Double)
            Catch ex As Exception
                activ.ValDisplay = 0.0
            End Try

            If activ.ValDisplay > activ.Max Then
                activ.ValMeas = activ.Max
                activ.ValDisplay = activ.Max
                TextBox4.Text = activ.ValDisplay
            End If
            If activ.ValDisplay < activ.Min Then
                activ.ValMeas = activ.Min
                activ.ValDisplay = activ.Min
                TextBox4.Text = activ.ValDisplay
            End If
            ricalcola()
        End If

    End Sub


    ''' <summary>
    ''' Runs after KeyDown. It drops the character that KeyDown flagged and maps either decimal key
    ''' to SeparatoreDecimale: with a comma separator, a typed period enters as a comma, so the text
    ''' stays parsable.
    ''' </summary>
    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox9.KeyPress, TextBox2.KeyPress, TextBox4.KeyPress, TextBox1.KeyPress, TextBox_CAV_VAL.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        Else
            If SeparatoreDecimale = "," And e.KeyChar = "." Then
                e.KeyChar = ","
            ElseIf SeparatoreDecimale = "." And e.KeyChar = "," Then
                e.KeyChar = "."
            End If
        End If
    End Sub


    ''' <summary>
    ''' Keeps activity's ValMeas in met on every keystroke. Text in the second unit is divided by
    ''' 58.15, so 87.2 gives about 1.5. Text that does not parse counts as 0.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        Try
            activ.ValMeas = CType(TextBox4.Text, Double)
        Catch ex As Exception
            activ.ValMeas = 0.0
        End Try
        Select Case activ.Unit
            Case 1
                activ.ValMeas /= 58.15
        End Select
    End Sub


    ''' <summary>
    ''' Keeps ValMeas in Celsius on every keystroke, converting back when the box shows the second
    ''' unit. Text that does not parse counts as 0.
    ''' </summary>
    Private Sub TextBox9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        Try
            tnw.ValMeas = CType(TextBox9.Text, Double)
        Catch ex As Exception
            tnw.ValMeas = 0.0
        End Try
        Select Case tnw.Unit
            Case 1
                tnw.ValMeas = Fahrenheit_to_Celsius(tnw.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Same conversion as the wet-bulb box, for the globe temperature.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            tg.ValMeas = CType(TextBox1.Text, Double)
        Catch ex As Exception
            tg.ValMeas = 0.0
        End Try
        Select Case tg.Unit
            Case 1
                tg.ValMeas = Fahrenheit_to_Celsius(tg.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Same conversion as the wet-bulb box, for the air temperature.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Try
            ta.ValMeas = CType(TextBox2.Text, Double)
        Catch ex As Exception
            ta.ValMeas = 0.0
        End Try
        Select Case ta.Unit
            Case 1
                ta.ValMeas = Fahrenheit_to_Celsius(ta.ValMeas)
        End Select
    End Sub


    ''' <summary>
    ''' Writes the inputs as twelve lines in the order ApriFileAuto reads them: the recognition
    ''' string; value and unit item text for wet-bulb, globe, air and activity; then Aria_stan,
    ''' PersonaCalc and Esterno as Boolean text. The values are the base-unit ValMeas in the current
    ''' culture's number format, so the unit lines only tell the reader how to display them. The
    ''' correction, weight and height are not written.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim scrittura As String = StrigaRiconoscimento & Environment.NewLine
        scrittura = scrittura & tnw.ValMeas & Environment.NewLine
        scrittura = scrittura & ComboBox7.SelectedItem & Environment.NewLine
        scrittura = scrittura & tg.ValMeas & Environment.NewLine
        scrittura = scrittura & ComboBox1.SelectedItem & Environment.NewLine
        scrittura = scrittura & ta.ValMeas & Environment.NewLine
        scrittura = scrittura & ComboBox2.SelectedItem & Environment.NewLine
        scrittura = scrittura & activ.ValMeas & Environment.NewLine
        scrittura = scrittura & ComboBox3.SelectedItem & Environment.NewLine

        scrittura = scrittura & Aria_stan & Environment.NewLine
        scrittura = scrittura & PersonaCalc & Environment.NewLine
        scrittura = scrittura & Esterno & Environment.NewLine


        'IMPOSTAZIONI PER IL DIALOG
        With SaveFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .DefaultExt = "wbg"
            .Filter = "wbg files (*.wbg)|*.wbg"
            .FilterIndex = 1
            .OverwritePrompt = True
        End With
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                strFileName = SaveFileDialog1.FileName
                ' The dialog returns a full path, and Path.Combine returns its second argument
                ' unchanged when that argument is rooted, so the file lands where the user chose.
                Dim filePath As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, strFileName)
                My.Computer.FileSystem.WriteAllText(filePath, scrittura, False)
                ' Refreshes the parent's file trees so the new file appears, but only when an item
                ' is selected in them.
                If MDIParent1.ExpTree1.SelectedItem IsNot Nothing Then MDIParent1.ExpTree1.Refresh()
                If MDIParent1.ExpTree2.SelectedItem IsNot Nothing Then MDIParent1.ExpTree2.Refresh()
            Catch ex As Exception
                Throw ex
            End Try
        End If

    End Sub


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        apriFile()
    End Sub
    ''' <summary>
    ''' Draws one page of the report from objStreamToPrint, which must be open before Print is
    ''' called. nLines is how many rows of the font fit in the margin height. LeftMargin counts the
    ''' rows drawn on this page and sets each row's y position below the 50-unit top margin.
    ''' </summary>
    Private Sub objPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim yPos As Single = 0
        Dim LeftMargin As Integer = 0

        Dim nLines As Single = 0

        Dim marginLeft As Single = 50

        Dim marginTop As Single = 50
        nLines = e.MarginBounds.Height / objPrintFont.GetHeight(e.Graphics)

        Dim sLine As String = objStreamToPrint.ReadLine()
        'Do until the bottom of the print area or end of file is reached. 
        While LeftMargin < nLines And sLine IsNot Nothing

            yPos = marginTop + (LeftMargin * objPrintFont.GetHeight(e.Graphics))

            'print each line of the file. 
            e.Graphics.DrawString(sLine, objPrintFont, System.Drawing.Brushes.Black, marginLeft, yPos, New System.Drawing.StringFormat())
            LeftMargin += 1
            ' The next line is read only while room remains. When the page fills, sLine still
            ' holds the last printed line, and the next page starts with a fresh ReadLine.
            If LeftMargin < nLines Then
                sLine = objStreamToPrint.ReadLine()
            End If
        End While
        'If more lines exist, print another page. 
        If sLine IsNot Nothing AndAlso objStreamToPrint.Peek() <> -1 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub
    ''' <summary>
    ''' Builds a fixed-width text report of inputs, flags and results, saves it as
    ''' StrigaRiconoscimento.txt under DirectFiles (replacing any earlier one), then prints that
    ''' file through PrintDialog1 and objPrintDocument_PrintPage.
    ''' </summary>
    Private Sub PrintDatiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton1.Click

        Dim olen As Integer
        Dim osom As Integer = 60

        strFileName = DirectFiles & "\" & StrigaRiconoscimento & ".txt"
        'If the file exists, delete it
        If File.Exists(strFileName) Then
            File.Delete(strFileName)
        End If

        testo = StringaTesto(482) & Environment.NewLine

        testo += Environment.NewLine

        testo += StringaTesto(329) & ": " & StringaTesto(109)

        testo += Environment.NewLine + Environment.NewLine & Environment.NewLine & Environment.NewLine & StringaTesto(129) & Environment.NewLine & Environment.NewLine & Environment.NewLine

        ' Columns are made with spaces. A For from the text length to osom adds 61 − length
        ' spaces, so a 20-character caption gets 41 and each value starts at column 62. Each value
        ' is then padded to 11 characters before its unit. Text longer than its column gets no
        ' padding.
        olen = StringaTesto(419).Length
        testo = testo & StringaTesto(419)
        For i = olen To osom
            testo = testo & " "
        Next
        olen = StringaTesto(479).Length
        testo = testo & StringaTesto(479)
        For i = olen To 10
            testo = testo & " "
        Next
        testo = testo & StringaTesto(478)
        testo = testo & Environment.NewLine & Environment.NewLine

        olen = StringaTesto(491).Length
        testo = testo & StringaTesto(491)
        For i = olen To osom
            testo = testo & " "
        Next

        ' Values are printed as shown on screen, in the unit named by the combo item that follows
        ' them.
        olen = CType(tnw.ValDisplay, String).Length
        testo = testo & CType(tnw.ValDisplay, String)
        For i = olen To 10
            testo = testo & " "
        Next

        testo = testo & ComboBox7.SelectedItem

        testo = testo & Environment.NewLine


        olen = StringaTesto(492).Length
        testo = testo & StringaTesto(492)
        For i = olen To osom
            testo = testo & " "
        Next

        olen = CType(tg.ValDisplay, String).Length
        testo = testo & CType(tg.ValDisplay, String)
        For i = olen To 10
            testo = testo & " "
        Next

        testo = testo & ComboBox1.SelectedItem
        testo = testo & Environment.NewLine

        olen = StringaTesto(493).Length
        testo = testo & StringaTesto(493)
        For i = olen To osom
            testo = testo & " "
        Next

        olen = CType(ta.ValDisplay, String).Length
        testo = testo & CType(ta.ValDisplay, String)
        For i = olen To 10
            testo = testo & " "
        Next

        testo = testo & ComboBox2.SelectedItem
        testo = testo & Environment.NewLine
        testo = testo & Environment.NewLine

        olen = StringaTesto(494).Length
        testo = testo & StringaTesto(494)
        For i = olen To osom
            testo = testo & " "
        Next

        olen = CType(activ.ValDisplay, String).Length
        testo = testo & CType(activ.ValDisplay, String)
        For i = olen To 10
            testo = testo & " "
        Next

        testo = testo & ComboBox3.SelectedItem
        testo = testo & Environment.NewLine

        olen = StringaTesto(3153).Length
        testo = testo & StringaTesto(3153)
        For i = olen To osom
            testo = testo & " "
        Next

        olen = CType(cav.ValDisplay, String).Length
        testo = testo & CType(cav.ValDisplay, String)
        For i = olen To 10
            testo = testo & " "
        Next


        testo = testo & ComboBox5.SelectedItem
        testo = testo & Environment.NewLine

        ' The yes/no rows pad the caption to 71 characters, then print StringaTesto(498) when the
        ' flag is True and (499) otherwise.
        testo = testo & Environment.NewLine & Label2.Text
        olen = Label2.Text.Length
        For i = olen To osom + 10
            testo = testo & " "
        Next
        If PersonaCalc Then
            testo = testo & StringaTesto(498)
        Else
            testo = testo & StringaTesto(499)
        End If


        testo = testo & Environment.NewLine & Label3.Text
        olen = Label3.Text.Length
        For i = olen To osom + 10
            testo = testo & " "
        Next
        If Aria_stan Then
            testo = testo & StringaTesto(498)
        Else
            testo = testo & StringaTesto(499)
        End If


        testo = testo & Environment.NewLine & Label6.Text
        olen = Label6.Text.Length
        For i = olen To osom + 10
            testo = testo & " "
        Next

        If Esterno Then
            testo = testo & StringaTesto(498)
        Else
            testo = testo & StringaTesto(499)
        End If


        testo = testo & Environment.NewLine + Environment.NewLine & Label36.Text
        olen = Label36.Text.Length
        For i = olen To osom
            testo = testo & " "
        Next

        olen = CType(twbgt.ValDisplay, String).Length
        testo = testo & CType(twbgt.ValDisplay, String)
        For i = olen To 10
            testo = testo & " "
        Next

        testo = testo & ComboBox9.SelectedItem
        testo = testo & Environment.NewLine

        testo = testo & Label14.Text
        olen = Label14.Text.Length
        For i = olen To osom
            testo = testo & " "
        Next
        testo = testo & Label_WBGTeff.Text
        olen = Label_WBGTeff.Text.Length
        For i = olen To 10
            testo = testo & " "
        Next
        testo = testo & ComboBox4.SelectedItem
        testo = testo & Environment.NewLine

        testo = testo & Label37.Text
        olen = Label37.Text.Length
        For i = olen To osom
            testo = testo & " "
        Next

        olen = CType(twbgtlim.ValDisplay, String).Length
        testo = testo & CType(twbgtlim.ValDisplay, String)
        For i = olen To 10
            testo = testo & " "
        Next

        testo = testo & ComboBox10.SelectedItem


        ' The whole report is written before the dialog opens; printing reads it back line by
        ' line.
        File.WriteAllText(strFileName, testo)


        ' Declare the PrintDocument object.
        Dim objPrintDocument As New System.Drawing.Printing.PrintDocument
        objPrintDocument.DocumentName = "Text File Print Demo"

        ' set up the print dialog


        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        ' The document is attached to the dialog so the chosen printer settings can be copied onto
        ' it afterwards.
        PrintDialog1.Document = objPrintDocument

        ' did the user click OK on the print dialog?

        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            'open the file 
            objStreamToPrint = New StreamReader(strFileName)
            'open the print font 
            objPrintFont = New Font("Courier new", 10)
            ' add the event handler
            AddHandler objPrintDocument.PrintPage, AddressOf objPrintDocument_PrintPage
            'set the printer name
            objPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
            ' kick off the printing process ... rest is handled by the events

            Try
                ' Print raises PrintPage synchronously until HasMorePages is False. Finally closes
                ' the reader even if printing throws, then clears it for the next run.
                objPrintDocument.Print()
            Finally
                objStreamToPrint.Close()
                objStreamToPrint = Nothing
            End Try
        End If


    End Sub


    ''' <summary>
    ''' This handler has no fg_load check. During Load the Unit comparison stops it, because ta.Unit
    ''' is already 0 when ComboBox2 is set to its first item.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ta.Unit <> ComboBox2.SelectedIndex Then
            ta.Unit = ComboBox2.SelectedIndex

            Select Case ta.Unit
                Case 0
                    ta.ValDisplay = Arrotonda(ta.ValMeas, 1)
                    ta.Min = tamin
                    ta.Max = tamax
                Case 1
                    ta.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta.ValMeas), 1)
                    ta.Min = Arrotonda(Celsius_to_Fahrenheit(tamin), 1)
                    ta.Max = Arrotonda(Celsius_to_Fahrenheit(tamax), 1)
            End Select
            ricalcola()

        End If
    End Sub

    ''' <summary>
    ''' Stores the unit of the corrected index and recomputes. Like the air handler, it relies on
    ''' the Unit comparison during Load.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If twbgteff.Unit <> ComboBox4.SelectedIndex Then
            twbgteff.Unit = ComboBox4.SelectedIndex

            ricalcola()
        End If

    End Sub

    ''' <summary>
    ''' Key filter and Enter commit for the correction box, against 0–20, or 0–36 in the second
    ''' unit.
    ''' </summary>
    Private Sub TextBox3_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_CAV_VAL.KeyDown
        nonNumberEntered = False
        If e.Control = True Then nonNumberEntered = True
        If e.KeyValue <> 13 Then               'Enter
            If e.KeyValue < 48 Or e.KeyValue > 57 Then  'number
                If e.KeyValue < 96 Or e.KeyValue > 105 Then 'See if it is not a keypad number
                    If e.KeyValue <> 8 Then              'Backspace
                        If e.KeyValue <> 109 Or e.KeyValue <> 189 Then '-
                            If e.KeyValue <> 110 And e.KeyValue <> 190 Then  'Period
                                If e.KeyValue <> 188 Then 'comma
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then               'Enter
            Try
                cav.ValDisplay = CType(TextBox_CAV_VAL.Text, Double)
            Catch ex As Exception
                cav.ValDisplay = 0.0
            End Try

            If cav.ValDisplay > cav.Max Then
                cav.ValMeas = cav.Max
                cav.ValDisplay = cav.Max
                TextBox_CAV_VAL.Text = cav.ValDisplay
            End If
            If cav.ValDisplay < cav.Min Then
                cav.ValMeas = cav.Min
                cav.ValDisplay = cav.Min
                TextBox_CAV_VAL.Text = cav.ValDisplay
            End If
            ricalcola()
        End If
    End Sub

    Private Sub TextBox3_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CAV_VAL.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        Else
            If SeparatoreDecimale = "," And e.KeyChar = "." Then
                e.KeyChar = ","
            ElseIf SeparatoreDecimale = "." And e.KeyChar = "," Then
                e.KeyChar = "."
            End If
        End If
    End Sub

    ''' <summary>
    ''' The correction is a temperature difference: in Fahrenheit it is divided by 1.8, with no
    ''' 32 offset.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_CAV_VAL.TextChanged
        Try
            cav.ValMeas = CType(TextBox_CAV_VAL.Text, Double)
        Catch ex As Exception
            cav.ValMeas = 0.0
        End Try
        If cav.Unit = 1 Then cav.ValMeas = cav.ValMeas / 1.8
    End Sub

    ''' <summary>
    ''' The correction is a difference, so switching units scales by 1.8 with no offset: 5 becomes
    ''' 9.0 and the range 0–20 becomes 0–36. The converted value is clamped to the new range before
    ''' the refresh.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If fg_load Then Exit Sub

        If cav.Unit <> ComboBox5.SelectedIndex Then
            cav.Unit = ComboBox5.SelectedIndex

            Select Case cav.Unit
                Case 0
                    cav.ValDisplay = Arrotonda(cav.ValMeas, 1)
                    cav.Min = cavmin
                    cav.Max = cavmax
                Case 1
                    cav.ValDisplay = Arrotonda(cav.ValMeas * 1.8, 1)
                    cav.Min = Arrotonda(cavmin * 1.8, 1)
                    cav.Max = Arrotonda(cavmax * 1.8, 1)
            End Select
            If cav.ValDisplay > cav.Max Then
                cav.ValMeas = cav.Max
                cav.ValDisplay = cav.Max
            End If
            If cav.ValDisplay < cav.Min Then
                cav.ValMeas = cav.Min
                cav.ValDisplay = cav.Min
            End If
            ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Key filter and Enter commit for weight, against 15–150 kg.
    ''' </summary>
    Private Sub TextBox_peso_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_peso.KeyDown
        nonNumberEntered = False
        If e.Control = True Then nonNumberEntered = True
        If e.KeyValue <> 13 Then               'Enter
            If e.KeyValue < 48 Or e.KeyValue > 57 Then  'number
                If e.KeyValue < 96 Or e.KeyValue > 105 Then 'See if it is not a keypad number
                    If e.KeyValue <> 8 Then              'Backspace
                        If e.KeyValue <> 109 Or e.KeyValue <> 189 Then '-
                            If e.KeyValue <> 110 And e.KeyValue <> 190 Then  'Period
                                If e.KeyValue <> 188 Then 'comma
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then               'Enter
            Try
                peso.ValDisplay = CType(TextBox_peso.Text, Double)
            Catch ex As Exception
                peso.ValDisplay = 0.0
            End Try

            If peso.ValDisplay > peso.Max Then
                peso.ValMeas = peso.Max
                peso.ValDisplay = peso.Max
                TextBox_peso.Text = peso.ValDisplay
            End If
            If peso.ValDisplay < peso.Min Then
                peso.ValMeas = peso.Min
                peso.ValDisplay = peso.Min
                TextBox_peso.Text = peso.ValDisplay
            End If
            ricalcola()
        End If
    End Sub

    Private Sub TextBox_peso_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_peso.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        Else
            If SeparatoreDecimale = "," And e.KeyChar = "." Then
                e.KeyChar = ","
            ElseIf SeparatoreDecimale = "." And e.KeyChar = "," Then
                e.KeyChar = "."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Weight has one unit, so the text is taken as kilograms directly. Text that does not parse
    ''' counts as 0.
    ''' </summary>
    Private Sub TextBox_peso_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_peso.TextChanged
        Try
            peso.ValMeas = CType(TextBox_peso.Text, Double)
        Catch ex As Exception
            peso.ValMeas = 0.0
        End Try
    End Sub

    ''' <summary>
    ''' Key filter and Enter commit for height, against 1–2.5 m.
    ''' </summary>
    Private Sub TextBox_altezza_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_altezza.KeyDown
        nonNumberEntered = False
        If e.Control = True Then nonNumberEntered = True
        If e.KeyValue <> 13 Then               'Enter
            If e.KeyValue < 48 Or e.KeyValue > 57 Then  'number
                If e.KeyValue < 96 Or e.KeyValue > 105 Then 'See if it is not a keypad number
                    If e.KeyValue <> 8 Then              'Backspace
                        If e.KeyValue <> 109 Or e.KeyValue <> 189 Then '-
                            If e.KeyValue <> 110 And e.KeyValue <> 190 Then  'Period
                                If e.KeyValue <> 188 Then 'comma
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then               'Enter
            Try
                altezza.ValDisplay = CType(TextBox_altezza.Text, Double)
            Catch ex As Exception
                altezza.ValDisplay = 0.0
            End Try

            If altezza.ValDisplay > altezza.Max Then
                altezza.ValMeas = altezza.Max
                altezza.ValDisplay = altezza.Max
                TextBox_altezza.Text = altezza.ValDisplay
            End If
            If altezza.ValDisplay < altezza.Min Then
                altezza.ValMeas = altezza.Min
                altezza.ValDisplay = altezza.Min
                TextBox_altezza.Text = altezza.ValDisplay
            End If
            ricalcola()
        End If
    End Sub

    Private Sub TextBox_altezza_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_altezza.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        Else
            If SeparatoreDecimale = "," And e.KeyChar = "." Then
                e.KeyChar = ","
            ElseIf SeparatoreDecimale = "." And e.KeyChar = "," Then
                e.KeyChar = "."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Height has one unit, so the text is taken as metres directly. Text that does not parse
    ''' counts as 0.
    ''' </summary>
    Private Sub TextBox_altezza_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_altezza.TextChanged
        Try
            altezza.ValMeas = CType(TextBox_altezza.Text, Double)
        Catch ex As Exception
            altezza.ValMeas = 0.0
        End Try
    End Sub


End Class
