' Builds the column layout of two grids, fills them, and decides which columns show. The layout
' comes from Variabili.Load_model_name_high; for other models it comes from the letters in
' Variabili.TipoFileLog and the firmware version fields. DataGridView1 gets one row per sample,
' with a counter column and a text-42 column ahead of the quantities. DataGridView3 holds four
' statistic rows, labelled by texts 103 to 106, under a label column. Each branch adds its columns
' before calling its matching InserimentoDati and InserimentoStatistica routines and before
' setting Visible by index, since columns are reached only by position.
Partial Public Class FormAnalisiDati
    Inherits System.Windows.Forms.Form

    ''' <summary>Inserisce la tabella in form per l'analisi dei dati</summary>
    ''' <history>  15/10/11  </history>
    Private Sub InserisciDatiTabella()
        ' Starts disabled on every call; only the two program C layouts for firmware whose high
        ' version contains A turn it back on, so every other layout leaves the button off.
        Me.ToolStripButton6.Enabled = False

        ' Exact match of the model name against the compact CO2 firmware name; this test and the
        ' next two pick the CO2 layouts, and every other model falls through to the
        ' TipoFileLog-driven blocks in the final Else.
        If Variabili.Load_model_name_high = Variabili.NomeFirmwareCO2Compatto Then

            'preparazione tabella per modelli co2

            With Me.DataGridView1
            End With

            'preparazione tabella statistica iaq

            With Me.DataGridView3
                'prima di aggiungere elementi li svuoto
                .Rows.Clear()
                ' Rows.Clear above removes rows only, so this label column lands at index 0 only
                ' when DataGridView3 starts with no columns; the 1 passed first becomes the column
                ' name, which every column added in this method shares, so columns are always
                ' addressed by index.
                .Columns.Add(1, Dizionario.StringaTesto(102))
                ' Fixed width for the label column; once AutoSizeColumnsMode is set to AllCells
                ' below, columns whose own AutoSizeMode is NotSet follow their contents instead.
                .Columns(0).Width = 200
                ' Thirteen quantity columns follow, each header built from a name plus the current
                ' unit string in Variabili, giving indexes 1 (CO2) to 13 (H); the visibility lists
                ' below depend on this exact order.
                .Columns.Add(1, "CO2 ( " & Variabili.UnitMeasCO2 & " )")
                .Columns.Add(1, "CO ( " & Variabili.UnitMeasCO & " )")
                .Columns.Add(1, "RH ( " & Variabili.UnitMeasRh & " )")
                .Columns.Add(1, "T1 ( " & Variabili.UnitMeasTemp & " )")
                .Columns.Add(1, "Patm ( " & Variabili.UnitMeasPressure & " )")
                .Columns.Add(1, "Va ( " & Variabili.UnitMeasVelocity & " )")
                ' T2 reuses the temperature unit of T1, so both headers change together when
                ' UnitMeasTemp changes.
                .Columns.Add(1, "T2 ( " & Variabili.UnitMeasTemp & " )")
                .Columns.Add(1, "FVa ( " & Variabili.UnitMeasFluxVelocity & " )")
                .Columns.Add(1, "DP ( " & Variabili.UnitMeasDewPoint & " )")
                .Columns.Add(1, "AH ( " & Variabili.UnitMeasAh & " )")
                .Columns.Add(1, "MR ( " & Variabili.UnitMeasMr & " )")
                .Columns.Add(1, "Tw ( " & Variabili.UnitMeasTw & " )")
                .Columns.Add(1, "H ( " & Variabili.UnitMeasHentalpy & " )")
                ' Adds four rows in one call; Item takes the column index first, so Item(0, r)
                ' below writes column 0 of row r.
                .Rows.Add(4)
                ' Rows 0 to 3 receive the labels from texts 103, 104, 105 and 106 in that order.
                .Item(0, 0).Value = Dizionario.StringaTesto(103)
                .Item(0, 1).Value = Dizionario.StringaTesto(104)
                .Item(0, 2).Value = Dizionario.StringaTesto(105)
                .Item(0, 3).Value = Dizionario.StringaTesto(106)
            End With

            ' Runs after the statistic headers exist. Nothing in this branch adds columns to
            ' DataGridView1, yet the visibility block below indexes it up to 14, so it must
            ' already hold at least fifteen columns by then or Columns(14) throws
            ' ArgumentOutOfRangeException.
            InserimentoDati_IAQ()
            ' Every CO2 branch calls the IAQ statistics routine with 0.
            InserimentoStatistica_IAQ(0)

            'visibilità colonne in base al tipo di modello, A e T e E e da A in poi 

            'visibilità colonne tabella in base al tipo di modello, prog A
            Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            ' AllCells makes each column whose own AutoSizeMode is NotSet keep fitting its header
            ' and all its cells, the 200-wide label column included.
            Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

            'data view 1
            Me.DataGridView1.Columns(0).Visible = True
            ' Compact CO2 layout for DataGridView1: indexes 0 to 7 and 11 to 14 are shown, 8 to 10
            ' hidden.
            Me.DataGridView1.Columns(1).Visible = True
            Me.DataGridView1.Columns(2).Visible = True
            Me.DataGridView1.Columns(3).Visible = True
            Me.DataGridView1.Columns(4).Visible = True
            Me.DataGridView1.Columns(5).Visible = True
            Me.DataGridView1.Columns(6).Visible = True
            Me.DataGridView1.Columns(7).Visible = True
            ' The three hidden columns here, 8 to 10, sit one index after the three hidden in
            ' DataGridView3, 7 to 9.
            Me.DataGridView1.Columns(8).Visible = False
            Me.DataGridView1.Columns(9).Visible = False
            Me.DataGridView1.Columns(10).Visible = False
            Me.DataGridView1.Columns(11).Visible = True
            Me.DataGridView1.Columns(12).Visible = True
            Me.DataGridView1.Columns(13).Visible = True
            Me.DataGridView1.Columns(14).Visible = True

            'data view 3
            Me.DataGridView3.Columns(0).Visible = True
            ' DataGridView3 follows the header order above: 0 label, 1 CO2, 2 CO, 3 RH, 4 T1, 5
            ' Patm, 6 Va, 7 T2, 8 FVa, 9 DP, 10 AH, 11 MR, 12 Tw, 13 H.
            Me.DataGridView3.Columns(1).Visible = True
            Me.DataGridView3.Columns(2).Visible = True
            Me.DataGridView3.Columns(3).Visible = True
            Me.DataGridView3.Columns(4).Visible = True
            Me.DataGridView3.Columns(5).Visible = True
            Me.DataGridView3.Columns(6).Visible = True
            ' Hides T2, FVa and DP for the compact model; every other statistic column stays
            ' visible.
            Me.DataGridView3.Columns(7).Visible = False
            Me.DataGridView3.Columns(8).Visible = False
            Me.DataGridView3.Columns(9).Visible = False
            Me.DataGridView3.Columns(10).Visible = True
            Me.DataGridView3.Columns(11).Visible = True
            Me.DataGridView3.Columns(12).Visible = True
            Me.DataGridView3.Columns(13).Visible = True

        ElseIf Variabili.Load_model_name_high = Variabili.NomeFirmwareCO2CompattoNoRH Then

            'preparazione tabella per modelli co2 senza sensore rh

            With Me.DataGridView1
            End With

            'preparazione tabella statistica iaq

            With Me.DataGridView3
                'prima di aggiungere elementi li svuoto
                .Rows.Clear()
                ' Same header sequence as the compact CO2 branch, including the RH column. RH is
                ' hidden below rather than left out, so column indexes stay identical across the
                ' CO2 layouts.
                .Columns.Add(1, Dizionario.StringaTesto(102))
                .Columns(0).Width = 200
                .Columns.Add(1, "CO2 ( " & Variabili.UnitMeasCO2 & " )")
                .Columns.Add(1, "CO ( " & Variabili.UnitMeasCO & " )")
                .Columns.Add(1, "RH ( " & Variabili.UnitMeasRh & " )")
                .Columns.Add(1, "T1 ( " & Variabili.UnitMeasTemp & " )")
                .Columns.Add(1, "Patm ( " & Variabili.UnitMeasPressure & " )")
                .Columns.Add(1, "Va ( " & Variabili.UnitMeasVelocity & " )")
                .Columns.Add(1, "T2 ( " & Variabili.UnitMeasTemp & " )")
                .Columns.Add(1, "FVa ( " & Variabili.UnitMeasFluxVelocity & " )")
                .Columns.Add(1, "DP ( " & Variabili.UnitMeasDewPoint & " )")
                .Columns.Add(1, "AH ( " & Variabili.UnitMeasAh & " )")
                .Columns.Add(1, "MR ( " & Variabili.UnitMeasMr & " )")
                .Columns.Add(1, "Tw ( " & Variabili.UnitMeasTw & " )")
                .Columns.Add(1, "H ( " & Variabili.UnitMeasHentalpy & " )")
                .Rows.Add(4)
                .Item(0, 0).Value = Dizionario.StringaTesto(103)
                .Item(0, 1).Value = Dizionario.StringaTesto(104)
                .Item(0, 2).Value = Dizionario.StringaTesto(105)
                .Item(0, 3).Value = Dizionario.StringaTesto(106)
            End With

            ' Same fill and statistic calls as the compact branch; only the visibility lists
            ' differ.
            InserimentoDati_IAQ()
            InserimentoStatistica_IAQ(0)

            'visibilità colonne tabella in base al tipo di modello, prog A
            Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

            'data view 1
            Me.DataGridView1.Columns(0).Visible = True
            ' For the model without RH, DataGridView1 shows only indexes 0 to 3 and 6; 4, 5 and 7
            ' to 14 are hidden.
            Me.DataGridView1.Columns(1).Visible = True
            Me.DataGridView1.Columns(2).Visible = True
            Me.DataGridView1.Columns(3).Visible = True
            Me.DataGridView1.Columns(4).Visible = False
            Me.DataGridView1.Columns(5).Visible = False
            Me.DataGridView1.Columns(6).Visible = True
            Me.DataGridView1.Columns(7).Visible = False
            Me.DataGridView1.Columns(8).Visible = False
            Me.DataGridView1.Columns(9).Visible = False
            Me.DataGridView1.Columns(10).Visible = False
            Me.DataGridView1.Columns(11).Visible = False
            Me.DataGridView1.Columns(12).Visible = False
            Me.DataGridView1.Columns(13).Visible = False
            Me.DataGridView1.Columns(14).Visible = False

            'data view 3
            Me.DataGridView3.Columns(0).Visible = True
            ' Statistic columns left visible are 0 label, 1 CO2, 2 CO and 5 Patm; RH at 3 and
            ' every other quantity are hidden.
            Me.DataGridView3.Columns(1).Visible = True
            Me.DataGridView3.Columns(2).Visible = True
            Me.DataGridView3.Columns(3).Visible = False
            Me.DataGridView3.Columns(4).Visible = False
            Me.DataGridView3.Columns(5).Visible = True
            Me.DataGridView3.Columns(6).Visible = False
            Me.DataGridView3.Columns(7).Visible = False
            Me.DataGridView3.Columns(8).Visible = False
            Me.DataGridView3.Columns(9).Visible = False
            Me.DataGridView3.Columns(10).Visible = False
            Me.DataGridView3.Columns(11).Visible = False
            Me.DataGridView3.Columns(12).Visible = False
            Me.DataGridView3.Columns(13).Visible = False


        ElseIf Variabili.Load_model_name_high = Variabili.NomeFirmwareCO2 Or Variabili.Load_model_name_high = Variabili.NomeFirmwareCO2Compatto Then
            'preparazione tabella per modelli co2

            With Me.DataGridView1
            End With

            'preparazione tabella statistica iaq

            With Me.DataGridView3
                'prima di aggiungere elementi li svuoto
                .Rows.Clear()
                ' Layout for the NomeFirmwareCO2 test: identical headers, with every column of
                ' both grids made visible below.
                .Columns.Add(1, Dizionario.StringaTesto(102))
                .Columns(0).Width = 200
                .Columns.Add(1, "CO2 ( " & Variabili.UnitMeasCO2 & " )")
                .Columns.Add(1, "CO ( " & Variabili.UnitMeasCO & " )")
                .Columns.Add(1, "RH ( " & Variabili.UnitMeasRh & " )")
                .Columns.Add(1, "T1 ( " & Variabili.UnitMeasTemp & " )")
                .Columns.Add(1, "Patm ( " & Variabili.UnitMeasPressure & " )")
                .Columns.Add(1, "Va ( " & Variabili.UnitMeasVelocity & " )")
                .Columns.Add(1, "T2 ( " & Variabili.UnitMeasTemp & " )")
                .Columns.Add(1, "FVa ( " & Variabili.UnitMeasFluxVelocity & " )")
                .Columns.Add(1, "DP ( " & Variabili.UnitMeasDewPoint & " )")
                .Columns.Add(1, "AH ( " & Variabili.UnitMeasAh & " )")
                .Columns.Add(1, "MR ( " & Variabili.UnitMeasMr & " )")
                .Columns.Add(1, "Tw ( " & Variabili.UnitMeasTw & " )")
                .Columns.Add(1, "H ( " & Variabili.UnitMeasHentalpy & " )")
                .Rows.Add(4)
                .Item(0, 0).Value = Dizionario.StringaTesto(103)
                .Item(0, 1).Value = Dizionario.StringaTesto(104)
                .Item(0, 2).Value = Dizionario.StringaTesto(105)
                .Item(0, 3).Value = Dizionario.StringaTesto(106)
            End With

            InserimentoDati_IAQ()
            InserimentoStatistica_IAQ(0)

            'visibilità colonne in base al tipo di modello, A e T e E e da A in poi 

            'visibilità colonne tabella in base al tipo di modello, prog A
            Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

            'data view 1
            Me.DataGridView1.Columns(0).Visible = True
            ' Full CO2 model: all fifteen DataGridView1 columns, 0 to 14, are shown.
            Me.DataGridView1.Columns(1).Visible = True
            Me.DataGridView1.Columns(2).Visible = True
            Me.DataGridView1.Columns(3).Visible = True
            Me.DataGridView1.Columns(4).Visible = True
            Me.DataGridView1.Columns(5).Visible = True
            Me.DataGridView1.Columns(6).Visible = True
            Me.DataGridView1.Columns(7).Visible = True
            Me.DataGridView1.Columns(8).Visible = True
            Me.DataGridView1.Columns(9).Visible = True
            Me.DataGridView1.Columns(10).Visible = True
            Me.DataGridView1.Columns(11).Visible = True
            Me.DataGridView1.Columns(12).Visible = True
            Me.DataGridView1.Columns(13).Visible = True
            Me.DataGridView1.Columns(14).Visible = True

            'data view 3
            Me.DataGridView3.Columns(0).Visible = True
            ' All fourteen statistic columns are shown, from the label at 0 through CO2 at 1 to H
            ' at 13.
            Me.DataGridView3.Columns(1).Visible = True
            Me.DataGridView3.Columns(2).Visible = True
            Me.DataGridView3.Columns(3).Visible = True
            Me.DataGridView3.Columns(4).Visible = True
            Me.DataGridView3.Columns(5).Visible = True
            Me.DataGridView3.Columns(6).Visible = True
            Me.DataGridView3.Columns(7).Visible = True
            Me.DataGridView3.Columns(8).Visible = True
            Me.DataGridView3.Columns(9).Visible = True
            Me.DataGridView3.Columns(10).Visible = True
            Me.DataGridView3.Columns(11).Visible = True
            Me.DataGridView3.Columns(12).Visible = True
            Me.DataGridView3.Columns(13).Visible = True

        Else

            ' String.Contains is case-sensitive, so only an uppercase A or T selects this block.
            ' This block and the B and C blocks below are separate If statements, so a TipoFileLog
            ' holding several of these letters runs several blocks against the same grids.
            If Variabili.TipoFileLog.Contains("A") Or Variabili.TipoFileLog.Contains("T") Then

                Dim dgv As DataGridView = Me.DataGridView1

                With dgv
                    'prima di aggiungere elementi li svuoto
                    .Rows.Clear()
                    ' DataGridView1 layout for A/T: 0 counter, 1 text 42, then Tw, Tg, Ta, Pr, RH,
                    ' Va, Tr, WBGT-i, WBGT-o, WCI, PMV and PPD at 2 to 13. PMV has no unit, and
                    ' PPD carries a fixed percent unit.
                    .Columns.Add(1, " n. ")
                    .Columns.Add(1, Dizionario.StringaTesto(42))
                    .Columns.Add(1, "Tw ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "Tg ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "Ta ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "Pr ( " & Variabili.UnitMeasPressure & " )")
                    .Columns.Add(1, "RH ( " & Variabili.UnitMeasRh & " )")
                    .Columns.Add(1, "Va ( " & Variabili.UnitMeasVelocity & " )")
                    .Columns.Add(1, "Tr ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "WBGT-i" & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "WBGT-o" & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "WCI" & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "PMV")
                    .Columns.Add(1, "PPD" & " ( % )")
                    ' One row is added before the data routine runs.
                    .Rows.Add(1)

                End With
                ' Only this block clears DataGridView3's columns before adding new ones, so here
                ' the label column starts at index 0 whatever the grid held before.
                Me.DataGridView3.Columns.Clear()

                With Me.DataGridView3
                    'prima di aggiungere elementi li svuoto
                    .Rows.Clear()
                    ' DataGridView3 lists the same quantities without the counter and text-42
                    ' columns, so each sits one index lower than in DataGridView1: Pr is 5 there
                    ' and 4 here.
                    .Columns.Add(1, Dizionario.StringaTesto(102))
                    .Columns(0).Width = 200
                    .Columns.Add(1, "Tw ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "Tg ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "Ta ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "Pr ( " & Variabili.UnitMeasPressure & " )")
                    .Columns.Add(1, "RH ( " & Variabili.UnitMeasRh & " )")
                    .Columns.Add(1, "Va ( " & Variabili.UnitMeasVelocity & " )")
                    .Columns.Add(1, "Tr ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "WBGT-i" & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "WBGT-o" & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "WCI" & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, "PMV")
                    .Columns.Add(1, "PPD" & " ( % )")
                    .Rows.Add(4)
                    .Item(0, 0).Value = Dizionario.StringaTesto(103)
                    .Item(0, 1).Value = Dizionario.StringaTesto(104)
                    .Item(0, 2).Value = Dizionario.StringaTesto(105)
                    .Item(0, 3).Value = Dizionario.StringaTesto(106)
                End With

                ' Fills the sample rows first, then the statistics with argument 0; program B
                ' below calls the same statistics routine with 1.
                InserimentoDati()
                InserimentoStatistica(0)

                'visibilità colonne tabella in base al tipo di modello, prog A
                Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                ' Opens six graph windows, for Tg, Ta, RH, Va, Tr and Tw, through their default
                ' form instances; Pr, WBGT, WCI, PMV and PPD get no window here.
                FormGraphRep_Tg.Show()
                FormGraphRep_Ta.Show()
                FormGraphRep_RH.Show()
                FormGraphRep_Va.Show()
                FormGraphRep_Tr.Show()
                FormGraphRep_Tw.Show()

                ' Every column of both grids is first made visible, 0 to 13 in DataGridView1 and 0
                ' to 12 in DataGridView3. The Select Case below then only hides columns, and
                ' models matching neither case keep everything shown.
                Me.DataGridView1.Columns(0).Visible = True
                Me.DataGridView1.Columns(1).Visible = True
                Me.DataGridView1.Columns(2).Visible = True
                Me.DataGridView1.Columns(3).Visible = True
                Me.DataGridView1.Columns(4).Visible = True
                Me.DataGridView1.Columns(5).Visible = True
                Me.DataGridView1.Columns(6).Visible = True
                Me.DataGridView1.Columns(7).Visible = True
                Me.DataGridView1.Columns(8).Visible = True
                Me.DataGridView1.Columns(9).Visible = True
                Me.DataGridView1.Columns(10).Visible = True
                Me.DataGridView1.Columns(11).Visible = True
                Me.DataGridView1.Columns(12).Visible = True
                Me.DataGridView1.Columns(13).Visible = True

                Me.DataGridView3.Columns(0).Visible = True
                Me.DataGridView3.Columns(1).Visible = True
                Me.DataGridView3.Columns(2).Visible = True
                Me.DataGridView3.Columns(3).Visible = True
                Me.DataGridView3.Columns(4).Visible = True
                Me.DataGridView3.Columns(5).Visible = True
                Me.DataGridView3.Columns(6).Visible = True
                Me.DataGridView3.Columns(7).Visible = True
                Me.DataGridView3.Columns(8).Visible = True
                Me.DataGridView3.Columns(9).Visible = True
                Me.DataGridView3.Columns(10).Visible = True
                Me.DataGridView3.Columns(11).Visible = True
                Me.DataGridView3.Columns(12).Visible = True

                '-----------------------visibilità colonne tabella in base al tipo di modello, prog A--------------------------
                Select Case Variabili.Load_model_name_high
                        'disabilitazione pannelli in base al tipo di firmware letto in ingresso(gestione sensori)
                    Case (Variabili.NomeFirmwareD) '-------SOLO IAQ-------
                        ' NomeFirmwareD hides Pr, RH, Va, Tr, WCI, PMV and PPD in DataGridView1 (5
                        ' to 8 and 11 to 13). That leaves the counter, text 42, Tw, Tg, Ta and
                        ' both WBGT columns.
                        Me.DataGridView1.Columns(5).Visible = False
                        Me.DataGridView1.Columns(6).Visible = False
                        Me.DataGridView1.Columns(7).Visible = False
                        Me.DataGridView1.Columns(8).Visible = False
                        Me.DataGridView1.Columns(11).Visible = False
                        Me.DataGridView1.Columns(12).Visible = False
                        Me.DataGridView1.Columns(13).Visible = False

                        ' The same seven quantities are hidden in DataGridView3, each at its
                        ' DataGridView1 index minus one: 4 to 7 and 10 to 12.
                        Me.DataGridView3.Columns(4).Visible = False
                        Me.DataGridView3.Columns(5).Visible = False
                        Me.DataGridView3.Columns(6).Visible = False
                        Me.DataGridView3.Columns(7).Visible = False
                        Me.DataGridView3.Columns(10).Visible = False
                        Me.DataGridView3.Columns(11).Visible = False
                        Me.DataGridView3.Columns(12).Visible = False
                    Case (Variabili.NomeFirmwareE) '------- NO Wbgt e NO PMV ma niente Ts -------
                        ' NomeFirmwareE hides only Pr (5) and WCI (11) in DataGridView1; the same
                        ' pair sits at 4 and 10 in DataGridView3.
                        Me.DataGridView1.Columns(5).Visible = False
                        Me.DataGridView1.Columns(11).Visible = False

                        Me.DataGridView3.Columns(4).Visible = False
                        Me.DataGridView3.Columns(10).Visible = False

                End Select
            End If

            'II TAB inserimento dati prog B - prog C

            If Variabili.TipoFileLog.Contains("B") Then '-----------PROG B -----------------------
                ' Program B layout for DataGridView1: counter, text 42, five temperature columns
                ' from texts 562 to 566, one column from text 567 in W/m2, and a temperature
                ' column from text 568. That makes nine columns, indexes 0 to 8.
                Dim dgv As DataGridView = Me.DataGridView1
                'inserimento colonne in base al tipo di modello

                'prima di aggiungere elementi li svuoto
                With dgv
                    .Rows.Clear()
                    .Columns.Add(1, " n. ")
                    .Columns.Add(1, Dizionario.StringaTesto(42))
                    .Columns.Add(1, Dizionario.StringaTesto(562) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, Dizionario.StringaTesto(563) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, Dizionario.StringaTesto(564) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, Dizionario.StringaTesto(565) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, Dizionario.StringaTesto(566) & " ( " & Variabili.UnitMeasTemp & " )")
                    ' Text 567 takes a fixed W/m2 unit instead of a Variabili unit string, written
                    ' without parentheses.
                    .Columns.Add(1, Dizionario.StringaTesto(567) & " W/m2")
                    .Columns.Add(1, Dizionario.StringaTesto(568) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Rows.Add(1)
                End With

                With Me.DataGridView3
                    'prima di aggiungere elementi li svuoto
                    .Rows.Clear()
                    ' Statistic grid for program B: the label column plus the same seven
                    ' quantities at indexes 1 to 7, above the four labelled rows.
                    .Columns.Add(1, Dizionario.StringaTesto(102))
                    .Columns(0).Width = 200
                    .Columns.Add(1, Dizionario.StringaTesto(562) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, Dizionario.StringaTesto(563) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, Dizionario.StringaTesto(564) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, Dizionario.StringaTesto(565) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, Dizionario.StringaTesto(566) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Columns.Add(1, Dizionario.StringaTesto(567) & " W/m2")
                    .Columns.Add(1, Dizionario.StringaTesto(568) & " ( " & Variabili.UnitMeasTemp & " )")
                    .Rows.Add(4)
                    .Item(0, 0).Value = Dizionario.StringaTesto(103)
                    .Item(0, 1).Value = Dizionario.StringaTesto(104)
                    .Item(0, 2).Value = Dizionario.StringaTesto(105)
                    .Item(0, 3).Value = Dizionario.StringaTesto(106)
                End With

                ' Program B sets no column visibility, so every column it adds keeps the default
                ' visible state.
                InserimentoDatiProgB()
                ' Statistics routine called with 1, where the A/T block passes 0.
                InserimentoStatistica(1)
                'visibilità colonne tabella in base al tipo di modello, prog A
                Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                'prog b apro modulo grafico temperature
                FormGraphRep_th.Show()
                ' Five graph windows open for program B, starting with the th one on the line
                ' above, each through its default form instance.
                FormGraphRep_tb.Show()
                FormGraphRep_tk.Show()
                FormGraphRep_tf.Show()
                FormGraphRep_Dt.Show()

            End If

            ' Program C picks one of three layouts: high version containing A with low version
            ' under 11, high version containing A with low version 11 or more, or any other high
            ' version.
            If Variabili.TipoFileLog.Contains("C") Then '--------PROGRAMMA C---------------------------------------------

                ' Case-sensitive test, so only an uppercase A in the high version string selects
                ' the two A layouts.
                If Variabili.Load_firmware_ver_High.Contains("A") Then ' per le versioni A

                    ' Convert.ToInt16 parses the low version string. It throws FormatException
                    ' when the string is not an integer and OverflowException outside -32768 to
                    ' 32767. For example, "10" gives 10 and takes this layout, while "11" goes to
                    ' the Else, which adds the CO column.
                    If Convert.ToInt16(Variabili.Load_firmware_ver_Low) < 11 Then

                        ' This and the matching line in the Else are the only places the method
                        ' turns ToolStripButton6 back on.
                        Me.ToolStripButton6.Enabled = True

                        With Me.DataGridView1

                            .Rows.Clear()
                            ' DataGridView1 for this version range: counter, text 42, Lx_1, Lx_2,
                            ' Ta, Trh, RH, Va, Flux, Tva, CO2, Tr, PMV and PPD. That is fourteen
                            ' columns at 0 to 13, with header texts that carry a leading space.
                            .Columns.Add(1, " n. ")
                            .Columns.Add(1, Dizionario.StringaTesto(42))
                            .Columns.Add(1, " Lx_1 ( " & Variabili.UnitMeasLux & " )")
                            .Columns.Add(1, " Lx_2 ( " & Variabili.UnitMeasLux & " )")
                            .Columns.Add(1, " Ta ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " Trh ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " RH ( " & Variabili.UnitMeasRh & " )")
                            .Columns.Add(1, " Va ( " & Variabili.UnitMeasVelocity & " )")
                            .Columns.Add(1, " Flux ( " & Variabili.UnitMeasFlusso & " )")
                            .Columns.Add(1, " Tva ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " CO2 ( " & Variabili.UnitMeasCO2 & " )")
                            .Columns.Add(1, " Tr ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " PMV ")
                            .Columns.Add(1, " PPD ( % ) ")

                            .Rows.Add(1)

                        End With

                        'preparazione tabella statistica iaq

                        With Me.DataGridView3
                            'prima di aggiungere elementi li svuoto
                            .Rows.Clear()
                            ' Statistic grid with the same twelve quantities at 1 to 12 after the
                            ' label column.
                            .Columns.Add(1, Dizionario.StringaTesto(102))
                            .Columns(0).Width = 200 'allargamento anche colonna
                            .Columns.Add(1, " Lx_1 ( " & Variabili.UnitMeasLux & " )")
                            .Columns.Add(1, " Lx_2 ( " & Variabili.UnitMeasLux & " )")
                            .Columns.Add(1, " Ta ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " Trh ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " RH ( " & Variabili.UnitMeasRh & " )")
                            .Columns.Add(1, " Va ( " & Variabili.UnitMeasVelocity & " )")
                            .Columns.Add(1, " Flux ( " & Variabili.UnitMeasFlusso & " )")
                            .Columns.Add(1, " Tva ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " CO2 ( " & Variabili.UnitMeasCO2 & " )")
                            .Columns.Add(1, " Tr ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " PMV ")
                            .Columns.Add(1, " PPD ( % ) ")

                            .Rows.Add(4)
                            .Item(0, 0).Value = Dizionario.StringaTesto(103)
                            .Item(0, 1).Value = Dizionario.StringaTesto(104)
                            .Item(0, 2).Value = Dizionario.StringaTesto(105)
                            .Item(0, 3).Value = Dizionario.StringaTesto(106)

                        End With

                        ' ToolStripButton10 is switched off here and in the other A-firmware
                        ' branch; no line in this method turns it back on.
                        Me.ToolStripButton10.Enabled = False

                        'solo nel caso di programma A

                        InserimentoDatiC1()
                        ' The C1 fill and statistics routines take no argument, unlike the
                        ' statistics call in the A/T and B blocks.
                        InserimentoStatisticaC1()

                        'visibilità colonne tabella in base al tipo di modello, prog A
                        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                        Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                        Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                        ' ScrittePMV picks which TestoConfig routine runs after the grids are
                        ' filled: False leads to TestoConfigStandard, any other value to
                        ' TestoConfigPMV.
                        If ScrittePMV = False Then
                            TestoConfigStandard()
                        Else
                            TestoConfigPMV()
                        End If
                    Else

                        '*************************************
                        'FUNZIONI LUXSOLAR 

                        Me.ToolStripButton6.Enabled = True

                        ' From low version 11 on, DataGridView1 has the columns of the lower range
                        ' plus CO right after Tr. That moves PMV from 12 to 13 and PPD from 13 to
                        ' 14, for fifteen columns in all.
                        With Me.DataGridView1
                            'prima di aggiungere elementi li svuoto
                            .Rows.Clear()
                            .Columns.Add(1, " n. ")
                            .Columns.Add(1, Dizionario.StringaTesto(42))
                            .Columns.Add(1, " Lx_1 ( " & Variabili.UnitMeasLux & " )")
                            .Columns.Add(1, " Lx_2 ( " & Variabili.UnitMeasLux & " )")
                            .Columns.Add(1, " Ta ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " Trh ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " RH ( " & Variabili.UnitMeasRh & " )")
                            .Columns.Add(1, " Va ( " & Variabili.UnitMeasVelocity & " )")
                            .Columns.Add(1, " Flux ( " & Variabili.UnitMeasFlusso & " )")
                            .Columns.Add(1, " Tva ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " CO2 ( " & Variabili.UnitMeasCO2 & " )")
                            .Columns.Add(1, " Tr ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " CO ( " & Variabili.UnitMeasCO & " )")
                            .Columns.Add(1, " PMV ")
                            .Columns.Add(1, " PPD ( % ) ")
                            .Rows.Add(1)
                        End With

                        With Me.DataGridView3
                            'prima di aggiungere elementi li svuoto
                            .Rows.Clear()
                            ' The statistic grid gains the same CO column, placing Tr at 10, CO at
                            ' 11, PMV at 12 and PPD at 13 after the label column.
                            .Columns.Add(1, Dizionario.StringaTesto(102))
                            .Columns(0).Width = 200 'allargamento anche colonna
                            .Columns.Add(1, " Lx_1 ( " & Variabili.UnitMeasLux & " )")
                            .Columns.Add(1, " Lx_2 ( " & Variabili.UnitMeasLux & " )")
                            .Columns.Add(1, " Ta ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " Trh ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " RH ( " & Variabili.UnitMeasRh & " )")
                            .Columns.Add(1, " Va ( " & Variabili.UnitMeasVelocity & " )")
                            .Columns.Add(1, " Flux ( " & Variabili.UnitMeasFlusso & " )")
                            .Columns.Add(1, " Tva ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " CO2 ( " & Variabili.UnitMeasCO2 & " )")
                            .Columns.Add(1, " Tr ( " & Variabili.UnitMeasTemp & " )")
                            .Columns.Add(1, " CO ( " & Variabili.UnitMeasCO & " )")
                            .Columns.Add(1, " PMV ")
                            .Columns.Add(1, " PPD ( % ) ")

                            .Rows.Add(4)
                            .Item(0, 0).Value = Dizionario.StringaTesto(103)
                            .Item(0, 1).Value = Dizionario.StringaTesto(104)
                            .Item(0, 2).Value = Dizionario.StringaTesto(105)
                            .Item(0, 3).Value = Dizionario.StringaTesto(106)

                        End With

                        Me.ToolStripButton10.Enabled = False

                        'solo nel caso di programma A

                        InserimentoDatiC2()
                        ' C2 fill and statistics are called for the fifteen-column layout, C1 only
                        ' for the fourteen-column one.
                        InserimentoStatisticaC2()

                        'visibilità colonne tabella in base al tipo di modello, prog A
                        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                        Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                        Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                        ' Same ScrittePMV choice as in the lower version range.
                        If ScrittePMV = False Then
                            TestoConfigStandard()
                        Else
                            TestoConfigPMV()
                        End If

                    End If

                Else 'versioni possibili E00 - E Compact - E Rh

                    'NEl caso programma tipo E e le sue varianti

                    With Me.DataGridView1
                        'prima di aggiungere elementi li svuoto
                        .Rows.Clear()
                        ' Any high version without A gets a single Lx column and no CO2, Tr, PMV
                        ' or PPD: counter, text 42, Lx, Ta, Trh, RH, Va, Flux and Tva. That is
                        ' nine columns at 0 to 8.
                        .Columns.Add(1, " n. ")
                        .Columns.Add(1, Dizionario.StringaTesto(42))
                        .Columns.Add(1, " Lx ( " & Variabili.UnitMeasLux & " )")
                        .Columns.Add(1, " Ta ( " & Variabili.UnitMeasTemp & " )")
                        .Columns.Add(1, " Trh ( " & Variabili.UnitMeasTemp & " )")
                        .Columns.Add(1, " RH ( " & Variabili.UnitMeasRh & " )")
                        .Columns.Add(1, " Va ( " & Variabili.UnitMeasVelocity & " )")
                        .Columns.Add(1, " Flux ( " & Variabili.UnitMeasFlusso & " )")
                        .Columns.Add(1, " Tva ( " & Variabili.UnitMeasTemp & " )")

                        .Rows.Add(1)
                    End With

                    With Me.DataGridView3
                        'prima di aggiungere elementi li svuoto
                        .Rows.Clear()
                        ' Statistic grid with the same seven quantities at 1 to 7 after the label
                        ' column.
                        .Columns.Add(1, Dizionario.StringaTesto(102))
                        .Columns(0).Width = 200 'allargamento anche colonna
                        .Columns.Add(1, " Lx ( " & Variabili.UnitMeasLux & " )")
                        .Columns.Add(1, " Ta ( " & Variabili.UnitMeasTemp & " )")
                        .Columns.Add(1, " Trh ( " & Variabili.UnitMeasTemp & " )")
                        .Columns.Add(1, " RH ( " & Variabili.UnitMeasRh & " )")
                        .Columns.Add(1, " Va ( " & Variabili.UnitMeasVelocity & " )")
                        .Columns.Add(1, " Flux ( " & Variabili.UnitMeasFlusso & " )")
                        .Columns.Add(1, " Tva ( " & Variabili.UnitMeasTemp & " )")

                        .Rows.Add(4)
                        .Item(0, 0).Value = Dizionario.StringaTesto(103)
                        .Item(0, 1).Value = Dizionario.StringaTesto(104)
                        .Item(0, 2).Value = Dizionario.StringaTesto(105)
                        .Item(0, 3).Value = Dizionario.StringaTesto(106)

                    End With

                    ' Uses the plain C fill and statistics routines. This branch sets no
                    ' visibility and leaves ToolStripButton6 disabled as set at the start of the
                    ' method.
                    InserimentoDatiC()
                    InserimentoStatisticaC()

                    'visibilità colonne tabella in base al tipo di modello, prog A
                    Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                    Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                    Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                    Me.DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                End If

            End If

        End If

    End Sub

End Class
