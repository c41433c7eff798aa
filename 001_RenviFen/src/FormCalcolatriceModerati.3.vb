' Drives a thermal-comfort calculator form: Load fills captions and unit lists from Dizionario,
' writes default inputs into the text boxes, parses them into the shared input records and runs
' Ricalcola. Each record keeps ValMeas, ValDisplay and a Unit index that follows the selected item
' of its unit combo. Enter in an input box parses the text and recalculates, and KeyDown sets a
' flag that the following KeyPress uses to drop unwanted characters. ApriFileAuto restores inputs,
' units and result labels from a .pmv file, and the fg_load flag keeps the three linked
' temperature-unit combos from reacting while Load runs.
Option Explicit On
Imports System.Math
Imports System.IO

Partial Public Class FormCalcolatriceModerati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters: captions and combo items first, then the default text, then parsing into the
    ''' records, then unit selection, and an optional file last. The file's values therefore
    ''' override the defaults.
    ''' </summary>
    Private Sub FormCalcolatrice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Raised for the whole of Load. The temperature-unit handlers check it and return at once,
        ' so that filling and selecting those combos here neither converts values nor
        ' recalculates.
        fg_load = True

        '##########################################################################
        '  menu
        '##########################################################################

        ToolStripButton2.Text = Dizionario.StringaTesto(2)
        ToolStripButton2.ToolTipText = Dizionario.StringaTesto(2)

        ToolStripButton3.Text = Dizionario.StringaTesto(30)
        ToolStripButton3.ToolTipText = Dizionario.StringaTesto(30)

        ToolStripDropDownButton1.Text = Dizionario.StringaTesto(476)
        ToolStripDropDownButton1.ToolTipText = Dizionario.StringaTesto(476)

        ToolStripButton5.Text = Dizionario.StringaTesto(6)
        ToolStripButton5.ToolTipText = Dizionario.StringaTesto(6)

        '##########################################################################
        ' label del form
        '##########################################################################

        RadioButton1.Checked = True

        L_1.Text = Dizionario.StringaTesto(446)
        L_2.Text = Dizionario.StringaTesto(447)
        L_3.Text = Dizionario.StringaTesto(448)
        L_4.Text = Dizionario.StringaTesto(449)
        L_5.Text = Dizionario.StringaTesto(450)

        Label16.Text = Dizionario.StringaTesto(84)
        Label20.Text = Dizionario.StringaTesto(83)
        Label1.Text = Dizionario.StringaTesto(451)
        Label19.Text = Dizionario.StringaTesto(419)

        ' The window title is two dictionary strings joined by ": ".
        Me.Text = Dizionario.StringaTesto(329) + ": " + Dizionario.StringaTesto(107)

        '##########################################################################
        '  opzioni di calcolo
        '##########################################################################

        Lb_title01.Text = Dizionario.StringaTesto(412)

        Lb_par01.Text = Dizionario.StringaTesto(399)
        Lb_par02.Text = Dizionario.StringaTesto(400)
        Lb_par03.Text = Dizionario.StringaTesto(401)
        Lb_par04.Text = Dizionario.StringaTesto(402)
        Lb_par05.Text = Dizionario.StringaTesto(403)
        Lb_par06.Text = Dizionario.StringaTesto(404)
        Lb_par07.Text = Dizionario.StringaTesto(405)
        Lb_par08.Text = Dizionario.StringaTesto(406)
        Lb_par09.Text = Dizionario.StringaTesto(407)

        Label18.Text = Dizionario.StringaTesto(408)
        Label27.Text = Dizionario.StringaTesto(409)

        Lb_title02.Text = Dizionario.StringaTesto(413)
        Lb_title03.Text = Dizionario.StringaTesto(414)

        Lb_um03.Text = Dizionario.StringaTesto(340)
        Lb_um02.Text = Dizionario.StringaTesto(415)
        Lb_um04.Text = Dizionario.StringaTesto(415)
        Lb_um05.Text = Dizionario.StringaTesto(415)
        Lb_um06.Text = Dizionario.StringaTesto(415)
        Lb_um07.Text = Dizionario.StringaTesto(415)
        Lb_um08.Text = Dizionario.StringaTesto(415)
        Lb_um09.Text = Dizionario.StringaTesto(415)

        Label53.Text = Dizionario.StringaTesto(363)
        Lb_par10.Text = Dizionario.StringaTesto(416)
        Lb_um10.Text = Dizionario.StringaTesto(417)

        RadioButton1.Text = Dizionario.StringaTesto(440)
        RadioButton2.Text = Dizionario.StringaTesto(441)
        RadioButton3.Text = Dizionario.StringaTesto(442)
        RadioButton4.Text = Dizionario.StringaTesto(443)
        RadioButton5.Text = Dizionario.StringaTesto(444)
        RadioButton6.Text = Dizionario.StringaTesto(445)

        'imposta temperatura aria
        ComboBox1.Items.Clear()
        ' Item 0 and item 1 are matched to Unit 0 and Unit 1 in the temperature-unit code. Adding
        ' or reordering items would shift that mapping.
        ComboBox1.Items.Add(Dizionario.StringaTesto(340))
        ComboBox1.Items.Add(Dizionario.StringaTesto(370))
        ComboBox1.Text = ComboBox1.Items(0).ToString
        Label7.Text = Dizionario.StringaTesto(341)
        'imposta velocità aria
        ComboBox4.Items.Clear()
        ' Twelve items, whose positions 0 to 11 are the va.Unit values used by the speed
        ' conversion factors in ApriFileAuto and ComboBox4_SelectedIndexChanged.
        ComboBox4.Items.Add(Dizionario.StringaTesto(342))
        ComboBox4.Items.Add(Dizionario.StringaTesto(371))
        ComboBox4.Items.Add(Dizionario.StringaTesto(372))
        ComboBox4.Items.Add(Dizionario.StringaTesto(373))
        ComboBox4.Items.Add(Dizionario.StringaTesto(374))
        ComboBox4.Items.Add(Dizionario.StringaTesto(375))
        ComboBox4.Items.Add(Dizionario.StringaTesto(376))
        ComboBox4.Items.Add(Dizionario.StringaTesto(377))
        ComboBox4.Items.Add(Dizionario.StringaTesto(378))
        ComboBox4.Items.Add(Dizionario.StringaTesto(379))
        ComboBox4.Items.Add(Dizionario.StringaTesto(380))
        ComboBox4.Items.Add(Dizionario.StringaTesto(381))
        ComboBox4.Text = ComboBox4.Items(0).ToString
        'imposta temperatura media radiante
        ComboBox6.Items.Clear()
        ComboBox6.Items.Add(Dizionario.StringaTesto(340))
        ComboBox6.Items.Add(Dizionario.StringaTesto(370))
        ComboBox6.Text = ComboBox6.Items(0).ToString
        'imposta isolamento vestiario
        ComboBox2.Items.Clear()
        ' Index 0 shows vest.ValMeas as it is, and index 1 shows it multiplied by 0.155.
        ComboBox2.Items.Add(Dizionario.StringaTesto(361))
        ComboBox2.Items.Add(Dizionario.StringaTesto(437))
        ComboBox2.Text = ComboBox2.Items(0).ToString
        'imposta attività
        ComboBox3.Items.Clear()
        ' Index 0 shows activ.ValMeas as it is, and index 1 shows it multiplied by 58.15.
        ComboBox3.Items.Add(Dizionario.StringaTesto(438))
        ComboBox3.Items.Add(Dizionario.StringaTesto(439))
        ComboBox3.Text = ComboBox3.Items(0).ToString


        '##########################################################################
        '  valori di default
        '##########################################################################

        If SeparatoreDecimale = "," Then
            ' Only these two separators are handled. CDbl below parses with the current culture,
            ' so each default must use the separator that culture expects, or the parse fails.
            TextBox1.Text = "19,0"      'ta
            TextBox8.Text = "18,0"      'tr
            TextBox5.Text = "0,1"       'va
            TextBox4.Text = "40,0"      'ur
            TextBox10.Text = "1,0"      'vest
            TextBox11.Text = "1,2"      'activ
            TextBox2.Text = "0"         'icl
        ElseIf SeparatoreDecimale = "." Then
            TextBox1.Text = "19.0"      'ta
            TextBox8.Text = "18.0"      'tr
            TextBox5.Text = "0.1"       'va
            TextBox4.Text = "40.0"      'ur
            TextBox10.Text = "1.0"      'vest
            TextBox11.Text = "1.2"      'activ
            TextBox2.Text = "0"         'icl
        End If

        '####################################
        ta.ValMeas = CDbl(TextBox1.Text)
        ' Each record starts with its displayed value equal to its measured value and Unit 0,
        ' which matches item 0 being selected in its unit combo.
        ta.ValDisplay = ta.ValMeas
        ta.Unit = 0

        tr.ValMeas = CDbl(TextBox8.Text)
        tr.ValDisplay = tr.ValMeas
        tr.Unit = 0

        va.ValMeas = CDbl(TextBox5.Text)
        va.ValDisplay = va.ValMeas
        va.Unit = 0

        ' The humidity value ur is a plain Double with no unit record, so it is stored directly.
        ur = CDbl(TextBox4.Text)

        vest.ValMeas = CDbl(TextBox10.Text)
        vest.ValDisplay = vest.ValMeas
        vest.Unit = 0

        activ.ValMeas = CDbl(TextBox11.Text)
        activ.ValDisplay = activ.ValMeas
        activ.Unit = 0

        ' rend is parsed from TextBox2 here and not touched again in this file.
        rend = CDbl(TextBox2.Text)

        ' assegno la misura
        ComboBox5.Items.Clear()
        ' This combo drives t0, which Load does not initialise from a text box. Only ApriFileAuto
        ' and the unit handlers set t0.
        ComboBox5.Items.Add(Dizionario.StringaTesto(340))
        ComboBox5.Items.Add(Dizionario.StringaTesto(370))
        ComboBox5.Text = ComboBox5.Items(0).ToString

        Ricalcola()

        ' fg_load is still True here, so these index changes trigger no unit conversion and no
        ' recalculation. They come before the file, whose units they would otherwise undo.
        ComboBox1.SelectedIndex = 0
        ComboBox5.SelectedIndex = 0
        ComboBox6.SelectedIndex = 0

        ' se è stata richiesta l'apertura di un file con doppio click
        If AperturaAutomaticaFile = True Then
            ' Cleared before the call, so the automatic open happens once even if Load runs again.
            AperturaAutomaticaFile = False
            ' fg_load is still True during this call, so the file's three temperature-unit texts
            ' are applied independently without triggering the linked-combo handlers.
            ApriFileAuto(FileDiLavoro)
        End If

        ' From here on, a change in any temperature-unit combo realigns the other two and converts
        ' the values.
        fg_load = False

    End Sub

    Private Sub ApriFileAuto(strfile As String)

        ' Open the file to read from.
        Try

            ' The whole file is read into memory, and readText(0) is compared with
            ' StrigaRiconoscimento before any other line is used.
            Dim readText() As String = File.ReadAllLines(strfile)

            ' controllo se è un file pmv o no
            If readText(0) = StrigaRiconoscimento Then

                ta.ValMeas = CDbl(readText(1))
                ' When called from ApriFile, fg_load is False, so setting a temperature combo's
                ' Text fires its handler, which realigns the other two temperature combos. ValMeas
                ' is assigned first so that any conversion uses the file's value. The last
                ' temperature combo set, ComboBox5, therefore decides the shared unit.
                ComboBox1.Text = readText(2)
                Select Case ComboBox1.Text
                    Case ComboBox1.Items(0)
                        ' A unit text that matches neither item leaves ValDisplay and Unit as they
                        ' were before the file was read.
                        ta.ValDisplay = Arrotonda(ta.ValMeas, 1)
                        ta.Unit = 0
                    Case ComboBox1.Items(1)
                        ta.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta.ValMeas), 1)
                        ta.Unit = 1
                End Select

                tr.ValMeas = CDbl(readText(3))
                ComboBox6.Text = readText(4)
                Select Case ComboBox6.Text
                    Case ComboBox6.Items(0)
                        tr.ValDisplay = Arrotonda(tr.ValMeas, 1)
                        tr.Unit = 0
                    Case ComboBox6.Items(1)
                        tr.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tr.ValMeas), 1)
                        tr.Unit = 1
                End Select

                va.ValMeas = CDbl(readText(5))
                ' The saved unit text selects the multiplier applied to the base value. For
                ' example, 0.1 with item 6 selected gives a display of 0.1 × 3.6 = 0.36.
                ComboBox4.Text = readText(6)
                Select Case ComboBox4.Text
                    Case ComboBox4.Items(0)
                        va.ValDisplay = va.ValMeas
                        va.Unit = 0
                    Case ComboBox4.Items(1)
                        va.ValDisplay = va.ValMeas * 100
                        va.Unit = 1
                    Case ComboBox4.Items(2)
                        va.ValDisplay = va.ValMeas * 11811.024
                        va.Unit = 2
                    Case ComboBox4.Items(3)
                        va.ValDisplay = va.ValMeas * 196.85039
                        va.Unit = 3
                    Case ComboBox4.Items(4)
                        va.ValDisplay = va.ValMeas * 3.2808399
                        va.Unit = 4
                    Case ComboBox4.Items(5)
                        va.ValDisplay = va.ValMeas * 39.370079
                        va.Unit = 5
                    Case ComboBox4.Items(6)
                        va.ValDisplay = va.ValMeas * 3.6
                        va.Unit = 6
                    Case ComboBox4.Items(7)
                        va.ValDisplay = va.ValMeas * 1.9438445
                        va.Unit = 7
                    Case ComboBox4.Items(8)
                        va.ValDisplay = va.ValMeas * 2.2369363
                        va.Unit = 8
                    Case ComboBox4.Items(9)
                        va.ValDisplay = va.ValMeas * 3600
                        va.Unit = 9
                    Case ComboBox4.Items(10)
                        va.ValDisplay = va.ValMeas * 60
                        va.Unit = 10
                    Case ComboBox4.Items(11)
                        va.ValDisplay = va.ValMeas * 1.0936133
                        va.Unit = 11
                End Select
                ' Rounds the displayed speed to 7 decimals by scaling, rounding and unscaling. For
                ' example, 0.123456789 becomes 1234567.89, then 1234568, then 0.1234568.
                va.ValDisplay = va.ValDisplay * 10000000.0#
                va.ValDisplay = System.Math.Round(va.ValDisplay)
                va.ValDisplay = va.ValDisplay / 10000000.0#


                ' Humidity has no unit line, so the next value follows at index 8.
                ur = CDbl(readText(7))

                t0.ValMeas = CDbl(readText(8))
                ComboBox5.Text = readText(9)
                Select Case ComboBox5.Text
                    Case ComboBox5.Items(0)
                        t0.ValDisplay = Arrotonda(t0.ValMeas, 1)
                        t0.Unit = 0
                    Case ComboBox5.Items(1)
                        t0.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(t0.ValMeas), 1)
                        t0.Unit = 1
                End Select

                vest.ValMeas = CDbl(readText(10))
                ComboBox2.Text = readText(11)
                Select Case ComboBox2.Text
                    Case ComboBox2.Items(0)
                        vest.ValDisplay = vest.ValMeas
                        vest.Unit = 0
                    Case ComboBox2.Items(1)
                        ' Item 1 shows the insulation multiplied by 0.155, so a stored 1.0
                        ' displays as 0.155.
                        vest.ValDisplay = 0.155 * vest.ValMeas
                        vest.Unit = 1
                End Select

                activ.ValMeas = CDbl(readText(12))
                ComboBox3.Text = readText(13)
                Select Case ComboBox3.Text
                    Case ComboBox3.Items(0)
                        activ.ValDisplay = activ.ValMeas
                        activ.Unit = 0
                    Case ComboBox3.Items(1)
                        ' Item 1 shows the activity multiplied by 58.15, so a stored 1.2 displays
                        ' as 69.78.
                        activ.ValDisplay = 58.15 * activ.ValMeas
                        activ.Unit = 1
                End Select

                ' The results are restored as the saved text. Ricalcola then runs with the
                ' restored inputs.
                Lb_val01.Text = readText(14)
                Lb_val02.Text = readText(15)
                Lb_val03.Text = readText(16)
                Lb_val04.Text = readText(17)
                Lb_val05.Text = readText(18)
                Lb_val06.Text = readText(19)
                Lb_val07.Text = readText(20)
                Lb_val08.Text = readText(21)
                Lb_val09.Text = readText(22)
                Lb_val10.Text = readText(23)
                Label41.Text = readText(24)
                Label40.Text = readText(25)

                ' Runs only on the recognised branch, after every input and unit has been
                ' restored.
                Ricalcola()

            Else
                ' se il file non è riconosciuto esce con errore
                MsgBox(Dizionario.StringaTesto(480), MsgBoxStyle.Critical)
            End If

        Catch ex As Exception
            ' A file with fewer than 26 lines or a non-numeric value throws partway through.
            ' Fields read before the failure are already overwritten, and the file is reported as
            ' not recognised, so Load still goes on to clear fg_load.
            MsgBox(Dizionario.StringaTesto(480), MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user choose a file from the working folder, limited to *.pmv, and hands it to
    ''' ApriFileAuto. A cancelled dialog does nothing.
    ''' </summary>
    Private Sub ApriFile()

        With OpenFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .Filter = "pmv files (*.pmv)|*.pmv"
            .FilterIndex = 1
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ApriFileAuto(OpenFileDialog1.FileName)
        End If
    End Sub


    ''' <summary>
    ''' Runs before KeyPress for the same key and sets nonNumberEntered, which Form1_KeyPress reads
    ''' to decide whether to drop the character. Keys 48 to 57 and 96 to 105 are the main and keypad
    ''' digits, 8 is Backspace and 13 is Enter. Keys 110, 190 and 188 are the keypad decimal, the
    ''' period and the comma. Any key pressed with Control also sets the flag.
    ''' </summary>
    Private Sub FormCalcolatrice10_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If (((e.KeyValue <> 13) And
            ((e.KeyValue < 48) Or (e.KeyValue > 57)) And
            ((e.KeyValue < 96) Or (e.KeyValue > 105)) And
            (e.KeyValue <> 8)) And
            ((e.KeyValue <> 109) Or (e.KeyValue <> 189)) And
            ((e.KeyValue <> 110) And (e.KeyValue <> 190)) And
            ((e.KeyValue <> 188))) Then
            nonNumberEntered = True
        End If
        ' Enter commits the box: the text is parsed into the displayed value, and text that does
        ' not parse becomes 0. ValMeas is not set in this handler, and Ricalcola runs afterwards.
        If e.KeyValue = 13 Then
            Try
                vest.ValDisplay = CDbl(TextBox10.Text)
            Catch ex As Exception
                vest.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' The same key filter and Enter commit as the TextBox10 handler, applied to activ.
    ''' </summary>
    Private Sub FormCalcolatrice11_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox11.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If (((e.KeyValue <> 13) And
            ((e.KeyValue < 48) Or (e.KeyValue > 57)) And
            ((e.KeyValue < 96) Or (e.KeyValue > 105)) And
            (e.KeyValue <> 8)) And
            ((e.KeyValue <> 109) Or (e.KeyValue <> 189)) And
            ((e.KeyValue <> 110) And (e.KeyValue <> 190)) And
            ((e.KeyValue <> 188))) Then
            nonNumberEntered = True
        End If

        If e.KeyValue = 13 Then
            Try
                activ.ValDisplay = CDbl(TextBox11.Text)
            Catch ex As Exception
                activ.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' The same key filter and Enter commit, applied to ta.
    ''' </summary>
    Private Sub FormCalcolatrice1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If (((e.KeyValue <> 13) And
            ((e.KeyValue < 48) Or (e.KeyValue > 57)) And
            ((e.KeyValue < 96) Or (e.KeyValue > 105)) And
            (e.KeyValue <> 8)) And
            ((e.KeyValue <> 109) Or (e.KeyValue <> 189)) And
            ((e.KeyValue <> 110) And (e.KeyValue <> 190)) And
            ((e.KeyValue <> 188))) Then
            nonNumberEntered = True
        End If

        If e.KeyValue = 13 Then
            Try
                ta.ValDisplay = CDbl(TextBox1.Text)
            Catch ex As Exception
                ta.ValDisplay = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' The same key filter, but on Enter the parsed text goes straight into ur, since humidity has
    ''' no unit record. Text that does not parse gives 0.
    ''' </summary>
    Private Sub FormCalcolatrice4_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If (((e.KeyValue <> 13) And
            ((e.KeyValue < 48) Or (e.KeyValue > 57)) And
            ((e.KeyValue < 96) Or (e.KeyValue > 105)) And
            (e.KeyValue <> 8)) And
            ((e.KeyValue <> 109) Or (e.KeyValue <> 189)) And
            ((e.KeyValue <> 110) And (e.KeyValue <> 190)) And
            ((e.KeyValue <> 188))) Then
            nonNumberEntered = True
        End If
        If e.KeyValue = 13 Then
            Try
                ur = CDbl(TextBox4.Text)
            Catch ex As Exception
                ur = 0
            End Try
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' The same key filter and Enter commit, applied to va.
    ''' </summary>
    Private Sub FormCalcolatrice5_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If (((e.KeyValue <> 13) And
            ((e.KeyValue < 48) Or (e.KeyValue > 57)) And
            ((e.KeyValue < 96) Or (e.KeyValue > 105)) And
            (e.KeyValue <> 8)) And
            ((e.KeyValue <> 109) Or (e.KeyValue <> 189)) And
            ((e.KeyValue <> 110) And (e.KeyValue <> 190)) And
            ((e.KeyValue <> 188))) Then
            nonNumberEntered = True
        End If

        If e.KeyValue = 13 Then
            Try
                va.ValDisplay = CDbl(TextBox5.Text)
            Catch ex As Exception
                va.ValDisplay = 0
            End Try
            Ricalcola()
        End If

    End Sub

    ''' <summary>
    ''' The same key filter and Enter commit, applied to tr.
    ''' </summary>
    Private Sub FormCalcolatrice8_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If (((e.KeyValue <> 13) And
            ((e.KeyValue < 48) Or (e.KeyValue > 57)) And
            ((e.KeyValue < 96) Or (e.KeyValue > 105)) And
            (e.KeyValue <> 8)) And
            ((e.KeyValue <> 109) Or (e.KeyValue <> 189)) And
            ((e.KeyValue <> 110) And (e.KeyValue <> 190)) And
            ((e.KeyValue <> 188))) Then
            nonNumberEntered = True
        End If

        If e.KeyValue = 13 Then

            Try
                tr.ValDisplay = CDbl(TextBox8.Text)
            Catch ex As Exception
                tr.ValDisplay = 0
            End Try
            Ricalcola()

        End If
    End Sub

    ''' <summary>
    ''' Elimina il carattere non numerico inserito nella casella di testo
    ''' </summary>
    Private Sub Form1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox10.KeyPress, TextBox8.KeyPress, TextBox11.KeyPress, TextBox5.KeyPress, TextBox4.KeyPress, TextBox1.KeyPress, TextBox2.KeyPress
        ' The flag comes from the KeyDown handler that just ran. Setting Handled keeps the
        ' character out of the box.
        If nonNumberEntered = True Then
            e.Handled = True
        Else
            ' Either separator key is rewritten to SeparatoreDecimale, so CDbl in the Enter
            ' handlers receives the form the current setting expects. For example, typing "0.5"
            ' with "," as the separator enters "0,5".
            If (SeparatoreDecimale = ",") And (CStr(e.KeyChar) = ".") Then
                e.KeyChar = CChar(",")
            ElseIf (SeparatoreDecimale = ".") And (CStr(e.KeyChar) = ",") Then
                e.KeyChar = CChar(".")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three temperature-unit combos are linked, so changing one selects the same index in the
    ''' other two, and their handlers convert ta and tr in the same way.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged

        If fg_load = True Then
            Exit Sub
        End If

        ' Each assignment fires the other combo's handler, which assigns back. The chain stops
        ' because once all three hold the same index, setting it again changes nothing and raises
        ' no event.
        ComboBox6.SelectedIndex = ComboBox5.SelectedIndex
        ComboBox1.SelectedIndex = ComboBox5.SelectedIndex

        ' The conversion runs only when the unit really changes. Item 0 shows the value rounded to
        ' 1 decimal, and item 1 shows it through Celsius_to_Fahrenheit, also rounded to 1 decimal.
        If t0.Unit <> ComboBox5.SelectedIndex Then
            t0.Unit = ComboBox5.SelectedIndex
            Select Case t0.Unit
                Case 0
                    t0.ValDisplay = Arrotonda(t0.ValMeas, 1)
                Case 1
                    t0.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(t0.ValMeas), 1)
            End Select
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ComboBox5_SelectedIndexChanged for tr: it syncs the other two temperature combos and
    ''' then re-derives tr's displayed value.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged

        If fg_load = True Then
            Exit Sub
        End If

        ComboBox5.SelectedIndex = ComboBox6.SelectedIndex
        ComboBox1.SelectedIndex = ComboBox6.SelectedIndex

        If tr.Unit <> ComboBox6.SelectedIndex Then
            tr.Unit = ComboBox6.SelectedIndex
            Select Case tr.Unit
                Case 0
                    tr.ValDisplay = Arrotonda(tr.ValMeas, 1)
                Case 1
                    tr.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tr.ValMeas), 1)
            End Select
            Ricalcola()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ComboBox5_SelectedIndexChanged for ta: it syncs ComboBox5 and ComboBox6 and then
    ''' re-derives ta's displayed value.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        If fg_load = True Then
            Exit Sub
        End If

        ComboBox5.SelectedIndex = ComboBox1.SelectedIndex
        ComboBox6.SelectedIndex = ComboBox1.SelectedIndex

        If ta.Unit <> ComboBox1.SelectedIndex Then
            ta.Unit = ComboBox1.SelectedIndex
            Select Case ta.Unit
                Case 0
                    ta.ValDisplay = Arrotonda(ta.ValMeas, 1)
                Case 1
                    ta.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta.ValMeas), 1)
            End Select
            Ricalcola()
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' This handler has no fg_load check. The Unit comparison alone stops re-selecting the
        ' current unit from converting again or recalculating.
        If vest.Unit <> ComboBox2.SelectedIndex Then
            vest.Unit = ComboBox2.SelectedIndex
            Select Case vest.Unit
                Case 0
                    vest.ValDisplay = vest.ValMeas
                Case 1
                    ' The display is always derived from ValMeas, so switching back and forth does
                    ' not build up rounding error. For example, 1.0 shows as 0.155 and then as 1.0
                    ' again.
                    vest.ValDisplay = 0.155 * vest.ValMeas
            End Select
            Ricalcola()
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Like the clothing handler, this is guarded only by the Unit comparison. Index 1
        ' multiplies the stored activity by 58.15.
        If activ.Unit <> ComboBox3.SelectedIndex Then
            activ.Unit = ComboBox3.SelectedIndex
            Select Case activ.Unit
                Case 0
                    activ.ValDisplay = activ.ValMeas
                Case 1
                    activ.ValDisplay = 58.15 * activ.ValMeas
            End Select
            Ricalcola()
        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' The index is used directly as va.Unit, so the factors below must stay in the same order
        ' as the twelve items in ComboBox4.
        If va.Unit <> ComboBox4.SelectedIndex Then
            va.Unit = ComboBox4.SelectedIndex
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
            ' The same 7-decimal rounding as in ApriFileAuto. For example, 0.1 with index 8 gives
            ' 0.22369363, which rounds to 0.2236936.
            va.ValDisplay = va.ValDisplay * 10000000.0#
            va.ValDisplay = System.Math.Round(va.ValDisplay)
            va.ValDisplay = va.ValDisplay / 10000000.0#
            Ricalcola()
        End If
    End Sub

End Class
