' Backs a data-viewer form that shows logged measurements from a MySQL table in a grid and
' ZedGraph charts, and opens the comfort-index forms from its toolbar. When the form is shown it
' sizes the measurement set, fills the grid, builds the charts and sets the date pickers from the
' first and last rows of dtDati. It also restores the scale and scroll choices from a text file
' and loads per-curve chart settings. The toolbar handlers hand the first and last grid samples
' and the instrument description to shared Variabili fields before opening each index form. The
' date pickers and scale/scroll combos feed the range helpers, which turn a two-digit-year
' timestamp string into an OLE Automation date.
Imports System.IO
Imports ZedGraph
Imports MySql.Data.MySqlClient


Partial Public Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form

    ' PRIVATE
    ' PUBLIC
    ' 

    Private Sub NumeroRecord()
        Dim nrec As String
        Dim strtmp As String

        nrec = DataGridViewDati.Rows.Count.ToString

        strtmp = ConvertiNomeFileMySQL(NomeFileMySQL)

        ' The count text is converted back to a number for the comparison. A count of 0 falls
        ' through both branches, so only the formatted table name is shown.
        If CType(nrec, Double) = 1 Then                                                 ' N° record
            strtmp &= String.Format("   [ {0} {1} ]", nrec, Dizionario.StringaTesto(3305))
        ElseIf CType(nrec, Double) > 1 Then
            strtmp &= String.Format("   [ {0} {1} ]", nrec, Dizionario.StringaTesto(3306))
        End If
        MySQL_data.Text = strtmp

    End Sub

#Region "Azioni UI"
    Public Function ConvertiNomeFileMySQL(ByVal _in As String) As String
        Dim tmp As String
        Dim centralina As String
        Dim tmpData As String
        Dim tmpTime As String

        Try
            Dim tmp2() As String
            ' Fewer than three underscore-separated pieces, or a second or third piece shorter
            ' than nine characters, makes the indexing or a Substring throw. The Catch then
            ' returns the input as it was.
            tmp2 = _in.Split(CType("_", Char))

            centralina = String.Format("Sn.{0}", tmp2(0))                       ' S/N centralina

            ' Takes three characters here, not two, so a nine-character second piece is grouped
            ' 3-2-2-2.
            tmpData = tmp2(1).Substring(0, 3)                                   ' aa
            tmpData &= "." & tmp2(1).Substring(3, 2)                            ' mm
            tmpData &= "." & tmp2(1).Substring(5, 2)                            ' gg
            tmpData &= "." & tmp2(1).Substring(7, 2)                            ' hh

            tmpTime = tmp2(2).Substring(0, 2)                                   ' mm
            tmpTime &= "." & tmp2(2).Substring(2, 2)                            ' ss
            tmpTime &= "." & tmp2(2).Substring(4, 2)                            ' zz
            ' The last group is three characters long, so the third piece is grouped 2-2-2-3.
            tmpTime &= "." & tmp2(2).Substring(6, 3)                            ' sss

            tmp = String.Format("{0}_{1} - {2}", tmpData, tmpTime, centralina)
        Catch ex As Exception
            tmp = _in
        End Try
        Return tmp

    End Function
#End Region

#Region "Chiamata ai form della sezione ISO"

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles TSB_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each ISO index button follows the same sequence: clear the flag, show the subject-data
    ''' dialog modally, and stop unless the flag is True once the dialog has closed.
    ''' </summary>
    Private Sub TSB_pmv_index_Click(sender As Object, e As EventArgs) Handles TSB_pmv_index.Click
        Variabili.fg_CaricoDatiSoggetto = False
        FormCaricaDatiSoggetto.ShowDialog()
        If (Variabili.fg_CaricoDatiSoggetto = False) Then Exit Sub

        ' Column 0 of the first and last grid rows marks the logged period. An empty grid makes
        ' Rows(0) throw here, so these handlers need at least one loaded row.
        Variabili.PrimoCampione.DateLog = DataGridViewDati.Rows(0).Cells(0).Value
        Variabili.UltimoCampione.DateLog = DataGridViewDati.Rows(DataGridViewDati.Rows.Count - 1).Cells(0).Value
        ' Copies the instrument description into the Load_* fields, which the index form reads
        ' after it is opened without blocking.
        Variabili.Load_model_name_high = Variabili.DescriptionFile.instrmodel
        Variabili.Load_model_name_low = Variabili.DescriptionFile.instrsubmodel
        Variabili.Load_firmware_ver = Variabili.DescriptionFile.instrfirmver
        Variabili.Load_firmware_date = Variabili.DescriptionFile.instrfirmdate
        Variabili.Load_sernum_rx = Variabili.DescriptionFile.instrsn
        Variabili.Load_UserId = Variabili.DescriptionFile.usercode
        Variabili.SampleInterval = Variabili.DescriptionFile.loginterval

        FormAmbientiModerati.Show()

    End Sub

    ''' <summary>
    ''' Unlike the other index buttons, this one opens its form without copying the sample range or
    ''' the instrument description, so the form sees whatever values those shared fields already
    ''' hold.
    ''' </summary>
    Private Sub TSB_dr_index_Click(sender As Object, e As EventArgs) Handles TSB_dr_index.Click
        Variabili.fg_CaricoDatiSoggetto = False
        FormCaricaDatiSoggetto.ShowDialog()
        If (Variabili.fg_CaricoDatiSoggetto = False) Then Exit Sub


        FormDiscomfortModerati.Show()
    End Sub

    Private Sub TSB_cold_index_Click(sender As Object, e As EventArgs) Handles TSB_cold_index.Click
        Variabili.fg_CaricoDatiSoggetto = False
        FormCaricaDatiSoggetto.ShowDialog()
        If (Variabili.fg_CaricoDatiSoggetto = False) Then Exit Sub


        Variabili.PrimoCampione.DateLog = DataGridViewDati.Rows(0).Cells(0).Value
        Variabili.UltimoCampione.DateLog = DataGridViewDati.Rows(DataGridViewDati.Rows.Count - 1).Cells(0).Value
        Variabili.Load_model_name_high = Variabili.DescriptionFile.instrmodel
        Variabili.Load_model_name_low = Variabili.DescriptionFile.instrsubmodel
        Variabili.Load_firmware_ver = Variabili.DescriptionFile.instrfirmver
        Variabili.Load_firmware_date = Variabili.DescriptionFile.instrfirmdate
        Variabili.Load_sernum_rx = Variabili.DescriptionFile.instrsn
        Variabili.Load_UserId = Variabili.DescriptionFile.usercode
        Variabili.SampleInterval = Variabili.DescriptionFile.loginterval

        FormIREQ.Show()
    End Sub

    Private Sub TSB_wbgt_index_Click(sender As Object, e As EventArgs) Handles TSB_wbgt_index.Click
        Variabili.fg_CaricoDatiSoggetto = False
        FormCaricaDatiSoggetto.ShowDialog()
        If (Variabili.fg_CaricoDatiSoggetto = False) Then Exit Sub


        Variabili.PrimoCampione.DateLog = DataGridViewDati.Rows(0).Cells(0).Value
        Variabili.UltimoCampione.DateLog = DataGridViewDati.Rows(DataGridViewDati.Rows.Count - 1).Cells(0).Value
        Variabili.Load_model_name_high = Variabili.DescriptionFile.instrmodel
        Variabili.Load_model_name_low = Variabili.DescriptionFile.instrsubmodel
        Variabili.Load_firmware_ver = Variabili.DescriptionFile.instrfirmver
        Variabili.Load_firmware_date = Variabili.DescriptionFile.instrfirmdate
        Variabili.Load_sernum_rx = Variabili.DescriptionFile.instrsn
        Variabili.Load_UserId = Variabili.DescriptionFile.usercode
        Variabili.SampleInterval = Variabili.DescriptionFile.loginterval

        FormAmbientiCaldi.Show()
    End Sub

    Private Sub TSB_hot_index_Click(sender As Object, e As EventArgs) Handles TSB_hot_index.Click
        Variabili.fg_CaricoDatiSoggetto = False
        FormCaricaDatiSoggetto.ShowDialog()
        If (Variabili.fg_CaricoDatiSoggetto = False) Then Exit Sub


        Variabili.PrimoCampione.DateLog = DataGridViewDati.Rows(0).Cells(0).Value
        Variabili.UltimoCampione.DateLog = DataGridViewDati.Rows(DataGridViewDati.Rows.Count - 1).Cells(0).Value
        Variabili.Load_model_name_high = Variabili.DescriptionFile.instrmodel
        Variabili.Load_model_name_low = Variabili.DescriptionFile.instrsubmodel
        Variabili.Load_firmware_ver = Variabili.DescriptionFile.instrfirmver
        Variabili.Load_firmware_date = Variabili.DescriptionFile.instrfirmdate
        Variabili.Load_sernum_rx = Variabili.DescriptionFile.instrsn
        Variabili.Load_UserId = Variabili.DescriptionFile.usercode
        Variabili.SampleInterval = Variabili.DescriptionFile.loginterval

        FormAmbientiSeveriCaldi.Show()
    End Sub

#End Region

#Region "MySQL - Lettura informazioni del database"
    ''' <summary>
    ''' Loads per-curve chart settings from the table chart_&lt;tb_name&gt; in db_name into the
    ''' form's parallel arrays. It returns True only if every row up to NumeroMisure decoded. The
    ''' arrays first get defaults, so a False return before the decode loop leaves them at the
    ''' defaults.
    ''' </summary>
    Private Function LeggiInfoChart(ByVal db_name As String,
                         ByVal tb_name As String) As Boolean

        Dim sqlCmd As String
        Dim dtLetti As DataTable
        Dim chartConnection As MySqlConnection

        Dim i As Integer

        ' The defaults cover every index of zed: curve shown in red, width 1, no markers, first
        ' axis with autoscale over 0..100, no alarms. Later steps read these values when the
        ' database cannot be reached.
        For i = 0 To zed.Length - 1
            fg_ShowMarker(i) = False
            fg_ShowCurve(i) = True
            colorCurve(i) = Color.Red
            curveWidth(i) = 1

            fg_NewAxis(i) = False
            fg_NewAxis_AutoScale(i) = True
            valMin_NewAxis(i) = 0
            valMax_NewAxis(i) = 100

            fg_FirstAxis(i) = True
            fg_FirstAxis_AutoScale(i) = True
            valMin_FirstAxis(i) = 0
            valMax_FirstAxis(i) = 100

            fg_SecondAxis(i) = False
            fg_SecondAxis_AutoScale(i) = True
            valMin_SecondAxis(i) = 0
            valMax_SecondAxis(i) = 100

            fg_MultiChart(i) = False


            type_meas(i) = 0
            unit_meas(i) = 0

            fg_alarm_a_show(i) = False
            val_alarm_a(i) = 0
            fg_shadow_alarm_a(i) = 0

            fg_alarm_b_show(i) = False
            val_alarm_b(i) = 0
            fg_shadow_alarm_b(i) = 0
        Next

        ' Connessione a MySQL server
        If (fg_MySQL_Connect = False) Then
            Return False
        End If
        ' Opens a separate connection for the schema steps. Every failing exit below closes it
        ' before returning False.
        chartConnection = New MySqlConnection(String.Format("server={0};port={1};user id={2}; password={3};Allow User Variables=True; convert zero datetime=True",
                                                 Server_MySQL_Text, Port_MySQL_Text, UserId_MySQL_Text, Password_MySQL_Text))
        chartConnection.Open()

        ' Select database
        ' Se non esiste il database db_name, lo crea.
        Dim cmd As MySqlCommand
        Try
            ' Backticks inside the name are doubled so it stays one quoted MySQL identifier. The
            ' database is created if it is missing, then selected for the commands that follow.
            cmd = New MySqlCommand(String.Format("create database if not exists `{0}`;",
                                                 db_name.Replace("`", "``")), chartConnection)
            cmd.ExecuteNonQuery()

            cmd = New MySqlCommand(String.Format("use `{0}`;",
                                                 db_name.Replace("`", "``")), chartConnection)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            chartConnection.Close()
            Return (False)
        End Try

        Try
            ' Template_Chart builds the SQL statement for this database and table, and it is run
            ' as a non-query before the table is read.
            sqlCmd = Template_Chart(db_name, tb_name)                                                ' Restituisce la query SQL

            cmd = New MySqlCommand(sqlCmd, chartConnection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            chartConnection.Close()
            Return (False)
        End Try

        ' Caricamento dati da MySQL (Decodifica dei testi contenuti nella tabella chart_data_)
        '   Verifica che la tabella esista e che contenga almeno un campione
        '   Legge e decodifica l'informazione
        Try
            ' Counts the curve-name rows first. An empty table returns False without reading any
            ' settings.
            sqlCmd = String.Format("Select count(col_curvename) as numberofrows from `{0}`.`chart_{1}`;", db_name.Replace("`", "``"), tb_name.Replace("`", "``"))

            Dim da As MySqlDataAdapter
            Dim cb As MySqlCommandBuilder
            ' The adapters are given MySQL_Connection rather than chartConnection.
            ' DataAdapter.Fill opens a closed connection itself and closes it again afterwards.
            da = New MySqlDataAdapter(sqlCmd, MySQL_Connection)             ' Seleziona tutto
            cb = New MySqlCommandBuilder(da)

            dtLetti = New DataTable()
            da.Fill(dtLetti)

            If Convert.ToInt32(dtLetti.Rows(0).Item("numberofrows")) = 0 Then
                chartConnection.Close()
                Return (False)
            End If

        Catch ex As Exception
            chartConnection.Close()
            Return (False)
        End Try

        Try
            sqlCmd = String.Format("select * from `{0}`.`chart_{1}`;", db_name.Replace("`", "``"), tb_name.Replace("`", "``"))

            Dim da As MySqlDataAdapter
            Dim cb As MySqlCommandBuilder
            da = New MySqlDataAdapter(sqlCmd, MySQL_Connection)             ' Seleziona tutto
            cb = New MySqlCommandBuilder(da)

            dtLetti = New DataTable()
            da.Fill(dtLetti)
        Catch ex As Exception
            chartConnection.Close()
            Return (False)
        End Try
        chartConnection.Close()

        Try
            ' Row i of the table is assumed to describe measurement i. A table with fewer than
            ' NumeroMisure rows makes Rows(i) throw, and the method returns False with the arrays
            ' filled only up to that row.
            For i = 0 To NumeroMisure - 1                                                                 ' Legge tutti i record della tabella
                fg_ShowCurve(i) = False
                ' Flags are stored as text and read as True only when equal to "1". Any other
                ' value, including "true", gives False.
                If (dtLetti.Rows(i).Item("col_showcurve").ToString = "1") Then fg_ShowCurve(i) = True

                fg_ShowMarker(i) = False
                If (dtLetti.Rows(i).Item("col_showmarker").ToString = "1") Then fg_ShowMarker(i) = True

                ' The stored integer is read as a packed ARGB value, so the alpha is taken from
                ' its top byte.
                colorCurve(i) = System.Drawing.Color.FromArgb(Convert.ToInt32(dtLetti.Rows(i).Item("col_curvecolor")))
                curveWidth(i) = Convert.ToUInt32(dtLetti.Rows(i).Item("col_curvewidth"))

                fg_FirstAxis(i) = False
                If (dtLetti.Rows(i).Item("col_firstaxis").ToString = "1") Then fg_FirstAxis(i) = True
                fg_FirstAxis_AutoScale(i) = False
                If (dtLetti.Rows(i).Item("col_firstaxis_autoscale").ToString = "1") Then fg_FirstAxis_AutoScale(i) = True
                valMin_FirstAxis(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_firstaxis_min"))
                valMax_FirstAxis(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_firstaxis_max"))

                fg_SecondAxis(i) = False
                If (dtLetti.Rows(i).Item("col_secondaxis").ToString = "1") Then fg_SecondAxis(i) = True
                fg_SecondAxis_AutoScale(i) = False
                If (dtLetti.Rows(i).Item("col_secondaxis_autoscale").ToString = "1") Then fg_SecondAxis_AutoScale(i) = True
                valMin_SecondAxis(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_secondaxis_min"))
                valMax_SecondAxis(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_secondaxis_max"))

                fg_NewAxis(i) = False
                If (dtLetti.Rows(i).Item("col_newaxis").ToString = "1") Then fg_NewAxis(i) = True
                fg_NewAxis_AutoScale(i) = False
                If (dtLetti.Rows(i).Item("col_newaxis_autoscale").ToString = "1") Then fg_NewAxis_AutoScale(i) = True
                valMin_NewAxis(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_newaxis_min"))
                valMax_NewAxis(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_newaxis_max"))

                fg_MultiChart(i) = False
                If (dtLetti.Rows(i).Item("col_multichart").ToString = "1") Then fg_MultiChart(i) = True

                type_meas(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_typemeas"))
                unit_meas(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_unitmeas"))

                fg_alarm_a_show(i) = False
                If (dtLetti.Rows(i).Item("col_alarm_a_show").ToString = "1") Then fg_alarm_a_show(i) = True
                val_alarm_a(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_alarm_a_value"))
                ' The shadow settings are kept as integers, unlike the Boolean show flags read
                ' from the same row.
                fg_shadow_alarm_a(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_shadow_a_show"))

                fg_alarm_b_show(i) = False
                If (dtLetti.Rows(i).Item("col_alarm_b_show").ToString = "1") Then fg_alarm_b_show(i) = True
                val_alarm_b(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_alarm_b_value"))
                fg_shadow_alarm_b(i) = Convert.ToInt32(dtLetti.Rows(i).Item("col_shadow_b_show"))

            Next

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

#End Region

#Region "Comando lettura dati + Creazione grafici + Visualizzazione dati nella grid e nei grafici"

    ''' <summary>
    ''' Runs once the form is first displayed and does the whole initial load. The order matters:
    ''' the measurement count comes first, then the grid, then the charts and date range, and curve
    ''' names are added to the checklist last.
    ''' </summary>
    Private Sub Form_VisualizzaDati_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        '**************************************************************
        '* Start da lettura dati. 
        '**************************************************************

        Me.Cursor = Cursors.WaitCursor

        ' **************************************************************
        ' ************ Inizializzazione CheckListbox dei grafici *******
        ' **************************************************************
        Checklistbox.Items.Clear()                                                                              ' Pulisce la CheckListbox
        CB_MultiGraphs.Checked = True                                                                           ' Default attiva il multigrafico
        CB_CheckAll.Checked = True
        ' Refresh repaints the cleared checklist and checked boxes before the slow loading work
        ' starts.
        Me.Refresh()

        '
        ' Calcolo del numero massimo di misure disponibili
        '
        CalcolaNumeroMisure()

        ' *****************************************************************************
        ' **** Visualizza dati nella Griglia, in base a tutti i dati disponibili
        ' *****************************************************************************

        fg_ViewData = VisualizzaTuttiDatiFromChart(False)

        ' **************************************************************
        ' ********** Creazione dei grafici con tutte le misure *********
        ' **************************************************************
        ' --------------------------- Creazione dei grafici
        If (fg_ViewData = True) Then
            ' The charts, date range, combos and curve list are set up only when the grid load
            ' reported data. Otherwise the form stays empty, but the buttons and cursor are still
            ' reset below.
            CreaGrafici()

            ' reset del ChartBox se presenti
            If IsEmptyControl Then
                Initialize_Graphs()
            End If

            ' Acquisizione della data/ora minima e massima
            '
            Dim dtPippo As DateTime
            ' The first and last rows of dtDati set the initial range, so dtDati must be in time
            ' order with at least one row. The date_double column gives the numeric bounds
            ' directly.
            dtPippo = Convert.ToDateTime(dtDati.Rows(0).Item("date_time"))
            ' Builds "year/month/day hour:minute:second" without zero padding. Convert.ToDateTime
            ' then parses it using the current culture to set the pickers.
            From_DateMySQL = String.Format("{0}/{1}/{2} {3}:{4}:{5}",
                                           dtPippo.Year,
                                           dtPippo.Month,
                                           dtPippo.Day,
                                           dtPippo.Hour,
                                           dtPippo.Minute,
                                           dtPippo.Second)
            From_DateMySQL_double = Convert.ToDouble(dtDati.Rows(0).Item("date_double"))

            dtPippo = Convert.ToDateTime(dtDati.Rows(dtDati.Rows.Count - 1).Item("date_time"))
            To_DateMySQL = String.Format("{0}/{1}/{2} {3}:{4}:{5}",
                                           dtPippo.Year,
                                           dtPippo.Month,
                                           dtPippo.Day,
                                           dtPippo.Hour,
                                           dtPippo.Minute,
                                           dtPippo.Second)
            To_DateMySQL_double = Convert.ToDouble(dtDati.Rows(dtDati.Rows.Count - 1).Item("date_double"))

            DatePicker_DateFrom.Value = Convert.ToDateTime(From_DateMySQL)
            DatePicker_HourFrom.Value = Convert.ToDateTime(From_DateMySQL)
            DatePicker_DateTo.Value = Convert.ToDateTime(To_DateMySQL)
            DatePicker_HourTo.Value = Convert.ToDateTime(To_DateMySQL)

            View_Tables_Graphs()

            ComboBox_Scale.DataSource = StringaScale
            ComboBox_Scroll.DataSource = StringaScroll

            ' Setup della scala e scroll del grafico
            Dim testo() As String
            ' scale_scroll.txt holds two semicolon-separated indexes, the first into StringaScale
            ' and the second into StringaScroll. A missing file, fewer than two fields or an index
            ' outside either array raises an exception that this handler does not catch.
            testo = File.ReadAllText(String.Format("{0}{1}scale_scroll.txt", DirectFiles, Path.DirectorySeparatorChar), System.Text.Encoding.ASCII).Split(CType(";", Char))
            ComboBox_Scale.Text = StringaScale(Convert.ToInt32(testo(0).Trim))
            ComboBox_Scroll.Text = StringaScroll(Convert.ToInt32(testo(1).Trim))

            NumeroRecord()

            ' The curve names come from the module-level Leggi_InfoChart on db_renvifen, not from
            ' this class's LeggiInfoChart. The checklist is rebuilt only when that call returns
            ' True.
            If ModuleMySQL.Leggi_InfoChart("db_renvifen", NomeFileMySQL) = True Then
                Load_CurveText()
            End If
        End If

        TSB_environments.Enabled = True
        ' The environments button is turned off when the model name contains any of the listed
        ' model codes, ignoring case under the invariant culture. Because this is a containment
        ' test, a shorter code also matches every model name that extends it.
        If DescriptionFile.instrmodel.ToLower(Globalization.CultureInfo.InvariantCulture).Contains("HD37AB1347".ToLower(Globalization.CultureInfo.InvariantCulture)) Or
            DescriptionFile.instrmodel.ToLower(Globalization.CultureInfo.InvariantCulture).Contains("HD21AB17".ToLower(Globalization.CultureInfo.InvariantCulture)) Or
            DescriptionFile.instrmodel.ToLower(Globalization.CultureInfo.InvariantCulture).Contains("HD21AB".ToLower(Globalization.CultureInfo.InvariantCulture)) Or
            DescriptionFile.instrmodel.ToLower(Globalization.CultureInfo.InvariantCulture).Contains("HD21ABE17".ToLower(Globalization.CultureInfo.InvariantCulture)) Or
            DescriptionFile.instrmodel.ToLower(Globalization.CultureInfo.InvariantCulture).Contains("HD21ABE".ToLower(Globalization.CultureInfo.InvariantCulture)) Then
            TSB_environments.Enabled = False
        End If
        Me.Cursor = Cursors.Default
        ' fg_load is set only after the whole load has run, including the path where no data was
        ' shown.
        fg_load = True

    End Sub

    ''' <summary>
    ''' Rebuilds the checklist with one entry per fg_ShowCurve slot and ticks each one from that
    ''' flag. curveText must have at least as many entries as fg_ShowCurve.
    ''' </summary>
    Private Sub Load_CurveText()

        Checklistbox.Items.Clear()
        For i As Integer = 0 To fg_ShowCurve.Length - 1
            Checklistbox.Items.Add(curveText(i))
            Checklistbox.SetItemChecked(i, fg_ShowCurve(i))
        Next

    End Sub

#End Region

#Region "Gestione Scale e Scroll da interfaccia utente"

    ''' <summary>
    ''' Reads the pickers into yyMMddHHmmss strings and their OLE Automation values for both ends of
    ''' the range. The date comes from the date picker and the time of day from the hour picker.
    ''' </summary>
    Private Sub SetDateFromTo()
        Dim date_from As Date
        Dim hour_from As DateTime

        Dim date_to As Date
        Dim hour_to As DateTime

        ' ---------------------------------------------------
        ' ---------------------------------------------------
        ' From
        date_from = DatePicker_DateFrom.Value
        hour_from = DatePicker_HourFrom.Value

        ' The year is written with four digits and its first two are dropped, so a year such as
        ' 2031 becomes "31". Converti_Data_Ora later puts "20" back in front.
        From_DateMySQL = String.Format("{0:0000}", date_from.Year).Substring(2) &
                            String.Format("{0:00}", date_from.Month) &
                            String.Format("{0:00}", date_from.Day) &
                            String.Format("{0:00}", hour_from.Hour) &
                            String.Format("{0:00}", hour_from.Minute) &
                            String.Format("{0:00}", hour_from.Second)

        ' A string that cannot be turned into a valid date gives 0 here, because Converti_Data_Ora
        ' catches the error.
        From_DateMySQL_double = Converti_Data_Ora(From_DateMySQL)


        ' ---------------------------------------------------
        ' ---------------------------------------------------
        ' To
        date_to = DatePicker_DateTo.Value
        hour_to = DatePicker_HourTo.Value

        To_DateMySQL = String.Format("{0:0000}", date_to.Year).Substring(2) &
                            String.Format("{0:00}", date_to.Month) &
                            String.Format("{0:00}", date_to.Day) &
                            String.Format("{0:00}", hour_to.Hour) &
                            String.Format("{0:00}", hour_to.Minute) &
                            String.Format("{0:00}", hour_to.Second)

        To_DateMySQL_double = Converti_Data_Ora(To_DateMySQL)

    End Sub

#End Region

#Region "Funzione che calcola i millisecondi da sommare ai cursori (fissare o cancellare il periodo visualizzabile)"
    ''' <summary>
    ''' Gives the scroll step as a TimeSpan. Scroll index 0 means "same as the scale", so the scale
    ''' index is used. Any other scroll index is shifted down one to reach the shared table, so
    ''' index 4 becomes case 3, one hour.
    ''' </summary>
    Private Function CalcTimeScroll() As TimeSpan
        Dim tmp As Integer
        Dim tms As New TimeSpan(0, 0, 0, 0)

        tmp = ComboBox_Scroll.SelectedIndex

        ' An index outside 0..19 matches no case, including -1 when nothing is selected in either
        ' combo, and the zero span from the declaration is returned.
        If (tmp = 0) Then
            tmp = ComboBox_Scale.SelectedIndex
        Else
            tmp = tmp - 1
        End If

        ' "5min;10min;30min;1h;2h;4h;6h;9h;12;1g;2gg;3gg;4gg;5gg;6gg;1sett;2sett;1mese;1anno"
        Select Case tmp
            Case 0                        ' 5 min
                tms = New TimeSpan(0, 0, 5, 0)
            Case 1                        ' 10 min
                tms = New TimeSpan(0, 0, 10, 0)
            Case 2                        '  30 min
                tms = New TimeSpan(0, 0, 30, 0)
            Case 3                        ' 1 ora
                tms = New TimeSpan(0, 1, 0, 0)
            Case 4                        ' 2 ore
                tms = New TimeSpan(0, 2, 0, 0)
            Case 5                        ' 4 ore
                tms = New TimeSpan(0, 4, 0, 0)
            Case 6                        ' 6 ore
                tms = New TimeSpan(0, 6, 0, 0)
            Case 7                        '  9 ore
                tms = New TimeSpan(0, 9, 0, 0)
            Case 8                        '  12 ore
                tms = New TimeSpan(0, 12, 0, 0)
            Case 9                        '  1 giorni
                tms = New TimeSpan(1, 0, 0, 0)
            Case 10                       '  2 giorni
                tms = New TimeSpan(2, 0, 0, 0)
            Case 11                       '  3 giorni
                tms = New TimeSpan(3, 0, 0, 0)
            Case 12                       '  4 giorni
                tms = New TimeSpan(4, 0, 0, 0)
            Case 13                       ' 5 giorni
                tms = New TimeSpan(5, 0, 0, 0)
            Case 14                       ' 6 giorni
                tms = New TimeSpan(6, 0, 0, 0)
            Case 15                       ' 7 giorni
                tms = New TimeSpan(7, 0, 0, 0)
            Case 16                       ' 14 giorni
                tms = New TimeSpan(14, 0, 0, 0)
            Case 17                       ' 30 giorni
                tms = New TimeSpan(30, 0, 0, 0)
            Case 18                       ' 60 giorni
                tms = New TimeSpan(60, 0, 0, 0)
            Case 19                       ' 365 giorni
                tms = New TimeSpan(365, 0, 0, 0)
        End Select

        Return tms
    End Function

    ''' <summary>
    ''' Maps the scale combo index straight to the width of the visible window using the same table
    ''' as the scroll step. An index outside 0..19, such as -1 with no selection, gives a zero span.
    ''' </summary>
    Private Function CalcTimeScale() As TimeSpan
        Dim tmp As Integer
        Dim tms As New TimeSpan(0, 0, 0, 0)

        tmp = ComboBox_Scale.SelectedIndex

        ' "5min;10min;30min;1h;2h;4h;6h;9h;12;1g;2gg;3gg;4gg;5gg;6gg;1sett;2sett;1mese;1anno"
        Select Case tmp
            Case 0                        ' 5 min
                tms = New TimeSpan(0, 0, 5, 0)
            Case 1                        ' 10 min
                tms = New TimeSpan(0, 0, 10, 0)
            Case 2                        '  30 min
                tms = New TimeSpan(0, 0, 30, 0)
            Case 3                        ' 1 ora
                tms = New TimeSpan(0, 1, 0, 0)
            Case 4                        ' 2 ore
                tms = New TimeSpan(0, 2, 0, 0)
            Case 5                        ' 4 ore
                tms = New TimeSpan(0, 4, 0, 0)
            Case 6                        ' 6 ore
                tms = New TimeSpan(0, 6, 0, 0)
            Case 7                        '  9 ore
                tms = New TimeSpan(0, 9, 0, 0)
            Case 8                        '  12 ore
                tms = New TimeSpan(0, 12, 0, 0)
            Case 9                        '  1 giorni
                tms = New TimeSpan(1, 0, 0, 0)
            Case 10                       '  2 giorni
                tms = New TimeSpan(2, 0, 0, 0)
            Case 11                       '  3 giorni
                tms = New TimeSpan(3, 0, 0, 0)
            Case 12                       '  4 giorni
                tms = New TimeSpan(4, 0, 0, 0)
            Case 13                       ' 5 giorni
                tms = New TimeSpan(5, 0, 0, 0)
            Case 14                       ' 6 giorni
                tms = New TimeSpan(6, 0, 0, 0)
            Case 15                       ' 7 giorni
                tms = New TimeSpan(7, 0, 0, 0)
            Case 16                       ' 14 giorni
                tms = New TimeSpan(14, 0, 0, 0)
            Case 17                       ' 30 giorni
                tms = New TimeSpan(30, 0, 0, 0)
            Case 18                       ' 60 giorni
                tms = New TimeSpan(60, 0, 0, 0)
            Case 19                       ' 365 giorni
                tms = New TimeSpan(365, 0, 0, 0)
        End Select

        Return tms
    End Function

#End Region

#Region "Funzione che converte DataOra(MySQL) -> DataOra(OADate)"
    ''' <summary>
    ''' Converts a yyMMddHHmmss string to an OLE Automation date, always putting "20" before the
    ''' two-digit year. Any failure returns 0, so callers cannot tell a bad string apart from that
    ''' value.
    ''' </summary>
    Private Function Converti_Data_Ora(ByVal dataOra As String) As Double
        Dim tmpStr As String
        Dim dt As DateTime

        Dim aa As String
        Dim mm As String
        Dim gg As String
        Dim hh As String
        Dim mi As String
        Dim ss As String

        Try
            ' Trim lets surrounding spaces through, and characters after the twelfth are ignored.
            ' A string shorter than twelve characters makes Substring throw, which returns 0.
            tmpStr = dataOra.Trim()

            ' Each field is parsed to an integer and padded back to two digits before parsing
            ' again. A non-numeric field throws at this step.
            aa = "20" & String.Format("{0:00}", CType(tmpStr.Substring(0, 2), Integer))
            mm = String.Format("{0:00}", CType(tmpStr.Substring(2, 2), Integer))
            gg = String.Format("{0:00}", CType(tmpStr.Substring(4, 2), Integer))
            hh = String.Format("{0:00}", CType(tmpStr.Substring(6, 2), Integer))
            mi = String.Format("{0:00}", CType(tmpStr.Substring(8, 2), Integer))
            ss = String.Format("{0:00}", CType(tmpStr.Substring(10, 2), Integer))

            ' An impossible value, such as month 13 or hour 25, makes the Date constructor throw,
            ' and the method falls through to return 0.
            dt = New Date(Convert.ToInt32(aa), Convert.ToInt32(mm), Convert.ToInt32(gg), Convert.ToInt32(hh), Convert.ToInt32(mi), Convert.ToInt32(ss))
            Return (dt.ToOADate)
        Catch ex As Exception
        End Try

        Return (0)

    End Function

#End Region

End Class
