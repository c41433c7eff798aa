Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports RenviFen

' A log file imported into MySQL as the main window does it, then opened in the data viewer.
' The file is data/logs/hd32_3.dlg: an HD32.3 session of 53 samples every 30 minutes, 2014/05/12 10:00 to
' 2014/05/13 12:00, with Ta, RH, Va, Tg and an RH sample in error at 11:30. MySQL is the MariaDB server of
' the README (127.0.0.1:23306, root/root).
Public Class DataViewerFixture
    Implements IDisposable

    ''' <summary>
    ''' The single name keys everything this import creates: the data table, its chart_ companion
    ''' and the infonet row, which the constructor clears before importing again and the chart test
    ''' queries directly.
    ''' </summary>
    Public Const Tabella As String = "data_logs_hd32_3_dlg"   ' the name Lv1_Click gives a file hd32_3.dlg in a folder logs
    ''' <summary>
    ''' A GUID in "N" format (32 hex digits, no hyphens) makes each fixture's folder unique, so runs
    ''' never share files; Dispose removes the whole tree.
    ''' </summary>
    Public ReadOnly Cartella As String = Path.Combine(Path.GetTempPath(), "rf_viewer_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Logs As String = Path.Combine(Cartella, "logs")
    ''' <summary>
    ''' Import result, set only by the constructor: 0 means the parse and the chart info both
    ''' succeeded, otherwise the code of the step that failed; the first test asserts 0.
    ''' </summary>
    Public ReadOnly Esito As Integer

    ''' <summary>
    ''' xUnit builds this once for the test class, so the log is imported a single time and every
    ''' DataViewerTests test reads the same table. The order matters: files and program globals
    ''' first, then the open connection, then removal of any earlier import, then the import itself.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Logs)
        File.Copy(Path.Combine(AppContext.BaseDirectory, "data", "logs", "hd32_3.dlg"), Path.Combine(Logs, "hd32_3.dlg"))
        ' What the program's start leaves: files folder, texts, scale and scroll names, the measure symbols.
        Variabili.DirectFiles = Cartella
        ' Written before each test as well, so every viewer starts from the same scale and scroll;
        ' after ComboBox_Scale index 3 the file reads back "3;0".
        File.WriteAllText(Path.Combine(Cartella, "scale_scroll.txt"), "10;0")
        Dizionario.CaricaLabel()
        Dizionario_1.CaricaLabel_1()
        ' Both arrays are filled by index from consecutive text ids, so their declared lengths
        ' decide how many texts are read.
        For i As Integer = 0 To Variabili.StringaScale.Length - 1
            Variabili.StringaScale(i) = Dizionario.StringaTesto(3283 + i)
        Next
        For i As Integer = 0 To Variabili.StringaScroll.Length - 1
            Variabili.StringaScroll(i) = Dizionario.StringaTesto(3282 + i)
        Next
        ' Symbol table indexed by measure code; the viewer's column Tags carry these codes (303,
        ' 24, 26, 302) and its headers show these symbols.
        Variabili.StringaMisura(24) = "RH"
        Variabili.StringaMisura(26) = "Va"
        Variabili.StringaMisura(302) = "Tg"
        Variabili.StringaMisura(303) = "Ta"
        Variabili.Server_MySQL_Text = "127.0.0.1"
        Variabili.Port_MySQL_Text = "23306"
        Variabili.UserId_MySQL_Text = "root"
        Variabili.Password_MySQL_Text = "root"
        ' "Allow User Variables" lets SQL contain @variables, and "convert zero datetime" returns
        ' zero dates as DateTime.MinValue instead of throwing.
        Variabili.MySQL_Connection = New MySqlConnection("server=127.0.0.1;port=23306;user id=root; password=root;Allow User Variables=True; convert zero datetime=True")
        Variabili.MySQL_Connection.Open()
        Variabili.fg_MySQL_Connect = True
        ModuleMySQL.CreaInfonet_MySQL()
        ' An earlier import of the same file goes first.
        Using cmd As New MySqlCommand($"DROP TABLE IF EXISTS db_renvifen.{Tabella}, db_renvifen.chart_{Tabella}; DELETE FROM db_renvifen.infonet WHERE tablename=@t;", Variabili.MySQL_Connection)
            cmd.Parameters.AddWithValue("@t", Tabella)
            cmd.ExecuteNonQuery()
        End Using
        ' SaveDataToMySQL's worker, then WorkerCompleted.
        Variabili.BackWorkers = {New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}}
        Esito = ModuleMySQL.ParsingDumpMemory(0, Logs, "hd32_3.dlg", Tabella)
        ' The chart info is written only after a successful parse, so a failed parse leaves its
        ' own code in Esito.
        If Esito = 0 Then Esito = ModuleMySQL.ScriviInfoNet_Chart(0, Tabella, Logs, "hd32_3.dlg")
    End Sub

    ''' <summary>
    ''' Only files are removed; the MySQL tables stay until the next fixture drops them at its
    ''' start.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Cartella, True)
    End Sub

End Class

''' <summary>
''' xUnit creates an instance per test: the constructor resets shared files and globals, Dispose
''' closes what the test opened.
''' </summary>
Public Class DataViewerTests
    Implements IClassFixture(Of DataViewerFixture), IDisposable

    Private ReadOnly fx As DataViewerFixture
    Private ReadOnly aperti As New List(Of Form)

    Public Sub New(ByVal fixture As DataViewerFixture)
        fx = fixture
        ' Reset each time because CalculatorTests points DirectFiles elsewhere. SetupText.txt is
        ' deleted so only the CSV test has custom separators; File.Delete does not throw when the
        ' file is absent.
        Variabili.DirectFiles = fx.Cartella
        File.WriteAllText(Path.Combine(fx.Cartella, "scale_scroll.txt"), "10;0")
        File.Delete(Path.Combine(fx.Cartella, "SetupText.txt"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In aperti
            f.Close()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Pumps the message loop on the test thread so Shown, timers and redraws run; the 20 ms sleep
    ''' means the wait overshoots by at most one sleep.
    ''' </summary>
    Private Shared Sub Attendi(ByVal ms As Integer)
        Dim fine = Date.Now.AddMilliseconds(ms)
        While Date.Now < fine
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' The viewer as VisualizzaFileSelezionato opens it: the default instance (a new one, as after the last
    ' viewer was closed; the analyses' tests leave theirs), the table name in Tag; Shown does the first load.
    Private Function Apri() As Form_VisualizzaDati
        ' Assigning Nothing to a My.Forms default instance disposes it, and the next read creates
        ' a fresh form.
        Global.RenviFen.My.MyProject.Forms.Form_VisualizzaDati = Nothing
        Dim f = Global.RenviFen.My.MyProject.Forms.Form_VisualizzaDati
        ' Must precede Show, since the first load happens in Shown.
        f.Tag = DataViewerFixture.Tabella
        aperti.Add(f)
        f.Show()
        Attendi(500)
        Return f
    End Function

    ''' <summary>
    ''' Joins each picker pair's date part with its time of day and appends the grid's row count, so
    ''' one assert checks both ends and the count.
    ''' </summary>
    Private Shared Function Finestra(ByVal f As Form_VisualizzaDati) As String
        Dim da = f.DatePicker_DateFrom.Value.Date + f.DatePicker_HourFrom.Value.TimeOfDay
        Dim a = f.DatePicker_DateTo.Value.Date + f.DatePicker_HourTo.Value.TimeOfDay
        Return $"{da:yyyy-MM-dd HH:mm} {a:yyyy-MM-dd HH:mm} {f.DataGridViewDati.Rows.Count}"
    End Function

    ''' <summary>
    ''' Convert.ToString turns an empty cell into "", so missing values compare as empty strings.
    ''' </summary>
    Private Shared Function Colonna(ByVal griglia As DataGridView, ByVal c As Integer) As String()
        Return griglia.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(c).Value)).ToArray()
    End Function

    <Fact>
    Public Sub Imported_log_file_opens_with_every_sample_and_measure()
        Assert.Equal(0, fx.Esito)
        Dim f = Apri()
        ' From 10:00 on the first day to 12:00 on the next is 26 hours, 52 half-hour steps, so 53
        ' samples with both ends included.
        Assert.Equal("2014-05-12 10:00 2014-05-13 12:00 53", Finestra(f))
        ' Skip(1) passes over the timestamp column.
        Assert.Equal({"Ta (°C)", "RH (%)", "Va (m/s)", "Tg (°C)"}, f.DataGridViewDati.Columns.Cast(Of DataGridViewColumn).Skip(1).Select(Function(c) c.HeaderText))
        Assert.Equal({"303", "24", "26", "302"}, f.DataGridViewDati.Columns.Cast(Of DataGridViewColumn).Skip(1).Select(Function(c) Convert.ToString(c.Tag)))
        ' Row 3 is the 11:30 sample (10:00, 10:30, 11:00, 11:30); expectations use the same
        ' culture formatting as the grid, and RH shows "ERR.".
        Assert.Equal({New Date(2014, 5, 12, 11, 30, 0).ToString("yyyy/MM/dd HH:mm:ss"), (20.3).ToString("F1"), "ERR.", (0.13).ToString("F2"), (21.3).ToString("F1")},
                     f.DataGridViewDati.Rows(3).Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value)).ToArray())
        Assert.Equal("HD32.3", Variabili.DescriptionFile.instrmodel)
        Assert.Equal("14012345", Variabili.DescriptionFile.instrsn)
    End Sub

    <Fact>
    Public Sub Log_file_without_its_serial_number_line_is_refused()
        ' Written into the logs folder, so the fixture's Dispose removes it with everything else.
        Dim danneggiato = Path.Combine(fx.Logs, "damaged.dlg")
        File.WriteAllLines(danneggiato, File.ReadAllLines(Path.Combine(fx.Logs, "hd32_3.dlg")).Where(Function(l) Not l.StartsWith("SN=")))
        Assert.False(ModuleMySQL.ControlloIntegritaFile(danneggiato))
        Assert.True(ModuleMySQL.ControlloIntegritaFile(Path.Combine(fx.Logs, "hd32_3.dlg")))
    End Sub

    <Fact>
    Public Sub Time_window_keeps_the_scale_width_and_stays_inside_the_data()
        Dim f = Apri()
        ' Three rows because both ends count: 10:00, 10:30 and 11:00.
        f.ComboBox_Scale.SelectedIndex = 3                       ' 1 hour from the "from" date; the scroll follows the scale
        Assert.Equal("2014-05-12 10:00 2014-05-12 11:00 3", Finestra(f))
        Assert.Equal("3;0", File.ReadAllText(Path.Combine(fx.Cartella, "scale_scroll.txt")).Trim())
        f.Bt_Scroll_Right.PerformClick()
        Assert.Equal("2014-05-12 11:00 2014-05-12 12:00 3", Finestra(f))
        f.Bt_Scroll_Left.PerformClick()
        ' The second left click finds the window already at the first sample and leaves it there.
        f.Bt_Scroll_Left.PerformClick()                           ' not before the first sample
        Assert.Equal("2014-05-12 10:00 2014-05-12 11:00 3", Finestra(f))
        f.DatePicker_DateFrom.Value = New Date(2014, 5, 13)
        f.DatePicker_HourFrom.Value = New Date(2014, 5, 13, 11, 30, 0)
        ' 11:30 plus one hour would end at 12:30, past the last sample, so the window slides back
        ' to 11:00–12:00 keeping its width.
        f.Bt_Scroll.PerformClick()                                ' one hour from 11:30 would pass the last sample
        Assert.Equal("2014-05-13 11:00 2014-05-13 12:00 3", Finestra(f))
        f.Bt_Scroll_Right.PerformClick()
        Assert.Equal("2014-05-13 11:00 2014-05-13 12:00 3", Finestra(f))
        f.Bt_all.PerformClick()
        Assert.Equal("2014-05-12 10:00 2014-05-13 12:00 53", Finestra(f))
    End Sub

    <Fact>
    Public Sub Statistics_of_the_window_leave_out_samples_in_error()
        Dim f = Apri()
        f.DatePicker_HourTo.Value = New Date(2014, 5, 12, 11, 30, 0)
        f.DatePicker_DateTo.Value = New Date(2014, 5, 12)
        f.Bt_FromTo.PerformClick()                                ' 10:00 to 11:30: Ta 20.0 to 20.3, RH 40.0, 40.5, 41.0 and ERR.
        f.TSB_stat.PerformClick()
        ' Rows are max, min, average and standard deviation over n. Ta 20.0–20.3: mean 20.15,
        ' squared deviations 0.0225+0.0025+0.0025+0.0225 = 0.05, /4 = 0.0125, root 0.1118.
        Assert.Equal({(20.3).ToString("F1"), (20.0).ToString("F1"), (20.15).ToString("F2"), (0.1118).ToString("F4")}, Colonna(f.DataGridViewStatistica, 1))
        ' RH with ERR. left out: 40.0, 40.5, 41.0 give mean 40.5 and deviations 0.5, 0, 0.5, so
        ' sqrt(0.5/3) = 0.4082.
        Assert.Equal({(41.0).ToString("F1"), (40.0).ToString("F1"), (40.5).ToString("F2"), (0.4082).ToString("F4")}, Colonna(f.DataGridViewStatistica, 2))
        ' The unformatted average of column 2 (RH) is kept in dtStatAvg.
        Assert.Equal(40.5, Convert.ToDouble(Variabili.dtStatAvg.Rows(0)("avg_2")), 6)
    End Sub

    <Fact>
    Public Sub Data_report_prints_the_statistics_table_with_the_panel_closed()
        ' The PDF lands in this folder, which is where TestoPdf reads it.
        Variabili.CartellaDiLavoro = Directory.CreateDirectory(Path.Combine(fx.Cartella, "reports")).FullName
        Dim f = Apri()
        ' The set-up: statistics only; the message of the PDF that cannot be opened here gets OK.
        Using risposte As New Timer With {.Interval = 100}
            AddHandler risposte.Tick, Sub()
                                          For Each d In Application.OpenForms.Cast(Of Form).ToList()
                                              If d.GetType().Name = "MessageBoxForm" Then d.Close()
                                              If TypeOf d Is DocumentPdf_Setup AndAlso d.Visible Then
                                                  Dim s = CType(d, DocumentPdf_Setup)
                                                  s.CheckBox_stampa_grafici.Checked = False
                                                  s.CheckBox_stampa_dati.Checked = False
                                                  s.CheckBox_stampa_statistica.Checked = True
                                                  s.Bt_apply.PerformClick()
                                              End If
                                          Next
                                      End Sub
            risposte.Start()
            f.TSB_report.PerformClick()
        End Using
        ' Row 2 of column 1 is the Ta average; PDF literal strings are enclosed in parentheses, so
        ' the whole value is matched as one string.
        Assert.Contains("(" & Convert.ToString(f.DataGridViewStatistica(1, 2).Value) & ")", AnalysisTests.TestoPdf(Variabili.CartellaDiLavoro))   ' the average of Ta
    End Sub

    <Fact>
    Public Sub Chart_settings_are_applied_to_the_viewer_charts()
        Dim f = Apri()
        f.TSB_graph_setup.PerformClick()
        Dim s = Global.RenviFen.My.MyProject.Forms.ChartSettingsDialog
        aperti.Add(s)
        ' Row 0 is the first measure's curve, so width and alarm apply to myCurve(0).
        s.DG_SetupGraphs.Rows(0).Cells("Col_CurveWidth").Value = "3"
        s.DG_SetupGraphs.Rows(0).Cells("Col_AlarmA").Value = "25"
        s.ApplyToolStripButton.PerformClick()
        Assert.Equal(3.0F, f.myCurve(0).Line.Width)
        Assert.NotNull(f.myCurve_alarm_a(0))
        s.DG_SetupGraphs.Rows(0).Cells("Col_CurveWidth").Value = "1"
        ' An empty alarm value removes the alarm curve that "25" created.
        s.DG_SetupGraphs.Rows(0).Cells("Col_AlarmA").Value = ""
        s.ApplyToolStripButton.PerformClick()
        Assert.Null(f.myCurve_alarm_a(0))
    End Sub

    ' Chart setup > New chart: the first measure as a chart of its own, saved as one row of 28 values.
    <Fact>
    Public Sub New_chart_saves_its_curve_as_a_row_of_the_chart_table()
        Dim f = Apri()
        f.TSB_graph_setup.PerformClick()
        Dim s = Global.RenviFen.My.MyProject.Forms.ChartSettingsDialog
        aperti.Add(s)
        ' The form is handled from a timer tick during the click below; stopping first keeps the
        ' add, apply and exit from running again on a later tick.
        Using risposte As New Timer With {.Interval = 100}
            AddHandler risposte.Tick, Sub()
                                          Dim g = Application.OpenForms.OfType(Of FormAddGraph).FirstOrDefault(Function(x) x.Visible)
                                          If g Is Nothing Then Return
                                          risposte.Stop()
                                          g.Tb_Col_Collection.Text = "Comfort"
                                          g.DG_AddGraphs.ClearSelection()
                                          g.DG_AddGraphs.Rows(0).Selected = True
                                          g.Bt_Add.PerformClick()
                                          g.ApplyToolStripButton.PerformClick()
                                          g.ExitToolStripButton.PerformClick()
                                      End Sub
            risposte.Start()
            s.AddGraphToolStripButton.PerformClick()
        End Using
        Dim riga As New Data.DataTable
        ' A separate connection naming the database leaves the shared one untouched; the Comfort
        ' rows are deleted after reading so a rerun starts without them.
        Using c As New MySqlConnection("server=127.0.0.1;port=23306;user id=root;password=root;database=db_renvifen")
            c.Open()
            ' The template column list, stripped of spaces and parentheses, selects exactly the 28
            ' saved columns.
            Dim a As New MySqlDataAdapter($"SELECT {Variabili.Template_Chart_col().Trim(" "c, "("c, ")"c)} FROM chart_{DataViewerFixture.Tabella} WHERE col_collection=@c", c)
            a.SelectCommand.Parameters.AddWithValue("@c", "Comfort")
            a.Fill(riga)
            Dim pulisci As New MySqlCommand($"DELETE FROM chart_{DataViewerFixture.Tabella} WHERE col_collection=@c", c)
            pulisci.Parameters.AddWithValue("@c", "Comfort")
            pulisci.ExecuteNonQuery()
        End Using
        Assert.Equal(1, riga.Rows.Count)
        Assert.Equal(28, riga.Columns.Count)
        Assert.Equal({"Ta (°C)", "Comfort", "303"}, {riga.Rows(0)("col_curvetext"), riga.Rows(0)("col_collection"), riga.Rows(0)("col_typemeas")}.Select(Function(v) Convert.ToString(v)))
        Assert.Contains(s.DG_SetupGraphs.Rows.Cast(Of DataGridViewRow), Function(r) Convert.ToString(r.Cells("Col_Collection").Value) = "Comfort")
    End Sub

    <Fact>
    Public Sub Csv_export_writes_the_window_with_the_separators_of_SetupText()
        ' Lines in order: date separator, time separator, decimal separator and field separator,
        ' "^t" standing for a tab, as the expected "10.00.00" and "20,0" show.
        File.WriteAllText(Path.Combine(fx.Cartella, "SetupText.txt"), String.Join(vbCrLf, {"-", ".", ",", "^t"}))
        Dim f = Apri()
        ' Only the one-hour window is exported: a header and three rows.
        f.ComboBox_Scale.SelectedIndex = 3
        ' Opening Output.csv with its program is refused here (no desktop): its message box gets OK.
        Using chiudi As New Timer With {.Interval = 100}
            AddHandler chiudi.Tick, Sub()
                                        For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                            d.Close()
                                        Next
                                    End Sub
            chiudi.Start()
            ' PerformButtonClick clicks the button part of the split button, not its dropdown.
            f.TSB_excel.PerformButtonClick()
        End Using
        ' The first header is text 42, the timestamp column's title.
        Assert.Equal({String.Join(vbTab, {Dizionario.StringaTesto(42), "Ta (°C)", "RH (%)", "Va (m/s)", "Tg (°C)"}),
                      String.Join(vbTab, {"2014-05-12 10.00.00", "20,0", "40,0", "0,10", "21,0"}),
                      String.Join(vbTab, {"2014-05-12 10.30.00", "20,1", "40,5", "0,11", "21,1"}),
                      String.Join(vbTab, {"2014-05-12 11.00.00", "20,2", "41,0", "0,12", "21,2"})},
                     File.ReadAllLines(Path.Combine(fx.Cartella, "Output.csv")))
    End Sub

End Class
