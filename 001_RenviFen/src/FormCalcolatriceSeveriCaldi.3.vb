' Holds a calculator form: it loads default inputs in the current decimal separator, fills labels
' and combo boxes with text from StringaTesto, and fills a 14-row grid of further parameters. It
' then recalculates, and can load a saved file whose first line matches a recognition string.
' flag_Calcolo_severo gates recalculation on grid edits. It is false while Load or a file load
' writes cells, so each write does not call Calcolo_severo on half-set data, and true afterwards.
' Double-clicking a grid row opens an input form chosen by that row's index.
Partial Public Class FormCalcolatriceSeveriCaldi
    Inherits System.Windows.Forms.Form

    'FLAG DI CALCOLO SEVERO per evitare calcoli automatici: Calcolo severo attivato DOPO il caricamento
    'della form a false, e poi settato a true manualmente
    Private flag_Calcolo_severo As Boolean
    ''' <summary>
    ''' ApriFileAuto compares the first line of a file with this text. Any other first line shows
    ''' message 480 and leaves every field unchanged.
    ''' </summary>
    Private StrigaRiconoscimento As String = "Calc_SEVERICALDI"

    ''' <summary>
    ''' These limits become the Max values of the input objects in Load. vestmin is used as the Min
    ''' of vest.
    ''' </summary>
    Private Const tamax = 70.0R
    Private Const trmax = 100.0R
    Private Const Pamax = 32.0R
    Private Const activmax = 10.0R
    Private Const vestmin = 0.3R

    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Order matters: all shared values must be set before scrivi_tabella reads them. The grid rows
    ''' must exist before they are written, and the flag turns on only after the first ricalcola.
    ''' </summary>
    Private Sub FormCalcolatriceSeveriCaldi_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Writing grid cell values raises CellValueChanged, so keeping the flag false here stops
        ' Calcolo_severo from running during setup.
        flag_Calcolo_severo = False

        Me.Text = StringaTesto(329) & ": " & StringaTesto(110)

        ' Defaults are written with the current separator so the text converts back to numbers
        ' when assigned to ValMeas. With any other separator, neither branch runs and the boxes
        ' keep their existing text.
        If SeparatoreDecimale = "," Then
            TextBox9.Text = "35,0"
            TextBox1.Text = "30,0"
            TextBox2.Text = "1,0"
            TextBox4.Text = "1,0"
            TextBox5.Text = "1,0"
            TextBox3.Text = "1,2"
        ElseIf SeparatoreDecimale = "." Then
            TextBox9.Text = "35.0"
            TextBox1.Text = "30.0"
            TextBox2.Text = "1.0"
            TextBox4.Text = "1.0"
            TextBox5.Text = "1.0"
            TextBox3.Text = "1.2"
        End If

        ' Unit 0 matches item 0 of the unit combo set further down, so the shown value starts
        ' equal to the stored one.
        ta.ValMeas = TextBox9.Text
        ta.ValDisplay = ta.ValMeas
        ta.Unit = 0   'unit measure°C
        ta.Min = -30
        ta.Max = tamax

        tr.ValMeas = TextBox1.Text
        tr.ValDisplay = tr.ValMeas
        tr.Unit = 0   'unit measure°C
        tr.Min = -30
        tr.Max = trmax

        Pa.ValMeas = TextBox2.Text
        Pa.ValDisplay = Pa.ValMeas
        Pa.Unit = 0
        Pa.Min = 0
        Pa.Max = Pamax

        va.ValMeas = TextBox4.Text
        va.ValDisplay = va.ValMeas
        va.Unit = 0
        va.Min = 0
        va.Max = 5

        vest.ValMeas = TextBox5.Text
        vest.ValDisplay = vest.ValMeas
        vest.Unit = 0
        vest.Min = vestmin
        vest.Max = 2

        activ.ValMeas = TextBox3.Text
        activ.ValDisplay = activ.ValMeas
        activ.Unit = 0
        activ.Min = 1
        activ.Max = activmax

        ' scrivi_tabella reads these defaults to fill rows 8 to 12. With flag_AbbFr 0, AbbFr
        ' becomes 0.42 and row 9 shows it.
        Postura = 1
        flag_AbbFr = 0
        D_bool = True
        Ddefspeed_bool = True
        Ddefdir_bool = True


        ToolStripButton2.Text = StringaTesto(2)
        ToolStripButton2.ToolTipText = StringaTesto(2)
        ToolStripButton3.Text = StringaTesto(30)
        ToolStripButton3.ToolTipText = StringaTesto(30)
        ToolStripDropDownButton1.Text = StringaTesto(476)
        ToolStripDropDownButton1.ToolTipText = StringaTesto(476)
        ToolStripButton5.Text = StringaTesto(6)
        ToolStripButton5.ToolTipText = StringaTesto(6)

        Label19.Text = StringaTesto(147)
        Label18.Text = StringaTesto(493)
        Label44.Text = StringaTesto(352)
        Label4.Text = StringaTesto(473)
        Label8.Text = StringaTesto(442)
        Label11.Text = StringaTesto(444)
        Label27.Text = StringaTesto(445)

        ' Each combo is cleared before items are added, so a second Load does not duplicate
        ' entries. The order of items matters because ApriFileAuto maps item index to a Unit
        ' number.
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add(StringaTesto(361))
        ComboBox2.Items.Add(StringaTesto(437))
        ComboBox2.Text = ComboBox2.Items(0)

        ComboBox3.Items.Clear()
        ComboBox3.Items.Add(StringaTesto(438))
        ComboBox3.Items.Add(StringaTesto(439))
        ComboBox3.Text = ComboBox3.Items(0)

        Label25.Text = StringaTesto(500)
        Label26.Text = StringaTesto(501)
        Label23.Text = StringaTesto(502)
        Label22.Text = StringaTesto(503)
        Label21.Text = StringaTesto(504)

        Label42.Text = StringaTesto(340)
        Label43.Text = StringaTesto(116)
        Label20.Text = StringaTesto(117)
        Label45.Text = StringaTesto(117)
        Label46.Text = StringaTesto(117)

        ' ComboBox7 and ComboBox1 hold the same two items. Item 0 pairs with Unit 0 and item 1
        ' with Unit 1 for ta and tr.
        ComboBox7.Items.Clear()
        ComboBox7.Items.Add(StringaTesto(340))
        ComboBox7.Items.Add(StringaTesto(370))
        ComboBox7.Text = ComboBox7.Items(0)

        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(StringaTesto(340))
        ComboBox1.Items.Add(StringaTesto(370))
        ComboBox1.Text = ComboBox1.Items(0)

        Label2.Text = "kPa"

        'COMBO BOX della velocità
        ComboBox8.Items.Clear()
        ' Twelve items, where item i pairs with va.Unit i and a conversion factor in ApriFileAuto.
        ' Adding or reordering items must be mirrored there.
        ComboBox8.Items.Add(StringaTesto(342))
        ComboBox8.Items.Add(StringaTesto(371))
        ComboBox8.Items.Add(StringaTesto(372))
        ComboBox8.Items.Add(StringaTesto(373))
        ComboBox8.Items.Add(StringaTesto(374))
        ComboBox8.Items.Add(StringaTesto(375))
        ComboBox8.Items.Add(StringaTesto(376))
        ComboBox8.Items.Add(StringaTesto(377))
        ComboBox8.Items.Add(StringaTesto(378))
        ComboBox8.Items.Add(StringaTesto(379))
        ComboBox8.Items.Add(StringaTesto(380))
        ComboBox8.Items.Add(StringaTesto(381))
        ComboBox8.Text = ComboBox8.Items(0)

        ' scrivi_tabella writes rows 0 to 13, so these 14 rows have to exist first.
        DataGridView1.Rows.Add(14)
        scrivi_tabella()
        AggiornaDatiInput()

        ' One calculation with the defaults. Only after it does the flag let later cell edits
        ' recalculate.
        ricalcola()

        flag_Calcolo_severo = True

        ' The request is cleared before the file is opened, so it is handled once per request.
        If AperturaAutomaticaFile Then
            AperturaAutomaticaFile = False
            ApriFileAuto(FileDiLavoro)
        End If

    End Sub

    ''' <summary>
    ''' Expected line layout: 0 header, 1 to 11 measures, each unit saved as combo item text, 12 to
    ''' 19 table rows 0 to 7, 20 Postura, 21 flag_AbbFr, 22 to 24 the three flags. A file with fewer
    ''' than 25 lines raises IndexOutOfRangeException, and is reported as not recognised.
    ''' </summary>
    Private Sub ApriFileAuto(ByVal strfile As String)
        Try
            ' The flag stays false while the grid is refilled and is set true again on both the
            ' success and the exception path.
            flag_Calcolo_severo = False
            Dim righe() As String = IO.File.ReadAllLines(strfile)

            ' Exact, case-sensitive comparison of the whole first line.
            If righe(0) = StrigaRiconoscimento Then

                ' ValMeas keeps the saved value, and the unit combo is set to the saved item text.
                ' If that text matches neither item, ValDisplay and Unit keep their earlier
                ' values.
                ta.ValMeas = righe(1)
                ComboBox7.Text = righe(2)
                Select Case ComboBox7.Text
                    Case ComboBox7.Items(0) '°C
                        ta.ValDisplay = Arrotonda(ta.ValMeas, 1)
                        ta.Unit = 0
                    Case ComboBox7.Items(1)  '°F
                        ta.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta.ValMeas), 1)
                        ta.Unit = 1
                End Select

                tr.ValMeas = righe(3)
                ComboBox1.Text = righe(4)
                Select Case ComboBox1.Text
                    Case ComboBox1.Items(0) '°C
                        tr.ValDisplay = Arrotonda(tr.ValMeas, 1)
                        tr.Unit = 0
                    Case ComboBox1.Items(1)  '°F
                        tr.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tr.ValMeas), 1)
                        tr.Unit = 1
                End Select

                ' Pa has no unit combo, so its display copies the measure directly.
                Pa.ValMeas = righe(5)
                Pa.ValDisplay = Pa.ValMeas
                va.ValMeas = righe(6)

                ' Each item multiplies the stored speed by its own factor. For example, ValMeas
                ' 1.0 with item 6 gives ValDisplay 3.6 and Unit 6, while item 0 leaves the value
                ' as is.
                ComboBox8.Text = righe(7)
                Select Case ComboBox8.Text
                    Case ComboBox8.Items(0)
                        va.ValDisplay = va.ValMeas
                        va.Unit = 0
                    Case ComboBox8.Items(1)
                        va.ValDisplay = va.ValMeas * 100.0
                        va.Unit = 1
                    Case ComboBox8.Items(2)
                        va.ValDisplay = va.ValMeas * 11811.024
                        va.Unit = 2
                    Case ComboBox8.Items(3)
                        va.ValDisplay = va.ValMeas * 196.85039
                        va.Unit = 3
                    Case ComboBox8.Items(4)
                        va.ValDisplay = va.ValMeas * 3.2808399
                        va.Unit = 4
                    Case ComboBox8.Items(5)
                        va.ValDisplay = va.ValMeas * 39.370079
                        va.Unit = 5
                    Case ComboBox8.Items(6)
                        va.ValDisplay = va.ValMeas * 3.6
                        va.Unit = 6
                    Case ComboBox8.Items(7)
                        va.ValDisplay = va.ValMeas * 1.9438445
                        va.Unit = 7
                    Case ComboBox8.Items(8)
                        va.ValDisplay = va.ValMeas * 2.2369363
                        va.Unit = 8
                    Case ComboBox8.Items(9)
                        va.ValDisplay = va.ValMeas * 3600.0
                        va.Unit = 9
                    Case ComboBox8.Items(10)
                        va.ValDisplay = va.ValMeas * 60.0
                        va.Unit = 10
                    Case ComboBox8.Items(11)
                        va.ValDisplay = va.ValMeas * 1.0936133
                        va.Unit = 11
                End Select

                ' This rounds to seven decimals by scaling. For example, 0.3 with item 4 gives
                ' 0.98425197, then 9842519.7, which rounds to 9842520 and becomes 0.984252 after
                ' dividing. Math.Round's default rounds exact halves to even.
                va.ValDisplay = va.ValDisplay * 10000000.0      '1d-7 is for a problem of decimal precision
                va.ValDisplay = Math.Round(va.ValDisplay)
                va.ValDisplay = va.ValDisplay / 10000000.0

                vest.ValMeas = righe(8)

                ComboBox2.Text = righe(9)
                Select Case ComboBox2.Text
                    Case ComboBox2.Items(0)
                        vest.ValDisplay = vest.ValMeas
                        vest.Unit = 0
                    Case ComboBox2.Items(1)
                        ' For example, a stored 1.0 with item 1 shows 0.155, and item 0 shows the
                        ' stored value unchanged.
                        vest.ValDisplay = 0.155 * vest.ValMeas
                        vest.Unit = 1
                End Select

                activ.ValMeas = righe(10)

                ComboBox3.Text = righe(11)
                Select Case ComboBox3.Text
                    Case ComboBox3.Items(0)
                        activ.ValDisplay = activ.ValMeas
                        activ.Unit = 0
                    Case ComboBox3.Items(1)
                        ' For example, a stored 1.2 with item 1 shows 69.78 (1.2 × 58.15).
                        activ.ValDisplay = 58.15 * activ.ValMeas
                        activ.Unit = 1
                End Select

                With DataGridView1
                    .Item(1, 0).Value = righe(12)
                    .Item(1, 1).Value = righe(13)
                    .Item(1, 2).Value = righe(14)
                    .Item(1, 3).Value = righe(15)
                    .Item(1, 4).Value = righe(16)
                    .Item(1, 5).Value = righe(17)
                    .Item(1, 6).Value = righe(18)
                    .Item(1, 7).Value = righe(19)
                    ' Values other than 1, 2 or 3 leave row 8 showing its previous text.
                    Postura = righe(20)
                    If Postura = 1 Then
                        .Item(1, 8).Value = StringaTesto(149)
                    ElseIf Postura = 2 Then
                        .Item(1, 8).Value = StringaTesto(150)
                    ElseIf Postura = 3 Then
                        .Item(1, 8).Value = StringaTesto(151)
                    End If

                    ' This mirrors the same mapping in scrivi_tabella, so both must change
                    ' together. A value outside 0 to 9 keeps the previous AbbFr. CStr follows the
                    ' current culture, so flag 3 shows "0.12" or "0,12".
                    flag_AbbFr = righe(21)
                    Select Case flag_AbbFr
                        Case 0
                            AbbFr = 0.42
                        Case 1
                            AbbFr = 0.19
                        Case 2
                            AbbFr = 0.14
                        Case 3
                            AbbFr = 0.12
                        Case 4
                            AbbFr = 0.04
                        Case 5
                            AbbFr = 0.06
                        Case 6
                            AbbFr = 0.04
                        Case 7
                            AbbFr = 0.05
                        Case 8
                            AbbFr = 0.05
                        Case 9
                            AbbFr = 0.07
                    End Select
                    .Item(1, 9).Value = CStr(AbbFr)

                    ' The text must convert to Boolean, e.g. "True" or "False". Otherwise the
                    ' conversion throws and the file is reported as not recognised.
                    D_bool = righe(22)
                    ' A Boolean is always True or False, so the ElseIf acts as a plain Else here
                    ' and in the two blocks below.
                    If D_bool Then
                        .Item(1, 10).Value = StringaTesto(153)
                    ElseIf D_bool = False Then
                        .Item(1, 10).Value = StringaTesto(154)
                    End If

                    Ddefspeed_bool = righe(23)
                    If Ddefspeed_bool Then
                        .Item(1, 11).Value = StringaTesto(153)
                    ElseIf Ddefspeed_bool = False Then
                        .Item(1, 11).Value = StringaTesto(154)
                    End If

                    Ddefdir_bool = righe(24)
                    If Ddefdir_bool Then
                        .Item(1, 12).Value = StringaTesto(153)
                    ElseIf Ddefdir_bool = False Then
                        .Item(1, 12).Value = StringaTesto(154)
                    End If

                    ' Abbp is not read from the file, so row 13 shows whatever value Abbp already
                    ' holds.
                    .Item(1, 13).Value = CStr(Abbp)

                End With

                ' This recalculates with the loaded values while the flag is still false, so the
                ' cell writes above triggered nothing.
                ricalcola()

            Else
                MsgBox(StringaTesto(480), MsgBoxStyle.Critical)

            End If

            flag_Calcolo_severo = True
        Catch ex As Exception
            ' A short or non-numeric file is not recognised either, and cell edits recalculate
            ' again.
            flag_Calcolo_severo = True
            MsgBox(StringaTesto(480), MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Limits the dialog to .phs files, starting in CartellaDiLavoro. A cancelled dialog opens
    ''' nothing.
    ''' </summary>
    Private Sub apriFile()
        Dim strfile As String

        With OpenFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .Filter = "phs files (*.phs)|*.phs"
            .FilterIndex = 1
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strfile = OpenFileDialog1.FileName
            ApriFileAuto(strfile)
        End If
    End Sub

    Private Sub AggiornaDatiInput()
    End Sub

    ''' <summary>
    ''' Column 0 gets row labels, column 1 values and column 2 units. Rows 0 to 7 get fixed default
    ''' numbers, and rows 8 to 13 are derived from Postura, flag_AbbFr, the three flags and Abbp.
    ''' This needs the 14 rows added in Load.
    ''' </summary>
    Private Sub scrivi_tabella()
        With DataGridView1
            Column1.HeaderText = StringaTesto(144)
            Column2.HeaderText = StringaTesto(145)
            Column3.HeaderText = StringaTesto(146)

            ' Only the value column is drawn in red.
            Column2.DefaultCellStyle.ForeColor = Color.Red

            ' The label indexes are not in row order, but row positions are what count.
            ' CellDoubleClick and ApriFileAuto both address these rows by index.
            .Item(0, 0).Value = TXT_LABEL(100)
            .Item(0, 1).Value = TXT_LABEL(101)
            .Item(0, 2).Value = TXT_LABEL(103)
            .Item(0, 3).Value = TXT_LABEL(105)
            .Item(0, 4).Value = TXT_LABEL(108)
            .Item(0, 5).Value = TXT_LABEL(112)
            .Item(0, 6).Value = TXT_LABEL(114)
            .Item(0, 7).Value = TXT_LABEL(115)
            .Item(0, 8).Value = TXT_LABEL(106)
            .Item(0, 9).Value = TXT_LABEL(110)
            .Item(0, 10).Value = TXT_LABEL(102)
            .Item(0, 11).Value = TXT_LABEL(111)
            .Item(0, 12).Value = TXT_LABEL(113)
            .Item(0, 13).Value = TXT_LABEL(109)

            ' Any separator other than "," falls to the dot branch, unlike Load, which handles
            ' only "," and ".".
            If SeparatoreDecimale = "," Then
                .Item(1, 0).Value = "75"
                .Item(1, 1).Value = "1,8"
                .Item(1, 2).Value = "480"
                .Item(1, 3).Value = "0"
                .Item(1, 4).Value = "0,38"
                .Item(1, 5).Value = "1"
                .Item(1, 6).Value = "0"
                .Item(1, 7).Value = "100"
            Else
                .Item(1, 0).Value = "75"
                .Item(1, 1).Value = "1.8"
                .Item(1, 2).Value = "480"
                .Item(1, 3).Value = "0"
                .Item(1, 4).Value = "0.38"
                .Item(1, 5).Value = "1"
                .Item(1, 6).Value = "0"
                .Item(1, 7).Value = "100"
            End If

            If Postura = 1 Then
                .Item(1, 8).Value = StringaTesto(149)
            ElseIf Postura = 2 Then
                .Item(1, 8).Value = StringaTesto(150)
            ElseIf Postura = 3 Then
                .Item(1, 8).Value = StringaTesto(151)
            End If
            ' Same mapping as in ApriFileAuto. With flag_AbbFr 9, AbbFr is 0.07.
            Select Case flag_AbbFr
                Case 0
                    AbbFr = 0.42
                Case 1
                    AbbFr = 0.19
                Case 2
                    AbbFr = 0.14
                Case 3
                    AbbFr = 0.12
                Case 4
                    AbbFr = 0.04
                Case 5
                    AbbFr = 0.06
                Case 6
                    AbbFr = 0.04
                Case 7
                    AbbFr = 0.05
                Case 8
                    AbbFr = 0.05
                Case 9
                    AbbFr = 0.07
            End Select
            .Item(1, 9).Value = CStr(AbbFr)
            If D_bool Then
                .Item(1, 10).Value = StringaTesto(153)
            ElseIf D_bool = False Then
                .Item(1, 10).Value = StringaTesto(154)
            End If

            If Ddefspeed_bool Then
                .Item(1, 11).Value = StringaTesto(153)
            ElseIf Ddefspeed_bool = False Then
                .Item(1, 11).Value = StringaTesto(154)
            End If

            If Ddefdir_bool Then
                .Item(1, 12).Value = StringaTesto(153)
            ElseIf Ddefdir_bool = False Then
                .Item(1, 12).Value = StringaTesto(154)
            End If

            .Item(1, 13).Value = CStr(Abbp)


            ' Rows 0, 1, 2 and 5 take their unit text from shared strings. Row 6 is shown in
            ' degrees and row 7 in percent.
            .Item(2, 0).Value = UnitMeasMassa
            .Item(2, 1).Value = UnitMeasAltezza
            .Item(2, 2).Value = UnitMeasTempo
            .Item(2, 3).Value = StringaTesto(81)
            .Item(2, 4).Value = ""
            .Item(2, 5).Value = UnitMeasVelocita
            .Item(2, 6).Value = "°"
            .Item(2, 7).Value = "%"
            .Item(2, 8).Value = ""
            .Item(2, 9).Value = ""
            .Item(2, 10).Value = ""
            .Item(2, 11).Value = ""
            .Item(2, 12).Value = ""
            .Item(2, 13).Value = ""

        End With
    End Sub

    ''' <summary>
    ''' The row index is stored before the form opens, so the opened form can tell which row it is
    ''' editing. Rows 0 to 7 share one form and rows 10 to 12 share another. A header double-click
    ''' has RowIndex -1, matches no case and opens nothing.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        StatoInserimentoDati = e.RowIndex

        Select Case StatoInserimentoDati
            Case 0
                FormImpostaDatiSeveriCaldi_1Calc.Show()
            Case 1
                FormImpostaDatiSeveriCaldi_1Calc.Show()
            Case 2
                FormImpostaDatiSeveriCaldi_1Calc.Show()
            Case 3
                FormImpostaDatiSeveriCaldi_1Calc.Show()
            Case 4
                FormImpostaDatiSeveriCaldi_1Calc.Show()
            Case 5
                FormImpostaDatiSeveriCaldi_1Calc.Show()
            Case 6
                FormImpostaDatiSeveriCaldi_1Calc.Show()
            Case 7
                FormImpostaDatiSeveriCaldi_1Calc.Show()
            Case 8
                FormImpostaDatiSeveriCaldi_3Calc.Show()
            Case 9
                FormImpostaDatiSeveriCaldi_5Calc.Show()
            Case 10
                FormImpostaDatiSeveriCaldi_4Calc.Show()
            Case 11
                FormImpostaDatiSeveriCaldi_4Calc.Show()
            Case 12
                FormImpostaDatiSeveriCaldi_4Calc.Show()
            Case 13
                FormImpostaDatiSeveriCaldi_6Calc.Show()
        End Select

    End Sub

    ''' <summary>
    ''' Any cell change triggers a full Calcolo_severo, except while Load or ApriFileAuto hold the
    ''' flag false.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If Not (flag_Calcolo_severo) Then Exit Sub
        Calcolo_severo()
    End Sub
End Class
