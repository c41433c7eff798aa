''' <summary>
''' Runs a per-minute heat-strain simulation for a worker in a hot environment and shows its results
''' on this form, along with the subject's input table and the environment averages. On load, it
''' fills the 14-row input grid with defaults and reads the averaged air temperature, radiant
''' temperature, air velocity and relative humidity from the statistics grid. If all four are
''' present, it derives the vapour pressure and runs Calcolo_severo; otherwise it shows ERR and
''' blocks the report. After that first run, any edit to the input grid reruns the calculation. The
''' save button writes the same inputs as one semicolon-separated record, preceded by a SHA-1 check
''' line.
''' </summary>
Public Class FormAmbientiSeveriCaldi
    ''' <summary>
    ''' Set to True only after Load has run a first successful calculation. Until then
    ''' CellValueChanged ignores grid edits, so the default values written during Load do not
    ''' trigger runs on incomplete data.
    ''' </summary>
    Private flag_Calcolo_severo As Boolean
    ''' <summary>
    ''' Set to False by Load when any required average is missing, and the report button then
    ''' refuses to print.
    ''' </summary>
    Private fg_stampa_report As Boolean = True

    ''' <summary>
    ''' Holds one full parameter set as written by the save handler; bere, cammina and
    ''' direzione_cammino store 0 or 1, and postura stores 1 to 3.
    ''' </summary>
    Structure par_phs
        Dim durata As Double
        Dim temperatura_aria As Double
        Dim temperatura_radiante As Double
        Dim velocita_aria As Double
        Dim umidita_relativa As Double
        Dim press_vap As Double 'kPa
        Dim acclimatato As Double
        Dim bere As Double
        Dim altezza As Double
        Dim peso As Double
        Dim metabolismo As Double
        Dim isolamento_vestiario As Double
        Dim postura As Double
        Dim indice_permeabilita As Double
        Dim pelle_coperta As Double
        Dim riflettivita_vestiti As Double
        Dim angolo_theta As Double
        Dim velocita_cammino As Double
        Dim lavoro_meccanico As Double
        Dim cammina As Double
        Dim direzione_cammino As Double
    End Structure
    ''' <summary>
    ''' Filled only by the save handler, just before the record string is built from it.
    ''' </summary>
    Public phase_parameters As par_phs
    ''' <summary>
    ''' The order of steps matters here. caricaDatiSoggetto sets the globals that Scrivi_tabella
    ''' turns into grid text, and the statistics grid must be loaded before its column tags are
    ''' scanned for the averages.
    ''' </summary>
    Private Sub FormAmbientiSeveriCaldi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Keeps CellValueChanged from recalculating while Scrivi_tabella fills the grid below.
        flag_Calcolo_severo = False


        ' All captions come from the shared dictionary by numeric key, so the form follows the
        ' selected language.
        Text = Dizionario.StringaTesto(110)
        Label_1.Text = Dizionario.StringaTesto(140) & " " & Dizionario.StringaTesto(148)
        Bt_report.Text = Dizionario.StringaTesto(272)
        Bt_exit.Text = Dizionario.StringaTesto(6)
        Bt_save.Text = Dizionario.StringaTesto(30)
        Label25.Text = Dizionario.StringaTesto(135)
        Label26.Text = Dizionario.StringaTesto(136)
        Label27.Text = Dizionario.StringaTesto(137)
        Label28.Text = Dizionario.StringaTesto(138)
        Label29.Text = Dizionario.StringaTesto(139)
        Label42.Text = UnitMeasTemp
        Label43.Text = Dizionario.StringaTesto(116)
        Label44.Text = Dizionario.StringaTesto(117)
        Label45.Text = Dizionario.StringaTesto(117)
        Label46.Text = Dizionario.StringaTesto(117)
        Label_11.Text = Dizionario.StringaTesto(140)
        Label_17.Text = Dizionario.StringaTesto(141)
        Label_2.Text = Dizionario.StringaTesto(114)

        Lb_data.Text = Dizionario.StringaTesto(120)
        Label_30.Text = Dizionario.StringaTesto(121)

        'Ambiente
        Label_12.Text = Dizionario.StringaTesto(3375) 'Vestiti:
        Label_6.Text = Dizionario.StringaTesto(3376) 'Attività:
        Label_4.Text = Dizionario.TXT_LABEL(1008)
        L_12.Text = Dizionario.StringaTesto(123).Trim() & " (" & Dizionario.StringaTesto(85).Trim() & ")"
        Label_13.Text = Dizionario.TXT_LABEL(1062)
        L_14.Text = Dizionario.StringaTesto(124) & " (" & Dizionario.StringaTesto(81) & ")"

        ' Must run before Scrivi_tabella, which reads Postura, flag_AbbFr, D_bool, Ddefspeed_bool
        ' and Ddefdir_bool as set here.
        caricaDatiSoggetto()


        ' Shows the clothing insulation and the metabolic rate already converted to W/m² by
        ' caricaDatiSoggetto.
        Label_5.Text = Icl_clo_tot
        Label_16.Text = EnMet_Wm2

        ' Creates the rows that Scrivi_tabella addresses by index, 0 through 13.
        DataGridView_1.Rows.Add(14)
        Scrivi_tabella()
        AggiornaDatiInput()

        ' Fills the statistics grid; below, row 2 of that grid is taken as the average value of
        ' each quantity.
        CaricaStatistica(DataGridViewStatistica)

        Dim arrTag As New ArrayList()
        For icol As Integer = 0 To DataGridViewStatistica.Columns.Count - 1
            If (DataGridViewStatistica.Columns(icol).Tag IsNot Nothing) Then
                arrTag.Add(DataGridViewStatistica.Columns(icol).Tag)
            End If
        Next

        ' Every environment label starts as ERR and is replaced only if a matching statistics
        ' column is found.
        Lb_text_RH.Text = Dizionario.StringaTesto(3360)
        Lb_sy_RH.Text = "RH"
        Lb_val_RH.Text = "ERR"

        Lb_text_Ta.Text = Dizionario.StringaTesto(3359)
        Lb_sy_Ta.Text = "Ta"
        Lb_val_Ta.Text = "ERR"

        Lb_text_Tg.Text = Dizionario.StringaTesto(3358)
        Lb_sy_Tg.Text = "Tg"
        Lb_val_Tg.Text = "ERR"

        Lb_text_Tr.Text = Dizionario.StringaTesto(3361)
        Lb_sy_Tr.Text = "Tr"
        Lb_val_Tr.Text = "ERR"

        Lb_text_Va.Text = Dizionario.StringaTesto(3362)
        Lb_sy_Va.Text = "Va"
        Lb_val_Va.Text = "ERR"

        ' Marks every average as missing; the tag scan below clears Tipo only for the quantities
        ' it actually finds.
        For i As Integer = 0 To ValoreMedioAmbiente.Length - 1
            ValoreMedioAmbiente(i).Tipo = "ERR"
        Next

        ' Identifies each quantity by its column tag rather than by its position, and copies the
        ' row-2 value into both the shared average slot and the display labels.
        For i As Integer = 0 To DataGridViewStatistica.Columns.Count - 1
            ' Relative humidity is accepted under either tag "24" or tag "1"; if both columns
            ' exist, the later column wins.
            If DataGridViewStatistica.Columns(i).Tag = "24" Or DataGridViewStatistica.Columns(i).Tag = "1" Then
                ValoreMedioAmbiente(4).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(4).Tipo = Nothing
                Lb_sy_RH.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_RH.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            If DataGridViewStatistica.Columns(i).Tag = "303" Then
                ValoreMedioAmbiente(3).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(3).Tipo = Nothing
                Lb_sy_Ta.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Ta.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            If DataGridViewStatistica.Columns(i).Tag = "308" Then
                ValoreMedioAmbiente(9).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(9).Tipo = Nothing
                Lb_sy_Tr.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Tr.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            If DataGridViewStatistica.Columns(i).Tag = "26" Then
                ValoreMedioAmbiente(5).Value = DataGridViewStatistica.Rows(2).Cells(i).Value
                ValoreMedioAmbiente(5).Tipo = Nothing
                Lb_sy_Va.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Va.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If

            ' The globe temperature is only displayed; it is not stored, and it is not needed for
            ' the calculation to run.
            If DataGridViewStatistica.Columns(i).Tag = "302" Then
                Lb_sy_Tg.Text = DataGridViewStatistica.Columns(i).HeaderText
                Lb_val_Tg.Text = DataGridViewStatistica.Rows(2).Cells(i).Value
            End If
        Next

        ' If any of the four inputs the model needs is still marked ERR, the whole panel reverts
        ' to ERR. This also overwrites values that were found, and disables the report.
        If (ValoreMedioAmbiente(4).Tipo <> Nothing Or
            ValoreMedioAmbiente(3).Tipo <> Nothing Or
            ValoreMedioAmbiente(9).Tipo <> Nothing Or
            ValoreMedioAmbiente(5).Tipo <> Nothing) Then

            Lb_text_RH.Text = Dizionario.StringaTesto(3360)
            Lb_sy_RH.Text = "RH"
            Lb_val_RH.Text = "ERR"

            Lb_text_Ta.Text = Dizionario.StringaTesto(3359)
            Lb_sy_Ta.Text = "Ta"
            Lb_val_Ta.Text = "ERR"

            Lb_text_Tg.Text = Dizionario.StringaTesto(3358)
            Lb_sy_Tg.Text = "Tg"
            Lb_val_Tg.Text = "ERR"

            Lb_text_Tr.Text = Dizionario.StringaTesto(3361)
            Lb_sy_Tr.Text = "Tr"
            Lb_val_Tr.Text = "ERR"

            Lb_text_Va.Text = Dizionario.StringaTesto(3362)
            Lb_sy_Va.Text = "Va"
            Lb_val_Va.Text = "ERR"

            fg_stampa_report = False
        Else
            ' All four averages are present, so the report is allowed and the calculation can run.
            fg_stampa_report = True
            If ValoreMedioAmbiente(4).Tipo Is Nothing And ValoreMedioAmbiente(3).Tipo Is Nothing Then
                ' Vapour pressure in Pa, computed as RH in % times 10 times the saturation
                ' pressure in kPa. Example: Ta = 25 gives exp(16.6536 − 4030.183/260) ≈ 3.167 kPa,
                ' and with RH = 50 the result is 50 × 10 × 3.167 ≈ 1583.66 Pa.
                Misura(0).Pa.avg = ValoreMedioAmbiente(4).Value * 10.0# * Math.Exp(16.6536 - 4030.183 / (ValoreMedioAmbiente(3).Value + 235.0#))
                ' These three steps round to one decimal by adding half and truncating. For
                ' example, 1583.66 becomes 15836.6, then 15837.1, then 15837, and finally 1583.7
                ' Pa.
                Misura(0).Pa.avg *= 10.0#
                Misura(0).Pa.avg += 0.5
                Misura(0).Pa.avg = Int(Misura(0).Pa.avg) / 10.0#
                Misura(0).Pa.qual = Nothing
            Else
                ' Marks the vapour pressure as unusable, which makes Calcolo_severo show ERR.
                Misura(0).Pa.qual = "ERR."
            End If

            ' The flag is raised only after the first run, so from then on grid edits recompute
            ' the results.
            Calcolo_severo()
            flag_Calcolo_severo = True
        End If
    End Sub

    ''' <summary>
    ''' Trims the text and turns any "." into the current decimal separator, so the implicit
    ''' string-to-number conversions that follow read it correctly; for example, "1.2" becomes "1,2"
    ''' when the separator is a comma.
    ''' </summary>
    Private Function SostituisceSepDecimale(str_ As String) As String
        str_ = Trim(str_)
        If str_.Contains(".") Then
            str_ = str_.Replace(".", SeparatoreDecimale)
        End If

        Return str_

    End Function

    ''' <summary>
    ''' Copies the chosen clothing and activity into the shared state and sets the default flags
    ''' that Scrivi_tabella and Calcolo_severo read later.
    ''' </summary>
    Private Sub caricaDatiSoggetto()
        'Ambiente
        TipoDiVestiario = strVest 'Carica il tipo di vestito
        TipoDiAttivita = strActiv 'Carica il tipo di attività

        'Input Utente
        TextBox_1.Text = strVest
        TextBox_2.Text = strActiv
        ' The string is assigned directly to the numeric global, so it must already use the local
        ' decimal separator.
        Dim str As String = SostituisceSepDecimale(strVestVal)
        Icl_clo_tot = str

        str = SostituisceSepDecimale(strActivVal)
        ' Converts the activity value from met to W/m² at 58.15 W/m² per met; for example, 2 met
        ' gives 116.3.
        EnMet_Wm2 = str * 58.15

        ' The defaults are upright posture, drinking, and both walking flags set to true.
        Postura = 1
        D_bool = True
        Ddefspeed_bool = True
        Ddefdir_bool = True

        ' Index 0 selects a clothing reflectivity of 0.42 in Scrivi_tabella's lookup table.
        flag_AbbFr = 0
        For i As Integer = 0 To 7
            flag_Ap(i) = False
        Next
    End Sub

    Private Sub AggiornaDatiInput()
    End Sub

    ''' <summary>
    ''' Writes the input table: column 0 holds the labels, column 1 the editable values and column 2
    ''' the units. Rows 0 to 7 are numeric and are parsed by Calcolo_severo, while rows 8 to 13 show
    ''' states that are kept in globals.
    ''' </summary>
    Private Sub Scrivi_tabella()
        ' Auto-sizing is switched off during the bulk fill and restored at the end.
        DataGridView_1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        With DataGridView_1
            Column1.HeaderText = Dizionario.StringaTesto(144)
            Column2.HeaderText = Dizionario.StringaTesto(145)
            Column3.HeaderText = Dizionario.StringaTesto(146)

            Column2.DefaultCellStyle.ForeColor = Color.Red

            ' Item takes the column first and then the row, so Item(0, 3) is the label cell of row
            ' 3.
            .Item(0, 0).Value = TXT_LABEL(100) 'Massa
            .Item(0, 1).Value = TXT_LABEL(101) 'Altezza
            .Item(0, 2).Value = TXT_LABEL(103) 'Durata
            .Item(0, 3).Value = TXT_LABEL(105) 'Lavoro meccanico
            .Item(0, 4).Value = TXT_LABEL(108) 'Ind. permeabilita
            .Item(0, 5).Value = TXT_LABEL(112) 'Vel. cammino
            .Item(0, 6).Value = TXT_LABEL(114) 'Angolo theta
            .Item(0, 7).Value = TXT_LABEL(115) 'Acclimatato
            .Item(0, 8).Value = TXT_LABEL(106) 'Postura
            .Item(0, 9).Value = TXT_LABEL(110) 'Rifl. vestiti
            .Item(0, 10).Value = TXT_LABEL(102) 'Bere "Beve"
            .Item(0, 11).Value = TXT_LABEL(111) 'Cammina
            .Item(0, 12).Value = TXT_LABEL(113) 'Dir. cammino
            .Item(0, 13).Value = TXT_LABEL(109) 'Pelle coperta


            If SeparatoreDecimale = "," Then
                .Item(1, 0).Value = "75"            'Massa
                .Item(1, 1).Value = "1,8"           'Altezza
                .Item(1, 2).Value = "480"           'Durata
                .Item(1, 3).Value = "0"             'Lavoro meccanico
                .Item(1, 4).Value = "0,38"          'Ind. permeabilita
                .Item(1, 5).Value = "1"             'Vel. cammino
                .Item(1, 6).Value = "0"             'Angolo theta
                .Item(1, 7).Value = "100"           'Acclimatato
            ElseIf SeparatoreDecimale = "." Then
                .Item(1, 0).Value = "75"            'Massa
                .Item(1, 1).Value = "1.8"           'Altezza
                .Item(1, 2).Value = "480"           'Durata
                .Item(1, 3).Value = "0"             'Lavoro meccanico
                .Item(1, 4).Value = "0.38"          'Ind. permeabilita
                .Item(1, 5).Value = "1"             'Vel. cammino
                .Item(1, 6).Value = "0"             'Angolo theta
                .Item(1, 7).Value = "100"           'Acclimatato
            End If

            ' Only Postura values 1 to 3 produce text; any other value leaves the cell unchanged.
            If Postura = 1 Then
                .Item(1, 8).Value = Dizionario.StringaTesto(149) '"In piedi" Eretta
            ElseIf Postura = 2 Then
                .Item(1, 8).Value = Dizionario.StringaTesto(150) '"In piedi"- Curva
            ElseIf Postura = 3 Then
                .Item(1, 8).Value = Dizionario.StringaTesto(151) '"Accovacciato" Prona
            End If

            ' Maps the reflectivity choice 0 to 9 to a reflection coefficient. The value lands in
            ' AbbFr, which Calcolo_severo reads directly rather than reading it from the grid.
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

            .Item(1, 9).Value = CDbl(AbbFr)    'Rifl. vestiti

            ' Rows 10, 11 and 12 all use the same pair of strings, 153 for yes and 154 for no. The
            ' save handler tests each row against string 153 to decode it back to 1 or 0.
            If D_bool = True Then
                .Item(1, 10).Value = Dizionario.StringaTesto(153) 'Beve
            ElseIf D_bool = False Then
                .Item(1, 10).Value = Dizionario.StringaTesto(154) 'Non beve
            End If

            If Ddefspeed_bool = True Then
                .Item(1, 11).Value = Dizionario.StringaTesto(153)        'Cammina
            ElseIf Ddefspeed_bool = False Then
                .Item(1, 11).Value = Dizionario.StringaTesto(154) 'Non cammina
            End If

            If Ddefdir_bool = True Then
                .Item(1, 12).Value = Dizionario.StringaTesto(153)        'Camm. dir.
            ElseIf Ddefdir_bool = False Then
                .Item(1, 12).Value = Dizionario.StringaTesto(154) 'Camm. retr.
            End If

            ' Shows Abbp, which Calcolo_severo also reads from the global rather than from this
            ' cell.
            .Item(1, 13).Value = CStr(Abbp)   'Pelle coperta

            .Item(2, 0).Value = UnitMeasMassa 'Massa
            .Item(2, 1).Value = UnitMeasAltezza 'Altezza
            .Item(2, 2).Value = UnitMeasTempo 'Durata
            .Item(2, 3).Value = Dizionario.StringaTesto(81) 'Lavoro meccanico "W"
            .Item(2, 4).Value = "" 'Ind. permeabilita
            .Item(2, 5).Value = UnitMeasVelocita 'Vel. cammino
            .Item(2, 6).Value = "°" 'Angolo theta
            .Item(2, 7).Value = "%" 'Acclimatato
            .Item(2, 8).Value = "" 'Postura
            .Item(2, 9).Value = "" 'Rifl. vestiti
            .Item(2, 10).Value = "" 'Bere "Beve"
            .Item(2, 11).Value = "" 'Cammina
            .Item(2, 12).Value = "" 'Dir. cammino
            .Item(2, 13).Value = "" 'Pelle coperta

        End With

        ' After filling, the columns size to their content and the unit column takes up the
        ' remaining width.
        DataGridView_1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DataGridView_1.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        Calcolo_severo()
    End Sub

    ''' <summary>
    ''' Simulates the subject minute by minute, up to the chosen duration. It tracks skin, core and
    ''' rectal temperature, sweat rate and cumulative water loss, and records the first minute each
    ''' limit is crossed. It then writes the final rectal temperature, the total water loss and
    ''' three time limits to Label10, Label9, Label8, Label7 and Label3.
    ''' </summary>
    Private Sub Calcolo_severo()
        'Variables taken from the data insertion table
        Dim human_mass As Double                        'mass kg
        Dim human_height As Double                      'height m
        Dim human_duration As Double                    'duration min
        Dim work_custom As Double                       'mechanical work W
        Dim human_perspirationIndex As Double           'static moisture permeability index
        Dim human_walkingVelocity_custom As Double      'walking speed m/s
        Dim human_thetaAngle_custom As Double           'angle between walking and wind direction (°)
        Dim human_acclimatized_custom As Double         'acclimatization (0 to 100%)


        'Variables taken from the user input panel
        Dim human_dirink_flag As String
        Dim human_metabolic_rate As Double              'metabolic rate W/m2
        Dim human_clothes_custom As Double              'clothes insulation (clo)
        Dim human_PostureIndex As Integer               '1-3
        Dim human_Abbp_custom As Double                 'fraction of skin covered by reflective clothing
        Dim human_clothes_AbbFr_custom As Double        'clothes reflection index
        Dim human_WalkingSpeed_flag As String
        Dim human_WalkingDirection_flag As String

        'Environment averages
        Dim ambient_Tdb As Double               ' Dry bulb temperature
        Dim ambient_Tr As Double                ' Radiant temperature
        Dim ambient_VaporPressure As Double     ' Water vapor pressure (kPa)
        Dim ambient_Va As Double                ' Air velocity (m/s)


        'get data from Data Grid View (DGV)
        human_mass = Convert.ToDouble(DataGridView_1.Item(1, 0).Value)
        human_height = Convert.ToDouble(DataGridView_1.Item(1, 1).Value)
        human_duration = Convert.ToDouble(DataGridView_1.Item(1, 2).Value)
        work_custom = Convert.ToDouble(DataGridView_1.Item(1, 3).Value)
        human_perspirationIndex = Convert.ToDouble(DataGridView_1.Item(1, 4).Value)
        human_walkingVelocity_custom = Convert.ToDouble(DataGridView_1.Item(1, 5).Value)
        human_thetaAngle_custom = Convert.ToDouble(DataGridView_1.Item(1, 6).Value)
        human_acclimatized_custom = Convert.ToDouble(DataGridView_1.Item(1, 7).Value)

        ' The booleans become "sì"/"no" strings here and are turned into numeric flags again
        ' below.
        If (D_bool = True) Then
            human_dirink_flag = "sì" 'yes
        Else
            human_dirink_flag = "no"
        End If

        ' Posture, clothing and reflectivity are taken from the globals, not from the grid text.
        human_metabolic_rate = EnMet_Wm2
        human_PostureIndex = Postura
        human_clothes_custom = Icl_clo_tot
        human_Abbp_custom = Abbp
        human_clothes_AbbFr_custom = AbbFr

        If (Ddefspeed_bool = True) Then
            human_WalkingSpeed_flag = "sì" 'yes
        Else
            human_WalkingSpeed_flag = "no"
        End If

        If (Ddefdir_bool = True) Then
            human_WalkingDirection_flag = "sì"
        Else
            human_WalkingDirection_flag = "no"
        End If

        ambient_Tdb = ValoreMedioAmbiente(3).Value
        ambient_Tr = ValoreMedioAmbiente(9).Value
        ' Misura(0).Pa.avg is in Pa (see Load), so dividing by 1000 gives the kPa used by every
        ' formula below.
        ambient_VaporPressure = Misura(0).Pa.avg / 1000.0#
        ambient_Va = ValoreMedioAmbiente(5).Value

        ' If any required input is marked as missing, all five results show ERR and no simulation
        ' runs.
        If (ValoreMedioAmbiente(3).Tipo <> Nothing Or
            ValoreMedioAmbiente(9).Tipo <> Nothing Or
            ValoreMedioAmbiente(5).Tipo <> Nothing Or
            Misura(0).Pa.qual <> Nothing) Then
            Label3.Text = "ERR."
            Label7.Text = "ERR."
            Label8.Text = "ERR."
            Label9.Text = "ERR."
            Label10.Text = "ERR."

        Else
            Dim pDrinkBool As Double = 0
            If (human_dirink_flag = "sì") Then
                pDrinkBool = 1
            Else
                pDrinkBool = 0
            End If

            Dim pWalkingSpeedBool As Integer = 0

            If (human_WalkingSpeed_flag = "sì") Then
                pWalkingSpeedBool = 1
            End If

            Dim pWalkingDirectionBool As Integer = 0

            If (human_WalkingDirection_flag = "sì") Then
                pWalkingDirectionBool = 1
            End If

            'body surface area (m2)
            Dim bodySurface As Double = 0.202 * human_mass ^ 0.425 * human_height ^ 0.725
            'specific body heat
            Dim specificHeat As Double = 57.83 * human_mass / bodySurface

            ' Starting physiological state before minute 0: core and rectal temperatures at 36.8
            ' and skin at 34.1.
            Dim sweatRate As Double = 0
            Dim sweatTotal As Double = 0
            Dim rectalTemp As Double = 36.8
            Dim coreTemp As Double = 36.8
            Dim skinTemp As Double = 34.1
            Dim coreTempEquilibrium As Double = 36.8
            Dim skinCoreWeight As Double = 0.3

            'time limits (min)
            Dim limitRectalTemp As Double = 0
            Dim limitLoss50 As Double = 0
            Dim limitLoss95 As Double = 0

            'maximum water loss (g)
            Dim maxLoss50 As Double = 0.075 * human_mass * 1000
            Dim maxLoss95 As Double = 0.05 * human_mass * 1000
            If (pDrinkBool = 0) Then
                maxLoss95 = 0.03 * human_mass * 1000
                maxLoss50 = maxLoss95
            End If

            'decay constants
            Dim constCoreEquilibrium As Double = Math.Exp(-0.1)
            Dim constSkin As Double = Math.Exp(-0.3333333333333333)
            Dim constSweat As Double = Math.Exp(-0.1)

            Dim radiatingArea As Double
            Dim sweatTotalGrams As Double
            Dim stepTime As Double

            ' Each pass is one minute; a duration of 480 runs the steps 0 to 479, and stepTime is
            ' the minute recorded when a limit is crossed.
            For stepTime = 0 To human_duration - 1
                ' The previous minute's values are kept, because the updates below mix old and new
                ' values.
                Dim skinTemp0 As Double = skinTemp
                Dim rectalTemp0 As Double = rectalTemp
                Dim coreTemp0 As Double = coreTemp
                Dim coreTempEquilibrium0 As Double = coreTempEquilibrium
                Dim skinCoreWeight0 As Double = skinCoreWeight

                ' Fraction of the body surface that exchanges radiation, by posture; a posture
                ' outside 1 to 3 keeps the previous value, or 0 on the first minute.
                If human_PostureIndex = 1 Then radiatingArea = 0.7
                If human_PostureIndex = 2 Then radiatingArea = 0.77
                If human_PostureIndex = 3 Then radiatingArea = 0.67

                Dim maxSweatRate As Double
                ' Acclimatization of 50% or more raises both the maximum sweat rate (400 to 500)
                ' and the maximum skin wettedness (0.85 to 1).
                If human_acclimatized_custom >= 50 Then
                    maxSweatRate = 500
                Else
                    maxSweatRate = 400
                End If

                Dim maxWettedness As Double
                If human_acclimatized_custom < 50 Then
                    maxWettedness = 0.85
                Else
                    maxWettedness = 1
                End If

                'equilibrium core temperature and heat storage
                Dim coreTempEqMetabolic As Double = 0.0036 * human_metabolic_rate + 36.6
                coreTempEquilibrium = coreTempEquilibrium0 * constCoreEquilibrium + coreTempEqMetabolic * (1 - constCoreEquilibrium)
                ' Heat stored by the rise in equilibrium core temperature, weighted by the core
                ' share (1 − skinCoreWeight0) of the body.
                Dim heatStorageEq As Double = specificHeat * (coreTempEquilibrium - coreTempEquilibrium0) * (1 - skinCoreWeight0)

                'skin temperature
                Dim skinTempEqClothed As Double = 12.165 + 0.02017 * ambient_Tdb + 0.04361 * ambient_Tr + 0.19354 * ambient_VaporPressure - 0.25315 * ambient_Va
                skinTempEqClothed = skinTempEqClothed + 0.005346 * human_metabolic_rate + 0.51274 * rectalTemp
                Dim skinTempEqNude As Double = 7.191 + 0.064 * ambient_Tdb + 0.061 * ambient_Tr + 0.198 * ambient_VaporPressure - 0.348 * ambient_Va
                skinTempEqNude += 0.616 * rectalTemp
                Dim skinTempEq As Double
                ' Above 0.6 clo the clothed formula is used, and below 0.2 clo the nude one; in
                ' between the two are blended linearly. For example, 0.4 clo gives nude + 2.5 ×
                ' 0.2 = half of the difference.
                If human_clothes_custom >= 0.6 Then
                    skinTempEq = skinTempEqClothed
                ElseIf human_clothes_custom <= 0.2 Then
                    skinTempEq = skinTempEqNude
                Else
                    skinTempEq = skinTempEqNude + 2.5 * (skinTempEqClothed - skinTempEqNude) * (human_clothes_custom - 0.2)
                End If
                ' Skin temperature moves toward its equilibrium with the 3-minute lag.
                skinTemp = skinTemp0 * constSkin + skinTempEq * (1 - constSkin)
                ' Saturation vapour pressure at the skin, in kPa; for example, skin at 34 °C gives
                ' 0.6105 × exp(2.164) ≈ 5.32 kPa.
                Dim skinVaporPressure As Double = 0.6105 * Math.Exp(17.27 * skinTemp / (skinTemp + 237.3))

                'clothing insulation
                Dim clothingInsulation As Double = human_clothes_custom * 0.155
                Dim clothingAreaFactor As Double = 1 + 0.3 * human_clothes_custom
                Dim airInsulationStatic As Double = 0.111
                Dim totalInsulationStatic As Double = clothingInsulation + airInsulationStatic / clothingAreaFactor

                'relative air velocity
                Dim relativeAirVelocity As Double
                If pWalkingSpeedBool > 0 Then
                    If pWalkingDirectionBool = 1 Then
                        relativeAirVelocity = Math.Abs(ambient_Va - human_walkingVelocity_custom * Math.Cos(3.14159 * human_thetaAngle_custom / 180))
                    ElseIf ambient_Va < human_walkingVelocity_custom Then
                        relativeAirVelocity = human_walkingVelocity_custom
                    Else
                        relativeAirVelocity = ambient_Va
                    End If
                Else
                    ' Without the walking flag, the walking speed is estimated from the metabolic
                    ' rate, capped at 0.7; for example, 150 W/m² gives 0.0052 × 92 ≈ 0.48. This
                    ' overwrites the grid value for the rest of this run.
                    human_walkingVelocity_custom = 0.0052 * (human_metabolic_rate - 58)
                    If human_walkingVelocity_custom > 0.7 Then human_walkingVelocity_custom = 0.7
                    relativeAirVelocity = ambient_Va
                End If

                'dynamic clothing insulation
                Dim velocityAux As Double = relativeAirVelocity
                If relativeAirVelocity > 3 Then velocityAux = 3
                Dim walkingAux As Double = human_walkingVelocity_custom
                If human_walkingVelocity_custom > 1.5 Then walkingAux = 1.5
                ' Reduction factors for clothing and for the boundary air layer, each capped at 1
                ' so that movement can only lower insulation.
                Dim corrClothing As Double = 1.044 * Math.Exp((0.066 * velocityAux - 0.398) * velocityAux + (0.094 * walkingAux - 0.378) * walkingAux)
                If corrClothing > 1 Then corrClothing = 1
                Dim corrAir As Double = Math.Exp((0.047 * relativeAirVelocity - 0.472) * relativeAirVelocity + (0.117 * walkingAux - 0.342) * walkingAux)
                If corrAir > 1 Then corrAir = 1
                Dim corrTotal As Double = corrClothing
                ' For light clothing up to 0.6 clo, the total correction blends the air and
                ' clothing factors in proportion to clo.
                If human_clothes_custom <= 0.6 Then corrTotal = ((0.6 - human_clothes_custom) * corrAir + human_clothes_custom * corrClothing) / 0.6
                Dim totalInsulationDyn As Double = totalInsulationStatic * corrTotal
                Dim airInsulationDyn As Double = corrAir * airInsulationStatic
                ' The clothing-only dynamic insulation, which is the divisor in the
                ' clothing-temperature iteration below.
                Dim clothingInsulationDyn As Double = totalInsulationDyn - airInsulationDyn / clothingAreaFactor

                'dynamic evaporative resistance
                Dim corrPermeability As Double = (2.6 * corrTotal - 6.5) * corrTotal + 4.9
                Dim permeabilityDyn As Double = human_perspirationIndex * corrPermeability
                If permeabilityDyn > 0.9 Then permeabilityDyn = 0.9
                Dim evaporativeResistanceDyn As Double = totalInsulationDyn / permeabilityDyn / 16.7

                'respiratory heat exchanges
                Dim expiredAirTemp As Double = 28.56 + 0.115 * ambient_Tdb + 0.641 * ambient_VaporPressure
                Dim respConvective As Double = 0.001516 * human_metabolic_rate * (expiredAirTemp - ambient_Tdb)
                Dim respEvaporative As Double = 0.00127 * human_metabolic_rate * (59.34 + 0.53 * ambient_Tdb - 11.63 * ambient_VaporPressure)

                'convective heat transfer coefficient
                Dim forcedConvection As Double = 3.5 + 5.2 * relativeAirVelocity
                If relativeAirVelocity > 1 Then forcedConvection = 8.7 * relativeAirVelocity ^ 0.6
                Dim convectionCoeff As Double = 2.38 * Math.Abs(skinTemp - ambient_Tdb) ^ 0.25
                If forcedConvection > convectionCoeff Then convectionCoeff = forcedConvection

                'clothing surface temperature
                Dim radiationAux As Double = 0.0000000567 * radiatingArea
                ' Uncovered skin radiates with an emissivity of 0.97, and the covered fraction
                ' Abbp uses the clothing reflection coefficient AbbFr.
                Dim reflectionFactor As Double = (1 - human_Abbp_custom) * 0.97 + human_Abbp_custom * human_clothes_AbbFr_custom
                Dim clothingTemp As Double = ambient_Tr + 0.1
                Dim radiationCoeff, clothingTempNew As Double
                ' Solves the clothing surface temperature by fixed-point iteration, because the
                ' radiative coefficient depends on that temperature; the loop ends when successive
                ' estimates agree within 0.001.
                Do
                    ' When the clothing and radiant temperatures nearly coincide, the derivative
                    ' 4T³ replaces the difference quotient, avoiding a division by zero.
                    If Math.Abs(clothingTemp - ambient_Tr) < 0.001 Then
                        radiationCoeff = reflectionFactor * radiationAux * 4 * (ambient_Tr + 273) ^ 3
                    Else
                        radiationCoeff = reflectionFactor * radiationAux * ((clothingTemp + 273) ^ 4 - (ambient_Tr + 273) ^ 4) / (clothingTemp - ambient_Tr)
                    End If
                    clothingTempNew = (clothingAreaFactor * (convectionCoeff * ambient_Tdb + radiationCoeff * ambient_Tr) + skinTemp / clothingInsulationDyn) / (clothingAreaFactor * (convectionCoeff + radiationCoeff) + 1 / clothingInsulationDyn)
                    If Not (Math.Abs(clothingTemp - clothingTempNew) > 0.001) Then
                        Exit Do
                    End If
                    ' Averaging the old and new estimates damps oscillation between iterations.
                    clothingTemp = (clothingTemp + clothingTempNew) / 2
                Loop

                'heat exchanges
                Dim convection As Double = clothingAreaFactor * convectionCoeff * (clothingTemp - ambient_Tdb)
                Dim radiation As Double = clothingAreaFactor * radiationCoeff * (clothingTemp - ambient_Tr)
                Dim maxEvaporation As Double = (skinVaporPressure - ambient_VaporPressure) / evaporativeResistanceDyn
                ' Evaporation needed for heat balance: metabolic rate minus equilibrium storage,
                ' mechanical work, respiratory losses and dry losses.
                Dim requiredEvaporation As Double = human_metabolic_rate - heatStorageEq - work_custom - respConvective - respEvaporative - convection - radiation

                'required sweat rate
                Dim requiredSweatRate As Double
                Dim requiredWettedness As Double = requiredEvaporation / maxEvaporation
                Dim evaporativeEfficiency As Double
                ' No heat to shed means no sweat is needed. Evaporation impossible, or a required
                ' wettedness of 1.7 or more, means sweat at the maximum rate.
                If requiredEvaporation <= 0 Then
                    requiredEvaporation = 0
                    requiredSweatRate = 0
                ElseIf maxEvaporation <= 0 Then
                    maxEvaporation = 0
                    requiredSweatRate = maxSweatRate
                ElseIf requiredWettedness >= 1.7 Then
                    requiredWettedness = 1.7
                    requiredSweatRate = maxSweatRate
                Else
                    ' Sweating efficiency falls with wettedness. For example, w = 0.5 gives 0.875,
                    ' and w = 1.2 gives 0.8² / 2 = 0.32, so more sweat is required per unit of
                    ' evaporation.
                    evaporativeEfficiency = 1 - requiredWettedness ^ 2 / 2
                    If requiredWettedness > 1 Then evaporativeEfficiency = (2 - requiredWettedness) ^ 2 / 2
                    requiredSweatRate = requiredEvaporation / evaporativeEfficiency
                    If requiredSweatRate > maxSweatRate Then requiredSweatRate = maxSweatRate
                End If

                'predicted sweat rate and evaporation
                sweatRate = sweatRate * constSweat + requiredSweatRate * (1 - constSweat)
                Dim predictedEvaporation, k, predictedWettedness As Double
                If sweatRate <= 0 Then
                    predictedEvaporation = 0
                    sweatRate = 0
                Else
                    ' Predicted wettedness from the ratio of maximum evaporation to sweat rate.
                    ' For example, k = 1 gives −1 + √3 ≈ 0.73; below k = 0.5 the value is 1, and
                    ' it is then capped at the acclimatization limit.
                    k = maxEvaporation / sweatRate
                    predictedWettedness = 1
                    If k >= 0.5 Then predictedWettedness = -k + Math.Sqrt(k * k + 2)
                    If predictedWettedness > maxWettedness Then predictedWettedness = maxWettedness
                    predictedEvaporation = predictedWettedness * maxEvaporation
                End If

                'heat storage and core temperature
                Dim heatStorage As Double = requiredEvaporation - predictedEvaporation + heatStorageEq
                Dim coreTempNew As Double = coreTemp0
                ' Solves the core temperature and the skin/core weighting together, because each
                ' depends on the other; the loop converges by averaging, within 0.001.
                Do
                    ' The skin share of body mass shrinks as the core warms, clamped between 0.1
                    ' and 0.3. For example, a core at 37.8 gives 0.3 − 0.09 = 0.21.
                    skinCoreWeight = 0.3 - 0.09 * (coreTempNew - 36.8)
                    If skinCoreWeight > 0.3 Then skinCoreWeight = 0.3
                    If skinCoreWeight < 0.1 Then skinCoreWeight = 0.1
                    ' Converts stored heat into a temperature change of the weighted body,
                    ' removing the skin's contribution from the previous and current minutes.
                    coreTemp = heatStorage / specificHeat + skinTemp0 * skinCoreWeight0 / 2 - skinTemp * skinCoreWeight / 2
                    coreTemp = (coreTemp + coreTemp0 * (1 - skinCoreWeight0 / 2)) / (1 - skinCoreWeight / 2)
                    If Not (Math.Abs(coreTemp - coreTempNew) > 0.001) Then
                        Exit Do
                    End If
                    coreTempNew = (coreTempNew + coreTemp) / 2
                Loop

                'rectal temperature
                rectalTemp = rectalTemp0 + (2 * coreTemp - 1.962 * rectalTemp0 - 1.31) / 9
                ' Records the first minute at which rectal temperature reaches 38 °C; later
                ' minutes do not overwrite it.
                If limitRectalTemp = 0 And rectalTemp >= 38 Then limitRectalTemp = stepTime

                'total water loss
                sweatTotal = sweatTotal + sweatRate + respEvaporative
                sweatTotalGrams = sweatTotal * 2.67 * bodySurface / 1.8 / 60
                ' Records the first minute at which each water-loss limit is reached.
                If limitLoss50 = 0 And sweatTotalGrams >= maxLoss50 Then limitLoss50 = stepTime
                If limitLoss95 = 0 And sweatTotalGrams >= maxLoss95 Then limitLoss95 = stepTime
            Next
            ' For a subject who does not drink, the 95% limit is reduced to 60%, and both
            ' water-loss limits become equal.
            If pDrinkBool = 0 Then
                limitLoss95 *= 0.6
                limitLoss50 = limitLoss95
            End If

            ' Limits that were never reached report the full duration.
            If (limitLoss50 = 0) Then
                limitLoss50 = human_duration
            End If

            If (limitLoss95 = 0) Then
                limitLoss95 = human_duration
            End If

            If (limitRectalTemp = 0) Then
                limitRectalTemp = human_duration
            End If

            ' Results are shown rounded: rectal temperature to one decimal, and water loss and the
            ' three time limits to whole numbers.
            Dim roundedValue As Decimal
            roundedValue = CDec(rectalTemp)
            roundedValue = Decimal.Round(roundedValue, 1)
            Label10.Text = Convert.ToString(roundedValue)
            roundedValue = CDec(sweatTotalGrams)
            roundedValue = Decimal.Round(roundedValue, 0)
            Label9.Text = Convert.ToString(roundedValue)
            roundedValue = CDec(limitRectalTemp)
            roundedValue = Decimal.Round(roundedValue, 0)
            Label8.Text = Convert.ToString(roundedValue)
            roundedValue = CDec(limitLoss50)
            roundedValue = Decimal.Round(roundedValue, 0)
            Label7.Text = Convert.ToString(roundedValue)
            roundedValue = CDec(limitLoss95)
            roundedValue = Decimal.Round(roundedValue, 0)
            Label3.Text = Convert.ToString(roundedValue)
        End If
    End Sub

    ''' <summary>
    ''' The shared StatoInserimentoDati holds the clicked row while the matching entry dialog is
    ''' shown. Rows 0 to 7 share one dialog, rows 10 to 12 share another, and a header click (row
    ''' −1) opens nothing.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_1.CellDoubleClick
        StatoInserimentoDati = e.RowIndex
        Select Case StatoInserimentoDati
            Case 0
                FormImpostaDatiSeveriCaldi_1.ShowDialog()
            Case 1
                FormImpostaDatiSeveriCaldi_1.ShowDialog()
            Case 2
                FormImpostaDatiSeveriCaldi_1.ShowDialog()
            Case 3
                FormImpostaDatiSeveriCaldi_1.ShowDialog()
            Case 4
                FormImpostaDatiSeveriCaldi_1.ShowDialog()
            Case 5
                FormImpostaDatiSeveriCaldi_1.ShowDialog()
            Case 6
                FormImpostaDatiSeveriCaldi_1.ShowDialog()
            Case 7
                FormImpostaDatiSeveriCaldi_1.ShowDialog()
            Case 8
                FormImpostaDatiSeveriCaldi_3.ShowDialog()
            Case 9
                FormImpostaDatiSeveriCaldi_5.ShowDialog()
            Case 10
                FormImpostaDatiSeveriCaldi_4.ShowDialog()
            Case 11
                FormImpostaDatiSeveriCaldi_4.ShowDialog()
            Case 12
                FormImpostaDatiSeveriCaldi_4.ShowDialog()
            Case 13
                FormImpostaDatiSeveriCaldi_6.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Recalculates on every value change once Load has completed a successful first run.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_1.CellValueChanged
        If flag_Calcolo_severo = False Then Exit Sub
        Calcolo_severo()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Printing is refused when Load found missing averages. Otherwise the shared report type is
    ''' set to 3 before the shared report routine is called.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Bt_report.Click

        If fg_stampa_report = False Then
            MessageBox.Show(Dizionario.StringaTesto1(4448), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        TipoDiReport = 3
        Form_VisualizzaDati.StampaReport()
    End Sub

    ''' <summary>
    ''' Gathers the current inputs into phase_parameters and writes them to a text file the user
    ''' chooses: a check line first, then one semicolon-separated data line.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Bt_save.Click
        Dim string_param As String = ""
        Dim file_content As String

        With phase_parameters
            .metabolismo = EnMet_Wm2
            .isolamento_vestiario = Icl_clo_tot
            .temperatura_aria = ValoreMedioAmbiente(3).Value
            .temperatura_radiante = ValoreMedioAmbiente(9).Value
            .velocita_aria = ValoreMedioAmbiente(5).Value
            .umidita_relativa = ValoreMedioAmbiente(4).Value
            ' Vapour pressure is computed here directly in kPa, rounded to three decimals. With
            ' the earlier example this is 1583.66 Pa / 1000, which gives 1.584.
            .press_vap = Math.Round(ValoreMedioAmbiente(4).Value * 10.0# * Math.Exp(16.6536 - 4030.183 / (ValoreMedioAmbiente(3).Value + 235.0#)) / 1000.0#, 3) 'kPa

            .peso = Convert.ToDouble(DataGridView_1.Item(1, 0).Value)
            .altezza = Convert.ToDouble(DataGridView_1.Item(1, 1).Value)
            .durata = Convert.ToDouble(DataGridView_1.Item(1, 2).Value)
            .lavoro_meccanico = Convert.ToDouble(DataGridView_1.Item(1, 3).Value)
            .indice_permeabilita = Convert.ToDouble(DataGridView_1.Item(1, 4).Value)
            .velocita_cammino = Convert.ToDouble(DataGridView_1.Item(1, 5).Value)
            .angolo_theta = Convert.ToDouble(DataGridView_1.Item(1, 6).Value)
            .acclimatato = Convert.ToDouble(DataGridView_1.Item(1, 7).Value)

            ' Posture is decoded from the displayed text and falls back to 1 when the text matches
            ' none of the three strings.
            .postura = 1
            If DataGridView_1.Item(1, 8).Value = Dizionario.StringaTesto(149) Then '"In piedi"
                .postura = 1
            ElseIf DataGridView_1.Item(1, 8).Value = Dizionario.StringaTesto(150) Then '"In piedi"
                .postura = 2
            ElseIf DataGridView_1.Item(1, 8).Value = Dizionario.StringaTesto(151) Then '"Accovacciato"
                .postura = 3
            End If

            .riflettivita_vestiti = Convert.ToDouble(DataGridView_1.Item(1, 9).Value)

            ' The yes/no rows are decoded by comparing with string 153, so any other text stores
            ' 0.
            .bere = 0
            If DataGridView_1.Item(1, 10).Value = Dizionario.StringaTesto(153) Then 'Beve
                .bere = 1
            End If

            .pelle_coperta = Convert.ToDouble(DataGridView_1.Item(1, 13).Value)

            .cammina = 0
            If DataGridView_1.Item(1, 11).Value = Dizionario.StringaTesto(153) Then 'Cammina
                .cammina = 1
            End If

            .direzione_cammino = 0
            If DataGridView_1.Item(1, 12).Value = Dizionario.StringaTesto(153) Then 'Direzione di cammino
                .direzione_cammino = 1
            End If

            ' Writes the 21 fields in a fixed order, each with the local decimal separator changed
            ' to ".", so the record reads the same whatever the culture. The last field ends with
            ' CRLF instead of a semicolon.
            string_param &= .durata.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .temperatura_aria.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .temperatura_radiante.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .velocita_aria.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .press_vap.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .acclimatato.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .bere.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .altezza.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .peso.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .metabolismo.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .isolamento_vestiario.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .postura.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .indice_permeabilita.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .pelle_coperta.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .riflettivita_vestiti.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .angolo_theta.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .velocita_cammino.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .lavoro_meccanico.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .umidita_relativa.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .cammina.ToString.Replace(SeparatoreDecimale, ".") & ";"
            string_param &= .direzione_cammino.ToString.Replace(SeparatoreDecimale, ".") & vbCrLf

            ' The first line is "phs_" followed by the SHA-1 hex of the data line, including its
            ' trailing CRLF. Any change to the order or format of the fields changes this hash.
            file_content = "phs_" & ComputeSHA1(string_param) & vbCrLf & string_param

            ' The dialog opens in the working folder, defaults to .txt and asks before
            ' overwriting.
            With Me.SaveFileDialog1
                .InitialDirectory = CartellaDiLavoro
                .DefaultExt = "txt"
                .Filter = "PHS files (*.txt)|*.txt"
                .FilterIndex = 1
                .OverwritePrompt = True
            End With


            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    Dim fullname As String = System.IO.Path.Combine(CartellaDiLavoro, SaveFileDialog1.FileName)
                    ' Writes to the full path returned by the dialog, replacing any existing
                    ' content.
                    My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, file_content, False)
                Catch ex As Exception
                    ' Any write error is shown in full, and the handler stops.
                    MessageBox.Show(ex.ToString)
                    Exit Sub
                End Try
            End If
        End With

    End Sub

    ''' <summary>
    ''' Two uppercase hex digits per byte; a 20-byte SHA-1 hash becomes 40 characters.
    ''' </summary>
    Private Shared Function ByteArrayToString(arrInput() As Byte) As String
        Dim sb As New System.Text.StringBuilder(arrInput.Length)
        For i As Integer = 0 To arrInput.Length - 1
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Hashes the ASCII bytes of the string. The numeric record contains only ASCII, and any
    ''' non-ASCII character would be encoded as "?".
    ''' </summary>
    Public Shared Function ComputeSHA1(ByVal str As String) As String
        Dim buffer() As Byte = System.Text.Encoding.ASCII.GetBytes(str)
        Dim hash() As Byte = New System.Security.Cryptography.SHA1CryptoServiceProvider().ComputeHash(buffer)
        Return ByteArrayToString(hash)

    End Function
End Class
