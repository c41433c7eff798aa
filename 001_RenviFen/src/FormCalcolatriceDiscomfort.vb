' A discomfort calculator form with seven text-box inputs. Each input is a tipomisura that pairs a
' value in its base unit (ValMeas) with the value shown in the chosen unit (ValDisplay); these
' feed closed-form formulas whose results fill labels and three ZedGraph charts. Typing updates
' ValMeas through the TextChanged handlers, Enter copies the text into ValDisplay and calls
' Ricalcola, and a unit change recomputes ValDisplay from ValMeas before calling Ricalcola.
' Ricalcola writes ValDisplay back into the boxes first, so ValMeas is re-derived from what is
' shown, then runs the formulas, which leave their results in the calc_ fields it reads. Inputs
' can be saved to and reloaded from a line-based .dmf file and printed as a space-padded text
' report.
Imports ZedGraph
Imports System.Drawing.Printing

Public Class FormCalcolatriceDiscomfort
    ''' <summary>
    ''' True from construction until the end of Load. While it is set, the tah and tak unit handlers
    ''' return at once, so the defaults and an automatically opened file can set those units without
    ''' the two combos re-syncing each other.
    ''' </summary>
    Dim fg_load = True
    ''' <summary>
    ''' Set by each KeyDown handler and read by Form1_KeyPress, which runs after it for the same
    ''' key, to decide whether the typed character is swallowed.
    ''' </summary>
    Dim nonNumberEntered As Boolean
    ''' <summary>
    ''' A .dmf file is accepted only if its first line matches this text. ToolStripButton3 writes it
    ''' as that line, and the print handler also uses it to name its text file.
    ''' </summary>
    Dim StrigaRiconoscimento As String = "Calc_Discomfort"
    Dim testo As String
    ''' <summary>
    ''' Holds whichever path was set last: the saved .dmf file or the print text file.
    ''' </summary>
    Dim strFileName As String
    ''' <summary>
    ''' Open only while a print job runs. The print click handler creates it,
    ''' objPrintDocument_PrintPage reads it page by page, and it is closed and set to Nothing once
    ''' Print returns.
    ''' </summary>
    Dim objStreamToPrint As IO.StreamReader
    ''' <summary>
    ''' A fixed-pitch font, used both to measure line height and to draw, so the space-padded report
    ''' columns line up on paper.
    ''' </summary>
    Dim objPrintFont As Font

    ''' <summary>
    ''' One input quantity. ValMeas is the value in the base unit that every formula takes (Celsius
    ''' for the temperatures). ValDisplay is the same value in the unit picked in the matching combo
    ''' box. Unit is that combo's index, kept so the handlers can tell a real unit change and
    ''' convert typed text back.
    ''' </summary>
    Private Structure tipomisura
        Dim Unit As Integer
        Dim ValDisplay As Double
        Dim ValMeas As Double
    End Structure

    Dim ta As tipomisura
    Dim tah As tipomisura
    Dim tab As tipomisura
    Dim tak As tipomisura
    Dim taf As tipomisura
    ''' <summary>
    ''' tu has no unit combo, so its ValMeas and ValDisplay hold the same number.
    ''' </summary>
    Dim tu As tipomisura
    Dim va As tipomisura
    Dim tpr As tipomisura

    'variabili di output
    Dim calc_DR As Double
    ''' <summary>
    ''' Each calc_ field holds the raw result of its formula, written as a side effect by the
    ''' Calcola functions. Ricalcola reads these fields rather than the return values, so the labels
    ''' can show values below the floor of 1 that the functions return for the charts.
    ''' </summary>
    Dim calc_PD_tak As Double
    Dim calc_PD_tf As Double
    Dim calc_PD_sc As Double
    Dim calc_PD_pf As Double
    Dim calc_PD_sf As Double
    Dim calc_PD_pc As Double

    Private Sub FormCalcolatriceDiscomfort_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        fg_load = True
        ToolStripButton2.Text = StringaTesto(2)
        ToolStripButton2.ToolTipText = StringaTesto(2)
        ToolStripButton3.Text = StringaTesto(30)
        ToolStripButton3.ToolTipText = StringaTesto(30)
        ToolStripDropDownButton1.Text = StringaTesto(476)
        ToolStripDropDownButton1.ToolTipText = StringaTesto(476)
        ToolStripButton5.Text = StringaTesto(6)
        ToolStripButton5.ToolTipText = StringaTesto(6)
        Me.Text = StringaTesto(427)
        Me.Label1.Text = StringaTesto(363)
        Me.Label_tab.Text = StringaTesto(421)
        Me.Label_tu.Text = StringaTesto(424)
        Me.Label_va.Text = StringaTesto(425)
        Me.Label_tah.Text = StringaTesto(420)
        Me.Label_tak.Text = StringaTesto(422)
        Me.Label_taf.Text = StringaTesto(423)
        Me.Label_tpr.Text = StringaTesto(426)
        Me.Label2.Text = StringaTesto(428)
        Me.Label3.Text = StringaTesto(429)
        Me.Label4.Text = StringaTesto(430)
        Me.Label15.Text = StringaTesto(431)
        Me.Label6.Text = "PD a: " + StringaTesto(432)
        Me.Label9.Text = "PD b: " + StringaTesto(433)
        Me.Label11.Text = "PD c: " + StringaTesto(434)
        Me.Label12.Text = "PD d: " + StringaTesto(435)


        ' Defaults are typed with the program's decimal separator, so the implicit
        ' String-to-Double conversions below and in the TextChanged handlers can parse them. With
        ' any other separator the boxes keep their designer text.
        If SeparatoreDecimale = "," Then
            TextBox_tah.Text = "25,0"
            TextBox_tab.Text = "20,0"
            TextBox_tak.Text = "19,0"
            TextBox_taf.Text = "18,0"
            TextBox_tpr.Text = "19,0"
            TextBox_va.Text = "0,3"
        ElseIf SeparatoreDecimale = "." Then
            TextBox_tah.Text = "25.0"
            TextBox_tab.Text = "20.0"
            TextBox_tak.Text = "19.0"
            TextBox_taf.Text = "18.0"
            TextBox_tpr.Text = "19.0"
            TextBox_va.Text = "0.3"
        End If
        ' Setting Text above has already run the TextChanged handlers with Unit 0. These lines set
        ' ValMeas and ValDisplay again explicitly and pin each unit to index 0, matching the combo
        ' selections made next. tu is left at its defaults, so Ricalcola shows it as 0.
        tah.ValMeas = TextBox_tah.Text
        tah.ValDisplay = tah.ValMeas
        tah.Unit = 0
        tab.ValMeas = TextBox_tab.Text
        tab.ValDisplay = tab.ValMeas
        tab.Unit = 0
        tak.ValMeas = TextBox_tak.Text
        tak.ValDisplay = tak.ValMeas
        tak.Unit = 0
        taf.ValMeas = TextBox_taf.Text
        taf.ValDisplay = taf.ValMeas
        taf.Unit = 0
        tpr.ValMeas = TextBox_tpr.Text
        tpr.ValDisplay = tpr.ValMeas
        tpr.Unit = 0
        va.ValMeas = TextBox_va.Text
        va.ValDisplay = va.ValMeas
        va.Unit = 0

        ' Each temperature combo gets the same two entries, and index 1 is the one the handlers
        ' convert with Celsius_to_Fahrenheit. Setting Text to item 0 selects it; the handlers then
        ' either find Unit already 0 or, for tah and tak, return under fg_load.
        ComboBox_tah.Items.Clear()
        ComboBox_tah.Items.Add(StringaTesto(340))
        ComboBox_tah.Items.Add(StringaTesto(370))
        ComboBox_tah.Text = ComboBox_tah.Items(0)

        ComboBox_tab.Items.Clear()
        ComboBox_tab.Items.Add(StringaTesto(340))
        ComboBox_tab.Items.Add(StringaTesto(370))
        ComboBox_tab.Text = ComboBox_tab.Items(0)

        ComboBox_tak.Items.Clear()
        ComboBox_tak.Items.Add(StringaTesto(340))
        ComboBox_tak.Items.Add(StringaTesto(370))
        ComboBox_tak.Text = ComboBox_tak.Items(0)

        ComboBox_taf.Items.Clear()
        ComboBox_taf.Items.Add(StringaTesto(340))
        ComboBox_taf.Items.Add(StringaTesto(370))
        ComboBox_taf.Text = ComboBox_taf.Items(0)

        ComboBox_tpr.Items.Clear()
        ComboBox_tpr.Items.Add(StringaTesto(340))
        ComboBox_tpr.Items.Add(StringaTesto(370))
        ComboBox_tpr.Text = ComboBox_tpr.Items(0)

        ' Twelve speed entries. The position of each is the Unit index whose factor is used in
        ' ComboBox_va_SelectedIndexChanged, TextBox_va_TextChanged and apriFileAuto, so the order
        ' here must match all three lists.
        ComboBox_va.Items.Clear()
        ComboBox_va.Items.Add(StringaTesto(342))
        ComboBox_va.Items.Add(StringaTesto(371))
        ComboBox_va.Items.Add(StringaTesto(372))
        ComboBox_va.Items.Add(StringaTesto(373))
        ComboBox_va.Items.Add(StringaTesto(374))
        ComboBox_va.Items.Add(StringaTesto(375))
        ComboBox_va.Items.Add(StringaTesto(376))
        ComboBox_va.Items.Add(StringaTesto(377))
        ComboBox_va.Items.Add(StringaTesto(378))
        ComboBox_va.Items.Add(StringaTesto(379))
        ComboBox_va.Items.Add(StringaTesto(380))
        ComboBox_va.Items.Add(StringaTesto(381))
        ComboBox_va.Text = ComboBox_va.Items(0)

        Label5.Text = StringaTesto(363)
        Label7.Text = StringaTesto(363)
        Label8.Text = StringaTesto(363)
        Label10.Text = StringaTesto(363)
        Label13.Text = StringaTesto(363)
        Label16.Text = StringaTesto(363)
        Label17.Text = StringaTesto(363)

        ' First calculation with the defaults, run before any file is applied, so the labels and
        ' charts are filled even when no file opens or the file is rejected.
        Ricalcola()

        ' Still inside fg_load, so the tah and tak handlers return at once and their Unit fields
        ' are not changed here. They come before the file, whose units they would otherwise undo.
        ComboBox_tak.SelectedIndex = 0
        ComboBox_tah.SelectedIndex = 0
        If AperturaAutomaticaFile Then
            ' Cleared before the open, so the request is used only once even if the file fails
            ' to load.
            AperturaAutomaticaFile = False
            apriFileAuto(FileDiLavoro)
        End If
        fg_load = False
    End Sub

    Private Sub apriFileAuto(ByVal strfile As String)
        Try
            Dim temparray() As String

            temparray = System.IO.File.ReadAllLines(strfile)
            ' A different first line is rejected with the same message as a read failure, and
            ' nothing has been changed at that point.
            If temparray(0) = StrigaRiconoscimento Then
                ' ValMeas is set before the unit text, so if assigning Text changes the selection,
                ' the unit handler converts the file's value rather than the old one. The Select
                ' then sets the rounded display explicitly. If the stored text matches no item,
                ' neither case runs, and Unit and ValDisplay keep their previous values.
                tab.ValMeas = temparray(1)
                ComboBox_tab.Text = temparray(2)
                Select Case ComboBox_tab.Text
                    Case ComboBox_tab.Items(0)
                        tab.ValDisplay = Arrotonda(tab.ValMeas, 1)
                        tab.Unit = 0
                    Case ComboBox_tab.Items(1)
                        tab.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tab.ValMeas), 1)
                        tab.Unit = 1
                End Select

                ' Same order for va: base value first, then unit text. The twelve factors match
                ' those in ComboBox_va_SelectedIndexChanged index for index.
                va.ValMeas = temparray(3)
                ComboBox_va.Text = temparray(4)
                Select Case ComboBox_va.Text
                    Case ComboBox_va.Items(0)
                        va.ValDisplay = va.ValMeas
                        va.Unit = 0
                    Case ComboBox_va.Items(1)
                        va.ValDisplay = va.ValMeas * 100
                        va.Unit = 1
                    Case ComboBox_va.Items(2)
                        va.ValDisplay = va.ValMeas * 11811.024
                        va.Unit = 2
                    Case ComboBox_va.Items(3)
                        va.ValDisplay = va.ValMeas * 196.85039
                        va.Unit = 3
                    Case ComboBox_va.Items(4)
                        va.ValDisplay = va.ValMeas * 3.2808399
                        va.Unit = 4
                    Case ComboBox_va.Items(5)
                        va.ValDisplay = va.ValMeas * 39.370079
                        va.Unit = 5
                    Case ComboBox_va.Items(6)
                        va.ValDisplay = va.ValMeas * 3.6
                        va.Unit = 6
                    Case ComboBox_va.Items(7)
                        va.ValDisplay = va.ValMeas * 1.9438445
                        va.Unit = 7
                    Case ComboBox_va.Items(8)
                        va.ValDisplay = va.ValMeas * 2.2369363
                        va.Unit = 8
                    Case ComboBox_va.Items(9)
                        va.ValDisplay = va.ValMeas * 3600
                        va.Unit = 9
                    Case ComboBox_va.Items(10)
                        va.ValDisplay = va.ValMeas * 60
                        va.Unit = 10
                    Case ComboBox_va.Items(11)
                        va.ValDisplay = va.ValMeas * 1.0936133
                        va.Unit = 11
                End Select
                ' Rounded to seven decimals to drop floating noise from the factor. For example,
                ' 0.3 × 2.2369363 = 0.67108089 becomes 0.6710809.
                va.ValDisplay *= 10000000
                va.ValDisplay = Math.Round(va.ValDisplay)
                va.ValDisplay /= 10000000

                ' tu has no unit, so the display is the base value itself.
                tu.ValMeas = temparray(5)
                tu.ValDisplay = tu.ValMeas

                tpr.ValMeas = temparray(6)
                ComboBox_tpr.Text = temparray(7)
                Select Case ComboBox_tpr.Text
                    Case ComboBox_tpr.Items(0)
                        tpr.ValDisplay = Arrotonda(tpr.ValMeas, 1)
                        tpr.Unit = 0
                    Case ComboBox_tpr.Items(1)
                        ' tpr is scaled by a bare 1.8 with no offset, here and in its combo and
                        ' TextChanged handlers, unlike the other temperatures, which go through
                        ' Celsius_to_Fahrenheit.
                        tpr.ValDisplay = Arrotonda(tpr.ValMeas * 1.8, 1)
                        tpr.Unit = 1
                End Select

                ' When this runs from Load, fg_load keeps the tah and tak handlers silent, so
                ' their Unit is set only by these Selects. From the Open button, the tah handler
                ' also moves the tak combo to the same index before the tak lines run.
                tah.ValMeas = temparray(8)
                ComboBox_tah.Text = temparray(9)
                Select Case ComboBox_tah.Text
                    Case ComboBox_tah.Items(0)
                        tah.ValDisplay = Arrotonda(tah.ValMeas, 1)
                        tah.Unit = 0
                    Case ComboBox_tah.Items(1)
                        tah.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tah.ValMeas), 1)
                        tah.Unit = 1
                End Select

                tak.ValMeas = temparray(10)
                ComboBox_tak.Text = temparray(11)
                Select Case ComboBox_tak.Text
                    Case ComboBox_tak.Items(0)
                        tak.ValDisplay = Arrotonda(tak.ValMeas, 1)
                        tak.Unit = 0
                    Case ComboBox_tak.Items(1)
                        tak.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tak.ValMeas), 1)
                        tak.Unit = 1
                End Select

                taf.ValMeas = temparray(12)
                ComboBox_taf.Text = temparray(13)
                Select Case ComboBox_taf.Text
                    Case ComboBox_taf.Items(0)
                        taf.ValDisplay = Arrotonda(taf.ValMeas, 1)
                        taf.Unit = 0
                    Case ComboBox_taf.Items(1)
                        taf.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(taf.ValMeas), 1)
                        taf.Unit = 1
                End Select

                ' Writes the file's display values into the boxes, whose TextChanged handlers
                ' re-derive each ValMeas from the rounded display; then everything is recomputed
                ' and redrawn.
                Ricalcola()
            Else
                MsgBox(StringaTesto(480), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            End If
        Catch ex As Exception
            ' A short or non-numeric file is not recognised either; Load goes on to clear fg_load.
            MsgBox(StringaTesto(480), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Path taken by the Open button. A cancelled dialog leaves every value as it was.
    ''' </summary>
    Private Sub apriFile()
        With OpenFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .Filter = "dmf files (*.dmf)|*.dmf"
            .FilterIndex = 1
        End With
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            apriFileAuto(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the first chart on each Ricalcola: a red curve of CalcolaPD_testa_caviglie over
    ''' differences 0 to 8 on a log Y axis, plus a blue diamond at the current tah–tak difference.
    ''' </summary>
    Private Sub CreateChart1()
        Dim myPane As GraphPane = zg1.GraphPane

        ' Set the titles and axis labels
        myPane.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False

        Dim x, y As Double
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = 8
        myPane.XAxis.Scale.MajorStep = 1

        myPane.IsFontsScaled = False

        myPane.XAxis.Type = AxisType.Linear
        myPane.YAxis.Type = AxisType.Log

        myPane.Border.IsVisible = False

        Dim list1, list2 As New PointPairList()
        ' Cleared first because the chart is rebuilt on every recalculation; without this, the
        ' curves from earlier runs would pile up.
        myPane.CurveList.Clear()
        x = 0.0
        ' x grows by 0.1 and is tested after each point, so the first x past 8 is not plotted. The
        ' values returned are floored at 1, which keeps each point plottable on the log axis.
        Do
            y = CalcolaPD_testa_caviglie(x)
            list1.Add(x, y)
            x += 0.1
        Loop Until x > 8
        ' The X axis is always a Celsius difference. With index 0 the displays are used directly;
        ' otherwise both displays are turned back into Celsius before subtracting. The Y value
        ' always comes from the base values. The tak index decides this because the tah and tak
        ' handlers set each other to the same index.
        If ComboBox_tak.SelectedIndex = 0 Then
            list2.Add(Math.Abs(tah.ValDisplay - tak.ValDisplay), CalcolaPD_testa_caviglie(tah.ValMeas - tak.ValMeas))
        Else
            Dim actual_tah As Double
            Dim actual_tak As Double
            actual_tah = Fahrenheit_to_Celsius(tah.ValDisplay)
            actual_tak = Fahrenheit_to_Celsius(tak.ValDisplay)
            list2.Add(Math.Abs(actual_tah - actual_tak), CalcolaPD_testa_caviglie(tah.ValMeas - tak.ValMeas))
        End If
        Dim Curve1 As CurveItem = myPane.AddCurve("", list1, Color.Red, SymbolType.None)
        Dim Curve2 As CurveItem = myPane.AddCurve("", list2, Color.Blue, SymbolType.Diamond)

        zg1.Refresh()
        zg1.AxisChange()

    End Sub

    ''' <summary>
    ''' Second chart: a red curve of CalcolaPD_pavimento across the taf range in the selected unit,
    ''' plus a blue diamond at the current taf.
    ''' </summary>
    Private Sub CreateChart2()
        Dim myPane As GraphPane = zg2.GraphPane

        ' Set the titles and axis labels
        myPane.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False

        Dim x, y As Double

        myPane.YAxis.Scale.Min = 0
        myPane.YAxis.Scale.Max = 60
        myPane.XAxis.Scale.MinorStep = 5
        myPane.XAxis.Scale.MajorStep = 5

        myPane.IsFontsScaled = False

        myPane.XAxis.Type = AxisType.Linear

        myPane.Border.IsVisible = False
        Dim list1, list2 As New PointPairList()
        myPane.CurveList.Clear()
        ' The axis follows the taf unit: 5 to 40 with index 0, otherwise 41 to 104, which is the
        ' same span expressed in Fahrenheit. In the second case each x is turned back into Celsius
        ' before the formula, because the formula takes the base value.
        If ComboBox_taf.SelectedIndex = 0 Then
            myPane.XAxis.Scale.Min = 5
            myPane.XAxis.Scale.Max = 40
            x = 5
            Do
                y = CalcolaPD_pavimento(x)
                list1.Add(x, y)
                x += 0.1
            Loop Until x > 40
            ' The marker takes its x from the display value, to match the axis unit, and its y
            ' from the base value.
            list2.Add(taf.ValDisplay, CalcolaPD_pavimento(taf.ValMeas))
        Else
            myPane.XAxis.Scale.Min = 41
            myPane.XAxis.Scale.Max = 104
            x = 41
            Dim y1 As Double
            Do
                y1 = Fahrenheit_to_Celsius(x)
                y = CalcolaPD_pavimento(y1)
                list1.Add(x, y)
                x += 0.1
            Loop Until x > 104
            list2.Add(taf.ValDisplay, CalcolaPD_pavimento(taf.ValMeas))
        End If
        Dim Curve1 As CurveItem = myPane.AddCurve("", list1, Color.Red, SymbolType.None)
        Dim Curve2 As CurveItem = myPane.AddCurve("", list2, Color.Blue, SymbolType.Diamond)

        zg2.Refresh()
        zg2.AxisChange()

    End Sub

    ''' <summary>
    ''' Third chart: four CalcolaAsimmetria curves for types 1 to 4, each over its own range (up to
    ''' 23, 15, 15 and 35), plus a blue diamond on each curve at the current tpr.
    ''' </summary>
    Private Sub CreateChart3()
        Dim myPane As GraphPane = Zg3.GraphPane

        ' Set the titles and axis labels
        myPane.Title.Text = ""
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False

        Dim x, y As Double

        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = 35

        myPane.YAxis.Scale.Min = 0
        myPane.YAxis.Scale.Max = 80
        myPane.YAxis.Scale.MinorStep = 10
        myPane.YAxis.Scale.MajorStep = 10

        myPane.XAxis.Scale.MinorStep = 10
        myPane.XAxis.Scale.MajorStep = 10

        myPane.IsFontsScaled = False

        myPane.XAxis.Type = AxisType.Linear

        myPane.Border.IsVisible = False

        Dim list1, list2, list3, list4 As New PointPairList()
        Dim list1_1, list2_1, list3_1, list4_1 As New PointPairList()
        myPane.CurveList.Clear()
        x = 0.0
        Do
            y = CalcolaAsimmetria(1, x)
            list1.Add(x, y)
            x += 0.1
        Loop Until x > 23

        x = 0.0
        Do
            y = CalcolaAsimmetria(2, x)
            list2.Add(x, y)
            x += 0.1
        Loop Until x > 15

        x = 0.0
        Do
            y = CalcolaAsimmetria(3, x)
            list3.Add(x, y)
            x += 0.1
        Loop Until x > 15

        x = 0.0
        Do
            y = CalcolaAsimmetria(4, x)
            list4.Add(x, y)
            x += 0.1
        Loop Until x > 35

        ' The markers use tpr.ValMeas, and the 0 to 35 axis does not change with the tpr unit, so
        ' this chart always stays in base units.
        list1_1.Add(tpr.ValMeas, CalcolaAsimmetria(1, tpr.ValMeas))
        list2_1.Add(tpr.ValMeas, CalcolaAsimmetria(2, tpr.ValMeas))
        list3_1.Add(tpr.ValMeas, CalcolaAsimmetria(3, tpr.ValMeas))
        list4_1.Add(tpr.ValMeas, CalcolaAsimmetria(4, tpr.ValMeas))

        ' The legend names follow the "PD a" to "PD d" captions set in Load, pairing types 1 to 4
        ' with those rows.
        Dim Curve1 As CurveItem = myPane.AddCurve("PD a", list1, Color.Red, SymbolType.None)
        Dim Curve2 As CurveItem = myPane.AddCurve("PD b", list2, Color.Green, SymbolType.None)
        Dim Curve3 As CurveItem = myPane.AddCurve("PD c", list3, Color.Brown, SymbolType.None)
        Dim Curve4 As CurveItem = myPane.AddCurve("PD d", list4, Color.Cyan, SymbolType.None)

        Dim Curve1_1 As CurveItem = myPane.AddCurve("", list1_1, Color.Blue, SymbolType.Diamond)
        Dim Curve2_1 As CurveItem = myPane.AddCurve("", list2_1, Color.Blue, SymbolType.Diamond)
        Dim Curve3_1 As CurveItem = myPane.AddCurve("", list3_1, Color.Blue, SymbolType.Diamond)
        Dim Curve4_1 As CurveItem = myPane.AddCurve("", list4_1, Color.Blue, SymbolType.Diamond)

        Zg3.Refresh()
        Zg3.AxisChange()

    End Sub

    ''' <summary>
    ''' Inputs are clamped before use: speed to 0.05–0.5, temperature to 20–26 and the third
    ''' argument to 10–60. The result is stored in calc_DR and capped to 0–100. Example with the
    ''' defaults tab 20, va 0.3 and tu 0 (raised to 10): (34 − 20) × 0.25^0.62 × (0.37 × 0.3 × 10 +
    ''' 3.14) = 14 × 0.4234 × 4.25 ≈ 25.2.
    ''' </summary>
    Private Function CalcolaDR(ByVal temperatura As Double, ByVal velocita As Double, ByVal turbolenza As Double) As Double
        If velocita < 0.05 Then velocita = 0.05
        If velocita > 0.5 Then velocita = 0.5
        If temperatura < 20 Then temperatura = 20
        If temperatura > 26 Then temperatura = 26
        If turbolenza < 10 Then turbolenza = 10
        If turbolenza > 60 Then turbolenza = 60

        calc_DR = (34 - temperatura) * (velocita - 0.05) ^ 0.62 * (0.37 * velocita * turbolenza + 3.14)

        If calc_DR < 0 Then calc_DR = 0
        If calc_DR >= 100 Then calc_DR = 100

        Return calc_DR

    End Function

    ''' <summary>
    ''' The absolute difference is used, so the order of the two temperatures does not matter. Below
    ''' 8 the result is logistic; from 8 up it is set to 100. calc_PD_tak keeps the raw value, while
    ''' the return is floored at 1 for the log chart. Example with the defaults 25 and 19: delta 6
    ''' gives 100 / (1 + e^(5.76 − 5.136)) = 100 / 2.866 ≈ 34.9. At delta 0 the raw value is about
    ''' 0.31, shown as 0.3 but returned as 1.
    ''' </summary>
    Private Function CalcolaPD_testa_caviglie(ByVal delta As Double) As Double
        delta = Math.Abs(delta)
        If delta < 8 Then
            calc_PD_tak = 100 / (1 + Math.Exp(5.76 - 0.856 * delta))
        Else
            calc_PD_tak = 100
        End If
        Dim ris = calc_PD_tak
        If ris < 1 Then ris = 1
        Return ris

    End Function

    ''' <summary>
    ''' The exponent is quadratic in the input, nothing is clamped, and the return equals
    ''' calc_PD_tf. Example with the default 18: −1.387 + 2.124 − 0.81 = −0.073, and e^−0.073 ≈
    ''' 0.930, so the result is 100 − 94 × 0.930 ≈ 12.6.
    ''' </summary>
    Private Function CalcolaPD_pavimento(ByVal pavimento As Double) As Double
        calc_PD_tf = 100 - 94 * Math.Exp(-1.387 + 0.118 * pavimento - 0.0025 * pavimento ^ 2)
        Dim ris = calc_PD_tf
        Return ris
    End Function

    ''' <summary>
    ''' tipo picks one of four logistic formulas, each writing its own calc_PD_ field. Types 1 and 4
    ''' subtract an offset, so their field can go below zero (type 4 at 0 gives about −1.1), while
    ''' the return is floored at 1. A tipo outside 1–4 returns 1. Example, type 1 at the default 19:
    ''' 100 / (1 + e^(2.84 − 3.306)) − 5.5 = 100 / 1.6275 − 5.5 ≈ 55.9.
    ''' </summary>
    Private Function CalcolaAsimmetria(ByVal tipo As Integer, ByVal temperatura As Double) As Double
        Dim ris As Double = 0
        Select Case tipo
            Case 1
                calc_PD_sc = 100 / (1 + Math.Exp(2.84 - 0.174 * temperatura)) - 5.5
                ris = calc_PD_sc
            Case 2
                calc_PD_pf = 100 / (1 + Math.Exp(6.61 - 0.345 * temperatura))
                ris = calc_PD_pf
            Case 3
                calc_PD_sf = 100 / (1 + Math.Exp(9.93 - 0.5 * temperatura))
                ris = calc_PD_sf
            Case 4
                calc_PD_pc = 100 / (1 + Math.Exp(3.72 - 0.052 * temperatura)) - 3.5
                ris = calc_PD_pc
        End Select
        If ris < 1 Then ris = 1
        Return ris
    End Function

    ''' <summary>
    ''' Scales by 10^ncifre, rounds with Math.Round's default of ties-to-even, and scales back;
    ''' ncifre is reused to hold the factor, so only 0 to 9 digits fit in the Integer. Example:
    ''' 34.89 with 1 digit becomes 348.9, then 349, then 34.9.
    ''' </summary>
    Private Function Arrotonda(ByVal Valx As Double, ByVal ncifre As Integer) As Double
        ncifre = 10 ^ ncifre
        Valx *= ncifre
        Valx = Math.Round(Valx)
        Valx /= ncifre

        Return Valx
    End Function

    ''' <summary>
    ''' Central refresh, called on Enter in a box, on a real unit change and after a file load.
    ''' </summary>
    Private Sub Ricalcola()
        ' The boxes are written first. Each change of text fires that box's TextChanged handler,
        ' which re-derives ValMeas from the new text in the current Unit, so the formulas below
        ' use values that match what is displayed. A box whose text does not change keeps its
        ' ValMeas.
        TextBox_tah.Text = tah.ValDisplay
        TextBox_tab.Text = tab.ValDisplay
        TextBox_tak.Text = tak.ValDisplay
        TextBox_taf.Text = taf.ValDisplay
        TextBox_tpr.Text = tpr.ValDisplay
        TextBox_tu.Text = tu.ValDisplay
        TextBox_va.Text = va.ValDisplay

        ' The return values are ignored and the results are read from the calc_ fields, so these
        ' calls must come before the rounding below.
        CalcolaDR(tab.ValMeas, va.ValMeas, tu.ValMeas)
        CalcolaPD_testa_caviglie(tah.ValMeas - tak.ValMeas)
        CalcolaPD_pavimento(taf.ValMeas)
        CalcolaAsimmetria(1, tpr.ValMeas)
        CalcolaAsimmetria(2, tpr.ValMeas)
        CalcolaAsimmetria(3, tpr.ValMeas)
        CalcolaAsimmetria(4, tpr.ValMeas)

        ' The labels show the raw field values to one decimal, for example 34.9 from the tah and
        ' tak defaults.
        Dim arr_DR As Double = Arrotonda(calc_DR, 1)
        Dim arr_PD_tak As Double = Arrotonda(calc_PD_tak, 1)
        Dim arr_PD_tf As Double = Arrotonda(calc_PD_tf, 1)
        Dim arr_PD_sc As Double = Arrotonda(calc_PD_sc, 1)
        Dim arr_PD_pf As Double = Arrotonda(calc_PD_pf, 1)
        Dim arr_PD_sf As Double = Arrotonda(calc_PD_sf, 1)
        Dim arr_PD_pc As Double = Arrotonda(calc_PD_pc, 1)

        Label14.Text = arr_DR
        Label31.Text = arr_PD_tak
        Label32.Text = arr_PD_tf
        Label37.Text = arr_PD_sc
        Label40.Text = arr_PD_pf
        Label41.Text = arr_PD_sf
        Label42.Text = arr_PD_pc

        ' The charts come last, so they plot the base values just refreshed above.
        CreateChart1()
        CreateChart2()
        CreateChart3()
    End Sub

    ''' <summary>
    ''' Classifies the key for Form1_KeyPress and applies the field on Enter. nonNumberEntered ends
    ''' True for any Ctrl combination and for any key other than Enter, the digit and keypad digit
    ''' keys, Backspace, the decimal and period keys and the comma key.
    ''' </summary>
    Private Sub TextBox_tah_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_tah.KeyDown
        nonNumberEntered = False
        If e.Control Then
            nonNumberEntered = True
        End If
        If e.KeyValue <> 13 Then
            If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
                If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                    If e.KeyValue <> Keys.Back Then
                        If e.KeyValue <> Keys.Subtract Or e.KeyValue <> Keys.OemMinus Then
                            If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                                If e.KeyValue <> Keys.Oemcomma Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' On Enter the text becomes ValDisplay, or 0 if it does not convert. ValMeas was already
        ' kept current by TextChanged; Ricalcola then writes the display back and recomputes.
        If e.KeyValue = 13 Then
            Try
                tah.ValDisplay = TextBox_tah.Text
            Catch ex As Exception
                tah.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter and Enter handling as TextBox_tah_KeyDown, applied to tab.
    ''' </summary>
    Private Sub TextBox_tab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_tab.KeyDown
        nonNumberEntered = False
        If e.Control Then
            nonNumberEntered = True
        End If
        If e.KeyValue <> 13 Then
            If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
                If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                    If e.KeyValue <> Keys.Back Then
                        If e.KeyValue <> Keys.Subtract Or e.KeyValue <> Keys.OemMinus Then
                            If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                                If e.KeyValue <> Keys.Oemcomma Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyValue = 13 Then
            Try
                tab.ValDisplay = TextBox_tab.Text
            Catch ex As Exception
                tab.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter and Enter handling as TextBox_tah_KeyDown, applied to tak.
    ''' </summary>
    Private Sub TextBox_tak_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_tak.KeyDown
        nonNumberEntered = False
        If e.Control Then
            nonNumberEntered = True
        End If
        If e.KeyValue <> 13 Then
            If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
                If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                    If e.KeyValue <> Keys.Back Then
                        If e.KeyValue <> Keys.Subtract Or e.KeyValue <> Keys.OemMinus Then
                            If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                                If e.KeyValue <> Keys.Oemcomma Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyValue = 13 Then
            Try
                tak.ValDisplay = TextBox_tak.Text
            Catch ex As Exception
                tak.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter and Enter handling as TextBox_tah_KeyDown, applied to taf.
    ''' </summary>
    Private Sub TextBox_taf_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_taf.KeyDown
        nonNumberEntered = False
        If e.Control Then
            nonNumberEntered = True
        End If
        If e.KeyValue <> 13 Then
            If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
                If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                    If e.KeyValue <> Keys.Back Then
                        If e.KeyValue <> Keys.Subtract Or e.KeyValue <> Keys.OemMinus Then
                            If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                                If e.KeyValue <> Keys.Oemcomma Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyValue = 13 Then
            Try
                taf.ValDisplay = TextBox_taf.Text
            Catch ex As Exception
                taf.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter and Enter handling as TextBox_tah_KeyDown, applied to tpr.
    ''' </summary>
    Private Sub TextBox_tpr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_tpr.KeyDown
        nonNumberEntered = False
        If e.Control Then
            nonNumberEntered = True
        End If
        If e.KeyValue <> 13 Then
            If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
                If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                    If e.KeyValue <> Keys.Back Then
                        If e.KeyValue <> Keys.Subtract Or e.KeyValue <> Keys.OemMinus Then
                            If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                                If e.KeyValue <> Keys.Oemcomma Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyValue = 13 Then
            Try
                tpr.ValDisplay = TextBox_tpr.Text
            Catch ex As Exception
                tpr.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter and Enter handling as TextBox_tah_KeyDown, applied to tu.
    ''' </summary>
    Private Sub TextBox_tu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_tu.KeyDown
        nonNumberEntered = False
        If e.Control Then
            nonNumberEntered = True
        End If
        If e.KeyValue <> 13 Then
            If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
                If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                    If e.KeyValue <> Keys.Back Then
                        If e.KeyValue <> Keys.Subtract Or e.KeyValue <> Keys.OemMinus Then
                            If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                                If e.KeyValue <> Keys.Oemcomma Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyValue = 13 Then
            Try
                tu.ValDisplay = TextBox_tu.Text
            Catch ex As Exception
                tu.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Same key filter and Enter handling as TextBox_tah_KeyDown, applied to va.
    ''' </summary>
    Private Sub TextBox_va_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_va.KeyDown
        nonNumberEntered = False
        If e.Control Then
            nonNumberEntered = True
        End If
        If e.KeyValue <> 13 Then
            If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
                If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                    If e.KeyValue <> Keys.Back Then
                        If e.KeyValue <> Keys.Subtract Or e.KeyValue <> Keys.OemMinus Then
                            If e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod Then
                                If e.KeyValue <> Keys.Oemcomma Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyValue = 13 Then
            Try
                va.ValDisplay = TextBox_va.Text
            Catch ex As Exception
                va.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Runs after the KeyDown handler for the same key. A flagged key is swallowed. Otherwise a
    ''' typed period or comma is swapped for SeparatoreDecimale, so either key enters the separator
    ''' the String-to-Double conversions expect. Keys such as the arrows and Delete raise no
    ''' KeyPress, so the flag has no effect on them.
    ''' </summary>
    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_tah.KeyPress, _
        TextBox_va.KeyPress, _
        TextBox_tu.KeyPress, _
        TextBox_tpr.KeyPress, _
        TextBox_tak.KeyPress, _
        TextBox_taf.KeyPress, _
        TextBox_tab.KeyPress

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
    ''' Acts only when the index differs from the stored Unit, so setting the current unit again,
    ''' from code or by hand, does nothing. ValMeas is left alone and only the display is converted.
    ''' Unit is stored before Ricalcola so that TextBox_tab_TextChanged reads the new text in the
    ''' new unit.
    ''' </summary>
    Private Sub ComboBox_tab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_tab.SelectedIndexChanged
        If tab.Unit <> ComboBox_tab.SelectedIndex Then
            tab.Unit = ComboBox_tab.SelectedIndex
            Select Case tab.Unit
                Case 0
                    tab.ValDisplay = tab.ValMeas
                Case 1
                    tab.ValDisplay = Celsius_to_Fahrenheit(tab.ValMeas)
            End Select
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the tab handler: convert the display only, and store Unit before Ricalcola
    ''' so TextBox_taf_TextChanged reads the text in the new unit.
    ''' </summary>
    Private Sub ComboBox_taf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_taf.SelectedIndexChanged
        If taf.Unit <> ComboBox_taf.SelectedIndex Then
            taf.Unit = ComboBox_taf.SelectedIndex
            Select Case taf.Unit
                Case 0
                    taf.ValDisplay = taf.ValMeas
                Case 1
                    taf.ValDisplay = Celsius_to_Fahrenheit(taf.ValMeas)
            End Select
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Skipped entirely while fg_load is set. Otherwise it first moves the tak combo to the same
    ''' index; the tak handler then converts tak and sets this combo's index, which is already equal
    ''' and raises no further event. After that, tah is converted once under its own Unit check.
    ''' </summary>
    Private Sub ComboBox_tah_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_tah.SelectedIndexChanged
        If fg_load = True Then Exit Sub
        ComboBox_tak.SelectedIndex = ComboBox_tah.SelectedIndex
        If tah.Unit <> ComboBox_tah.SelectedIndex Then
            tah.Unit = ComboBox_tah.SelectedIndex
            Select Case tah.Unit
                Case 0
                    tah.ValDisplay = tah.ValMeas
                Case 1
                    tah.ValDisplay = Celsius_to_Fahrenheit(tah.ValMeas)
            End Select
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the tah handler: it moves the tah combo to the same index first, so tah is
    ''' converted before tak.
    ''' </summary>
    Private Sub ComboBox_tak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_tak.SelectedIndexChanged
        If fg_load = True Then Exit Sub
        ComboBox_tah.SelectedIndex = ComboBox_tak.SelectedIndex
        If tak.Unit <> ComboBox_tak.SelectedIndex Then
            tak.Unit = ComboBox_tak.SelectedIndex
            Select Case tak.Unit
                Case 0
                    tak.ValDisplay = tak.ValMeas
                Case 1
                    tak.ValDisplay = Celsius_to_Fahrenheit(tak.ValMeas)
            End Select
            Ricalcola()
        End If
    End Sub
    ''' <summary>
    ''' Converts with a bare factor of 1.8 and no offset, so 19 shows as 34.2.
    ''' TextBox_tpr_TextChanged divides by the same factor.
    ''' </summary>
    Private Sub ComboBox_tpr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_tpr.SelectedIndexChanged
        If tpr.Unit <> ComboBox_tpr.SelectedIndex Then
            tpr.Unit = ComboBox_tpr.SelectedIndex
            Select Case tpr.Unit
                Case 0
                    tpr.ValDisplay = tpr.ValMeas
                Case 1
                    tpr.ValDisplay = tpr.ValMeas * 1.8
            End Select
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' The index picks the factor from base value to display. The order must match the items added
    ''' in Load and the divisors in TextBox_va_TextChanged. Example: 0.3 at index 6 shows as 1.08.
    ''' </summary>
    Private Sub ComboBox_va_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_va.SelectedIndexChanged
        If va.Unit <> ComboBox_va.SelectedIndex Then
            va.Unit = ComboBox_va.SelectedIndex
            Select Case va.Unit
                Case 0
                    va.ValDisplay = va.ValMeas
                Case 1
                    va.ValDisplay = va.ValMeas * 100
                Case 2
                    va.ValDisplay = va.ValMeas * 11811.024
                Case 3
                    va.ValDisplay = va.ValMeas * 196.85039
                Case 4
                    va.ValDisplay = va.ValMeas * 3.2808399
                Case 5
                    va.ValDisplay = va.ValMeas * 39.370079
                Case 6
                    va.ValDisplay = va.ValMeas * 3.6
                Case 7
                    va.ValDisplay = va.ValMeas * 1.9438445
                Case 8
                    va.ValDisplay = va.ValMeas * 2.2369363
                Case 9
                    va.ValDisplay = va.ValMeas * 3600
                Case 10
                    va.ValDisplay = va.ValMeas * 60
                Case 11
                    va.ValDisplay = va.ValMeas * 1.0936133
            End Select
            ' Same seven-decimal rounding as in apriFileAuto, applied before the value reaches the
            ' box.
            va.ValDisplay *= 10000000
            va.ValDisplay = Math.Round(va.ValDisplay)
            va.ValDisplay /= 10000000
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Runs on each keystroke and whenever Ricalcola writes the box; text that does not convert
    ''' sets ValMeas to 0. The divisors undo the factors in ComboBox_va_SelectedIndexChanged, and
    ''' index 0 is left unscaled, so display × factor ÷ factor gives back the base value.
    ''' </summary>
    Private Sub TextBox_va_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_va.TextChanged
        Try
            va.ValMeas = TextBox_va.Text
        Catch ex As Exception
            va.ValMeas = 0
        End Try
        Select Case va.Unit
            Case 1
                va.ValMeas /= 100
            Case 2
                va.ValMeas /= 11811.024
            Case 3
                va.ValMeas /= 196.85039
            Case 4
                va.ValMeas /= 3.2808399
            Case 5
                va.ValMeas /= 39.370079
            Case 6
                va.ValMeas /= 3.6
            Case 7
                va.ValMeas /= 1.9438445
            Case 8
                va.ValMeas /= 2.2369363
            Case 9
                va.ValMeas /= 3600
            Case 10
                va.ValMeas /= 60
            Case 11
                va.ValMeas /= 1.0936133
        End Select
    End Sub

    ''' <summary>
    ''' Index 1 is read as Fahrenheit and turned back into Celsius; index 0 is taken as it is. Text
    ''' that does not convert gives 0.
    ''' </summary>
    Private Sub TextBox_tab_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_tab.TextChanged
        Try
            tab.ValMeas = TextBox_tab.Text
        Catch ex As Exception
            tab.ValMeas = 0
        End Try
        Select Case tab.Unit
            Case 1
                tab.ValMeas = Fahrenheit_to_Celsius(tab.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern as TextBox_tab_TextChanged, for taf.
    ''' </summary>
    Private Sub TextBox_taf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_taf.TextChanged
        Try
            taf.ValMeas = TextBox_taf.Text
        Catch ex As Exception
            taf.ValMeas = 0
        End Try
        Select Case taf.Unit
            Case 1
                taf.ValMeas = Fahrenheit_to_Celsius(taf.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern as TextBox_tab_TextChanged, for tah.
    ''' </summary>
    Private Sub TextBox_tah_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_tah.TextChanged
        Try
            tah.ValMeas = TextBox_tah.Text
        Catch ex As Exception
            tah.ValMeas = 0
        End Try
        Select Case tah.Unit
            Case 1
                tah.ValMeas = Fahrenheit_to_Celsius(tah.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern as TextBox_tab_TextChanged, for tak.
    ''' </summary>
    Private Sub TextBox_tak_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_tak.TextChanged
        Try
            tak.ValMeas = TextBox_tak.Text
        Catch ex As Exception
            tak.ValMeas = 0
        End Try
        Select Case tak.Unit
            Case 1
                tak.ValMeas = Fahrenheit_to_Celsius(tak.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Divides by 1.8 with no offset, undoing the tpr combo handler.
    ''' </summary>
    Private Sub TextBox_tpr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_tpr.TextChanged
        Try
            tpr.ValMeas = TextBox_tpr.Text
        Catch ex As Exception
            tpr.ValMeas = 0
        End Try
        Select Case tpr.Unit
            Case 1
                tpr.ValMeas = tpr.ValMeas / 1.8
        End Select
    End Sub

    ''' <summary>
    ''' tu has no unit: text that converts becomes ValMeas directly, and anything else gives 0.
    ''' </summary>
    Private Sub TextBox_tu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_tu.TextChanged
        Try
            tu.ValMeas = TextBox_tu.Text
        Catch ex As Exception
            tu.ValMeas = 0
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the .dmf layout that apriFileAuto reads: the tag, then the base value and unit text
    ''' for tab, va, tu (value only), tpr, tah, tak and taf. Numbers are joined with &amp;, so they
    ''' use the current culture's format, the same one the implicit conversions use when reading
    ''' back.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim strScrittura = StrigaRiconoscimento + System.Environment.NewLine
        strScrittura += tab.ValMeas & Environment.NewLine
        ' The unit is stored as the item's text, so a reload matches it against the combo items as
        ' they read at that time.
        strScrittura += ComboBox_tab.SelectedItem & Environment.NewLine
        strScrittura += va.ValMeas & Environment.NewLine
        strScrittura += ComboBox_va.SelectedItem & Environment.NewLine
        strScrittura += tu.ValMeas & Environment.NewLine
        strScrittura += tpr.ValMeas & Environment.NewLine
        strScrittura += ComboBox_tpr.SelectedItem & Environment.NewLine
        strScrittura += tah.ValMeas & Environment.NewLine
        strScrittura += ComboBox_tah.SelectedItem & Environment.NewLine
        strScrittura += tak.ValMeas & Environment.NewLine
        strScrittura += ComboBox_tak.SelectedItem & Environment.NewLine
        strScrittura += taf.ValMeas & Environment.NewLine
        strScrittura += ComboBox_taf.SelectedItem & Environment.NewLine
        With SaveFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .DefaultExt = "dmf"
            .Filter = "dmf files (*.dmf)|*.dmf"
            .FilterIndex = 1
            .OverwritePrompt = True
        End With
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                strFileName = SaveFileDialog1.FileName
                ' SaveFileDialog returns a full path, and Path.Combine returns a rooted second
                ' argument unchanged, so the file is written where the user chose rather than
                ' under My Documents.
                Dim temp = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, strFileName)
                ' With append set to False, an existing file is replaced.
                My.Computer.FileSystem.WriteAllText(temp, strScrittura, False)
                ' Each explorer tree on MDIParent1 is refreshed only when it has a selected item.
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
    ''' Builds a fixed-width text report of inputs and results, saves it as Calc_Discomfort.txt
    ''' under DirectFiles, then prints that file line by line through objPrintDocument_PrintPage.
    ''' </summary>
    Private Sub PrintDatiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton1.Click

        Dim numspazi = 60

        strFileName = DirectFiles & "\" & StrigaRiconoscimento & ".txt"
        If System.IO.File.Exists(strFileName) Then
            System.IO.File.Delete(strFileName)
        End If
        testo = StringaTesto(482)
        testo += System.Environment.NewLine
        Dim i As Integer
        testo += System.Environment.NewLine
        testo += StringaTesto(329) + ": " + StringaTesto(107)
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine
        testo += StringaTesto(483)
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine

        ' Header row: 61 spaces fill the label column, then heading 479 is padded to 11 characters
        ' and followed by heading 478, so the two headings sit above the value and unit columns
        ' below.
        For i = 0 To numspazi
            testo += " "
        Next
        testo += StringaTesto(479)
        For i = StringaTesto(479).Length To 10
            testo += " "
        Next
        testo += StringaTesto(478)
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine

        testo += Label2.Text
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine

        testo += Label_tab.Text
        ' The padding rule used on every row: the For loop adds numspazi − length + 1 spaces,
        ' bringing the label to 61 characters, and the value is padded to 11 the same way.
        ' Example: a 20-character label gets 41 spaces. A label of 61 characters or more gets
        ' none, since the loop then runs zero times, and the later columns shift right.
        For i = Label_tab.Text.Length To numspazi
            testo += " "
        Next
        testo += CStr(tab.ValDisplay)
        For i = CStr(tab.ValDisplay).Length To 10
            testo += " "
        Next
        testo += ComboBox_tab.SelectedItem
        testo += System.Environment.NewLine

        testo += Label_va.Text
        For i = Label_va.Text.Length To numspazi
            testo += " "
        Next
        testo += CStr(va.ValDisplay)
        For i = CStr(va.ValDisplay).Length To 10
            testo += " "
        Next
        testo += ComboBox_va.SelectedItem
        testo += System.Environment.NewLine

        testo += Label_tu.Text
        For i = Label_tu.Text.Length To numspazi
            testo += " "
        Next
        testo += CStr(tu.ValDisplay)
        For i = CStr(tu.ValDisplay).Length To 10
            testo += " "
        Next
        testo += "%"
        testo += System.Environment.NewLine

        testo += StringaTesto(484)
        For i = StringaTesto(484).Length To numspazi
            testo += " "
        Next
        ' Result figures are taken from the label text Ricalcola set, so the report shows the same
        ' rounded numbers as the form.
        testo += Label14.Text
        For i = Label14.Text.Length To 10
            testo += " "
        Next
        testo += Label5.Text
        testo += System.Environment.NewLine

        testo += System.Environment.NewLine
        testo += System.Environment.NewLine
        testo += Label15.Text
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine

        testo += Label_tpr.Text
        For i = Label_tpr.Text.Length To numspazi
            testo += " "
        Next
        testo += CStr(tpr.ValDisplay)
        For i = CStr(tpr.ValDisplay).Length To 10
            testo += " "
        Next
        testo += ComboBox_tpr.SelectedItem
        testo += System.Environment.NewLine

        testo += Label6.Text
        For i = Label6.Text.Length To numspazi
            testo += " "
        Next
        testo += Label37.Text
        For i = Label37.Text.Length To 10
            testo += " "
        Next
        testo += Label10.Text
        testo += System.Environment.NewLine

        testo += Label9.Text
        For i = Label9.Text.Length To numspazi
            testo += " "
        Next
        testo += Label40.Text
        For i = Label40.Text.Length To 10
            testo += " "
        Next
        testo += Label13.Text
        testo += System.Environment.NewLine

        testo += Label11.Text
        For i = Label11.Text.Length To numspazi
            testo += " "
        Next
        testo += Label41.Text
        For i = Label41.Text.Length To 10
            testo += " "
        Next
        testo += Label16.Text
        testo += System.Environment.NewLine

        testo += Label12.Text
        For i = Label12.Text.Length To numspazi
            testo += " "
        Next
        testo += Label42.Text
        For i = Label42.Text.Length To 10
            testo += " "
        Next
        testo += Label17.Text
        testo += System.Environment.NewLine

        testo += System.Environment.NewLine
        testo += System.Environment.NewLine
        testo += Label3.Text
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine


        testo += Label_tah.Text
        For i = Label_tah.Text.Length To numspazi
            testo += " "
        Next
        testo += CStr(tah.ValDisplay)
        For i = CStr(tah.ValDisplay).Length To 10
            testo += " "
        Next
        testo += ComboBox_tah.SelectedItem
        testo += System.Environment.NewLine

        testo += Label_tak.Text
        For i = Label_tak.Text.Length To numspazi
            testo += " "
        Next
        testo += CStr(tak.ValDisplay)
        For i = CStr(tak.ValDisplay).Length To 10
            testo += " "
        Next
        testo += ComboBox_tak.SelectedItem
        testo += System.Environment.NewLine

        testo += StringaTesto(485)
        For i = StringaTesto(485).Length To numspazi
            testo += " "
        Next
        testo += Label31.Text
        For i = Label31.Text.Length To 10
            testo += " "
        Next
        testo += Label17.Text

        testo += System.Environment.NewLine
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine
        testo += Label4.Text
        testo += System.Environment.NewLine
        testo += System.Environment.NewLine

        testo += Label_taf.Text
        For i = Label_taf.Text.Length To numspazi
            testo += " "
        Next
        testo += CStr(taf.ValDisplay)
        For i = CStr(taf.ValDisplay).Length To 10
            testo += " "
        Next
        testo += ComboBox_taf.SelectedItem
        testo += System.Environment.NewLine

        testo += StringaTesto(486)
        For i = StringaTesto(486).Length To numspazi
            testo += " "
        Next
        testo += Label32.Text
        For i = Label32.Text.Length To 10
            testo += " "
        Next
        testo += Label8.Text
        ' The file is written before the print dialog opens, so it stays on disk even if printing
        ' is cancelled.
        System.IO.File.WriteAllText(strFileName, testo)

        ' A new PrintDocument is made on each click, so the PrintPage handler is attached only
        ' once to each document.
        Dim objPrintDocument As New System.Drawing.Printing.PrintDocument
        objPrintDocument.DocumentName = "Text File Print Demo"
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = objPrintDocument
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The stream is opened only after OK and is read by objPrintDocument_PrintPage while
            ' Print runs; the Finally block closes it even if printing throws.
            objStreamToPrint = New System.IO.StreamReader(strFileName)
            objPrintFont = New System.Drawing.Font("Courier new", 10)
            AddHandler objPrintDocument.PrintPage, AddressOf objPrintDocument_PrintPage
            objPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings

            Try
                objPrintDocument.Print()
            Finally
                objStreamToPrint.Close()
                objStreamToPrint = Nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Called once per page. It draws lines from objStreamToPrint downward from a fixed 50,50
    ''' offset rather than from MarginBounds, and asks for another page while text remains.
    ''' </summary>
    Private Sub objPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim numberOfLinesPerPage As Single = 0.0F
        Dim yPosition As Single = 0F
        Dim count As Integer = 0
        Dim leftMargin As Single = 50.0F
        Dim topMargin As Single = 50.0F
        Dim line As String = Nothing

        ' Kept as a Single, so a fractional count allows one extra line: with 57.3 lines per page,
        ' count runs from 0 to 57 and 58 lines are drawn.
        numberOfLinesPerPage = CSng(e.MarginBounds.Height / objPrintFont.GetHeight(e.Graphics))

        line = objStreamToPrint.ReadLine()

        While count < numberOfLinesPerPage And line IsNot Nothing
            yPosition = topMargin + (count * objPrintFont.GetHeight(e.Graphics))
            e.Graphics.DrawString(line, objPrintFont, Brushes.Black, leftMargin, yPosition, New StringFormat())
            count += 1
            If count < numberOfLinesPerPage Then line = objStreamToPrint.ReadLine()
        End While

        ' After a full page, line still holds the last drawn line, so another page is requested if text follows;
        ' the next call starts by reading a fresh line.
        If line IsNot Nothing AndAlso objStreamToPrint.Peek() <> -1 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub


    ''' <summary>
    ''' Prints a preview of the whole window in landscape. It detaches the form from its MDI parent,
    ''' hides the toolbar, shows two heading labels, enlarges the form and moves Panel6, then undoes
    ''' each of these steps. The size restored is the fixed 867 × 724, not the size the form had
    ''' before.
    ''' </summary>
    Private Sub PrintFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The parent is saved first so it can be reassigned once printing ends.
        Dim actualMdiParent = MdiParent
        MdiParent = Nothing
        PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToPreview
        ToolStrip1.Visible = False
        Label22.Text = StringaTesto(482)
        Label21.Text = StringaTesto(483)
        Label22.Visible = True
        Label21.Visible = True
        Me.Size = New Size(970, 800)
        Panel6.Location = New Point(60, 30)
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
        MdiParent = actualMdiParent
        ToolStrip1.Visible = True
        Label22.Visible = False
        Label21.Visible = False
        Panel6.Location = New Point(0, 0)
        Me.Size = New Size(867, 724)
    End Sub

End Class
